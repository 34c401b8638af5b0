' Models an owner's payment method and connects it to the owned-entity framework through its
' stored procedure names and entity type. An update locks the record plus the payment method list
' of OwnerEntity.CurrentOwner, which GetPaymentMethods loads. A method can be deleted only when no
' row of the SalesInvoices property table carries its Id as PaymentMethodId.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class PaymentMethodEntity
    Inherits GenericOwnedEntity

#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity, ByVal id As Integer)
        MyBase.New(id, owner)
    End Sub

#End Region

#Region "Properties"

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_PaymentMethods_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_PaymentMethods_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.PaymentMethodEntity
        End Get
    End Property

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_PaymentMethods_CanDelete"
        End Get
    End Property

#End Region

#Region "Shared Properties"

#End Region

#Region "Methods"

    ''' <summary>
    ''' No extra data is loaded here, so the base load stands and the call always succeeds.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' The group lock covers the payment methods of OwnerEntity.CurrentOwner, which are read from
    ''' the database again on each call.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As DataAccess.LockedDataArrays) As DataAccess.LockedDataArrays
        AddLockedDatum(lda, Me)

        Dim paymentMethods As GenericEntityCollection = PaymentMethodEntity.GetPaymentMethods(OwnerEntity.CurrentOwner)
        AddLockedGroupsDatum(lda, paymentMethods)

        Return lda
    End Function

    ''' <summary>
    ''' OwnerId is appended to the base exclusion list before the list is returned.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim returnList As System.Collections.ArrayList = MyBase.GetParametersExcludeList()
        returnList.AddRange(New String() {"OwnerId"})
        Return returnList
    End Function

    ''' <summary>
    ''' The uniqueness check takes OwnerId from the attached Owner object, so Owner must be set when
    ''' that parameter is asked for. Name comes from this entity, and other parameters fall back to
    ''' the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Me.Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    ''' <summary>
    ''' The result is True only when filtering SalesInvoices by PaymentMethodId equal to this Id
    ''' yields zero rows. A single referencing invoice blocks deletion.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Dim cond As FilterCondition
        Dim dtbl As DataTable

        'payment methods
        cond = New FilterCondition("PaymentMethodId", FilterCondition.EqualityCondition.Equal, Me.Id)
        dtbl = PaymentMethodEntity.GetPropertyTable("SalesInvoices")
        Return dtbl.Select(cond.AsString).Length = 0
    End Function

    ''' <summary>
    ''' Opens a database manager with the current user's credentials and runs the load procedure
    ''' filtered by the owner's Id. The resulting data set is wrapped in a collection for that
    ''' owner, and owner must not be Nothing.
    ''' </summary>
    Public Shared Function GetPaymentMethods(ByVal owner As OwnerEntity) As PaymentMethodEntityCollection
        Dim currentUser As UserEntity = UserEntity.CurrentUser
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(currentUser.Name, currentUser.Password)
        db.CreateCommand("stp_PaymentMethods_Load")

        db.AddParameter("OwnerId", owner.Id)

        Dim c As CommonDataSet = db.ExecuteDataSet()
        ' The group guid of the first result table is passed to the collection with the
        ' data set.
        Dim retGuid As String = db.RetrieveGroupGuids(0)
        Dim paymentMethods As PaymentMethodEntityCollection = _
                New PaymentMethodEntityCollection(Nothing, c, Nothing, owner, _
                    Nothing, Nothing, Nothing, Nothing, retGuid)

        Return paymentMethods
    End Function

#End Region

End Class
