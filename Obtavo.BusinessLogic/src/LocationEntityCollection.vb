' Collection of LocationEntity objects that have no owner or holder; each loaded row becomes a
' LocationEntity built from its id alone. Select builds a narrower collection on the shared
' dataset through the constructor that takes a trailing Object argument. The other typed members
' cast and forward to GenericEntityCollection.
Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

''' <summary> 
''' Summary of LocationEntityCollection.
''' </summary>
Public Class LocationEntityCollection
    Inherits GenericEntityCollection

    Default Public ReadOnly Property Item(ByVal index As Integer) As LocationEntity
        Get
            Return CType(MyBase.Item(index), LocationEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(LocationEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.LocationEntity
        End Get
    End Property

    ''' <summary>
    ''' Public parameterless constructor with no parent, command settings or Id, so no rows are
    ''' loaded and an Id is generated only in CacheOnly access mode.
    ''' </summary>
    Public Sub New()

        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    ''' <summary>
    ''' The trailing sig argument is never read. It gives this constructor a signature distinct from
    ''' the one below, whose eight parameters have the same types as the first eight here.
    ''' </summary>
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String, ByVal sig As Object)

        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)

    End Sub


    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal PropertyName As String, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String)

        MyBase.New(parent, newProperties, condition, PropertyName, commandName, parentParameterName, addedParameterName, removedParameterName)

    End Sub


    Public Overloads Sub Add(ByVal value As LocationEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As LocationEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As LocationEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As LocationEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As LocationEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub


    Public Overloads Sub CopyTo(ByVal Array() As LocationEntity, ByVal Index As Integer)
        MyBase.CopyTo(Array, Index)
    End Sub


    Public Function [Select](ByVal filter As FilterCondition) As LocationEntityCollection
        Dim condition As FilterCondition = Me.CreateCompositeFilter(filter)
        ' CType(Nothing, Object) passes a typed Nothing for sig, so the call binds to the
        ' nine-parameter constructor. The new collection keeps this one's Id and reads rows
        ' matching the stored Filter or the current member Ids, joined with AND to the caller's
        ' filter.
        Dim retval As New LocationEntityCollection(Me.Parent, Me.Properties, condition, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id, CType(Nothing, Object))

        Return retval
    End Function


    ''' <summary>
    ''' No owner is passed; the entity is made from the row's EntityId only.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New LocationEntity(id)
    End Function

End Class
