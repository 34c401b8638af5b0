''' <summary>
''' Keeps a typed list of ReferenceEntity items on top of GenericOwnedEntityCollection, which holds
''' the items and does the data work. Each public member either casts a base result to
''' ReferenceEntity or takes a ReferenceEntity parameter, and then hands off to MyBase. The
''' overrides ManagerType, EntityTypeId and CreateTypedManager give the base class the element type,
''' its EntityType code and new ReferenceEntity instances tied to this collection's Owner. Select
''' builds a second collection that reuses this one's parent, Properties, owner, command and
''' parameter names and Id, with a filter passed through CreateCompositeFilter.
''' </summary>
Public Class ReferenceEntityCollection
    Inherits GenericOwnedEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ReferenceEntity
        Get
            ' CType throws InvalidCastException when the stored element is not a ReferenceEntity,
            ' so only ReferenceEntity items should reach the base list.
            Return CType(MyBase.Item(index), ReferenceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ReferenceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.ReferenceEntity
        End Get
    End Property
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Chains to the seven-argument constructor with Nothing for parent, command name, all
        ' three parameter names and id, so only the owner is set.
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ReferenceEntity)
        ' The widening cast binds the call to the base overload that takes a GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ReferenceEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ReferenceEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ReferenceEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ReferenceEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ReferenceEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ReferenceEntityCollection
        ' The returned collection gets the same Properties reference as this one, so both point at
        ' one data set and differ only in their condition.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New ReferenceEntityCollection(Parent, Properties, condition, Owner, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each new entity receives this collection's Owner along with the id, which keeps created
        ' items under the same owner as the list.
        Return New ReferenceEntity(id, Owner)
    End Function
End Class
