' Provides a WorkOrderItemEntity view of GenericOwnedEntityCollection, where every collection
' holds an OwnerEntity. The base stores the elements and handles data access. Item casts its
' elements, and the list methods pass typed values to MyBase. The overrides give the base the
' entity class, the database type id and a factory that builds each item with this collection's
' Owner. Select makes a filtered collection that keeps Owner, Parent, Properties, command and
' parameter names and Id, so items stay with the same owner.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WorkOrderItemEntityCollection
    Inherits GenericOwnedEntityCollection

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WorkOrderItemEntity
        Get
            ' CType raises InvalidCastException if a stored element is not a WorkOrderItemEntity.
            ' Shadows leaves the base Item in use for references typed as the base class.
            Return CType(MyBase.Item(index), WorkOrderItemEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WorkOrderItemEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderItemEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Passes the owner in the second slot of the seven-argument constructor and Nothing in
        ' every other slot, so no parent manager or command is set.
        MyClass.New(Nothing, currentOwner, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal currentOwner As OwnerEntity, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

    Protected Friend Sub New( _
        ByVal parent As DataAwareManager, _
        ByVal newProperties As CommonDataSet, _
        ByVal condition As FilterCondition, _
        ByVal currentOwner As OwnerEntity, _
        ByVal commandName As String, _
        ByVal parentParameterName As String, _
        ByVal addedParameterName As String, _
        ByVal removedParameterName As String, _
        ByVal guidId As String)

        MyBase.New(parent, newProperties, condition, currentOwner, commandName, parentParameterName, addedParameterName, removedParameterName, guidId)
    End Sub

#End Region

#Region " Methods "

    Public Sub Add(ByVal value As WorkOrderItemEntity)
        MyBase.Add(value)
    End Sub

    ''' <summary>
    ''' Overloads keeps the base Contains overloads in view, while Add, which has no modifier, hides
    ''' every base Add of that name.
    ''' </summary>
    Public Overloads Function Contains(ByVal value As WorkOrderItemEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WorkOrderItemEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WorkOrderItemEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As WorkOrderItemEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WorkOrderItemEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WorkOrderItemEntityCollection
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        ' Owner is handed over with the rest of this collection's settings. The filtered
        ' collection's items are therefore created for the same owner.
        Return New WorkOrderItemEntityCollection( _
            Parent, _
            Properties, _
            compositeFilter, _
            Owner, _
            CommandName, _
            ParentParameterName, _
            AddedParameterName, _
            RemovedParameterName, _
            Id)
    End Function

    Protected Overrides Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        ' Each item gets the id and the current Owner, which is Nothing when the collection was
        ' built without one.
        Return New WorkOrderItemEntity(id, Owner)
    End Function

#End Region

End Class
