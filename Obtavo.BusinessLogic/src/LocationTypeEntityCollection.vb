' Collection of LocationTypeEntity objects, each created from a row's EntityId alone with no owner
' or holder. Its typed members cast to LocationTypeEntity and forward to GenericEntityCollection,
' and Select derives a filtered collection from the shared dataset.
Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

''' <summary>
''' Loads its rows from the LocationTypeEntity table, which is named by EntityTypeId.
''' </summary>
Public Class LocationTypeEntityCollection
    Inherits GenericEntityCollection

    Default Public ReadOnly Property Item(ByVal index As Integer) As LocationTypeEntity
        Get
            Return CType(MyBase.Item(index), LocationTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(LocationTypeEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.LocationTypeEntity
        End Get
    End Property

    ''' <summary>
    ''' Starts empty, with no parent, command settings or Id; a GUID Id is assigned only in
    ''' CacheOnly access mode.
    ''' </summary>
    Public Sub New()

        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Public Overloads Sub Add(ByVal value As LocationTypeEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As LocationTypeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As LocationTypeEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As LocationTypeEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As LocationTypeEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub

    Public Overloads Sub CopyTo(ByVal Array() As LocationTypeEntity, ByVal Index As Integer)
        MyBase.CopyTo(Array, Index)
    End Sub

    ''' <summary>
    ''' The new collection keeps this one's Id and command settings and reads LocationTypeEntity
    ''' rows that match the stored Filter or the current member Ids, joined with AND to the caller's
    ''' filter. With two members whose Ids are 2 and 6 and no stored Filter, the condition begins
    ''' with EntityId IN 2,6.
    ''' </summary>
    Public Function [Select](ByVal filter As FilterCondition) As LocationTypeEntityCollection
        Dim condition As FilterCondition = Me.CreateCompositeFilter(filter)
        Return New LocationTypeEntityCollection(Me.Parent, Me.Properties, condition, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)
    End Function

    ''' <summary>
    ''' Each loaded row becomes a LocationTypeEntity built from its EntityId alone.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New LocationTypeEntity(id)
    End Function

End Class
