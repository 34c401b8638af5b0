' Types a GenericOwnedEntityCollection for WorkOrderEntity, where every collection carries an
' OwnerEntity. The base keeps storage and data access. Item casts its elements, and the list
' methods forward typed values to MyBase. CreateTypedManager builds each entity with the
' collection's own Owner, and Select passes Owner on, so filtered views and the entities they
' create keep the same owner. PostedType gives names to the WorkOrderType.OrderStatus values that
' callers use for pending and posted orders.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class WorkOrderEntityCollection
    Inherits GenericOwnedEntityCollection

    ''' <summary>
    ''' Pending or posted orders as the consolidated work order pane names them; Bol_New (at
    ''' least 2) opens a new bill of lading on the pending orders.
    ''' </summary>
    Public Enum PostedType
        ''' <summary>
        ''' Each member takes its number from WorkOrderType.OrderStatus, so converting between the
        ''' two enums keeps the status. Pending maps to Pending, Bol_Report to Posted and Bol_New to
        ''' None.
        ''' </summary>
        Pending = WorkOrderType.OrderStatus.Pending
        Bol_Report = WorkOrderType.OrderStatus.Posted
        Bol_New = WorkOrderType.OrderStatus.None
    End Enum

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As WorkOrderEntity
        Get
            ' CType throws InvalidCastException if the base holds something that is not a
            ' WorkOrderEntity. Shadows means callers typed as the base class get the untyped Item.
            Return CType(MyBase.Item(index), WorkOrderEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(WorkOrderEntity)
        End Get
    End Property

    Protected Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal currentOwner As OwnerEntity)
        ' Only the owner is given here. Parent, command and parameter names and guid id are all
        ' Nothing, and the owner fills the second slot of the seven-argument constructor.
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

    Public Sub Add(ByVal value As WorkOrderEntity)
        MyBase.Add(value)
    End Sub

    ''' <summary>
    ''' Overloads, unlike the Add above, keeps the base Contains overloads visible next to this
    ''' typed one.
    ''' </summary>
    Public Overloads Function Contains(ByVal value As WorkOrderEntity) As Boolean
        Return MyBase.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As WorkOrderEntity) As Integer
        Return MyBase.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As WorkOrderEntity)
        MyBase.Insert(index, value)
    End Sub

    Public Overloads Sub Remove(ByVal value As WorkOrderEntity)
        MyBase.Remove(value)
    End Sub

    Public Sub CopyTo(ByVal array As WorkOrderEntity(), ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    Public Shadows Function [Select](ByVal filter As FilterCondition) As WorkOrderEntityCollection
        Dim compositeFilter As FilterCondition = CreateCompositeFilter(filter)
        ' Owner is passed along with Parent, Properties, command names and Id, so the filtered
        ' collection creates its entities for the same owner.
        Return New WorkOrderEntityCollection( _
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
        ' Each entity is made with the collection's current Owner. A collection built with Nothing
        ' as owner therefore hands Nothing to every new WorkOrderEntity.
        Return New WorkOrderEntity(id, Owner)
    End Function

#End Region

End Class
