' Models one line of a work order: a quantity of master cartons of an item moving into or out of a
' location. Persisted values sit in a property store keyed by the PROPERTIES_ENTITY names, while
' related carton, location, configuration, item and post-type objects are loaded lazily and cached
' in private fields. Posting is a two-step flow. TestPostWorkOrderEntry builds a numbered list of
' errors or warnings. PostWorkOrderEntry then normalises quantities, stamps dates and dispatches
' on the post type name; each branch that posts sets IsPosted and clears IsAlreadyPosted. On the
' next save, PostUpdateInternal sees that pair and writes one signed inventory change through
' stp_Inventory_Set, then sets IsAlreadyPosted so later saves do not repeat it.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class WorkOrderEntryEntity
    Inherits GenericOwnedEntity

    ''' <summary>
    ''' Value 1 means inbound and 2 means outbound. The other names are aliases with the same
    ''' values, so a comparison against DirectionIn or DirectionOut also matches an entry set
    ''' through any alias. Direction chooses between arrival and departure dates and sets the sign
    ''' of the inventory change.
    ''' </summary>
    Public Enum Direction
        DirectionIn = 1
        DirectionOut = 2
        [In] = DirectionIn
        Inbound = DirectionIn
        Out = DirectionOut
        Outbound = DirectionOut
        OutEntry = DirectionOut
        Outgoing = DirectionOut
    End Enum

    Public Enum PostTypeStatus
        Pending = 0
        Posted = 1
    End Enum

    Public Property EntryDirection() As Direction
        Get
            ' The stored integer is converted to the enum without validation, so a stored value
            ' other than 1 or 2 comes back as an unnamed Direction and matches neither inbound nor
            ' outbound in the checks below.
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_Direction))
        End Get
        Set(ByVal Value As Direction)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_Direction, Value)
        End Set
    End Property

    ''' <summary>
    ''' These names are compared with PostType.Name in PostWorkOrderEntry's dispatch and in
    ''' TestPostWorkOrderEntry, so they must match the names the post type list supplies.
    ''' </summary>
    Protected Const POST_TYPE_NAME_Complete As String = "Complete"
    Protected Const POST_TYPE_NAME_Missing As String = "Missing"
    Protected Const POST_TYPE_NAME_Extra As String = "Extra"
    Protected Const POST_TYPE_NAME_Incomplete As String = "Incomplete"

    ''' <summary>
    ''' Ids compared with PostType.Id and PostTypeId. Id 3 is the type given to entries once
    ''' PostComplete or PostIncomplete has run.
    ''' </summary>
    Protected Const POST_TYPE_Complete As Integer = 1
    Protected Const POST_TYPE_InComplete As Integer = 2
    Protected Const POST_TYPE_Posted As Integer = 3

    ''' <summary>
    ''' Work order type ids compared with WOType.Id. For 1 and 2 the type alone picks arrival or
    ''' departure; for 3 (transfer) and 4 (repackage) EntryDirection also decides.
    ''' </summary>
    Private Const WORK_ORDER_TYPE_OUT As Integer = 2
    Private Const WORK_ORDER_TYPE_IN As Integer = 1

    Private Const TRANSFER_ORDER As Integer = 3
    Private Const REPACKAGE_ORDER As Integer = 4
    ''' <summary>
    ''' Placeholder returned by LocationPathText when the entry has no location path.
    ''' </summary>
    Private Const EMPTY_LOCATION As String = "* Click to set location *"

    ''' <summary>
    ''' Caches for the lazy getters below. Each getter fills its field from the stored id on first
    ''' read, and InitializeEntityInternal clears them so the next read reloads.
    ''' </summary>
    Private _MasterCarton As RatioEntity
    Private _Location As LocationEntity
    Private _PostType As WorkOrderEntryPostType
    Private _ConditionType As WorkOrderEntryConditionType
    Private _InventoryItem As ItemEntity
    Private _HasErrors As Boolean = False
    ''' <summary>
    ''' Starts True, so PostUpdateInternal skips the inventory write until InitializeEntityInternal
    ''' or one of the Post methods sets it False.
    ''' </summary>
    Private _AlreadyPosted As Boolean = True
    Private _Configuration As ConfigurationEntity
    Private _GridIndex As Integer = 0
    ''' <summary>
    ''' Snapshot values kept only in memory and exposed through the BeforeLoose properties; they are
    ''' not held in the property store.
    ''' </summary>
    Private _RatioBeforeLooseChanged As RatioEntity
    Private _ActualBeforeLooseChange As Integer = 0
    Private _ExpectedBeforeLooseChange As Integer = 0
    ''' <summary>
    ''' In-memory only; "Balance" is also added to the parameter exclude list in
    ''' GetParametersExcludeList.
    ''' </summary>
    Private _Balance As Integer = 0
    Private _EntryType As Integer
    Private _InventoryQuantity As InventoryQuantity
    Private _WorkOrderType As WorkOrderType
    Private _ActivityTopEntry As Boolean = False
#Region "Properties"

#Region "Persisted-Properties"
    ''' <summary>
    ''' Keys for GetPropertyValue and SetPropertyValue. The LocationId, RatioId, ConditionTypeId and
    ''' ConfigurationId keys double as stored procedure parameter names in PostUpdateInternal, so
    ''' renaming one changes both uses.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_ExpectedQuantity As String = "ExpectedQuantity"
    Protected Friend Const PROPERTIES_ENTITY_Dash As String = "Dash"
    Protected Friend Const PROPERTIES_ENTITY_Remarks As String = "Remarks"
    Protected Friend Const PROPERTIES_ENTITY_Reference As String = "WorkOrderReferences"
    Protected Friend Const PROPERTIES_ENTITY_ActualQuantity As String = "ActualQuantity"
    Protected Friend Const PROPERTIES_ENTITY_IsPosted As String = "IsPosted"
    Protected Friend Const PROPERTIES_ENTITY_PostTypeId As String = "PostTypeId"
    Protected Friend Const PROPERTIES_ENTITY_ConditionTypeId As String = "ConditionTypeId"
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderTypeId As String = "WorkOrderTypeId"
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderEntryType As String = "WorkOrderEntryType"
    Protected Friend Const PROPERTIES_ENTITY_Direction As String = "Direction"
    Protected Friend Const PROPERTIES_ENTITY_RatioId As String = "RatioId"
    Protected Friend Const PROPERTIES_ENTITY_ConfigurationId As String = "ConfigurationId"
    Protected Friend Const PROPERTIES_ENTITY_LocationId As String = "LocationId"
    Protected Friend Const PROPERTIES_ENTITY_EntryCreationDate As String = "EntryCreationDate"
    Protected Friend Const PROPERTIES_ENTITY_CustomPostDate As String = "CustomPostDate"
    Protected Friend Const PROPERTIES_ENTITY_ActualPostDate As String = "ActualPostDate"
    Protected Friend Const PROPERTIES_ENTITY_ExpectedArrivalDate As String = "ExpectedArrivalDate"
    Protected Friend Const PROPERTIES_ENTITY_ExpectedDepartureDate As String = "ExpectedDepartureDate"
    Protected Friend Const PROPERTIES_ENTITY_ActualArrivalDate As String = "ActualArrivalDate"
    Protected Friend Const PROPERTIES_ENTITY_ActualDepartureDate As String = "ActualDepartureDate"
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderId As String = "WorkOrderId"
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderItemId As String = "WorkOrderItemId"
#End Region

    Public Property ExpectedQuantity() As Integer
        Get
            ' A count of master cartons, not items: ExpectedItemQuantity multiplies it by the
            ' carton ratio. Reads as 0 when nothing is stored.
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedQuantity), 0)
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedQuantity, Value)
        End Set
    End Property

    Public Property EntryCreationDate() As Date
        Get
            ' Reading an unset date has a side effect. A value equal to Date.MinValue (also what
            ' Nothing converts to for Date) is replaced by the current time and stored, so the
            ' first read fixes the date and later reads return it. The other date properties below
            ' follow the same pattern.
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_EntryCreationDate)
            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_EntryCreationDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_EntryCreationDate, Value)
        End Set
    End Property

    Public Property CustomPostDate() As Date
        Get
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_CustomPostDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_CustomPostDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_CustomPostDate, Value)
        End Set
    End Property

    Public Property ActualPostDate() As Date
        Get
            ' PostWorkOrderEntry assigns this date explicitly before copying it into the custom,
            ' arrival or departure dates.
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ActualPostDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualPostDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualPostDate, Value)
        End Set
    End Property

    Public Property ExpectedArrivalDate() As Date
        Get
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedArrivalDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedArrivalDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedArrivalDate, Value)
        End Set
    End Property

    Public Property ExpectedDepartureDate() As Date
        Get
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedDepartureDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedDepartureDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ExpectedDepartureDate, Value)
        End Set
    End Property

    Public Property ActualArrivalDate() As Date
        Get
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ActualArrivalDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualArrivalDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualArrivalDate, Value)
        End Set
    End Property

    Public Property ActualDepartureDate() As Date
        Get
            Dim Value As Date = Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ActualDepartureDate)

            If Value = Date.MinValue Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualDepartureDate, Date.Now)
                Return Date.Now
            Else
                Return Value
            End If
        End Get
        Set(ByVal Value As Date)

            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualDepartureDate, Value)
        End Set
    End Property


    Public Property Dash() As Integer
        Get
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_Dash))
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_Dash, Value)
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return Basic.AsString(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_Remarks))
        End Get
        Set(ByVal Value As String)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_Remarks, Value)
        End Set
    End Property

    Public Property ActualQuantity() As Integer
        Get
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ActualQuantity), 0)
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ActualQuantity, Value)
        End Set
    End Property

    Public Property IsPosted() As Boolean
        Get
            ' An unset value converts to False, so an entry with nothing stored counts as not
            ' posted.
            Return CType(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_IsPosted), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_IsPosted, Value)
        End Set
    End Property

    Public Property PostTypeId() As Integer
        Get
            ' An unset value converts to 0. The PostType getter then finds no match unless the
            ' list holds a type with id 0, and it falls back to the first type.
            Return CType(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_PostTypeId), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_PostTypeId, Value)
        End Set
    End Property

    Public Property ConditionTypeId() As Integer
        Get
            Return CType(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ConditionTypeId), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ConditionTypeId, Value)
        End Set
    End Property

    Public Property WOType() As WorkOrderType
        Get
            ' The id is resolved to a WorkOrderType on every read, and id 0 yields Nothing.
            ' Callers that read WOType.Id need a type to be set.
            Dim iWorkOrderTyepID As Integer = Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderTypeId), 0)
            If iWorkOrderTyepID = 0 Then
                Return Nothing
            Else
                Return WorkOrderType.GetWorkOrderType(iWorkOrderTyepID)
            End If
        End Get
        Set(ByVal Value As WorkOrderType)
            ' An empty value clears the stored id, so the getter then returns Nothing.
            If Basic.IsEmpty(Value) Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderTypeId, Nothing)
            Else
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderTypeId, Value.Id)
            End If
        End Set
    End Property

    Public Property MasterCarton() As RatioEntity
        Get
            If Basic.IsEmpty(Me._MasterCarton) Then
                ' Built from RatioId (0 when unset) and the entity's Owner on the first read.
                Me._MasterCarton = New RatioEntity(Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_RatioId), 0), Me.Owner)
            End If
            Return Me._MasterCarton
        End Get
        Set(ByVal Value As RatioEntity)
            ' Setting Nothing clears the cache but leaves RatioId unchanged, so the next read
            ' rebuilds the carton from the old id.
            Me._MasterCarton = Value
            If Not Basic.IsEmpty(Value) Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_RatioId, Value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property WorkOrderItemId() As Integer
        Get
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderItemId), 0)
        End Get
    End Property

    Public Property WorkOrderId() As Integer

        Get
            ' Filled from an ancestor work order in PostUpdateInternal when unset, and excluded
            ' from the update parameters by GetParametersExcludeList.
            Return Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderId), 0)
        End Get
        Set(ByVal Value As Integer)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_WorkOrderId, Basic.AsInteger(Value, 0))
        End Set

    End Property
    Public Property ActivityTopEntry() As Boolean
        Get
            Return _ActivityTopEntry
        End Get
        Set(ByVal value As Boolean)
            _ActivityTopEntry = value
        End Set
    End Property
    Public ReadOnly Property ActivityDisplay() As Boolean
        Get
            ' False only for outbound entries of repackage orders. Because AndAlso short-circuits,
            ' WOType is read only for outbound entries, and those need a type set.
            If Me.EntryDirection = Direction.DirectionOut AndAlso Me.WOType.Id = REPACKAGE_ORDER Then
                Return False
            End If
            Return True
        End Get
    End Property
    Public Property InventoryQuantitySource() As InventoryQuantity
        Get
            Return _InventoryQuantity
        End Get
        Set(ByVal value As InventoryQuantity)
            _InventoryQuantity = value
        End Set
    End Property
    Public ReadOnly Property WorkorderDash() As String
        Get

            Dim dbManager As GenericDBManager = Me.Database
            ' Runs the stored procedure on every read and returns the first column of the first
            ' row, so the query must return at least one row for the entry's Id.
            dbManager.CreateCommand("stp_WorkOrderEntry_GetWorkorderDash")
            dbManager.AddParameter("EntryId", Me.Id)
            Dim dt As DataTable = dbManager.ExecuteDataTable()
            Return CType(dt.Rows(0).Item(0), String)
        End Get
    End Property


    Public Property Balance() As Integer
        Get
            Return Me._Balance
        End Get
        Set(ByVal Value As Integer)
            Me._Balance = Value
        End Set
    End Property

    Public Property Location() As LocationEntity
        Get
            If Basic.IsEmpty(Me._Location) Then

                ' With no stored location this still builds a LocationEntity for id 0, which is
                ' why TestPostWorkOrderEntry also checks Location.IsNew.
                Me._Location = New LocationEntity(Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_LocationId), 0))
            End If
            Return Me._Location
        End Get
        Set(ByVal Value As LocationEntity)
            Me._Location = Value
            If Not Basic.IsEmpty(Value) Then
                ' A saved location stores its id. An unsaved one (Id 0 or less) stores DBNull so
                ' the column is cleared. Nothing leaves the stored id in place, and the next read
                ' rebuilds from it.
                If Value.Id > 0 Then
                    Me.SetPropertyValue(Me.PROPERTIES_ENTITY_LocationId, Value.Id)
                Else
                    Me.SetPropertyValue(Me.PROPERTIES_ENTITY_LocationId, DBNull.Value)
                End If
            End If
        End Set
    End Property

    Public Property Configuration() As ConfigurationEntity
        Get
            If Basic.IsEmpty(Me._Configuration) Then
                ' A configuration is built only for a positive id; otherwise the result stays
                ' Nothing. PreUpdateInternal supplies the owner's empty configuration before a
                ' save.
                If Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ConfigurationId), 0) > 0 Then
                    Me._Configuration = New ConfigurationEntity(Basic.AsInteger(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_ConfigurationId), 0))
                End If
            End If
            Return Me._Configuration

        End Get
        Set(ByVal Value As ConfigurationEntity)
            Me._Configuration = Value
            If Not Basic.IsEmpty(Value) Then
                Me.SetPropertyValue(Me.PROPERTIES_ENTITY_ConfigurationId, Value.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property MultyLinedConfigurationDescription() As String

        Get

            ' Reads through Configuration without a check, so it depends on a configuration being
            ' set. DescriptionText is the guarded form.
            Return Me.Configuration.MultyLinedConfigurationDescription
        End Get
    End Property


    Public ReadOnly Property DescriptionText() As String
        Get

            Dim st As String = String.Empty
            If Not Basic.IsEmpty(Me.Configuration) Then
                st = Me.Configuration.MultyLinedConfigurationDescription()
            End If

            ' Prompt text shown when there is no configuration or its description is empty.
            If st = String.Empty Then
                st = "* Click to set details *"
            End If

            Return st
        End Get

    End Property

    Public ReadOnly Property Ratio() As Decimal
        Get
            ' The carton ratio as a whole number via Basic.AsInteger, defaulting to 0. A ratio of
            ' 0 or less blocks posting and makes the item-quantity setters ignore nonzero values.
            Return Basic.AsInteger(Me.MasterCarton.Ratio, 0)
        End Get
    End Property

    Public ReadOnly Property LocationName() As String
        Get
            If Basic.IsEmpty(Me.Location) Then
                Return String.Empty
            Else
                Return Me.Location.Name
            End If
        End Get
    End Property

    Public ReadOnly Property LocationPath() As String
        Get
            If Basic.IsEmpty(Me.Location) Then
                Return String.Empty
            Else
                Return Me.Location.LocationPath
            End If
        End Get
    End Property

    Public ReadOnly Property LocationPathText() As String
        Get
            ' Same as LocationPath, but with the click-to-set prompt in place of an empty path.
            Dim path As String = Me.LocationPath()
            If path = String.Empty Then
                path = EMPTY_LOCATION
            End If
            Return path
        End Get
    End Property

    Public Property PostType() As WorkOrderEntryPostType
        Get
            If Basic.IsEmpty(Me._PostType) Then

                ' Linear search of the post type list for the stored PostTypeId; a match is cached
                ' and returned at once.
                For Each pt As WorkOrderEntryPostType In WorkOrderEntryPostType.GetWorkOrderEntryPostTypes()
                    If Me.PostTypeId = pt.Id Then
                        Me._PostType = pt
                        Return Me._PostType
                    End If
                Next

                'No default post type. Return the first one available.
                Me._PostType = WorkOrderEntryPostType.GetWorkOrderEntryPostTypes()(0)
                ' Writes the fallback id back so the stored PostTypeId agrees with the cached type
                ' and is saved with it. The fallback needs the list to hold at least one type.
                Me.PostTypeId = Me._PostType.Id
            End If
            Return Me._PostType
        End Get
        Set(ByVal Value As WorkOrderEntryPostType)
            ' Value must not be Nothing, because its Id is read to keep PostTypeId in step with
            ' the cache.
            Me._PostType = Value
            Me.PostTypeId = Value.Id
        End Set
    End Property

    Public ReadOnly Property PostTypeName() As String
        Get
            Return Me.PostType.Name
        End Get
    End Property

    Public Property ConditionType() As WorkOrderEntryConditionType
        Get
            If Basic.IsEmpty(Me._ConditionType) Then
                ' Same lookup and fallback as PostType, using ConditionTypeId and the condition
                ' type list.
                For Each ct As WorkOrderEntryConditionType In WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes()
                    If Me.ConditionTypeId = ct.Id Then
                        Me._ConditionType = ct
                        Return Me._ConditionType
                    End If
                Next
                'No default posting condition has been specified. Return the first one available.
                Me._ConditionType = WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes()(0)
                ' Stores the fallback id so ConditionTypeId, which PostUpdateInternal passes to
                ' stp_Inventory_Set, matches the cached condition.
                Me.ConditionTypeId = Me._ConditionType.Id
            End If
            Return Me._ConditionType
        End Get
        Set(ByVal Value As WorkOrderEntryConditionType)
            Me._ConditionType = Value
            Me.ConditionTypeId = Value.Id
        End Set
    End Property

    Public ReadOnly Property ConditionTypeName() As String
        Get
            Return Me.ConditionType.Name
        End Get
    End Property

    Public ReadOnly Property WorkOrderCounterDash() As String
        Get
            Dim result As String = String.Empty
            ' Loads the work order on each read. For example, CounterText "W100" with Dash 3 gives
            ' "W100-3"; Dash 0 gives "W100"; and WorkOrderId 0 gives an empty string.
            If Me.WorkOrderId > 0 Then
                Dim wo As WorkOrderEntity = New WorkOrderEntity(Me.WorkOrderId)
                Dim dashText As String = String.Empty
                If Me.Dash > 0 Then
                    dashText = dashText & "-" & Me.Dash.ToString()
                End If
                result = wo.CounterText & dashText
            End If

            Return result
        End Get
    End Property

    Public ReadOnly Property CRReferences() As String
        Get
            ' Returns the fixed literal whatever the entry's state.
            Return "CRReferences"
        End Get
    End Property


    Public Property ExpectedItemQuantity() As Decimal
        Get
            ' Multiplies the carton count by MasterCarton.Ratio directly, not by the whole-number
            ' Ratio property. For example, ratio 12 and 5 cartons give 60 items.
            Return Me.MasterCarton.Ratio * Me.ExpectedQuantity
        End Get
        Set(ByVal Value As Decimal)
            ' Items are converted to whole cartons, rounding down. With ratio 12, a value of 30
            ' gives 2 cartons. A value of 0 clears the count. Values below one carton, negative
            ' values, or a ratio of 0 leave ExpectedQuantity unchanged.
            If Value = 0 Then
                Me.ExpectedQuantity = 0
            ElseIf Me.Ratio > 0 And Me.Ratio <= Value Then
                Me.ExpectedQuantity = Convert.ToInt32(Math.Floor(Value / Me.Ratio))
            End If
        End Set
    End Property

    Public Property ActualItemQuantity() As Decimal
        Get
            ' Item count of the actual cartons. For example, 3 cartons at ratio 12 give 36 items.
            Return Me.ActualQuantity * Me.Ratio
        End Get
        Set(ByVal Value As Decimal)

            If Value = 0 Then
                Me.ActualQuantity = 0
            ElseIf Me.Ratio > 0 And Me.Ratio <= Value Then
                ' Drops the partial carton before dividing. For example, 30 items at ratio 12
                ' gives remainder 6, and (30 - 6) / 12 is 2 cartons. As with the expected setter,
                ' values below one carton are ignored.
                Dim remainder As Integer = Convert.ToInt32(Value Mod Me.Ratio)
                Me.ActualQuantity = Convert.ToInt32(((Value - remainder) / Me.Ratio))
            End If
        End Set
    End Property


    Public ReadOnly Property InventoryItem() As ItemEntity
        Get
            If Basic.IsEmpty(Me._InventoryItem) Then
                ' Looked up once through a stored procedure keyed by the entry's Id. The scalar is
                ' passed through CInt, and the item is built with this entity's Owner.
                Dim dbManager As GenericDBManager = Me.Database
                dbManager.CreateCommand("stp_WorkOrderEntry_GetInventoryItem")
                dbManager.AddParameter("Id", Me.Id)
                Dim itemId As Integer = Basic.AsInteger(CInt(dbManager.ExecuteScalar()), 0)
                Me._InventoryItem = New ItemEntity(itemId, Me.Owner)
            End If
            Return Me._InventoryItem
        End Get

    End Property

    ''' <summary>
    ''' ItemName, ItemManufacturer and ItemDescription are in-memory text values, passed through
    ''' Basic.AsString on both read and write.
    ''' </summary>
    Private _ItemName As String
    Public Property ItemName() As String
        Get
            Return Basic.AsString(Me._ItemName)
        End Get
        Set(ByVal Value As String)
            Me._ItemName = Basic.AsString(Value)
        End Set

    End Property

    Private _ItemManufacturer As String
    Public Property ItemManufacturer() As String
        Get
            Return Basic.AsString(Me._ItemManufacturer)
        End Get
        Set(ByVal Value As String)
            Me._ItemManufacturer = Basic.AsString(Value)
        End Set
    End Property

    Private _ItemDescription As String
    Public Property ItemDescription() As String
        Get
            Return Basic.AsString(Me._ItemDescription)
        End Get
        Set(ByVal Value As String)
            Me._ItemDescription = Basic.AsString(Value)
        End Set
    End Property

    Public Property HasErrors() As Boolean
        Get
            ' Set by TestPostWorkOrderEntry for both blocking errors and warnings.
            Return Me._HasErrors
        End Get
        Set(ByVal Value As Boolean)
            Me._HasErrors = Value
        End Set
    End Property


    Public ReadOnly Property WorkOrderTypeDisplayName() As String
        Get
            ' For example, a transfer type gives its name plus " In" or " Out", and types 1 and 2
            ' give "Work Order " plus the type name. Repackage uses fixed text by direction. Any
            ' other type id, or no type, gives an empty string.
            Dim workOrderTypeName As String = String.Empty
            If Not Basic.IsEmpty(Me.WOType) Then
                If Me.WOType.Id = TRANSFER_ORDER Then
                    If Me.EntryDirection = Direction.DirectionIn Then
                        workOrderTypeName = WOType.Name & " In"
                    End If

                    If Me.EntryDirection = Direction.DirectionOut Then
                        workOrderTypeName = WOType.Name & " Out"
                    End If
                ElseIf Me.WOType.Id = WORK_ORDER_TYPE_IN Then
                    workOrderTypeName = "Work Order " & Me.WOType.Name
                ElseIf Me.WOType.Id = WORK_ORDER_TYPE_OUT Then
                    workOrderTypeName = "Work Order " & Me.WOType.Name
                ElseIf Me.WOType.Id = REPACKAGE_ORDER And Me.EntryDirection = Direction.DirectionIn Then
                    workOrderTypeName = "Repackage In"
                ElseIf Me.WOType.Id = REPACKAGE_ORDER And Me.EntryDirection = Direction.DirectionOut Then
                    workOrderTypeName = "Repackage Out"
                End If
            End If

            Return workOrderTypeName
        End Get
    End Property

    Public Property IsAlreadyPosted() As Boolean
        Get
            ' The guard PostUpdateInternal uses to write inventory only once per posting.
            Return Me._AlreadyPosted
        End Get
        Set(ByVal Value As Boolean)
            Me._AlreadyPosted = Value
        End Set
    End Property

    Public ReadOnly Property RatioPackageTypeName() As String
        Get
            ' Goes through MasterCarton and its PackageType without checks.
            Return Me.MasterCarton.PackageType.Name
        End Get
    End Property

    Public Property GridIndex() As Integer
        Get
            Return Me._GridIndex
        End Get
        Set(ByVal Value As Integer)
            Me._GridIndex = Value
        End Set
    End Property


    Public Property RatioBeforeLooseChanged() As RatioEntity
        Get
            Return _RatioBeforeLooseChanged
        End Get
        Set(ByVal Value As RatioEntity)
            _RatioBeforeLooseChanged = Value
        End Set
    End Property


    Public Property ActualBeforeLooseChanged() As Integer
        Get
            Return _ActualBeforeLooseChange
        End Get
        Set(ByVal Value As Integer)
            _ActualBeforeLooseChange = Value
        End Set
    End Property

    Public Property ExpectesBeforeLooseChanged() As Integer
        Get
            Return _ExpectedBeforeLooseChange
        End Get
        Set(ByVal Value As Integer)
            _ExpectedBeforeLooseChange = Value
        End Set
    End Property
    Public Property WorkOrderReferences() As String
        Get
            ' Held in the property store, but its key is excluded from the update parameters in
            ' GetParametersExcludeList.
            Return Basic.AsString(Me.GetPropertyValue(Me.PROPERTIES_ENTITY_Reference))
        End Get
        Set(ByVal Value As String)
            Me.SetPropertyValue(Me.PROPERTIES_ENTITY_Reference, Value)
        End Set
    End Property

    Private _IsIncomplete As Boolean = False
    Public Property IsIncomplete() As Boolean
        Get
            Return Me._IsIncomplete
        End Get
        Set(ByVal Value As Boolean)
            ' The flag is copied to the grandparent first. That object must be a
            ' WorkOrderItemEntity, or the CType throws InvalidCastException.
            If Not Me.Parent Is Nothing AndAlso Not Me.Parent.Parent Is Nothing Then
                CType(Me.Parent.Parent, WorkOrderItemEntity).IsIncomplete = Value
            End If

            Me._IsIncomplete = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Identifies this entity type to GenericDBManager.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderEntryEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            ' The stored procedures named here and in CommonUpdateCommandName are the ones used to
            ' load and save this entity.
            Return "stp_WorkOrderEntry_LoadById"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrderEntry_Set"
        End Get
    End Property

    Private ReadOnly Property HasPending() As Boolean
        Get
            ' New entries report False without a database call. Saved entries report True when the
            ' procedure's scalar converts to 0 or more.
            Dim check As Boolean = False
            If Not Me.IsNew Then
                Dim pendingId As Integer
                Dim dbManager As GenericDBManager = Me.Database
                dbManager.CreateCommand("stp_WorkOrderEntry_HasPending")
                dbManager.AddParameter("EntryId", Me.Id)
                pendingId = Basic.AsInteger(dbManager.ExecuteScalar())
                If pendingId >= 0 Then
                    check = True
                End If
            End If
            Return check
        End Get
    End Property

    Private ReadOnly Property GetTopDash() As Integer
        Get
            ' Returns -1 for new entries. Otherwise it returns one more than the procedure's
            ' scalar, so a stored top dash of 2 gives 3. Each read queries the database again.
            Dim index As Integer = -1
            If Not Me.IsNew Then
                Dim dbManager As GenericDBManager = Me.Database
                dbManager.CreateCommand("stp_WorkorderEntry_GetTopDash")
                dbManager.AddParameter("EntryId", Me.Id)
                Dim topDash As Object = dbManager.ExecuteScalar()
                index = Basic.AsInteger(topDash)
                index += 1
            End If
            Return index
        End Get


    End Property


    '---------------------------------------------------------------------------------------------
    Public Sub New()

        ' The parameterless, owner and id-with-owner constructors call InitMembers after the base
        ' constructor.
        MyBase.New()
        InitMembers()
    End Sub
    Public Sub New(ByVal id As Integer)

        ' Unlike the other constructors, this one does not call InitMembers.
        MyBase.New(id)
    End Sub
    Public Sub New(ByVal currentOwner As OwnerEntity)

        MyBase.New(currentOwner)
        InitMembers()
    End Sub
    Public Sub New(ByVal owner As OwnerEntity, ByVal type As WorkOrderType)

        Me.New(owner)
        ' Stores the type's id through the WOType setter; a Nothing type clears it.
        Me.WOType = type
    End Sub
    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)

        MyBase.New(id, currentOwner)
        InitMembers()
    End Sub

    Public Function PostWorkOrderEntry(ByVal dash As Integer) As ArrayList

        ' Returns Nothing without changes when the entry is already posted, has no carton ratio or
        ' no expected cartons, or is Incomplete with no actual cartons.
        If Me.IsPosted Then
            Return Nothing
        End If

        If Me.Ratio <= 0 Or Me.ExpectedQuantity = 0 Then
            Return Nothing
        End If

        If Me.ActualQuantity <= 0 And Me.PostTypeName = POST_TYPE_NAME_Incomplete Then
            Return Nothing
        End If

        If Me.ActualQuantity = 0 Then
            ' A zero actual count means the whole expected amount. For example, 5 cartons at ratio
            ' 12 give 60 items, which the setter turns back into 5 actual cartons.
            Me.ActualItemQuantity = Me.ExpectedItemQuantity
        End If

        ' Writes each quantity back through its setter, so the property store holds the getter's
        ' value (0 when unset) rather than an empty entry.
        Me.ExpectedQuantity = Me.ExpectedQuantity
        Me.ActualQuantity = Me.ActualQuantity


        '------------------------------------------------------------------------
        'If Actual equals Expected then Post type is Completed.
        If Me.ActualQuantity = Me.ExpectedQuantity And Me.PostType.Id = POST_TYPE_InComplete And Me.ExpectedQuantity > 0 Then
            ' The promotion uses a freshly built type with id 1, and the Select below dispatches
            ' on that object's Name.
            Dim workOrderEntryPost As WorkOrderEntryPostType = New WorkOrderEntryPostType(POST_TYPE_Complete)
            Me.PostType = workOrderEntryPost
        End If
        '------------------------------------------------------------------------


        Me.ActualPostDate = Date.Now
        ' The custom date copies the actual post date, and so does the arrival or departure date
        ' chosen by type and direction. WOType must be set here, because its Id is read.
        Me.CustomPostDate = Me.ActualPostDate
        If Me.WOType.Id = WORK_ORDER_TYPE_OUT Then ' ActualDeparture
            Me.ActualDepartureDate = Me.ActualPostDate
        ElseIf Me.WOType.Id = WORK_ORDER_TYPE_IN Then   'WORK_ORDER_TYPE_IN ActualArrival
            Me.ActualArrivalDate = Me.ActualPostDate
        ElseIf Me.WOType.Id = TRANSFER_ORDER AndAlso Me.EntryDirection = Direction.DirectionIn Then
            Me.ActualArrivalDate = Me.ActualPostDate
        ElseIf Me.WOType.Id = TRANSFER_ORDER AndAlso Me.EntryDirection = Direction.DirectionOut Then
            Me.ActualDepartureDate = Me.ActualPostDate
        End If


        Dim newEntries As ArrayList = Nothing
        Select Case Me.PostType.Name

            Case POST_TYPE_NAME_Complete
                ' Dash is set to dash + 1 and then PostComplete resets it to dash. For example,
                ' dash 4 ends as 4.
                Me.Dash = dash + 1
                newEntries = Me.PostComplete(dash)
            Case POST_TYPE_NAME_Missing
                newEntries = Me.PostMissing()
            Case POST_TYPE_NAME_Extra
                newEntries = Me.PostExtra()
            Case POST_TYPE_NAME_Incomplete
                ' Only the Incomplete branch returns entries: the remainder entry and this one.
                ' The other branches return Nothing, and a post type whose name matches no case
                ' also leaves newEntries as Nothing.
                newEntries = PostIncomplete(dash)

        End Select

        Return newEntries
    End Function

    Public Function TestPostWorkOrderEntry(ByVal isValid As Boolean) As String

        ' isValid selects which checks run. False runs the blocking checks; True runs the warnings
        ' that describe what posting will change. Every message sets HasErrors.
        Me.HasErrors = False
        Dim Errors As String = String.Empty
        ' Messages are numbered in the order found, such as "1. ...", "2. ...".
        Dim counter As Integer = 0
        If Not (isValid) Then
            If Me.Ratio <= 0 Then
                Me.HasErrors = True
                counter = counter + 1
                Errors = Errors & Basic.AsString(counter) & ". " & "No ratios have been specified. Please add a master package ratio." & Environment.NewLine
            End If
            ' A location built for id 0 by the lazy getter is new, so it counts as missing here.
            If Basic.IsEmpty(Me.Location) OrElse Me.Location.IsNew Then
                Me.HasErrors = True
                counter = counter + 1
                Errors = Errors & Basic.AsString(counter) & ". " & "No locations have been specified. Please add a location." & Environment.NewLine
            End If

            ' Incomplete entries are checked for a zero expected amount in their own block below.
            If Me.ExpectedQuantity = 0 And (Me.PostTypeId <> POST_TYPE_InComplete) Then
                Me.HasErrors = True
                counter = counter + 1
                Errors = Errors & Basic.AsString(counter) & ". " & "The expected quantity should be greater than zero. Please enter the expected quantity." & Environment.NewLine
            End If

            ' An actual count of 0 passes because PostWorkOrderEntry fills it from the expected
            ' count.
            If Me.PostType.Name = POST_TYPE_NAME_Complete And Not (Me.ActualQuantity = Me.ExpectedQuantity) And Not (Me.ActualQuantity = 0) Then
                Me.HasErrors = True
                counter = counter + 1
                Errors = Errors & Basic.AsString(counter) & ". " & "The post type is ""Complete "" and the actual and the expected quantities are not the same. Please correct the quantities." & Environment.NewLine
            End If

            If Me.PostType.Id = POST_TYPE_InComplete Then
                If Me.ExpectedQuantity < Me.ActualQuantity Then
                    Me.HasErrors = True
                    counter = counter + 1
                    Errors = Errors & Basic.AsString(counter) & ". " & "The post type is ""Incomplete"" the actual amount must be less or equal to the expected amount please change the amount or the post type."
                End If

                ' Compares the actual item count, not cartons, so an actual carton count of 0, or
                ' a ratio of 0, trips this check.
                If Me.ExpectedQuantity = 0 Or Me.ActualItemQuantity = 0 Then
                    Me.HasErrors = True
                    counter = counter + 1
                    Errors = Errors & Basic.AsString(counter) & ". " & "The post type is ""Incomplete"" the expected amount and the actual amount must be greater then zero please change the amount or the post type."
                End If
            End If
        Else

            ' Warns that posting will copy the expected count into an empty actual count.
            If POST_TYPE_NAME_Complete = Me.PostTypeName And Me.ActualQuantity <= 0 Then
                Me.HasErrors = True
                counter = counter + 1
                Errors = Errors & Basic.AsString(counter) & ". " & String.Format("The actual quantity is zero. Posting will automatically set it equal to the expected quantity ({0}).{1}", Me.ExpectedQuantity, Environment.NewLine)
            End If
            If POST_TYPE_NAME_Incomplete = Me.PostTypeName Then
                ' Equal item counts match the promotion in PostWorkOrderEntry, which switches an
                ' Incomplete entry with equal counts to Complete.
                If Me.ExpectedItemQuantity = Me.ActualItemQuantity Then
                    Me.HasErrors = True
                    counter = counter + 1
                    Errors = Errors & Basic.AsString(counter) & ". " & String.Format("The post type is ""Incomplete"" and the expected quantity is equal to the Actual quantity. System will change the status to ""Complete"" ({0}).{1}", Me.ExpectedQuantity, Environment.NewLine)
                Else
                    Me.HasErrors = True
                    counter = counter + 1
                    Errors = Errors & Basic.AsString(counter) & ". " & "This order is incomplete. Please complete the order when possible." & Environment.NewLine
                End If
            End If
        End If
        Return Errors
    End Function

    ' Clears the locations from the entity.
    Public Sub ClearLocations()

        ' Only the cached object is dropped. LocationId stays stored, so the next Location read
        ' rebuilds the same location.
        Me._Location = Nothing

    End Sub

#Region "Methods: Protected and Private"

    ''' <summary>
    ''' Clears every cached related object so the lazy getters reload from the stored ids. It also
    ''' clears _AlreadyPosted, so a posted entry whose inventory has not been written can be written
    ''' on the next save.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean

        Me._InventoryItem = Nothing
        Me._MasterCarton = Nothing
        Me._Location = Nothing
        Me._PostType = Nothing
        Me._ConditionType = Nothing
        Me._Configuration = Nothing
        Me._RatioBeforeLooseChanged = Nothing
        Me._InventoryQuantity = Nothing
        Me._AlreadyPosted = False
        Return True
    End Function

    Protected Overrides Function PreUpdateInternal() As Boolean

        ' Gives the entry the owner's empty configuration when none is set, so a configuration id
        ' is present for the save and for the inventory write.
        If Basic.IsEmpty(Me.Configuration) Then
            Me.Configuration = Me.Owner.EmptyConfiguration
        End If
    End Function

    '----------------------------------------------------------------
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim dbManager As GenericDBManager = Me.Database

        ' When WorkOrderId is unset, it is taken from the ancestor four Parent levels up, but only
        ' if that ancestor is a saved WorkOrderEntity.
        If Me.WorkOrderId <= 0 Then
            If Not Basic.IsEmpty(Me.WorkOrderId) Then
                If Not Basic.IsNull(Me.Parent) Then
                    If Not Basic.IsNull(Me.Parent.Parent) Then
                        If Not Basic.IsNull(Me.Parent.Parent.Parent) Then
                            If Not Basic.IsNull(Me.Parent.Parent.Parent.Parent) Then

                                Dim topParentper As Object = Me.Parent.Parent.Parent.Parent
                                ' The ancestor is typed as Object, so isnew and id are bound at
                                ' run time.
                                If TypeOf (topParentper) Is WorkOrderEntity AndAlso Not topParentper.isnew Then
                                    Me.WorkOrderId = topParentper.id
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        '----------------------------------------------------------------

        If Basic.IsEmpty(Me.Location) Or Basic.IsEmpty(Me.MasterCarton) Then
            ' Nothing is written when the location or carton is empty, or when this posting's
            ' inventory change has already been written.
            Return True
        ElseIf Me._AlreadyPosted = True Then
            Return True
        ElseIf Me.IsPosted = True And Me.IsAlreadyPosted = False Then

            ' Reached only when IsPosted is True and IsAlreadyPosted is False, which is the state
            ' the Post methods leave behind.
            Dim cartonQty As Integer
            Dim itemId As Integer
            Dim ratioId As Integer
            Dim locationId As Integer
            Dim itemQty As Integer
            Dim configId As Integer
            Dim multyBy As Integer = 1
            ' Outbound entries subtract stock. For example, 3 actual cartons at ratio 12 send
            ' CartonQuantity -3 and ItemQuantity -36.
            If Me.EntryDirection = Direction.DirectionOut Then
                multyBy = -1
            End If
            ' The item comes from the grandparent, which must be a WorkOrderItemEntity.
            itemId = CType(Me.Parent.Parent, WorkOrderItemEntity).InventoryItem.Id
            locationId = Me.Location.Id
            ratioId = Me.MasterCarton.Id
            configId = Me.Configuration.Id
            cartonQty = multyBy * Me.ActualQuantity
            itemQty = CType(multyBy * Me.ActualItemQuantity, Integer)
            dbManager.CreateCommand("stp_Inventory_Set")
            dbManager.AddParameter("ItemId", itemId)
            dbManager.AddParameter(Me.PROPERTIES_ENTITY_LocationId, locationId)
            dbManager.AddParameter(Me.PROPERTIES_ENTITY_RatioId, ratioId)
            dbManager.AddParameter("CartonQuantity", cartonQty)
            dbManager.AddParameter("ItemQuantity", itemQty)
            dbManager.AddParameter(Me.PROPERTIES_ENTITY_ConditionTypeId, Me.ConditionTypeId)
            dbManager.AddParameter(Me.PROPERTIES_ENTITY_ConfigurationId, configId)
            dbManager.ExecuteScalar()

            ' Marks the change as written, so later saves return early above.
            Me.IsAlreadyPosted = True
            Return True
        Else
            Return True
        End If

    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As DataAccess.LockedDataArrays) As DataAccess.LockedDataArrays
        ' Locks this entry, the cached _Location field as it stands (not loaded through the
        ' getter), and Configuration through its getter.
        AddLockedDatum(lda, Me)
        Dim tempEntity As GenericEntity
        tempEntity = Me._Location
        AddLockedDatum(lda, tempEntity)
        tempEntity = Me.Configuration
        AddLockedDatum(lda, tempEntity)
        Return lda
    End Function

    Private Sub InitMembers()

        ' Clears only the loose-change carton snapshot.
        If Not Basic.IsEmpty(Me._RatioBeforeLooseChanged) Then
            Me._RatioBeforeLooseChanged = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Builds the work order number with a dash suffix, using "{WO No.}" as the AsString fallback
    ''' text.
    ''' </summary>
    Private Function IssueDash(ByVal woNumber As String) As String

        Dim result As String

        'A Transfer Order uses the work order number without a dash.
        If Me.WOType.Id = TRANSFER_ORDER Then
            result = Basic.AsString(woNumber, "{WO No.}")
            Return result
        End If

        ' Trace with a pending entry, not posted, and top dash 3: Dash 0 becomes 3, giving "-3";
        ' Dash 2 gives "-3" via Dash + 1; Dash 3 stays "-3". A posted entry keeps its own Dash.
        If Me.HasPending Then

            If Me.IsPosted Then 'if posted just use the current dash
                result = Basic.AsString(woNumber, "{WO No.}") & "-" & Me.Dash.ToString()
            ElseIf Me.GetTopDash >= 1 Then ' else get the next dash
                If Me.Dash > 0 Then
                    If Not Me.Dash = Me.GetTopDash Then
                        result = Basic.AsString(woNumber, "{WO No.}") & "-" & (Me.Dash + 1).ToString()
                    Else
                        result = Basic.AsString(woNumber, "{WO No.}") & "-" & Me.Dash.ToString()
                    End If
                Else
                    Me.Dash = Me.GetTopDash
                    result = Basic.AsString(woNumber, "{WO No.}") & "-" & Me.Dash.ToString()
                End If
            Else
                result = Basic.AsString(woNumber, "{WO No.}")
            End If
        ElseIf Me.GetTopDash > 1 And Not Me.HasPending Then
            If Me.IsPosted Then
                result = Basic.AsString(woNumber, "{WO No.}") & "-" & Me.Dash.ToString()
            Else
                result = Basic.AsString(woNumber, "{WO No.}") & "-" & (Me.Dash + 1).ToString()
            End If
        Else
            result = Basic.AsString(woNumber, "{WO No.}")
        End If


        Return result
    End Function

    Protected Overrides Function GetParametersExcludeList() As ArrayList
        ' Adds these names to the base list so they are not passed as update parameters;
        ' "EntityId1" and "Balance" are named literally.
        Dim list As ArrayList = MyBase.GetParametersExcludeList()
        list.Add("EntityId1")
        list.Add("Balance")
        list.Add(Me.PROPERTIES_ENTITY_Reference)
        list.Add(Me.PROPERTIES_ENTITY_WorkOrderItemId)
        list.Add(Me.PROPERTIES_ENTITY_WorkOrderId)
        Return list
    End Function

    Private Function PostComplete(ByVal PostDash As Integer) As ArrayList

        ' Posting settles the expected count to the actual count and switches the type to the
        ' posted id (3). Setting IsPosted with IsAlreadyPosted False lets PostUpdateInternal write
        ' the inventory change on the next save.
        Me.ExpectedQuantity = Me.ActualQuantity
        If Basic.IsEmpty(Me.Remarks) Then
            Me.Remarks = "Regular Post"
        End If
        Me.PostType = New WorkOrderEntryPostType(POST_TYPE_Posted)
        Me.Dash = PostDash
        Me.IsPosted = True
        Me.IsAlreadyPosted = False

        Return Nothing
    End Function

    Private Function PostMissing() As ArrayList

        ' Counts are cartons. For example, 5 expected and 3 actual give "There are 2 items
        ' missing. ". An existing remark is kept.
        If Basic.IsEmpty(Me.Remarks) Then
            Dim missingItems As Integer = Me.ExpectedQuantity - Me.ActualQuantity
            Dim msg As String = String.Format("There are {0} items missing. ", missingItems)
            Me.Remarks = msg
        End If
        Me.IsPosted = True
        Me.IsAlreadyPosted = False
        Return Nothing
    End Function

    Private Function PostExtra() As ArrayList

        ' Uses actual minus expected. For example, 7 actual and 5 expected give 2. An existing
        ' remark is kept.
        If Basic.IsEmpty(Me.Remarks) Then
            Dim missingItems As Integer = Me.ActualQuantity - Me.ExpectedQuantity
            Dim msg As String = String.Format("There are {0} items missing. ", missingItems)
            Me.Remarks = msg
        End If
        Me.IsPosted = True
        Me.IsAlreadyPosted = False
        Return Nothing
    End Function


    'When the post type is incomplete, the entry is posted and a new entry is created for the remaining quantity.
    Private Function PostIncomplete(ByVal PostDash As Integer) As ArrayList

        ' Creates a remainder entry only when cartons are expected.
        If Me.ExpectedQuantity <= 0 Then
            Return Nothing
        End If

        Dim additionalEntry As WorkOrderEntryEntity = New WorkOrderEntryEntity()
        ' For example, 5 expected and 3 actual give a remainder entry expecting 2 cartons, while
        ' this entry's expected count drops to 3 below.
        additionalEntry.ExpectedQuantity = Me.ExpectedQuantity - Me.ActualQuantity
        additionalEntry.EntryDirection = Me.EntryDirection
        additionalEntry.Dash = PostDash
        additionalEntry.MasterCarton = Me.MasterCarton
        additionalEntry.Name = Me.Name
        ' The remainder copies the carton, type, condition, location, name and direction, and
        ' starts active and unposted.
        additionalEntry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        additionalEntry.WOType = Me.WOType
        additionalEntry.ConditionType = Me.ConditionType
        additionalEntry.IsPosted = False
        additionalEntry.Location = Me.Location

        additionalEntry.ActualPostDate = Date.Now
        additionalEntry.CustomPostDate = additionalEntry.ActualPostDate
        If additionalEntry.WOType.Id = WORK_ORDER_TYPE_OUT Then
            additionalEntry.ActualDepartureDate = additionalEntry.ActualPostDate
        ElseIf additionalEntry.WOType.Id = WORK_ORDER_TYPE_IN Then
            additionalEntry.ActualArrivalDate = additionalEntry.ActualPostDate
        ElseIf additionalEntry.WOType.Id = TRANSFER_ORDER AndAlso additionalEntry.EntryDirection = Direction.DirectionIn Then
            additionalEntry.ActualArrivalDate = additionalEntry.ActualPostDate
        ElseIf Me.WOType.Id = TRANSFER_ORDER AndAlso additionalEntry.EntryDirection = Direction.DirectionOut Then
            additionalEntry.ActualDepartureDate = additionalEntry.ActualPostDate
        End If
        ' The remainder entry is handled as Complete when it is posted later.
        additionalEntry.PostTypeId = POST_TYPE_Complete
        ' Shares this entry's configuration and is marked modified so it is saved. With IsPosted
        ' False, its save writes no inventory change.
        additionalEntry.Configuration = Me.Configuration
        additionalEntry.MarkModified(True)
        additionalEntry.IsAlreadyPosted = False


        If Basic.IsEmpty(Me.Remarks) Then
            Dim missingItems As Integer = Me.ExpectedQuantity - Me.ActualQuantity

            Dim msg As String = String.Format("There are {0} items waiting to arrive. ", missingItems)
            Me.Remarks = msg
        End If

        ' After this, the post type name no longer matches any case in PostWorkOrderEntry.
        Me.PostType = New WorkOrderEntryPostType(POST_TYPE_Posted)
        ' Settles this entry to what actually arrived; the remainder carries the difference.
        Me.ExpectedQuantity = Me.ActualQuantity
        Me.Dash = PostDash
        Me.IsPosted = True
        Me.IsAlreadyPosted = False

        ' The new remainder entry comes first and this entry second; both are marked modified for
        ' saving.
        Dim aList As New ArrayList()
        aList.Add(additionalEntry)
        aList.Add(Me)
        Me.MarkModified(True)
        Return aList
    End Function

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            ' Only entries that have been saved can be deleted.
            Return Not Me.IsNew
        End Get
    End Property

#End Region

End Class
