' Represents a shipment class owned by an owner entity and tied to an order through OrderId.
' GetShipmentClasses loads an owner's whole list, and each update locks that list for the current
' owner. Deletion is refused while any PurchaseShipment row refers to the class. Uniqueness is
' checked per owner on name and description.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class ShipmentClassEntity
    Inherits GenericOwnedEntity

#Region "Constants"
    Protected Friend Const PROPERTIES_ENTITY_OrderId As String = "OrderId"
#End Region

#Region "Variables"

    Private _WorkOrder As WorkOrderEntity
#End Region

#Region "Overridden Functions"
    ''' <summary>
    ''' Same procedure that GetShipmentClasses runs with an OwnerId to load the whole list.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ShipmentClasses_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ShipmentClasses_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.ShipmentClassEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_ShipmentClasses_CanDelete"
        End Get
    End Property

#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub


    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub

    ''' <summary>
    ''' The base class receives the arguments in id, owner order.
    ''' </summary>
    Public Sub New(ByVal owner As OwnerEntity, ByVal id As Integer)
        MyBase.New(id, owner)
    End Sub
#End Region

#Region "Public Properties"
    Public Property WorkOrder() As WorkOrderEntity
        Get
            Return _WorkOrder
        End Get
        Set(ByVal value As WorkOrderEntity)
            _WorkOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Always True, independent of the PurchaseShipment check in CanDeleteInternal.
    ''' </summary>
    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Sets OrderId directly, since it is kept out of update parameters.
    ''' </summary>
    Public Sub SetOrderId(ByVal id As Integer)
        SetPropertyValue(PROPERTIES_ENTITY_OrderId, id)
    End Sub
#End Region

#Region "Private Methods"
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim excludeList() As String
        ' Do not update the order Id based on the entity because it is readonly property and the relatedId is used to set it
        excludeList = New String() {PROPERTIES_ENTITY_OrderId}
        Dim list As System.Collections.ArrayList
        list = MyBase.GetParametersExcludeList
        list.AddRange(excludeList)
        Return list
    End Function

    ''' <summary>
    ''' Uniqueness values: OwnerId from this entity's owner, and Name and Description from this
    ''' class; other parameters go to the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case PROPERTIES_COMMON_Description
                Return Me.Description
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    ''' <summary>
    ''' Locks the class and the group of classes loaded for OwnerEntity.CurrentOwner, which costs
    ''' one list query per update; it uses the current owner, not this entity's Owner.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Dim entities As GenericEntityCollection

        entities = GetShipmentClasses(OwnerEntity.CurrentOwner)
        AddLockedGroupsDatum(lda, entities)
        Return lda
    End Function

    ''' <summary>
    ''' Builds a ShipmentClassTypeId = Id filter and allows deletion only when no row of the
    ''' PurchaseShipment property table matches it.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Dim condition As FilterCondition
        Dim table As DataTable

        condition = New FilterCondition("ShipmentClassTypeId", FilterCondition.EqualityCondition.Equal, Me.Id)
        table = GetPropertyTable("PurchaseShipment")
        Return table.Select(AsString(condition)).Length = 0
    End Function
#End Region

#Region "Shared Functions"

    ''' <summary>
    ''' Loads through a manager opened with the current user's name and password, takes the group
    ''' guids of the first result table as filters and wraps the data in a new collection for the
    ''' given owner.
    ''' </summary>
    Public Shared Function GetShipmentClasses(ByVal owner As OwnerEntity) As ShipmentClassEntityCollection
        Dim db As GenericDBManager
        Dim user As UserEntity
        Dim filters As String
        Dim data As CommonDataSet

        user = UserEntity.CurrentUser
        db = GenericDBManager.CreateDBManager(user.Name, user.Password)
        db.CreateCommand("stp_ShipmentClasses_Load")
        db.AddParameter("OwnerId", owner.Id)
        data = db.ExecuteDataSet
        filters = db.RetrieveGroupGuids(0)
        Return New ShipmentClassEntityCollection(Nothing, data, Nothing, owner, Nothing, Nothing, Nothing, Nothing, filters)
    End Function

#End Region

End Class
