' Collection of IdentityEntity objects tied to a holder entity. The holder is kept in _Holder and
' given to every IdentityEntity that CreateTypedManager builds while rows load, and Select passes
' it on to the derived collection. The typed members cast and forward to GenericEntityCollection.
Imports Obtavo.Common
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

''' <summary> Summary of IdentityEntityCollection.
''' </summary>
Partial Public Class IdentityEntityCollection
    Inherits GenericEntityCollection

    Default Public ReadOnly Property Item(ByVal index As Integer) As IdentityEntity
        Get
            Return CType(MyBase.Item(index), IdentityEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(IdentityEntity)
        End Get
    End Property

    ''' <summary>
    ''' Selects the IdentityEntity table when rows are loaded.
    ''' </summary>
    Protected Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.IdentityEntity
        End Get
    End Property

    Private _Holder As GenericEntity
    Protected ReadOnly Property IdentityHolder() As GenericEntity
        Get
            Return _Holder
        End Get
    End Property

    ''' <summary>
    ''' Passes Nothing for the parent, command settings and Id, so the collection starts empty. Its
    ''' Id is a new GUID string only in CacheOnly access mode; otherwise it is empty.
    ''' </summary>
    Sub New(ByVal holder As GenericEntity)

        Me.New(Nothing, holder, Nothing, Nothing, Nothing, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The base constructor runs before _Holder is assigned.
    ''' </summary>
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal holder As GenericEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)

        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        _Holder = holder


    End Sub

    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal holder As GenericEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)

        Me.New(parent, holder, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
        ' The holder is set before Initialize loads the rows, so CreateTypedManager hands it on.
        Me.Initialize(parent, newProperties, condition, guidId)

    End Sub

    Public Overloads Sub Add(ByVal value As IdentityEntity)
        MyBase.Add(CType(value, GenericEntity))
    End Sub

    Public Overloads Function Contains(ByVal value As IdentityEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Overloads Function IndexOf(ByVal value As IdentityEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As IdentityEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As IdentityEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub


    Public Overloads Sub CopyTo(ByVal Array() As IdentityEntity, ByVal Index As Integer)
        MyBase.CopyTo(Array, Index)
    End Sub


    ''' <summary>
    ''' Builds a new collection over the same shared Properties dataset with the composite filter,
    ''' keeping this collection's Id, parent, command settings and holder. With members 4 and 9 and
    ''' no stored Filter, the new collection reads IdentityEntity rows matching EntityId IN 4,9
    ''' together with the caller's filter.
    ''' </summary>
    Public Function [Select](ByVal filter As FilterCondition) As IdentityEntityCollection
        Dim condition As FilterCondition = Me.CreateCompositeFilter(filter)
        Return New IdentityEntityCollection(Me.Parent, Me.Properties, condition, Me.IdentityHolder, Me.CommandName, Me.ParentParameterName, Me.AddedParameterName, Me.RemovedParameterName, Me.Id)
    End Function


    ''' <summary>
    ''' Each loaded row becomes an IdentityEntity built from its EntityId and this collection's
    ''' holder.
    ''' </summary>
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return New IdentityEntity(id, Me.IdentityHolder)
    End Function
End Class
