' Holds the shipping details tied to an order through OrderId: seal, trailer, driver, bill of
' lading, instructions, pallet count and remarks, plus links to a shipment class, shipping method,
' payment method and carrier contact. Scalar fields and linked ids live in the base property store
' under the PROPERTIES_ENTITY_ column names. The carrier works differently: it is looked up lazily
' by its own stored procedure and cached in a field, initialization resets that cache, and
' PostUpdateInternal saves the carrier and its relation after the base update. OrderId is written
' only through SetOrderId and kept off the base parameter list.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class ShippingReferenceEntity
    Inherits GenericOwnedEntity

#Region "Protected Internal Constants"
    ''' <summary>
    ''' These strings are keys into the base property store; the shipment class and shipping method
    ''' ids sit under columns ending in TypeId, and ShippingMethodEntity filters on the latter when
    ''' checking deletion.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_ShipmentClassId As String = "ShipmentClassTypeId"
    Protected Friend Const PROPERTIES_ENTITY_SealNumber As String = "SealNumber"
    Protected Friend Const PROPERTIES_ENTITY_TrailerNumber As String = "TrailerNumber"
    Protected Friend Const PROPERTIES_ENTITY_DriverName As String = "DriverName"
    Protected Friend Const PROPERTIES_ENTITY_ShippingMethodId As String = "ShippingMethodTypeId"
    Protected Friend Const PROPERTIES_ENTITY_CarrierBillOfLading As String = "CarrierBillOfLading"
    Protected Friend Const PROPERTIES_ENTITY_Instruction As String = "Instructions"
    Protected Friend Const PROPERTIES_ENTITY_NumberOfPallets As String = "NumberOfPallets"
    Protected Friend Const PROPERTIES_ENTITY_OrderId As String = "OrderId"
    Protected Friend Const PROPERTIES_ENTITY_PaymentMethodId As String = "PaymentMethodId"
    Protected Friend Const PROPERTIES_ENTITY_Remarks As String = "Remarks"
#End Region

#Region "Public Properties"

    Public Property SealNumber() As String
        Get
            Return AsString(MyBase.GetPropertyValue(PROPERTIES_ENTITY_SealNumber))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_SealNumber, value)
        End Set
    End Property

    Public Property TrailerNumber() As String
        Get
            Return AsString(MyBase.GetPropertyValue(PROPERTIES_ENTITY_TrailerNumber))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_TrailerNumber, value)
        End Set
    End Property

    Public Property DriverName() As String
        Get
            Return AsString(MyBase.GetPropertyValue(PROPERTIES_ENTITY_DriverName))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_DriverName, value)
        End Set
    End Property

    Public Property CarrierBillOfLading() As String
        Get
            Return AsString(MyBase.GetPropertyValue(PROPERTIES_ENTITY_CarrierBillOfLading))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_CarrierBillOfLading, value)
        End Set
    End Property

    Public Property Instructions() As String
        Get
            Return AsString(MyBase.GetPropertyValue(PROPERTIES_ENTITY_Instruction))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_Instruction, value)
        End Set
    End Property

    Public Property NumberOfPallets() As Integer
        Get
            ' An empty stored value reads as 0 pallets because 0 is passed as the fallback to
            ' AsInteger.
            Return AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_NumberOfPallets), 0)
        End Get
        Set(ByVal value As Integer)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_NumberOfPallets, value)
        End Set
    End Property

    ''' <summary>
    ''' Cached carrier contact; _GetCarrierFromDB records whether a read may still query the
    ''' database for it.
    ''' </summary>
    Private _Carrier As ContactEntity
    Private _GetCarrierFromDB As Boolean = True
    Public Property Carrier() As ContactEntity
        Get
            ' The lookup runs only while nothing is cached and no carrier has been assigned; when
            ' the procedure yields no id above 0, nothing is cached and the flag stays True, so
            ' the next read queries again.
            If IsEmpty(_Carrier) AndAlso _GetCarrierFromDB Then
                Dim database As GenericDBManager = MyBase.Database
                database.CreateCommand("stp_ShippingReferences_GetCarrierId")
                database.AddParameter("Id", Id)
                Dim CarrierId As Integer = AsInteger(database.ExecuteScalar)

                If CarrierId > 0 Then
                    ' The contact is built for this entity's owner and then loaded by the returned
                    ' id.
                    _Carrier = New ContactEntity(Owner)
                    _Carrier.Load(CarrierId)
                End If
            End If
            Return _Carrier
        End Get
        Set(ByVal value As ContactEntity)
            ' Assigning, even Nothing, turns the lookup off: after Carrier = Nothing the getter
            ' returns Nothing without touching the database, and PostUpdateInternal then takes its
            ' no-carrier branch.
            _Carrier = value
            _GetCarrierFromDB = False
        End Set
    End Property

    Private _ShipmentClass As ShipmentClassEntity
    Public Property ShipmentClass() As ShipmentClassEntity
        Get
            ' Each read builds a new ShipmentClassEntity from the stored id, returning Nothing
            ' only when that id reads as -1.
            Dim shipmentClassId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ShipmentClassId))
            If shipmentClassId = -1 Then
                Return Nothing
            Else
                Return New ShipmentClassEntity(shipmentClassId)
            End If
        End Get
        Set(ByVal value As ShipmentClassEntity)
            If IsEmpty(value) Then
                ' With no class given, Nothing is stored, leaving the link unset.
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShipmentClassId, Nothing)
            Else
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShipmentClassId, value.Id)
            End If
        End Set
    End Property

    Private _ShippingMethods As ShippingMethodEntity
    Public Property ShippingMethod() As ShippingMethodEntity
        Get
            Dim shippingMethodId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ShippingMethodId))
            If shippingMethodId = -1 Then
                Return Nothing
            Else
                ' Unlike ShipmentClass, the shipping method and payment method are built with this
                ' entity's owner as well as the id.
                Return New ShippingMethodEntity(Owner, shippingMethodId)
            End If
        End Get
        Set(ByVal value As ShippingMethodEntity)
            If IsEmpty(value) Then
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShippingMethodId, Nothing)
            Else
                ' The value is cast to GenericEntity to read its Id before storing it under
                ' ShippingMethodTypeId.
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShippingMethodId, DirectCast(value, GenericEntity).Id)
            End If
        End Set
    End Property

    Public Property PaymentMethod() As PaymentMethodEntity
        Get
            Dim paymentMethodId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_PaymentMethodId))
            If paymentMethodId = -1 Then
                Return Nothing
            Else
                Return New PaymentMethodEntity(Owner, paymentMethodId)
            End If
        End Get
        Set(ByVal value As PaymentMethodEntity)
            If IsEmpty(value) Then
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_PaymentMethodId, Nothing)
            Else
                MyBase.SetPropertyValue(PROPERTIES_ENTITY_PaymentMethodId, DirectCast(value, GenericEntity).Id)
            End If
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Remarks))
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_Remarks, value)
        End Set
    End Property

#End Region

#Region "OVERRIDABLE PROPERTIES AND METHODS IMPLEMENTATION"
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ShippingReferenceEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ShippingReferences_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ShippingReferences_Set"
        End Get
    End Property

    Public Sub SetOrderId(ByVal id As Integer)
        ' Writes OrderId straight into the property store; GetParametersExcludeList adds OrderId
        ' to the base exclusions.
        Me.SetPropertyValue(PROPERTIES_ENTITY_OrderId, id)
    End Sub


#End Region

#Region "Common Constructors"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
    Public Sub New(ByVal currentOwner As OwnerEntity)
        MyBase.New(currentOwner)
    End Sub
    ''' <summary>
    ''' This owner-aware overload is Protected Friend, so code outside the assembly can use only the
    ''' parameterless, id-only and owner-only forms.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub
#End Region

    ''' <summary>
    ''' Re-enables the carrier lookup after an assignment. A carrier already held in _Carrier is
    ''' dropped, so the next read looks up the carrier of the entity now initialized.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        _Carrier = Nothing
        _GetCarrierFromDB = True
        Return True
    End Function

    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim m_DBManager As GenericDBManager = Me.Database

        ' Reading the property, not the field, may trigger the lazy lookup, so a carrier already
        ' stored in the database but never assigned is still found and saved again.
        Dim e As GenericEntity = Carrier
        If Not IsEmpty(e) Then
            'carrier = contact (system_contact)
            e.Update()
            'set the relation between shipping reference and contact (system_contact)
            m_DBManager.CreateCommand("stp_ShippingReferences_SetCarrier")
            ' SourceId is this reference and TargetId the carrier contact, whose Id is read after
            ' its own Update.
            m_DBManager.AddParameter("SourceId", Me.Id)
            m_DBManager.AddParameter("TargetId", e.Id)
            m_DBManager.ExecuteScalar()
        Else
            'bypass reverse looking for update (in the case that the previous carrier is NOT nothing)
            'call the stored procedure here directly
            m_DBManager.CreateCommand("stp_Entities_SetAllEntitiesRelations")
            m_DBManager.AddParameter("EntityId", Me.Id)
            m_DBManager.AddParameter("RelationTypeId", GenericDBManager.EntityType.Contact_System)
            ' Only the entity, the Contact_System relation type and overwrite flag 1 are sent; no
            ' target id is given.
            m_DBManager.AddParameter("OverwriteAllRelations", 1)
            m_DBManager.ExecuteScalar()
        End If

        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        ' The field is used rather than the property, so building the lock list never starts a
        ' carrier lookup; if no carrier was loaded or assigned, Nothing is passed.
        Dim e As GenericEntity = _Carrier
        Me.AddLockedDatum(lda, e)
        Return lda
    End Function

    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim parameters As System.Collections.ArrayList = MyBase.GetParametersExcludeList()
        Dim excludedParameters() As String = {PROPERTIES_ENTITY_OrderId}
        parameters.AddRange(excludedParameters)
        Return parameters
    End Function
End Class
