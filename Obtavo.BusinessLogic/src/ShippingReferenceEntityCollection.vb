' Wraps GenericOwnedEntityCollection as a typed list of ShippingReferenceEntity items that belong
' to one owner. The indexer and the typed overloads cast or narrow values and then pass the work
' to MyBase. ManagerType and EntityTypeId tell the base class the element type and its EntityType
' code. CreateTypedManager builds each entity with this collection's Owner. Select produces a
' second collection over the same parent, Properties, owner, command and parameter names and Id,
' with a condition from CreateCompositeFilter.
Imports Obtavo.DataAccess.GenericDBManager

Public Class ShippingReferenceEntityCollection
    Inherits GenericOwnedEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ShippingReferenceEntity
        Get
            ' CType throws InvalidCastException if the stored element is not a
            ' ShippingReferenceEntity.
            Return CType(MyBase.Item(index), ShippingReferenceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ShippingReferenceEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            ' EntityType is reachable unqualified because of the Imports at the top of the file.
            Return EntityType.ShippingReferenceEntity
        End Get
    End Property
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Delegates with Nothing for parent, command name, all three parameter names and id, so
        ' the owner is the only state supplied.
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ShippingReferenceEntity)
        ' The widening cast binds to the base Add that takes GenericEntity.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ShippingReferenceEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ShippingReferenceEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ShippingReferenceEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ShippingReferenceEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ShippingReferenceEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ShippingReferenceEntityCollection
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        ' Passes Owner and the shared Properties reference on, so the filtered collection stays
        ' tied to the same owner and data set.
        Return New ShippingReferenceEntityCollection(Parent, Properties, condition, Owner, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each new entity receives the id and this collection's Owner.
        Return New ShippingReferenceEntity(id, Owner)
    End Function
End Class
