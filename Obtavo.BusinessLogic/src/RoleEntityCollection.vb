' Exposes GenericEntityCollection as a list of RoleEntity items. Typed members cast or narrow
' their values and then call MyBase, while ManagerType, EntityTypeId and CreateTypedManager tell
' the base class which type to hold and how to make one from an id. The Imports line lets
' EntityType be used without its full namespace. Select yields a new collection over the same
' parent, Properties, command and parameter names and Id, with a condition from
' CreateCompositeFilter.
Imports Obtavo.DataAccess.GenericDBManager

Public Class RoleEntityCollection
    Inherits GenericEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As RoleEntity
        Get
            ' Throws InvalidCastException if the base list returns an element that is not a
            ' RoleEntity.
            Return CType(MyBase.Item(index), RoleEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(RoleEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' EntityType resolves through the Imports of Obtavo.DataAccess.GenericDBManager at the
            ' head of the file.
            Return EntityType.RoleEntity
        End Get
    End Property
    Public Sub New()
        ' Passes Nothing for every argument of the six-parameter constructor, so the collection
        ' starts with no parent or command names.
        Me.New(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As RoleEntity)
        ' Without the cast to GenericEntity, the call would bind to a different base overload.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As RoleEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As RoleEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As RoleEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As RoleEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As RoleEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As RoleEntityCollection
        ' Both collections hold the same Properties reference; only the condition built by
        ' CreateCompositeFilter differs.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New RoleEntityCollection(Parent, Properties, condition, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' RoleEntity is constructed from the id alone.
        Return New RoleEntity(id)
    End Function
End Class
