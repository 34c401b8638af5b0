Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.Common
Imports Obtavo.Common.FilterCondition


''' <summary>
''' Takes Owner, Database, Id, CounterText, the property store, the named collection cache,
''' MarkModified and the transaction and clone hooks from the base class, and overrides the entity
''' type, the load and save procedure names and the hook functions below.
''' </summary>
Public Class WorkOrderEntity : Inherits GenericOwnedEntity


#Region " Declarations "


#Region " String Constants "


    ''' <summary>
    ''' Keys into the base property store. The shared filter methods at the end also pass
    ''' PostTypeId, WorkOrderTypeId and OrderCreationDate as filter column names, so renaming one of
    ''' those keys changes the filters as well.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderTypeId As String = "WorkOrderTypeId"
    Protected Friend Const PROPERTIES_ENTITY_Remarks As String = "Remarks"
    Protected Friend Const PROPERTIES_ENTITY_EnteredBy As String = "EnteredBy"
    Protected Friend Const PROPERTIES_ENTITY_PostDash As String = "PostDash"
    Protected Friend Const PROPERTIES_ENTITY_ShippingAttentionId As String = "ShippingAttentionId"
    Protected Friend Const PROPERTIES_ENTITY_MailingAttentionId As String = "MailingAttentionId"
    Protected Friend Const PROPERTIES_ENTITY_BillingAttentionId As String = "BillingAttentionId"
    Protected Friend Const PROPERTIES_ENTITY_ContactAttentionId As String = "ContactAttentionId"
    Protected Friend Const PROPERTIES_ENTITY_PostTypeId As String = "PostTypeId"
    Protected Friend Const PROPERTIES_ENTITY_NumberOfPallets As String = "NumberOfPallets"
    ''' <summary>
    ''' Backs both CreationDate and CreationShortDate; the key and the public property name differ.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_OrderCreationDate As String = "OrderCreationDate"
    Protected Friend Const PROPERTIES_ENTITY_CustomPostDate As String = "CustomPostDate"
    Protected Friend Const PROPERTIES_ENTITY_ActualPostDate As String = "ActualPostDate"
    Protected Friend Const PROPERTIES_ENTITY_ShipToContactId As String = "ShipToContactId"
    Protected Friend Const PROPERTIES_ENTITY_ShipFromContactId As String = "ShipFromContactId"
    Protected Friend Const PROPERTIES_ENTITY_BillToContactId As String = "BillToContactId"


    ''' <summary>
    ''' Names of the cached child collections. The getters and PostUpdateInternal pass them through
    ''' GetCollectionName first, while InitializeEntityInternal, FillLockListforUpdateInternal and
    ''' CloneInternal pass the constant as it stands.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_WorkOrderItems As String = "WorkOrderEntity.WorkOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_PostedWorkOrderItems As String = "WorkOrderEntity.PostedWorkOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedWorkOrderItems As String = "WorkOrderEntity.UnPostedWorkOrderItems"

    Protected Friend Const PROPERTIES_COLLECTION_TransferOrderItems As String = "WorkOrderEntity.TransferOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedTransferOrderItems As String = "WorkOrderEntity.UnPostedTransferOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_PostedTransferOrderItems As String = "WorkOrderEntity.PostedTransferOrderItems"

    Protected Friend Const PROPERTIES_COLLECTION_UnPostedRepackageOrderItems As String = "WorkOrderEntity.UnPostedRepackageOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_PostedRepackageOrderItems As String = "WorkOrderEntity.PostedRepackageOrderItems"
    Protected Friend Const PROPERTIES_COLLECTION_References As String = "WorkOrderEntity.References"
    Protected Friend Const PROPERTIES_COLLECTION_ShippingReferences As String = "WorkOrderEntity.ShippingReferences"
    Protected Friend Const PROPERTIES_COLLECTION_ShippingClasses As String = "WorkOrderEntity.ShippingClasses"

#End Region


#Region " Types "


    ''' <summary>
    ''' The values stored in PostTypeId. Each Post* method sets Posted, and new orders read as
    ''' Pending when the stored value is 0.
    ''' </summary>
    Public Enum PostType As Integer
        Pending = 0
        Posted = 1
    End Enum

    ' Other names the panes give these values.
    Public Enum Post
        ''' <summary>
        ''' Has the value of PostType.Posted, so it compares directly with PostTypeId.
        ''' </summary>
        Post = PostType.Posted
    End Enum

    Public Enum TransferType
        ''' <summary>
        ''' Has the value of WorkOrderType.OrderType.WOIn, so it can be compared directly with
        ''' WorkOrderTypeId or WOType.Id.
        ''' </summary>
        Inbound = WorkOrderType.OrderType.WOIn
    End Enum

    Public Const POST_TYPE_WorkOrder As String = "PostWorkOrder"
    Public Const POST_TYPE_TransferOrder As String = "PostTranferOrder"
    Public Const POST_TYPE_RepackageOrder As String = "PostRepackageOrder"

#End Region


#Region " Fields "


    ''' <summary>
    ''' Cache for CustomBroker. The getter fills it from a stored procedure only while it is empty.
    ''' </summary>
    Private _CustomBroker As ContactEntity
    ''' <summary>
    ''' Set to True by the CustomBroker setter, even when the value is Nothing. PostUpdateInternal
    ''' then uses the cached value as given and skips the database lookup.
    ''' </summary>
    Private _CustomBrokerSet As Boolean
    ''' <summary>
    ''' Contact caches. Each getter fills its field on the first read with a positive stored id, and
    ''' each setter writes the field and the id property together.
    ''' </summary>
    Private _ShipToContact As ContactEntity
    Private _ShipFromContact As ContactEntity
    Private _BillToContact As ContactEntity

    Private _UnderwentPost As Boolean

    Private _WorkOrderType As WorkOrderType

    Private _AddressAttention As AddressAttentionEntity

    ''' <summary>
    ''' Attention caches. Each stays Nothing until its getter runs, and PreUpdateInternal only saves
    ''' attentions that were read, so an attention nobody touched is never written.
    ''' </summary>
    Private _ShippingAttention As AddressAttentionEntity
    Private _MailingAttention As AddressAttentionEntity
    Private _BillingAttention As AddressAttentionEntity
    Private _ContactAttention As AddressAttentionEntity
    ''' <summary>
    ''' Held only in this field, not in the property store. ProcessPendingWorkOrder resets it and
    ''' CanRemoveIncomplete reads it.
    ''' </summary>
    Private _IsIncomplete As Boolean = False

#End Region


#End Region


#Region " Properties "


    ''' <summary>
    ''' The stored value is passed to CDate with no default, unlike the integer getters, so a stored
    ''' value CDate cannot convert raises an exception. The Post* methods set it to Date.Now.
    ''' </summary>
    Public Property ActualPostDate() As Date
        Get
            Return CDate(GetPropertyValue(PROPERTIES_ENTITY_ActualPostDate))
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(PROPERTIES_ENTITY_ActualPostDate, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read with AsInteger and no explicit default. The display counters use it, and each Post*
    ''' method passes it to its items as the post number.
    ''' </summary>
    Public Property PostDash() As Integer
        Get
            Return AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_PostDash))
        End Get
        Set(ByVal Value As Integer)
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_PostDash, Value)
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 when nothing is stored, and WOType treats 0 as "no type".
    ''' </summary>
    Public Property WorkOrderTypeId() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId), 0)
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId, Value)
        End Set
    End Property

    ''' <summary>
    ''' Read the same way as ActualPostDate. The Post* methods set both from separate Date.Now
    ''' calls, so the two can differ by a few ticks.
    ''' </summary>
    Public Property CustomPostDate() As Date
        Get
            Return CDate(GetPropertyValue(PROPERTIES_ENTITY_CustomPostDate))
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(PROPERTIES_ENTITY_CustomPostDate, Value)
        End Set
    End Property


    ''' <summary>
    ''' Holds a user id; EnteredByName turns it into a name.
    ''' </summary>
    Public Property EnteredBy() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_EnteredBy), 0)
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_EnteredBy, Value)
        End Set
    End Property


    ''' <summary>
    ''' Stored under the OrderCreationDate key, which GetWorkOrdersCountByTimeSpan filters on.
    ''' </summary>
    Public Property CreationDate() As Date
        Get
            Return CDate(GetPropertyValue(PROPERTIES_ENTITY_OrderCreationDate))
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(PROPERTIES_ENTITY_OrderCreationDate, Value)
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return Basic.AsString(GetPropertyValue(PROPERTIES_ENTITY_Remarks))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Remarks, Value)
        End Set
    End Property

    ''' <summary>
    ''' Built on the first read from ShippingAttentionId. An id of 0 yields a new attention, which
    ''' gets a default name and, when one is set, the identity of the ship-from contact. The result
    ''' is cached even while it is new, so later changes to ShipFromContact do not reach its
    ''' IdentityId.
    ''' </summary>
    Public ReadOnly Property ShippingAttention() As AddressAttentionEntity
        Get
            Dim itm As AddressAttentionEntity = _ShippingAttention
            If IsNull(itm) Then
                Dim attentionId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ShippingAttentionId), 0)
                itm = New AddressAttentionEntity(attentionId)
                ' Only a new record gets the defaults; a loaded attention keeps its stored name
                ' and identity.
                If itm.IsNew Then
                    itm.Name = "ShippingAttention"

                    ' Reading ShipFromContact may load the contact, and it returns Nothing when
                    ' its stored id is 0, in which case IdentityId is left unset.
                    If Not IsNull(Me.ShipFromContact) Then
                        itm.IdentityId = Me.ShipFromContact.RealIdentity.Id
                    End If
                End If
                _ShippingAttention = itm
            End If
            Return itm
        End Get
    End Property

    ''' <summary>
    ''' Built the same way as ShippingAttention, but a new record is tied to the ship-to contact's
    ''' identity.
    ''' </summary>
    Public ReadOnly Property MailingAttention() As AddressAttentionEntity
        Get
            Dim itm As AddressAttentionEntity = _MailingAttention
            If IsNull(itm) Then
                Dim attentionId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_MailingAttentionId), 0)
                itm = New AddressAttentionEntity(attentionId)
                If itm.IsNew Then
                    itm.Name = "MailingAttention"

                    If Not IsNull(Me.ShipToContact) Then
                        itm.IdentityId = Me.ShipToContact.RealIdentity.Id
                    End If
                End If
                _MailingAttention = itm
            End If
            Return itm
        End Get
    End Property

    ''' <summary>
    ''' Built the same way as ShippingAttention, but a new record is tied to the bill-to contact's
    ''' identity.
    ''' </summary>
    Public ReadOnly Property BillingAttention() As AddressAttentionEntity
        Get
            Dim itm As AddressAttentionEntity = _BillingAttention
            If IsNull(itm) Then
                Dim attentionId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_BillingAttentionId), 0)
                itm = New AddressAttentionEntity(attentionId)
                If itm.IsNew Then
                    itm.Name = "BillingAttention"

                    If Not IsNull(Me.BillToContact) Then
                        itm.IdentityId = Me.BillToContact.RealIdentity.Id
                    End If
                End If
                _BillingAttention = itm
            End If
            Return itm
        End Get
    End Property

    ''' <summary>
    ''' Built the same way as ShippingAttention and tied to the ship-from contact, like the shipping
    ''' attention.
    ''' </summary>
    Public ReadOnly Property ContactAttention() As AddressAttentionEntity
        Get
            Dim itm As AddressAttentionEntity = _ContactAttention
            If IsNull(itm) Then
                Dim attentionId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ContactAttentionId), 0)
                itm = New AddressAttentionEntity(attentionId)
                If itm.IsNew Then
                    itm.Name = "ContactAttention"

                    If Not IsNull(Me.ShipFromContact) Then
                        itm.IdentityId = Me.ShipFromContact.RealIdentity.Id
                    End If
                End If
                _ContactAttention = itm
            End If
            Return itm
        End Get
    End Property

    Public Property NumberOfPallets() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_NumberOfPallets), 0)
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_NumberOfPallets, Value)
        End Set
    End Property


    ''' <summary>
    ''' Converted with CInt rather than AsInteger with a default, so the stored value must be
    ''' convertible. Expected values are PostType.Pending (0) and PostType.Posted (1).
    ''' </summary>
    Public Property PostTypeId() As Integer
        Get
            Return CInt(GetPropertyValue(PROPERTIES_ENTITY_PostTypeId))
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_PostTypeId, Value)
        End Set
    End Property


    ' Display Pending Counter
    Public ReadOnly Property DisplayPendingCounter() As String
        Get
            ' Adds one to PostDash to get the suffix. For example, with CounterText "1045", a
            ' PostDash of 0 gives "1045-1" and a PostDash of 2 gives "1045-3", while a negative
            ' PostDash leaves "1045".
            Dim post As Integer = Me.PostDash
            Dim retval As String = Me.CounterText

            ' This takes care of zero == pending as well
            If post >= 0 Then
                retval &= "-" & Basic.AsString(post + 1)
            End If

            Return retval
        End Get
    End Property


    ''' <summary>
    ''' Appends PostDash unchanged, with no +1, and only while the order is pending in the owner or
    ''' PostDash is positive. With CounterText "1045", PostDash 2 gives "1045-2". PostDash 0 gives
    ''' "1045-0" when pending and "1045" when not.
    ''' </summary>
    Public ReadOnly Property DisplayPostedCounter() As String
        Get
            Dim retval As String = Me.CounterText
            ' HasPending is checked first and may load the owner's unposted order collections.
            If Me.HasPending OrElse (Me.PostDash > 0) Then
                retval &= "-" & Me.PostDash.ToString()
            End If

            Return retval
        End Get
    End Property

    ''' <summary>
    ''' Nothing is cached. Each read looks the type up again from the stored id, and an id of 0
    ''' returns Nothing.
    ''' </summary>
    Public Property WOType() As WorkOrderType
        Get
            Dim typeId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId), 0)
            If typeId = 0 Then Return Nothing
            Return WorkOrderType.GetWorkOrderType(typeId)
        End Get
        Set(ByVal Value As WorkOrderType)
            ' An empty type stores Nothing, which the getter then reads back as id 0 and so as
            ' Nothing.
            If IsEmpty(Value) Then
                SetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId, Value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property WorkOrderTypeName() As String
        Get
            ' Looks the type up again by the id of WOType. When no type is stored, WOType is
            ' Nothing and reading .Id throws a NullReferenceException.
            Return WorkOrderType.GetWorkOrderType(Me.WOType.Id).Name
        End Get
    End Property

    Public ReadOnly Property CreationShortDate() As Date
        Get
            ' Drops the time part by formatting the date as a short date string in the current
            ' culture and converting it back. The result is the same day at midnight.
            Return CType(AsDate(GetPropertyValue(PROPERTIES_ENTITY_OrderCreationDate)).ToShortDateString, Date)
        End Get
    End Property


    Public ReadOnly Property CustomPostShortDate() As Date
        Get
            Return CType(AsDate(GetPropertyValue(PROPERTIES_ENTITY_CustomPostDate)).ToShortDateString, Date)
        End Get
    End Property

    ''' <summary>
    ''' Sums TotalQuantity over WorkOrderItems, which holds both inbound and outbound items, posted
    ''' or not. The first call loads that collection, and an order with no items gives 0.
    ''' </summary>
    Public ReadOnly Property Quantity() As Integer
        Get
            Dim count As Integer = 0
            Dim wois As WorkOrderItemEntityCollection = WorkOrderItems
            For Each woi As WorkOrderItemEntity In wois
                count += woi.TotalQuantity
            Next
            Return AsInteger(count)
        End Get
    End Property

    Public ReadOnly Property CompletedDate() As Date
        Get
            ' Both collections are loaded, because And does not short-circuit. A date is produced
            ' only when there is at least one posted item and no unposted item left; every other
            ' case returns Date.MinValue.
            If PostedWorkOrderItems.Count > 0 And UnPostedWorkOrderItems.Count <= 0 Then
                ' Starts at Date.MinValue. If the posted items have no entries, MinValue is
                ' returned; otherwise the result is the latest entry time, so entries created at
                ' T1 < T2 give T2.
                Dim dBeingCompiled As New Date(1, 1, 1)

                For Each WOI As WorkOrderItemEntity In PostedWorkOrderItems
                    For Each WOE As WorkOrderEntryEntity In WOI.Entries
                        If dBeingCompiled <= WOE.EntryCreationDate Then
                            dBeingCompiled = WOE.EntryCreationDate
                        End If
                    Next
                Next
                Return dBeingCompiled
            End If
            Return Date.MinValue
        End Get
    End Property

    Public ReadOnly Property InventoryOwnerName() As String
        Get
            ' Uses the current user's current owner rather than Me.Owner, so the name can belong
            ' to a different owner than this order's.
            Dim user As UserEntity = UserEntity.CurrentUser
            Dim currentOwner As OwnerEntity = user.CurrentOwner
            Return Basic.AsString(currentOwner.Name)
        End Get
    End Property


    Public ReadOnly Property EnteredByName() As String
        Get
            ' Builds a new UserEntity on every call, with no caching. An id of 0 or less gives an
            ' empty string.
            Dim enteredById As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_EnteredBy), 0)
            If enteredById > 0 Then
                Dim user As UserEntity = New UserEntity(enteredById)
                Return user.Name
            End If
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Returns Nothing when no id is stored. In that case nothing is cached, so each such read
    ''' looks at the property again.
    ''' </summary>
    Public Property BillToContact() As ContactEntity
        Get
            Dim bill As ContactEntity = _BillToContact
            If IsEmpty(bill) Then
                Dim billToId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_BillToContactId), 0)

                If billToId > 0 Then
                    bill = New ContactEntity(billToId, Me.Owner)
                    _BillToContact = bill
                End If
            End If
            Return bill
        End Get
        Set(ByVal Value As ContactEntity)
            _BillToContact = Value
            ' Writes the id property together with the cache, so setting Nothing also changes the
            ' stored id to whatever ExtractIdForProperty gives for Nothing.
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_BillToContactId, DataAwareManager.ExtractIdForProperty(Value))
        End Set
    End Property


    ''' <summary>
    ''' Same lazy-load rule as BillToContact, keyed by ShipFromContactId. The shipping and contact
    ''' attentions read it.
    ''' </summary>
    Public Property ShipFromContact() As ContactEntity
        Get
            Dim ship As ContactEntity = _ShipFromContact
            If IsEmpty(ship) Then
                Dim shipFromId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ShipFromContactId), 0)

                If shipFromId > 0 Then
                    ship = New ContactEntity(shipFromId, Me.Owner)
                    _ShipFromContact = ship
                End If
            End If
            Return ship
        End Get
        Set(ByVal Value As ContactEntity)
            _ShipFromContact = Value
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShipFromContactId, DataAwareManager.ExtractIdForProperty(Value))
        End Set
    End Property


    ''' <summary>
    ''' Same lazy-load rule as BillToContact, keyed by ShipToContactId. The mailing attention reads
    ''' it.
    ''' </summary>
    Public Property ShipToContact() As ContactEntity
        Get
            Dim ship As ContactEntity = _ShipToContact
            If IsEmpty(ship) Then
                Dim shipToId As Integer = AsInteger(MyBase.GetPropertyValue(PROPERTIES_ENTITY_ShipToContactId), 0)

                If shipToId > 0 Then
                    ship = New ContactEntity(shipToId, Me.Owner)
                    _ShipToContact = ship
                End If
            End If
            Return ship
        End Get
        Set(ByVal Value As ContactEntity)
            _ShipToContact = Value
            MyBase.SetPropertyValue(PROPERTIES_ENTITY_ShipToContactId, DataAwareManager.ExtractIdForProperty(Value))
        End Set
    End Property

    ''' <summary>
    ''' The broker is not in the property store. It is looked up by this order's Id through a stored
    ''' procedure.
    ''' </summary>
    Public Property CustomBroker() As ContactEntity
        Get
            If IsEmpty(_CustomBroker) Then
                With Me.Database
                    .CreateCommand("stp_ShippingReferences_GetExporterImporterId")

                    .AddParameter("Id", Me.Id)

                    Dim ExporterImporterId As Integer = AsInteger(CType(.ExecuteScalar(), Integer), 0)

                    ' A result of 0 leaves the cache empty, so every later read runs the procedure
                    ' again until a broker exists or one is set.
                    If ExporterImporterId > 0 Then
                        _CustomBroker = New ContactEntity(ExporterImporterId, Me.Owner)
                    End If
                End With

            End If
            Return _CustomBroker
        End Get
        Set(ByVal Value As ContactEntity)
            _CustomBroker = Value
            ' Records that the value was set on purpose, including Nothing, for
            ' PostUpdateInternal.
            _CustomBrokerSet = True
        End Set
    End Property

    Public Property IsIncomplete() As Boolean
        Get
            Return _IsIncomplete
        End Get
        Set(ByVal Value As Boolean)
            _IsIncomplete = Value
        End Set
    End Property

    ''' <summary>
    ''' Cached per collection name. On the first read, the base property table for reference
    ''' entities is searched for rows whose OrderId equals this order's Id.
    ''' </summary>
    Public ReadOnly Property References() As ReferenceEntityCollection
        Get
            Dim key As String = GetCollectionName(PROPERTIES_COLLECTION_References)
            Dim coll As GenericEntityCollection = Me.GetCollection(key)

            If IsEmpty(coll) Then
                Dim props As DataTable = GenericEntity.GetPropertyTable(GenericDBManager.EntityType.ReferenceEntity)
                Dim filter As New FilterCondition("OrderId", EqualityCondition.Equals, Me.Id)
                Dim rows As DataRow()

                ' DataTable.Select takes the filter's string form as a row filter expression.
                rows = props.Select(filter.ToString)

                If rows.Length > 0 Then
                    ' Rows were found, so the collection is built from the shared property data
                    ' using the same filter. The string arguments name the save procedure and its
                    ' entity, add-id and delete-id parameters.
                    coll = New ReferenceEntityCollection(Me, GenericEntity.Properties, filter, Me.Owner, "stp_WorkOrder_SetReferences", "EntityId", "AddIds", "DeleteIds", Nothing)
                Else
                    ' No rows were found, so an empty collection is built, bound to the same save
                    ' procedure and parameters, ready for new references.
                    coll = New ReferenceEntityCollection(Me, Me.Owner, "stp_WorkOrder_SetReferences", "EntityId", "AddIds", "DeleteIds", Nothing)
                End If

                MyBase.SetCollection(key, coll)
            End If

            Return CType(coll, ReferenceEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Loaded from the database on the first read, with this order's Id and the owner's Id. The
    ''' collection is bound to its own save procedure.
    ''' </summary>
    Public ReadOnly Property ShippingClasses() As ShipmentClassEntityCollection
        Get
            Dim key As String = GetCollectionName(PROPERTIES_COLLECTION_ShippingClasses)
            Dim coll As GenericEntityCollection = Me.GetCollection(key)
            If IsEmpty(coll) Then
                Dim groupGuids As String

                With Me.Database
                    .CreateCommand("stp_WorkOrder_GetShippingClasses")

                    .AddParameter("Id", Me.Id)
                    .AddParameter("OwnerId", Me.Owner.Id)

                    Dim data As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.All)
                    ' The group guids come from result 0 of the data just read and are handed to
                    ' the collection.
                    groupGuids = .RetrieveGroupGuids(0)

                    coll = New ShipmentClassEntityCollection(Me, data, Nothing, Me.Owner, "stp_WorkOrder_SetShippingClasses", "EntityId", "AddIds", "DeleteIds", groupGuids)
                End With
                MyBase.SetCollection(key, coll)
            End If
            Return CType(coll, ShipmentClassEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as References, using the shipping reference property table and its own save
    ''' procedure.
    ''' </summary>
    Public ReadOnly Property ShippingReferences() As ShippingReferenceEntityCollection
        Get
            Dim key As String = GetCollectionName(PROPERTIES_COLLECTION_ShippingReferences)
            Dim coll As GenericEntityCollection = MyBase.GetCollection(key)

            If IsEmpty(coll) Then
                Dim props As DataTable = GenericEntity.GetPropertyTable(GenericDBManager.EntityType.ShippingReferenceEntity)
                Dim filter As New FilterCondition("OrderId", EqualityCondition.Equals, Me.Id)
                Dim rows As DataRow()

                rows = props.Select(filter.ToString)

                If rows.Length > 0 Then
                    coll = New ShippingReferenceEntityCollection(Me, GenericEntity.Properties, filter, Me.Owner, "stp_WorkOrder_SetShippingReferences", "EntityId", "AddIds", "DeleteIds", Nothing)
                Else
                    coll = New ShippingReferenceEntityCollection(Me, Me.Owner, "stp_WorkOrder_SetShippingReferences", "EntityId", "AddIds", "DeleteIds", Nothing)
                End If

                MyBase.SetCollection(key, coll)
            End If
            Return CType(coll, ShippingReferenceEntityCollection)
        End Get
    End Property
    Public ReadOnly Property TransferOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            ' A single type id as text. GetOrderItems takes a comma-separated list.
            Dim typeIds As String = CStr(WorkOrderType.OrderType.TOR)
            key = GetCollectionName(PROPERTIES_COLLECTION_TransferOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Loads transfer items whether posted or not, and caches them under the transfer
                ' key.
                coll = GetOrderItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property UnPostedTransferOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.TOR)
            key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedTransferOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Only unposted transfer items. PostTransferOrder and TestPostTransferOrder walk
                ' this collection.
                coll = GetUnpostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property UnPostedRepackageOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.RPKG)
            key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedRepackageOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Only unposted repackage items. PostRepackageOrder and TestPostRepackageOrder
                ' walk this collection.
                coll = GetUnpostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property WorkOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            ' Joins the inbound and outbound type ids with a comma, so one query returns both
            ' kinds of item.
            Dim typeIds As String = CStr(WorkOrderType.OrderType.WOIn) & "," & CStr(WorkOrderType.OrderType.WOOut)
            key = GetCollectionName(PROPERTIES_COLLECTION_WorkOrderItems)

            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                coll = GetOrderItems(typeIds)
                Me.SetCollection(key, coll)
            End If

            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property PostedWorkOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.WOIn) & "," & CStr(WorkOrderType.OrderType.WOOut)
            key = GetCollectionName(PROPERTIES_COLLECTION_PostedWorkOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Posted inbound and outbound items. CompletedDate and ProcessPendingWorkOrder
                ' read this collection on the posted copy.
                coll = GetPostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property PostedTransferOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.TOR)
            key = GetCollectionName(PROPERTIES_COLLECTION_PostedTransferOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Posted transfer items, cached under their own key.
                coll = GetPostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property
    Public ReadOnly Property PostedRepackageOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.RPKG)
            key = GetCollectionName(PROPERTIES_COLLECTION_PostedRepackageOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Posted repackage items, cached under their own key.
                coll = GetPostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property

    Public ReadOnly Property UnPostedWorkOrderItems() As WorkOrderItemEntityCollection
        Get
            Dim key As String
            Dim coll As GenericEntityCollection
            Dim typeIds As String = CStr(WorkOrderType.OrderType.WOIn) & "," & CStr(WorkOrderType.OrderType.WOOut)
            key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedWorkOrderItems)
            coll = Me.GetCollection(key)
            If IsEmpty(coll) Then
                ' Unposted inbound and outbound items. PostWorkOrder, TestPostWorkOrder,
                ' ProcessPendingWorkOrder and CommitTransactionInternal work from this collection.
                coll = GetUnpostedItems(typeIds)
                Me.SetCollection(key, coll)
            End If
            Return CType(coll, WorkOrderItemEntityCollection)
        End Get
    End Property


#End Region


#Region " Private Properties "


    ''' <summary>
    ''' True when the owner's unposted transfer or unposted work order collection contains this
    ''' order. Unposted repackage orders are not checked, and the owner's collections may load on
    ''' this call.
    ''' </summary>
    Protected ReadOnly Property HasPending() As Boolean
        Get
            Return Me.Owner.UnPostedTransferOrders.Contains(Me) _
                OrElse Me.Owner.UnPostedWorkOrders.Contains(Me)
        End Get
    End Property


#End Region


#Region " Protected Internal Properties "


    ''' <summary>
    ''' Identifies this entity's type to the base class.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderEntity
        End Get
    End Property


#End Region


#Region " Protected Properties "


    ''' <summary>
    ''' Name of the stored procedure the base runs to load one work order by id.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WorkOrders_LoadById"
        End Get
    End Property


    ''' <summary>
    ''' Name of the stored procedure the base runs to save the work order row.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrders_Set"
        End Get
    End Property


#End Region


#Region " Public Constructors "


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
    ''' Chains to the owner constructor first so the property store exists, then stores the type's
    ''' Id, or Nothing when the type is empty.
    ''' </summary>
    Public Sub New(ByVal owner As OwnerEntity, ByVal type As WorkOrderType)
        Me.New(owner)
        Me.WOType = type
    End Sub
#End Region


#Region " Protected Internal Constructors "


    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub


#End Region


#Region " Public Methods "

    ''' <summary>
    ''' Each unposted repackage item is posted with the current PostDash, which this method does not
    ''' change. The order is then stamped with the current time and marked Posted. Unlike
    ''' PostWorkOrder, it does not call MarkModified.
    ''' </summary>
    Public Sub PostRepackageOrder()
        For Each UnPostedRepackageOrderItem As WorkOrderItemEntity In Me.UnPostedRepackageOrderItems
            UnPostedRepackageOrderItem.PostRepackageOrderItem(Me.PostDash)
        Next
        Me.CustomPostDate = Date.Now
        Me.ActualPostDate = Date.Now
        Me.PostTypeId = PostType.Posted
    End Sub


    ''' <summary>
    ''' Same steps as PostRepackageOrder, applied to the unposted transfer items.
    ''' </summary>
    Public Sub PostTransferOrder()
        For Each UnpostedTransferOrderItem As WorkOrderItemEntity In Me.UnPostedTransferOrderItems
            UnpostedTransferOrderItem.PostTransferOrderItem(Me.PostDash)
        Next
        Me.CustomPostDate = Date.Now
        Me.ActualPostDate = Date.Now
        Me.PostTypeId = PostType.Posted
    End Sub


    ''' <summary>
    ''' Same steps as the other Post* methods, applied to the unposted inbound and outbound items,
    ''' and also marks the order modified.
    ''' </summary>
    Public Sub PostWorkOrder()
        For Each unPostedWorkOrderItem As WorkOrderItemEntity In Me.UnPostedWorkOrderItems
            unPostedWorkOrderItem.PostWorkOrderItem(Me.PostDash)
        Next
        Me.CustomPostDate = Date.Now
        Me.ActualPostDate = Date.Now
        Me.PostTypeId = PostType.Posted
        Me.MarkModified(True)
    End Sub

    ''' <summary>
    ''' Collects one inner list per unposted transfer item whose check returned anything, and skips
    ''' items that returned an empty list. An empty result means no item reported a discrepancy.
    ''' isValid is passed to each item unchanged.
    ''' </summary>
    Public Function TestPostTransferOrder(ByVal isValid As Boolean) As ArrayList
        Dim Discrepancies As New ArrayList
        For Each workOrderItem As WorkOrderItemEntity In Me.UnPostedTransferOrderItems
            Dim trueFalseResult As ArrayList = workOrderItem.TestPostTransferOrderItem(isValid)
            If trueFalseResult.Count > 0 Then
                Discrepancies.Add(trueFalseResult)
            End If
        Next
        Return Discrepancies
    End Function

    ''' <summary>
    ''' Same shape as TestPostTransferOrder, run over the unposted repackage items.
    ''' </summary>
    Public Function TestPostRepackageOrder(ByVal isValid As Boolean) As ArrayList
        Dim Discrepancies As New ArrayList
        For Each unPostedRepackageOrderItem As WorkOrderItemEntity In Me.UnPostedRepackageOrderItems
            Dim discrepancy As ArrayList = unPostedRepackageOrderItem.TestPostRepackageOrderItem(isValid)
            If discrepancy.Count > 0 Then
                Discrepancies.Add(discrepancy)
            End If
        Next
        Return Discrepancies
    End Function


    ''' <summary>
    ''' Same shape as TestPostTransferOrder, run over the unposted inbound and outbound items.
    ''' </summary>
    Public Function TestPostWorkOrder(ByVal isValid As Boolean) As ArrayList
        Dim Discrepancies As New ArrayList

        For Each unPostedWorkOrderItem As WorkOrderItemEntity In Me.UnPostedWorkOrderItems
            Dim discrepancy As ArrayList = unPostedWorkOrderItem.TestPostWorkOrderItem(isValid)
            If discrepancy.Count > 0 Then
                Discrepancies.Add(discrepancy)
            End If
        Next
        Return Discrepancies

    End Function


    ''' <summary>
    ''' Queries the database on every call; caching is done only by the properties that call it.
    ''' workOrderTypeIds is a comma-separated list of type ids. The collection is bound to the
    ''' shared item save procedure.
    ''' </summary>
    Public Function GetOrderItems(ByVal workOrderTypeIds As String) As WorkOrderItemEntityCollection
        Dim col As WorkOrderItemEntityCollection
        Dim groupGuids As String

        With Me.Database
            .CreateCommand("stp_WorkOrder_GetWorkOrderItems")

            .AddParameter("Id", Me.Id)
            .AddParameter("WorkOrderTypeIds", workOrderTypeIds)

            Dim data As CommonDataSet = .ExecuteDataSet()
            groupGuids = .RetrieveGroupGuids(0)

            col = New WorkOrderItemEntityCollection(Me, data, Nothing, Me.Owner, "stp_WorkOrder_SetWorkOrderItems", "EntityId", "AddIds", "DeleteIds", groupGuids)
        End With

        Return col
    End Function

    ''' <summary>
    ''' Same as GetOrderItems, but the query returns only posted items. It saves through the same
    ''' procedure.
    ''' </summary>
    Public Function GetPostedItems(ByVal workOrderTypeIds As String) As WorkOrderItemEntityCollection
        Dim col As WorkOrderItemEntityCollection
        Dim groupGuids As String

        With Me.Database
            .CreateCommand("stp_WorkOrder_GetPostedItems")

            .AddParameter("Id", Me.Id)
            .AddParameter("WorkOrderTypeIds", workOrderTypeIds)

            Dim data As CommonDataSet = .ExecuteDataSet()
            groupGuids = .RetrieveGroupGuids(0)

            col = New WorkOrderItemEntityCollection(Me, data, Nothing, Me.Owner, "stp_WorkOrder_SetWorkOrderItems", "EntityId", "AddIds", "DeleteIds", groupGuids)
        End With
        Return col
    End Function
    ''' <summary>
    ''' Same as GetOrderItems, but the query returns only unposted items. It saves through the same
    ''' procedure.
    ''' </summary>
    Public Function GetUnpostedItems(ByVal workOrderTypeIds As String) As WorkOrderItemEntityCollection
        Dim col As WorkOrderItemEntityCollection
        Dim groupGuids As String

        With Me.Database
            .CreateCommand("stp_WorkOrder_GetUnPostedItems")

            .AddParameter("Id", Me.Id)
            .AddParameter("WorkOrderTypeIds", workOrderTypeIds)

            Dim data As CommonDataSet = .ExecuteDataSet()
            groupGuids = .RetrieveGroupGuids(0)

            col = New WorkOrderItemEntityCollection(Me, data, Nothing, Me.Owner, "stp_WorkOrder_SetWorkOrderItems", "EntityId", "AddIds", "DeleteIds", groupGuids)
        End With

        Return col
    End Function

    ''' <summary>
    ''' Finds this order in the owner's posted collection or creates a copy with the same Id. It
    ''' then walks the unposted items from last to first, moving posted entries onto matching items
    ''' of the copy, and marks both orders modified before returning the copy.
    ''' </summary>
    Public Function ProcessPendingWorkOrder1() As WorkOrderEntity
        ' Check if we already have a posted copy in the collection
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim unPostedWOItm As WorkOrderItemEntity
        Dim unPostedWOEntry As WorkOrderEntryEntity
        Dim postedWOEntry As WorkOrderEntryEntity
        Dim postedWOItm As WorkOrderItemEntity
        Dim postedWO As WorkOrderEntity

        If Me.Owner.PostedWorkOrders.Contains(Me) Then
            ' WE MUST UPDATE ! 
            postedWO = CType(Me.Owner.PostedWorkOrders.FindObject(Me.Id), WorkOrderEntity)
        Else
            ' Create if it doesn't exist yet
            postedWO = New WorkOrderEntity(Me.Id)
        End If

        j = 0 : i = 0 : k = 0

        ' Iterate through unposted items
        For i = UnPostedWorkOrderItems.Count - 1 To 0 Step -1

            unPostedWOItm = UnPostedWorkOrderItems.Item(i)

            ' Items on the copy are matched by Id. Where no match exists, a new item with the same
            ' Id is created and attached to the copy at once.
            If postedWO.PostedWorkOrderItems.Contains(unPostedWOItm.Id) Then
                ' WE MUST UPDATE ! ! 
                postedWOItm = CType(postedWO.PostedWorkOrderItems.FindObject(unPostedWOItm.Id), WorkOrderItemEntity)
            Else
                ' Create if it doesn't exist yet
                postedWOItm = New WorkOrderItemEntity(unPostedWOItm.Id)
                postedWO.PostedWorkOrderItems.Add(postedWOItm)
            End If

            'FOR loop needs to be done in descending order!!
            k = 0 : k = unPostedWOItm.UnPostedEntries.Count - 1

            ' k starts at the last unposted entry, so removing entry k leaves the lower indexes
            ' still to be visited unchanged.
            For k = k To 0 Step -1

                unPostedWOEntry = unPostedWOItm.UnPostedEntries.Item(k)

                ' Check if it is archived
                If unPostedWOEntry.IsPosted Then
                    ' Add woiEntry into woi's PostedEntries collection
                    If Not postedWO.PostedWorkOrderItems.Contains(postedWOItm.Id) Then
                        postedWO.PostedWorkOrderItems.Add(postedWOItm)
                    End If

                    If Not postedWOItm.PostedEntries.Contains(unPostedWOEntry.Id) Then
                        ' The entry is taken out of the unposted item before it is added to the
                        ' posted item, so it ends up in only one of the two.
                        unPostedWOItm.UnPostedEntries.Remove(unPostedWOEntry)
                        postedWOItm.PostedEntries.Add(unPostedWOEntry)

                    End If

                    ' Once the last unposted entry is gone, the item leaves
                    ' UnPostedWorkOrderItems. Because i counts down, the remaining items keep
                    ' their indexes.
                    If unPostedWOItm.UnPostedEntries.Count = 0 Then
                        UnPostedWorkOrderItems.Remove(unPostedWOItm)

                        'AddPostedItems
                        If Not postedWO.PostedWorkOrderItems.Contains(postedWOItm.Id) Then
                            postedWO.PostedWorkOrderItems.Add(postedWOItm)
                        End If
                    End If
                End If
                postedWOItm.MarkModified(True)
                unPostedWOEntry.MarkModified(True)
            Next
            ' Entries already in this item's PostedEntries are also moved to the posted item,
            ' unless the posted item already holds an entry with that Id.
            For k = unPostedWOItm.PostedEntries.Count - 1 To 0 Step -1
                postedWOEntry = unPostedWOItm.PostedEntries.Item(k)
                If Not postedWO.PostedWorkOrderItems.Contains(postedWOItm.Id) Then
                    postedWO.PostedWorkOrderItems.Add(postedWOItm)
                End If

                If Not postedWOItm.PostedEntries.Contains(postedWOEntry.Id) Then
                    unPostedWOItm.PostedEntries.Remove(postedWOEntry)
                    postedWOItm.PostedEntries.Add(postedWOEntry)
                End If
                postedWOEntry.MarkModified(True)
            Next
            unPostedWOItm.MarkModified(True)
            postedWOItm.MarkModified(True)
            ' Clearing the leftovers leaves posted entries only on the copy and unposted entries
            ' only on this order.
            unPostedWOItm.PostedEntries.Clear()
            unPostedWOItm.PostedEntries.AcceptChanges()
            postedWOItm.UnPostedEntries.Clear()
            postedWOItm.UnPostedEntries.AcceptChanges()
        Next

        MarkModified(True)
        postedWO.MarkModified(True)
        Return postedWO
    End Function
    ''' <summary>
    ''' Does the same move as ProcessPendingWorkOrder1 with forward While loops whose index advances
    ''' only when nothing was removed. It also clears the IsIncomplete flags it touches. The
    ''' returned copy is not added to Owner.PostedWorkOrders here.
    ''' </summary>
    Public Function ProcessPendingWorkOrder() As WorkOrderEntity

        ' this is the copy workorder in the posted owner array
        Dim postedWO As WorkOrderEntity
        ' this is whats contained in the posted woi
        Dim postedWOI As WorkOrderItemEntity
        Dim postWOE As WorkOrderEntryEntity
        ' this is the iterated woi from changeset
        Dim unpostedWOI As WorkOrderItemEntity

        ' iteratorVar
        Dim i As Integer
        Dim j As Integer

        ' Check if we already have a posted copy in the collection
        If Me.Owner.PostedWorkOrders.Contains(Me) Then
            postedWO = CType(Me.Owner.PostedWorkOrders.FindObject(Me.Id), WorkOrderEntity)

        Else
            ' Create if it doesn't exist yet
            postedWO = New WorkOrderEntity(Me.Id)
            ' Only a newly created copy is marked modified here; a copy found in the owner's
            ' collection is not.
            postedWO.MarkModified(True)
        End If

        ' Iterate through unposted items
        i = 0
        While i < UnPostedWorkOrderItems.Count

            unpostedWOI = UnPostedWorkOrderItems.Item(i)

            If postedWO.PostedWorkOrderItems.Contains(unpostedWOI.Id) Then
                ' WE MUST UPDATE ! ! 
                postedWOI = CType(postedWO.PostedWorkOrderItems.FindObject(unpostedWOI.Id), WorkOrderItemEntity)
            Else
                ' Create if it doesn't exist yet
                postedWOI = New WorkOrderItemEntity(unpostedWOI.Id)
                postedWO.PostedWorkOrderItems.Add(postedWOI)
            End If


            ' Add entries here
            j = 0
            ' Each pass either removes entry j, so the next entry slides into index j, or steps
            ' past it. For example, three entries that the copy lacks are all removed at index 0
            ' in three passes. An entry the copy already holds is skipped and is later dropped by
            ' the Clear below.
            While j < unpostedWOI.PostedEntries.Count

                postWOE = unpostedWOI.PostedEntries.Item(j)

                If Not postedWOI.PostedEntries.Contains(postWOE.Id) Then
                    unpostedWOI.PostedEntries.Remove(postWOE)
                    postedWOI.PostedEntries.Add(postWOE)

                Else
                    j += 1

                End If

                ' Runs for every entry visited, whether it was moved or skipped.
                postedWOI.MarkModified(True)
                postedWOI.MarkModified(True)
                postWOE.MarkModified(True)
                postWOE.IsIncomplete = False

            End While
            j = 0
            While j < unpostedWOI.UnPostedEntries.Count
                postWOE = unpostedWOI.UnPostedEntries.Item(j)

                ' Only entries flagged as posted leave UnPostedEntries. The others stay, and j
                ' moves past them.
                If postWOE.IsPosted Then
                    unpostedWOI.UnPostedEntries.Remove(postWOE)

                    ' Check if we need to remove the item from the changeset work order
                    If unpostedWOI.UnPostedEntries.Count = 0 Then
                        UnPostedWorkOrderItems.Remove(unpostedWOI)

                        ' Check if we need to add the item to the posted copy work order
                        If Not postedWO.PostedWorkOrderItems.Contains(postedWOI) Then
                            postedWO.PostedWorkOrderItems.Add(postedWOI)
                            postedWOI.MarkModified(True)
                        End If

                    End If
                Else
                    j += 1
                End If

                unpostedWOI.MarkModified(True)
                postWOE.MarkModified(True)
                postWOE.IsIncomplete = False
            End While
            ' An item whose Parent is Nothing keeps its IsIncomplete flag; the posted counterpart
            ' is always cleared.
            If Not IsNull(unpostedWOI.Parent) Then
                unpostedWOI.IsIncomplete = False
            End If
            postedWOI.IsIncomplete = False

            unpostedWOI.PostedEntries.Clear()
            unpostedWOI.PostedEntries.AcceptChanges()

            postedWOI.UnPostedEntries.Clear()
            postedWOI.UnPostedEntries.AcceptChanges()

            ' If the item was removed, the next item has already slid into index i. For items A, B
            ' and C, removing A at i=0 puts B at 0, so i stays 0.
            If UnPostedWorkOrderItems.Contains(unpostedWOI) Then
                i += 1
            End If
        End While

        postedWO.IsIncomplete = False
        Me.IsIncomplete = False
        Return postedWO

    End Function

    ''' <summary>
    ''' Returns False exactly when some unposted entry of the item is flagged incomplete. An item
    ''' with no unposted entries, or none flagged, gives True. The check against
    ''' PostedWorkOrderItems may load that collection.
    ''' </summary>
    Public Function CanRemoveIncomplete(ByVal item As WorkOrderItemEntity) As Boolean
        Dim retVal As Boolean = True
        If Me.PostedWorkOrderItems.Contains(item.Id) Then
            retVal = True
        ElseIf Me.IsIncomplete Then
            retVal = True
        End If
        For Each entry As WorkOrderEntryEntity In item.UnPostedEntries
            If entry.IsIncomplete Then
                retVal = False
            End If

        Next

        Return retVal
    End Function
#End Region


#Region " Protected Methods "


    Protected Overrides Function CommitTransactionInternal(ByVal transactionEntity As GenericEntity, ByVal lockedData As LockedDataArrays) As Boolean
        Dim originalId As Integer
        ' The unposted entries, the unposted items and then the original entity itself are all
        ' unloaded before this instance takes over the original's Id.
        For Each WOI As WorkOrderItemEntity In CType(Me.OriginalEntity, WorkOrderEntity).UnPostedWorkOrderItems
            For Each WOE As WorkOrderEntryEntity In WOI.UnPostedEntries
                WOE.Unload(WOE.Id)
            Next
            WOI.Unload(WOI.Id)
        Next
        originalId = Me.OriginalEntity.Id
        MyBase.OriginalEntity.Unload(originalId)
        ' After this call, every Update below writes under the original's Id.
        Me.SetId(originalId)

        For Each WOI As WorkOrderItemEntity In Me.UnPostedWorkOrderItems

            For Each WOIE As WorkOrderEntryEntity In WOI.UnPostedEntries
                ' Each entry's Name is set to the common name constant from the base before the
                ' entry is saved.
                WOIE.Name = PROPERTIES_COMMON_Name
                WOIE.Update(False)
            Next

            ' Within an item, the entries are saved first, then the item, then its entry
            ' collection. The order itself and its item collection are saved last.
            WOI.Update(False)
            WOI.UnPostedEntries.Update(False)
        Next

        Me.Update(False)
        Me.UnPostedWorkOrderItems.Update(False)

        Return True
    End Function

    Protected Overrides Function RollbackTransactionInternal(ByVal transactionEntity As GenericEntity) As Boolean
        ' Override this method for specific rollback implementation
        Return True
    End Function

    ''' <summary>
    ''' Drops every cached item and reference collection and every contact and attention field, so
    ''' the next read for this id loads them again. References, ShippingReferences and
    ''' ShippingClasses are cleared with True as the second argument. The broker cache,
    ''' _CustomBrokerSet and _IsIncomplete are not reset here.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ClearCollection(PROPERTIES_COLLECTION_TransferOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_PostedTransferOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedTransferOrderItems)

        ClearCollection(PROPERTIES_COLLECTION_WorkOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_PostedWorkOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedWorkOrderItems)

        ClearCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_PostedRepackageOrderItems)
        ClearCollection(PROPERTIES_COLLECTION_References, True)
        _ShipToContact = Nothing
        _ShipFromContact = Nothing
        _BillToContact = Nothing

        ClearCollection(PROPERTIES_COLLECTION_ShippingReferences, True)
        ClearCollection(PROPERTIES_COLLECTION_ShippingClasses, True)

        _ShippingAttention = Nothing
        _MailingAttention = Nothing
        _BillingAttention = Nothing
        _ContactAttention = Nothing

        Return True
    End Function



    ''' <summary>
    ''' Saves each attention that was read, is modified and has a Description, then stores its new
    ''' or existing Id in the matching id property. An attention with an empty Description is not
    ''' saved, and its id property keeps whatever value it had, which is 0 for a new order.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        Dim shipping As AddressAttentionEntity = _ShippingAttention
        If Not IsNull(shipping) AndAlso shipping.IsModified AndAlso Not IsEmpty(shipping.Description) Then
            shipping.Update()
            SetPropertyValue(PROPERTIES_ENTITY_ShippingAttentionId, shipping.Id)
        End If

        Dim mailing As AddressAttentionEntity = _MailingAttention
        If Not IsNull(mailing) AndAlso mailing.IsModified AndAlso Not IsEmpty(mailing.Description) Then
            mailing.Update()
            SetPropertyValue(PROPERTIES_ENTITY_MailingAttentionId, mailing.Id)
        End If

        Dim billing As AddressAttentionEntity = _BillingAttention
        If Not IsNull(billing) AndAlso billing.IsModified AndAlso Not IsEmpty(billing.Description) Then
            billing.Update()
            SetPropertyValue(PROPERTIES_ENTITY_BillingAttentionId, billing.Id)
        End If

        Dim contact As AddressAttentionEntity = _ContactAttention
        If Not IsNull(contact) AndAlso contact.IsModified AndAlso Not IsEmpty(contact.Description) Then
            contact.Update()
            SetPropertyValue(PROPERTIES_ENTITY_ContactAttentionId, contact.Id)
        End If
    End Function


    Protected Overrides Function PostUpdateInternal() As Boolean
        ' Update the collection
        Dim db As GenericDBManager = Me.Database
        Dim key As String
        Dim col As GenericEntityCollection
        Dim broker As ContactEntity = _CustomBroker
        ' The broker is resolved before the collections are saved. If it was never set, reading
        ' CustomBroker may run the lookup procedure at this point.
        If Not _CustomBrokerSet Then broker = Me.CustomBroker


        ' Update the collections
        key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedWorkOrderItems)
        MyBase.UpdateCollection(key)

        key = GetCollectionName(PROPERTIES_COLLECTION_PostedWorkOrderItems)
        MyBase.UpdateCollection(key)

        key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedTransferOrderItems)
        MyBase.UpdateCollection(key)

        key = GetCollectionName(PROPERTIES_COLLECTION_UnPostedRepackageOrderItems)
        MyBase.UpdateCollection(key)

        'References
        key = GetCollectionName(PROPERTIES_COLLECTION_References)
        ' Only a collection that was already loaded is saved. Before the save, each reference is
        ' stamped with this order's current Id.
        col = Me.GetCollection(key)
        If Not col Is Nothing Then
            For Each current As ReferenceEntity In col
                current.SetOrderId(Me.Id)
            Next
            MyBase.UpdateCollection(key)
        End If

        'ShippingReferences
        key = GetCollectionName(PROPERTIES_COLLECTION_ShippingReferences)
        ' Same handling as References, applied to the shipping references.
        col = Me.GetCollection(key)
        If Not col Is Nothing Then
            For Each current As ShippingReferenceEntity In col
                current.SetOrderId(Me.Id)
            Next
            MyBase.UpdateCollection(key)
        End If

        'ShippingClass
        key = GetCollectionName(PROPERTIES_COLLECTION_ShippingClasses)
        MyBase.UpdateCollection(key)

        ' A broker that was never set is read through CustomBroker, so a stored link is kept;
        ' a broker set to Nothing counts as empty and the second procedure runs. Exactly one of the two
        ' procedures runs per save, so setting CustomBroker to Nothing changes which one runs
        ' next time.
        If Not IsEmpty(broker) Then
            ' The broker is saved first when modified, so its Id is current before it is used as
            ' TargetId.
            If (broker.IsModified) Then
                broker.Update(False)
            End If
            db.CreateCommand("stp_ShippingReferences_SetExporterImporter")

            db.AddParameter("SourceId", Me.Id)
            db.AddParameter("TargetId", broker.Id)
            db.ExecuteScalar()
        Else
            db.CreateCommand("stp_Entities_SetAllEntitiesRelations")

            db.AddParameter("EntityId", Me.Id)
            db.AddParameter("RelationTypeId", 33)
            db.AddParameter("OverwriteAllRelations", 1)
            db.ExecuteScalar()
        End If

        Return True
    End Function


    ''' <summary>
    ''' Adds this order, its cached child collections and the owner's order lists for this order's
    ''' type to the lock set, then adds the cached broker, which may be Nothing. The collections are
    ''' fetched by their raw constant names.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Dim groups As GenericCollection

        Me.AddLockedDatum(lda, Me)

        ' Lock the groups and their children
        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_UnPostedTransferOrderItems)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_UnPostedWorkOrderItems)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_PostedWorkOrderItems)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_PostedRepackageOrderItems)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrderItems)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_References)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_ShippingReferences)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        groups = MyBase.GetCollection(PROPERTIES_COLLECTION_ShippingClasses)
        MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

        ' WOType must be set, because a Nothing type throws here. Inbound and outbound orders lock
        ' the same pair of owner collections. A type id that matches no case adds no owner
        ' collections.
        Select Case Me.WOType.Id
            Case WorkOrderType.OrderType.WOIn
                ' The owner collections come from OwnerEntity.CurrentOwner, not from Me.Owner.
                groups = OwnerEntity.CurrentOwner.UnPostedWorkOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

                groups = OwnerEntity.CurrentOwner.PostedWorkOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))
            Case WorkOrderType.OrderType.WOOut
                groups = OwnerEntity.CurrentOwner.UnPostedWorkOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

                groups = OwnerEntity.CurrentOwner.PostedWorkOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))
            Case WorkOrderType.OrderType.TOR
                groups = OwnerEntity.CurrentOwner.UnPostedTransferOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

                groups = OwnerEntity.CurrentOwner.PostedTransferOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))
            Case WorkOrderType.OrderType.RPKG
                groups = OwnerEntity.CurrentOwner.UnPostedRepackageOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))

                groups = OwnerEntity.CurrentOwner.PostedRepackageOrders
                MyBase.AddLockedGroupsDatum(lda, CType(groups, GenericEntityCollection))
        End Select

        ' Uses the field directly, so a broker that was never loaded is not looked up here.
        Dim broker As ContactEntity = Me._CustomBroker
        MyBase.AddLockedDatum(lda, broker)

        Return lda
    End Function


    ''' <summary>
    ''' Reading each collection property here loads it from the database if it is not yet cached.
    ''' Every non-empty collection is cloned with the current manager and this order's owner and
    ''' stored on the clone under its raw constant name. ShippingClasses, contacts, attentions and
    ''' the broker are not copied here.
    ''' </summary>
    Protected Overrides Function CloneInternal(ByVal newEntity As GenericEntity) As GenericEntity
        Dim entityOwner As OwnerEntity
        Dim clone As WorkOrderEntity
        Dim woi As GenericEntityCollection
        Dim manager As ManagerEntity

        ' Set references
        entityOwner = Me.Owner
        manager = ManagerEntity.CurrentManager
        clone = CType(newEntity, WorkOrderEntity)

        woi = TransferOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_TransferOrderItems, woiClones)
        End If
        woi = PostedTransferOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_PostedTransferOrderItems, woiClones)
        End If
        woi = UnPostedTransferOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_UnPostedTransferOrderItems, woiClones)
        End If

        woi = WorkOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_WorkOrderItems, woiClones)
        End If
        woi = PostedWorkOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_PostedWorkOrderItems, woiClones)
        End If
        woi = UnPostedWorkOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_UnPostedWorkOrderItems, woiClones)
        End If
        woi = UnPostedRepackageOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_UnPostedRepackageOrderItems, woiClones)
        End If
        woi = PostedRepackageOrderItems
        If Not IsEmpty(woi) Then
            Dim woiClones As GenericEntityCollection
            woiClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_PostedRepackageOrderItems, woiClones)
        End If
        woi = Me.References
        If Not IsEmpty(woi) Then
            Dim refsClones As GenericEntityCollection
            refsClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_References, refsClones)
        End If

        woi = Me.ShippingReferences
        If Not IsEmpty(woi) Then
            Dim shipRefsClones As GenericEntityCollection
            shipRefsClones = woi.Clone(manager, entityOwner, Nothing)
            clone.SetCollection(PROPERTIES_COLLECTION_ShippingReferences, shipRefsClones)
        End If

        ' The type is looked up again by id, so this order must have a type, or reading .Id
        ' throws.
        clone.WOType = WorkOrderType.GetWorkOrderType(Me.WOType.Id)

        Return clone
    End Function


#End Region


#Region " Shared Methods "


    ''' <summary>
    ''' Filters the owner's unposted work orders for a pending status with the outbound type. The
    ''' status value comes from WorkOrderType.OrderStatus, not from the PostType enum.
    ''' </summary>
    Public Shared Function GetPendingOutWorkOrders(ByVal owner As OwnerEntity) As WorkOrderEntityCollection
        Dim filter As FilterCondition

        filter = New FilterCondition(PROPERTIES_ENTITY_PostTypeId, EqualityCondition.Equals, WorkOrderType.OrderStatus.Pending)
        filter = filter.Append(FilterCondition.LogicalCondition.AND_Condition, New FilterCondition(PROPERTIES_ENTITY_WorkOrderTypeId, EqualityCondition.Equals, WorkOrderType.OrderType.WOOut))

        'PendingOutEntries excludes transfer orders

        Return owner.UnPostedWorkOrders.Select(filter)
    End Function

    ''' <summary>
    ''' The posted counterpart: filters the owner's posted work orders for a posted status with the
    ''' outbound type.
    ''' </summary>
    Public Shared Function GetPostedOutWorkOrders(ByVal owner As OwnerEntity) As WorkOrderEntityCollection
        Dim filter As FilterCondition

        filter = New FilterCondition(PROPERTIES_ENTITY_PostTypeId, EqualityCondition.Equals, WorkOrderType.OrderStatus.Posted)
        filter = filter.Append(FilterCondition.LogicalCondition.AND_Condition, New FilterCondition(PROPERTIES_ENTITY_WorkOrderTypeId, EqualityCondition.Equals, WorkOrderType.OrderType.WOOut))

        Return owner.PostedWorkOrders.Select(filter)
    End Function

    ''' <summary>
    ''' Counts matching orders in the owner's posted collection only, whatever postType is passed.
    ''' postType only filters PostTypeId inside that collection.
    ''' </summary>
    Public Shared Function GetWorkOrdersCountByTimeSpan(ByVal owner As OwnerEntity, ByVal postType As Integer, ByVal ts As TimeSpan) As Integer

        Dim filter As FilterCondition

        Dim filterString As String
        Dim afilter As FilterCondition

        filter = New FilterCondition(PROPERTIES_ENTITY_PostTypeId, EqualityCondition.Equals, postType)
        ' The format writes the date part and fixed zeros for the time, so the cutoff is midnight
        ' of the day that lies ts before now. At 15:00 with ts of seven days, the cutoff is
        ' midnight seven days back, and only orders created after that moment count.
        filterString = DateTime.Now.Subtract(ts).ToString("yyyy-MM-ddT00:00:00.000Z")

        'check using WO Creation Date which WO record was created ts timespan from now
        afilter = New FilterCondition(PROPERTIES_ENTITY_OrderCreationDate, EqualityCondition.GreaterThan, FilterCondition.CreateDateTimeArgument(New String() {filterString}))

        filter = filter.Append(LogicalCondition.AND_Condition, afilter)

        Return owner.PostedWorkOrders.Select(filter).Count
    End Function


#End Region


End Class
