' Represents an owner-scoped shipping method record that the generic entity base loads, saves and
' checks for deletion through the stored procedure names returned here. Uniqueness checks get
' OwnerId, Name and Description from this class, and OwnerId is also added to the base exclusion
' list. Before an update, the lock list holds this entity plus the shipping methods of the current
' owner as a group. Deletion is refused while any shipping reference row still points at this
' method's Id.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class ShippingMethodEntity
    Inherits GenericOwnedEntity

    Public Sub New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.new(id)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity, ByVal id As Integer)
        ' The base constructor takes the id first and the owner second, the reverse of this
        ' overload's parameter order.
        MyBase.New(id, owner)
    End Sub

#Region "OVERRIDABLE PROPERTIES AND METHODS IMPLEMENTATION"
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ShippingMethodEntity
        End Get
    End Property

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ShippingMethods_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ShippingMethods_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_ShippingMethods_CanDelete"
        End Get
    End Property

    Protected Overrides Function InitializeEntityInternal(ByVal Id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        ' The owner's whole method list, fetched for OwnerEntity.CurrentOwner, is added as a group
        ' lock next to the single lock on this entity.
        Dim contacts As GenericEntityCollection = GetShippingMethods(OwnerEntity.CurrentOwner)
        Me.AddLockedGroupsDatum(lda, contacts)
        Return lda
    End Function

    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                ' Owner must not be Nothing here, or reading Id after the cast fails.
                Return DirectCast(Me.Owner, GenericEntity).Id
            Case PROPERTIES_COMMON_Name
                Return MyBase.Name
            Case PROPERTIES_COMMON_Description
                Return MyBase.Description
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim parameters As System.Collections.ArrayList = MyBase.GetParametersExcludeList()
        Dim excludedParameters() As String = {"OwnerId"}
        parameters.AddRange(excludedParameters)
        Return parameters
    End Function

    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        ' Filter on ShippingMethodTypeId equal to this Id; for Id 7 it matches every shipping
        ' reference row whose ShippingMethodTypeId is 7.
        Dim searchCondition As New FilterCondition(ShippingReferenceEntity.PROPERTIES_ENTITY_ShippingMethodId, FilterCondition.EqualityCondition.Equal, MyBase.Id)
        Dim shipmentClassRows As DataTable = GetPropertyTable(GenericDBManager.EntityType.ShippingReferenceEntity)

        ' DataTable.Select returns the matching rows, so any match (Length 1 or more) means the
        ' method is still referenced and the result is False.
        Return shipmentClassRows.Select(AsString(searchCondition)).Length = 0
    End Function
#End Region

    Public Shared Function GetShippingMethods(ByVal owner As OwnerEntity) As ShippingMethodEntityCollection
        Dim currentUser As UserEntity = UserEntity.CurrentUser
        Dim manager As GenericDBManager = GenericDBManager.CreateDBManager(currentUser.Name, currentUser.Password)

        manager.CreateCommand("stp_ShippingMethods_Load")
        manager.AddParameter("OwnerId", owner.Id)
        ' KeepOpen is passed so RetrieveGroupGuids can still be called on the same manager
        ' afterwards.
        Dim shippingMethods As CommonDataSet = manager.ExecuteDataSet(GenericDBManager.ExecuteState.KeepOpen)
        Dim dsGroupGuids As String = manager.RetrieveGroupGuids(0)
        ' Only the data set, the owner and the group guids are supplied; the other constructor
        ' slots are left Nothing.
        Return New ShippingMethodEntityCollection(Nothing, shippingMethods, Nothing, owner, Nothing, Nothing, Nothing, Nothing, dsGroupGuids)
    End Function

End Class
