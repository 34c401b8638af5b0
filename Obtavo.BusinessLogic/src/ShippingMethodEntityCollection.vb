' Presents GenericOwnedEntityCollection as a list of ShippingMethodEntity items bound to an owner.
' Typed members cast base results or narrow their arguments, then call MyBase. The overrides give
' the base class the element type, the EntityType code (reached through the Imports) and a way to
' build a ShippingMethodEntity from the owner and an id. Select returns a collection with the same
' parent, Properties, owner, command and parameter names and Id, and a condition from
' CreateCompositeFilter.
Imports Obtavo.DataAccess.GenericDBManager

Public Class ShippingMethodEntityCollection
    Inherits GenericOwnedEntityCollection
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As ShippingMethodEntity
        Get
            ' A non-ShippingMethodEntity element at this index makes CType throw
            ' InvalidCastException.
            Return CType(MyBase.Item(index), ShippingMethodEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(ShippingMethodEntity)
        End Get
    End Property
    Protected Overrides ReadOnly Property EntityTypeId() As Obtavo.DataAccess.GenericDBManager.EntityType
        Get
            Return EntityType.ShippingMethodEntity
        End Get
    End Property
    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Only the owner is given; the rest of the seven-argument constructor's arguments are
        ' Nothing.
        Me.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As Common.CommonDataSet, ByVal condition As Common.FilterCondition, ByVal currentOwner As OwnerEntity, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub
    Public Overloads Sub Add(ByVal value As ShippingMethodEntity)
        ' Casting to GenericEntity picks the matching base overload.
        MyBase.Add(CType(value, GenericEntity))
    End Sub
    Public Overloads Function Contains(ByVal value As ShippingMethodEntity) As Boolean
        Return MyBase.Contains(value)
    End Function
    Public Overloads Function IndexOf(ByVal value As ShippingMethodEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As ShippingMethodEntity)
        MyBase.Insert(index, value)
    End Sub
    Public Overloads Sub Remove(ByVal value As ShippingMethodEntity)
        MyBase.Remove(CType(value, GenericEntity))
    End Sub
    Public Overloads Sub CopyTo(ByVal array() As ShippingMethodEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub
    Public Shadows Function [Select](ByVal filter As Common.FilterCondition) As ShippingMethodEntityCollection
        ' The new collection and this one share a Properties reference and an owner, and differ
        ' only in the condition.
        Dim condition As Common.FilterCondition = CreateCompositeFilter(filter)
        Return New ShippingMethodEntityCollection(Parent, Properties, condition, Owner, CommandName, ParentParameterName, AddedParameterName, RemovedParameterName, Id)
    End Function
    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' ShippingMethodEntity takes the owner first and the id second, which is the reverse of
        ' the order used by the other owned collections here.
        Return New ShippingMethodEntity(Owner, id)
    End Function
End Class
