''' <summary>
''' Gives a strongly typed list of ReferenceTypeEntity items over GenericOwnedEntityCollection,
''' which does the storage and data access. The indexer and the Add, Contains, IndexOf, Insert,
''' Remove and CopyTo overloads only narrow types and call MyBase. ManagerType and EntityTypeId tell
''' the base class the element type and its EntityType code. CreateTypedManager builds entities with
''' the current Owner. Select returns a new collection that shares this one's parent, Properties,
''' owner, command and parameter names and Id, with a composite condition.
''' </summary>
Public Class ReferenceTypeEntityCollection
    Inherits GenericOwnedEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ReferenceTypeEntity
        Get
            ' The cast fails with InvalidCastException if the base list holds an element of
            ' another type at that index.
            Return CType(MyBase.Item(index), ReferenceTypeEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ReferenceTypeEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.ReferenceTypeEntity
        End Get
    End Property
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Only the owner is supplied; parent, command name, parameter names and id are all Nothing
        ' for a collection made this way.
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ReferenceTypeEntity)
        ' Casting to GenericEntity makes the call resolve to the base Add overload for that type.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ReferenceTypeEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ReferenceTypeEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ReferenceTypeEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ReferenceTypeEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ReferenceTypeEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ReferenceTypeEntityCollection
        ' Shadows hides the base Select, so callers get a ReferenceTypeEntityCollection back,
        ' built on the same Properties object as this collection.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New ReferenceTypeEntityCollection(Parent, Properties, condition, Owner, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Passes Owner as the second argument, so entities made for the base class belong to the
        ' same owner as the collection.
        Return New ReferenceTypeEntity(id, Owner)
    End Function
End Class
