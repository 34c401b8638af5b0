' Represents one item line of a work order: an inventory item, a quantity and a work order type,
' plus the entries recorded against that item. Each entry collection is loaded on first read
' through a stored procedure and kept for later reads. Entries is held in a field; the other six
' are cached by name in the base entity and are split by posted state, by transfer direction and
' by repackage direction. The TestPost functions check entries and return error strings, and the
' Post methods post entries with a dash number. On save, PostUpdateInternal writes the six
' name-cached collections and reloads an existing item.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Partial Public Class WorkOrderItemEntity
    Inherits GenericOwnedEntity

#Region "Constants"

#Region "Entity Properties"

    ' entity name: WorkOrderItemEntity

    Protected Friend Const PROPERTIES_ENTITY_Quantity As String = "Quantity"
    ''' <summary>
    ''' These names are the keys for GetPropertyValue and SetPropertyValue. WorkOrderId is also
    ''' added in GetParametersExcludeList, which hands it to the base class as a value to leave out
    ''' of the parameters.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderTypeId As String = "WorkOrderTypeId"
    Protected Friend Const PROPERTIES_ENTITY_ItemId As String = "ItemId"
    Protected Friend Const PROPERTIES_ENTITY_WorkOrderId As String = "WorkOrderId"

#End Region

#Region "Collection Properties"

    ''' <summary>
    ''' These are the keys under which entry collections are cached in the base entity. Each getter
    ''' turns its key into the cache name with GetCollectionName before calling GetCollection or
    ''' SetCollection.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_InPostedRepackageOrderEntries As String = "WorkOrderItemEntity.InPostedRepackageOrderEntries"
    Protected Friend Const PROPERTIES_COLLECTION_OutPostedRepackageOrderEntries As String = "WorkOrderItemEntity.OutPostedRepackageOrderEntries"
    Protected Friend Const PROPERTIES_COLLECTION_InTransferOrderEntries As String = "WorkOrderItemEntity.InTransferOrderEntries"
    Protected Friend Const PROPERTIES_COLLECTION_OutTransferOrderEntries As String = "WorkOrderItemEntity.OutTransferOrderEntries"

    Protected Friend Const PROPERTIES_COLLECTION_Entries As String = "WorkOrderItemEntity.Entries"
    Protected Friend Const PROPERTIES_COLLECTION_UnPostedEntries As String = "WorkOrderItemEntity.UnPostedEntries"
    Protected Friend Const PROPERTIES_COLLECTION_PostedEntries As String = "WorkOrderItemEntity.PostedEntries"

    Protected Friend Const PROPERTIES_COLLECTION_MasterCartonRatios As String = "WorkOrderItemEntity.MasterCartonRatios"

#End Region

#End Region

#Region "Inner Classes"

    ''' <summary>
    ''' Passed as the Direction parameter to the repackage and transfer fetch procedures.
    ''' DirectionIn is 1 and DirectionOut takes 2 by the implicit increment.
    ''' </summary>
    Public Enum Direction
        DirectionIn = 1
        DirectionOut
    End Enum

#End Region

#Region "Member Variables"

    ''' <summary>
    ''' Filled lazily by the InventoryItem getter and set back to Nothing in
    ''' InitializeEntityInternal, so the next read builds it again from the stored ItemId.
    ''' </summary>
    Private _InventoryItem As ItemEntity
    ''' <summary>
    ''' Filled by PostWorkOrderItem with the entries that PostWorkOrderEntry hands back.
    ''' FillAllEntriesWithTemp consumes it and then sets it back to Nothing.
    ''' </summary>
    Private _TempUnPostedEntries As ArrayList
    ''' <summary>
    ''' Backing cache for Entries. Unlike the other entry collections, it is not stored in the base
    ''' entity's named collection cache.
    ''' </summary>
    Private _Entries As WorkOrderEntryEntityCollection
    ''' <summary>
    ''' CloneInternal assigns these fields on the new entity, and the Reset methods set them to
    ''' Nothing. The property getters read the base collection cache instead.
    ''' </summary>
    Private _PostedEntries As WorkOrderEntryEntityCollection
    Private _UnPostedEntries As WorkOrderEntryEntityCollection
    Private _InTransferOrderEntries As WorkOrderEntryEntityCollection
    Private _OutTransferOrderEntries As WorkOrderEntryEntityCollection
    Private _InRepackageOrderEntries As WorkOrderEntryEntityCollection
    Private _OutRepackageOrderEntries As WorkOrderEntryEntityCollection
    ''' <summary>
    ''' Cleared at the start of each TestPost function and set when that function produces any
    ''' error.
    ''' </summary>
    Private _HasErrors As Boolean = False
    Private _IsIncomplete As Boolean = False

#End Region

#Region "Properties"

    ' Returns the items which came in during this workorder item
    Public ReadOnly Property InPostedRepackageOrderEntries() As WorkOrderEntryEntityCollection
        Get
            ' When nothing is cached under the name, this runs the repackage fetch with this
            ' item's Id and DirectionIn. It then builds the collection from the returned data set
            ' and the group GUIDs of the first result, and caches it so that later reads skip the
            ' database.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_InPostedRepackageOrderEntries)
            Dim coll As GenericEntityCollection = GetCollection(collectionName)
            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetRepackageEntries")
                DB.AddParameter("Id", Id)
                DB.AddParameter("Direction", Direction.DirectionIn)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                ' Every entry collection of this item is given the same save procedure and the
                ' same EntityId/AddIds/DeleteIds parameter names. All seven collections are
                ' therefore written through stp_WorkOrderItem_SetWorkOrderEntries.
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ' Returns the items which leave during this workorder item
    Public ReadOnly Property OutPostedRepackageOrderEntries() As WorkOrderEntryEntityCollection
        Get
            ' Same lazy load as the incoming repackage entries, but with DirectionOut, and cached
            ' under its own name so the two directions never share a collection.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_OutPostedRepackageOrderEntries)
            Dim coll As GenericEntityCollection = GetCollection(collectionName)
            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetRepackageEntries")
                DB.AddParameter("Id", Id)
                DB.AddParameter("Direction", Direction.DirectionOut)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ' Returns the items which came in during this workorder item
    Public ReadOnly Property InTransferOrderEntries() As WorkOrderEntryEntityCollection
        Get
            ' Lazy load of incoming transfer entries. It uses the transfer fetch procedure with
            ' DirectionIn and is cached under its own key.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_InTransferOrderEntries)
            Dim coll As GenericEntityCollection = GetCollection(collectionName)
            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetTransferEntries")
                DB.AddParameter("Id", Id)
                DB.AddParameter("Direction", Direction.DirectionIn)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ' Returns the items which leave during this workorder item
    Public ReadOnly Property OutTransferOrderEntries() As WorkOrderEntryEntityCollection
        Get
            ' Lazy load of outgoing transfer entries. It uses the transfer fetch procedure with
            ' DirectionOut.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_OutTransferOrderEntries)

            Dim coll As GenericEntityCollection = GetCollection(collectionName)

            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetTransferEntries")
                DB.AddParameter("Id", Id)
                DB.AddParameter("Direction", Direction.DirectionOut)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ' Returns the entries of this workorder item
    Public ReadOnly Property Entries() As WorkOrderEntryEntityCollection
        Get
            ' Loads every entry of the item once and keeps it in _Entries. PostUpdateInternal only
            ' updates the six name-cached collections, so it does not pass this one to
            ' UpdateCollection.
            If Basic.IsEmpty(_Entries) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetEntries")
                DB.AddParameter("Id", Id)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                _Entries = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
            End If
            Return _Entries
        End Get
    End Property

    ' Returns the entries which are not yet posted
    Public ReadOnly Property UnPostedEntries() As WorkOrderEntryEntityCollection
        Get
            ' Lazy load of the entries not yet posted. PostWorkOrderItem iterates this collection,
            ' and FillAllEntriesWithTemp adds to it and removes from it.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_UnPostedEntries)

            Dim coll As GenericEntityCollection = GetCollection(collectionName)
            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetUnPostedEntries")
                DB.AddParameter("Id", Id)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If
            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ' Returns the entries which were posted
    Public ReadOnly Property PostedEntries() As WorkOrderEntryEntityCollection
        Get
            ' Lazy load of posted entries. FillAllEntriesWithTemp adds entries here once they
            ' report IsPosted.
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_PostedEntries)

            Dim coll As GenericEntityCollection = GetCollection(collectionName)

            If (Basic.IsEmpty(coll)) Then
                Dim DB As GenericDBManager = Database
                DB.CreateCommand("stp_WorkOrderItem_GetPostedEntries")
                DB.AddParameter("Id", Id)
                Dim ds As CommonDataSet = DB.ExecuteDataSet()
                Dim groups As String = DB.RetrieveGroupGuids(0)
                coll = New WorkOrderEntryEntityCollection(Me, ds, Nothing, Owner, "stp_WorkOrderItem_SetWorkOrderEntries", "EntityId", "AddIds", "DeleteIds", groups)
                SetCollection(collectionName, coll)
            End If

            Return CType(coll, WorkOrderEntryEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Ratio collection to handle the ratio
    ''' </summary>
    Public Property MasterCartonRatios() As RatioEntityCollection
        Get
            ' Reads through InventoryItem, so the first access builds the ItemEntity from the
            ' stored ItemId.
            Return InventoryItem.MasterCartonRatios
        End Get
        Set(ByVal value As RatioEntityCollection)
        End Set
    End Property

    ''' <summary>
    ''' Total quantity in the item
    ''' </summary>
    Public Property TotalQuantity() As Integer
        Get
            ' The stored value is converted with Basic.AsInteger, with 0 as the fallback it is
            ' given.
            Return Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Quantity), 0)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_Quantity, value)
        End Set
    End Property

    ''' <summary>
    ''' Gets the Work order type
    ''' </summary>
    Public Property WOType() As WorkOrderType
        Get
            ' The stored type id is read with a fallback of 0. Only an id of -1 yields Nothing;
            ' any other id, 0 included, is handed to WorkOrderType.GetWorkOrderType.
            Dim id As Integer = Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId), 0)
            If id = -1 Then
                Return Nothing
            Else
                Return Obtavo.BusinessLogic.WorkOrderType.GetWorkOrderType(id)
            End If
        End Get
        Set(ByVal value As WorkOrderType)
            ' An empty type stores Nothing as the id; otherwise the type's Id is stored.
            If Basic.IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_WorkOrderTypeId, value.Id)
            End If
        End Set
    End Property


    ' Gets the InventoryItem
    Public Property InventoryItem() As ItemEntity
        Get
            ' On first read this creates an ItemEntity from the stored ItemId (0 if absent) and
            ' this item's Owner.
            If Basic.IsEmpty(_InventoryItem) Then
                _InventoryItem = New ItemEntity(Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ItemId), 0), Owner)
            End If
            Return _InventoryItem
        End Get
        Set(ByVal value As ItemEntity)
            ' The field always takes the value, but ItemId is written only for a non-empty item.
            ' Setting Nothing therefore leaves the old ItemId stored, and the next read rebuilds
            ' the item from it.
            _InventoryItem = value
            If Basic.IsEmpty(value) = False Then SetPropertyValue(PROPERTIES_ENTITY_ItemId, value.Id)
        End Set
    End Property

    'Returns Workorder Id
    Public ReadOnly Property WorkOrderId() As Integer
        Get
            ' Read-only here. The id is excluded from update parameters by
            ' GetParametersExcludeList.
            Return Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_WorkOrderId), 0)
        End Get
    End Property

    ''' <summary>
    ''' Returns the UPC Code
    ''' </summary>
    Public Property UPCNumber() As String
        Get
            Return InventoryItem.UpcNumber
        End Get
        Set(ByVal value As String)
            ' The UPC is written to the ItemEntity, not to this entity's own values.
            ' FillLockListforUpdateInternal adds that item to the lock list when it is loaded.
            InventoryItem.UpcNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Marks whether the work has error or not
    ''' </summary>
    Public Property HasErrors() As Boolean
        Get
            Return _HasErrors
        End Get
        Set(ByVal value As Boolean)
            _HasErrors = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Manufacturer Id
    ''' </summary>
    Public ReadOnly Property ManufacturerId() As Integer
        Get
            ' Goes through InventoryItem.Manufacturer, so reading it loads the item if needed.
            Return Me.InventoryItem.Manufacturer.Id
        End Get
    End Property

    ''' <summary>
    ''' Returns the ManUfacturer Name
    ''' </summary>
    Public ReadOnly Property ManufacturerName() As String
        Get
            Return Basic.AsString(Me.InventoryItem.Manufacturer.Name)
        End Get
    End Property

    ''' <summary>
    ''' Returns the product name.
    ''' </summary>
    Public ReadOnly Property ProductName() As String
        Get
            Return Me.InventoryItem.Name
        End Get
    End Property

    ''' <summary>
    ''' Returns the product number.
    ''' </summary>
    Public ReadOnly Property ProductNumber() As Integer
        Get
            ' CInt converts the item's CounterText. Text that is not numeric raises
            ' InvalidCastException.
            Return CInt(Me.InventoryItem.CounterText)
        End Get
    End Property

    ''' <summary>
    ''' Returns the Total Cartons in Workorder Entries
    ''' </summary>
    Public ReadOnly Property TotalCartons() As Integer
        Get
            ' Sums ActualQuantity over all entries, loading Entries on first use. For example,
            ' entries of 3 and 5 give 8.
            Dim cartons As Integer = 0
            For Each entryitem As WorkOrderEntryEntity In Entries
                cartons = cartons + entryitem.ActualQuantity
            Next
            Return cartons
        End Get
    End Property


    ''' <summary>
    ''' Returns the product description
    ''' </summary>
    Public ReadOnly Property ProductDescription() As String
        Get
            Return Me.InventoryItem.Description
        End Get
    End Property

    ''' <summary>
    ''' Returns the remaining quantities
    ''' </summary>
    Public ReadOnly Property RimaininigQuantity() As Integer
        Get
            ' Subtracts the ExpectedItemQuantity of both posted and unposted entries from
            ' TotalQuantity. For example, a total of 100 with 30 posted and 50 unposted gives 20.
            ' If the entries expect more than the total, the result is negative.
            Dim postedQuantity As Integer = 0
            For Each wocEntity As WorkOrderEntryEntity In PostedEntries
                postedQuantity += wocEntity.ExpectedItemQuantity
            Next

            For Each wocEntity As WorkOrderEntryEntity In UnPostedEntries
                postedQuantity += wocEntity.ExpectedItemQuantity
            Next

            Return TotalQuantity - postedQuantity
        End Get
    End Property

    ''' <summary>
    ''' Returns the transfer Items Quantity 
    ''' </summary>
    Public ReadOnly Property TransferCartonsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the re package Items Quantity.
    ''' </summary>
    Public ReadOnly Property RepackageCartonsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the Unposted Cartons Quantity.
    ''' </summary>
    Public ReadOnly Property UnpostedCartonsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the Transferred Items Quantity
    ''' </summary>
    Public ReadOnly Property TransferItemsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the Repackage Items Quantity
    ''' </summary>
    Public ReadOnly Property RepackageItemsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the Unposted Items Quantity
    ''' </summary>
    Public ReadOnly Property UnpostedItemsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the Posted Cartons Quantity
    ''' </summary>
    Public ReadOnly Property PostedCartonsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the total Posted Items Quantity
    ''' </summary>
    Public ReadOnly Property PostedItemsQuantity() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the highest Dash among posted entries, or -1 when none are posted. For example,
    ''' dashes 1, 3 and 2 give 3.
    ''' </summary>
    Public ReadOnly Property PostedDash() As Integer
        Get
            Dim maxDash As Integer = -1
            For Each wocEntity As WorkOrderEntryEntity In PostedEntries
                If maxDash < wocEntity.Dash Then maxDash = wocEntity.Dash
            Next
            Return maxDash
        End Get
    End Property

    ''' <summary>
    ''' The setter pushes the flag to the owning WorkOrderEntity found at Parent.Parent before
    ''' storing it locally. The item must therefore sit two levels below a WorkOrderEntity;
    ''' otherwise the cast or the member access throws.
    ''' </summary>
    Public Property IsIncomplete() As Boolean
        Get
            Return _IsIncomplete
        End Get
        Set(ByVal value As Boolean)
            CType(Parent.Parent, WorkOrderEntity).IsIncomplete = value
            _IsIncomplete = value
        End Set
    End Property


    ''' <summary>
    ''' Identifies this entity kind to GenericDBManager.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WorkOrderItemEntity
        End Get
    End Property

    ''' <summary>
    ''' Procedure the base class runs to load this entity by id; Load in PostUpdateInternal goes
    ''' through it.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WorkOrderItem_LoadById"
        End Get
    End Property


    ''' <summary>
    ''' Procedure the base class runs to save this entity's own values.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrderItem_Set"
        End Get
    End Property

    ''' <summary>
    ''' Private accessor over the temporary list used between PostWorkOrderItem and
    ''' FillAllEntriesWithTemp.
    ''' </summary>
    Private Property TempUnPostedEntries() As ArrayList
        Get
            Return _TempUnPostedEntries
        End Get
        Set(ByVal value As ArrayList)
            _TempUnPostedEntries = value
        End Set
    End Property

#End Region

#Region "Constructors"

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
    ''' Runs the owner constructor first, then stores the type's id through the WOType setter.
    ''' </summary>
    Public Sub New(ByVal owner As OwnerEntity, ByVal type As WorkOrderType)
        Me.New(owner)
        WOType = type
    End Sub

    ''' <summary>
    ''' Creates the item for a known id under a given owner. It is limited to this assembly and to
    ''' subclasses.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub

#End Region

#Region "Item Related Methods"

    ''' <summary>
    ''' Posts outgoing repackage entries before incoming ones, with the same dash. Unlike
    ''' PostTransferOrderItem, it does not call MarkModified on the entries or on the item.
    ''' </summary>
    Public Sub PostRepackageOrderItem(ByVal PostDash As Integer)

        For Each wocEntity As WorkOrderEntryEntity In OutPostedRepackageOrderEntries
            wocEntity.PostWorkOrderEntry(PostDash)
        Next

        For Each wocEntity As WorkOrderEntryEntity In InPostedRepackageOrderEntries
            wocEntity.PostWorkOrderEntry(PostDash)
        Next

    End Sub

    ''' <summary>
    ''' Posts outgoing then incoming transfer entries and marks each one modified. It then marks the
    ''' item itself modified.
    ''' </summary>
    Public Sub PostTransferOrderItem(ByVal PostDash As Integer)

        For Each wocEntity As WorkOrderEntryEntity In OutTransferOrderEntries
            wocEntity.PostWorkOrderEntry(PostDash)
            wocEntity.MarkModified(True)
        Next

        For Each wocEntity As WorkOrderEntryEntity In InTransferOrderEntries
            wocEntity.PostWorkOrderEntry(PostDash)
            wocEntity.MarkModified(True)
        Next

        MarkModified(True)

    End Sub

    ''' <summary>
    ''' Posts each unposted entry and gathers every entry that PostWorkOrderEntry hands back into
    ''' the temporary list. FillAllEntriesWithTemp then sorts those entries between the posted and
    ''' unposted collections. Finally the inventory item is added to the owner's active inventory.
    ''' The list must be created first, because FillAllEntriesWithTemp reads its Count.
    ''' </summary>
    Public Sub PostWorkOrderItem(ByVal PostDash As Integer)
        TempUnPostedEntries = New ArrayList
        For Each WorkEntry As WorkOrderEntryEntity In UnPostedEntries
            Dim UnSuccessfullEntriesList As ArrayList = WorkEntry.PostWorkOrderEntry(PostDash)

            ' A returned list that is Nothing or empty contributes nothing. Each element is cast
            ' to WorkOrderEntryEntity, so any other type would throw here.
            If (Basic.IsEmpty(UnSuccessfullEntriesList) = False) Then
                For Each obj As Object In UnSuccessfullEntriesList
                    Dim addingWorkOrderEntry As WorkOrderEntryEntity = CType(obj, WorkOrderEntryEntity)
                    TempUnPostedEntries.Add(addingWorkOrderEntry)
                Next
            End If
        Next

        Me.FillAllEntriesWithTemp()

        AddActiveItem()
    End Sub

    ''' <summary>
    ''' Returns a list of error strings and sets HasErrors when the list is non-empty. With no
    ''' unposted entries, it returns a single "contains no entries" message at once. Otherwise each
    ''' entry's non-empty TestPostWorkOrderEntry result is collected.
    ''' </summary>
    Public Function TestPostWorkOrderItem(ByVal isValid As Boolean) As ArrayList
        Me.HasErrors = False
        Dim errors As New ArrayList()
        Dim entryIterator As Integer = 0

        If (Me.UnPostedEntries.Count = 0) Then
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}1. The item contains no entries.", Me.InventoryItem.Name, Environment.NewLine)
            Me.HasErrors = True
            errors.Add(errorMessage)
            Return errors
        Else
            For Each wocEntity As WorkOrderEntryEntity In Me.UnPostedEntries
                entryIterator += 1
                Dim entryError As String = wocEntity.TestPostWorkOrderEntry(isValid)
                If entryError <> String.Empty Then
                    Dim errorValue As String = entryError
                    errors.Add(errorValue)
                End If
            Next
        End If

        If (errors.Count > 0) Then
            ' Only the first error gets the item header. For example, two entry errors give a
            ' two-element list whose first element reads "The item 'X' has the following
            ' discrepancies:", then a newline, then the first error.
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}{2}", Me.InventoryItem.Name, Environment.NewLine, errors(0))
            errors(0) = errorMessage
            Me.HasErrors = True
        End If
        Return errors
    End Function

    ''' <summary>
    ''' Validates incoming repackage entries as TestPostWorkOrderItem does and also compares
    ''' quantities. With no incoming entries it returns early, before the outgoing side is read.
    ''' </summary>
    Public Function TestPostRepackageOrderItem(ByVal isValid As Boolean) As ArrayList
        Me.HasErrors = False
        Dim errors As New ArrayList()
        Dim entryIterator As Integer = 0

        Dim inQuantity As Integer = 0
        Dim outQuantity As Integer = 0

        If (Me.InPostedRepackageOrderEntries.Count = 0) Then
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}1. The item contains no entries.", Me.InventoryItem.Name, Environment.NewLine)
            Me.HasErrors = True
            errors.Add(errorMessage)
            Return errors
        Else
            For Each wocEntity As WorkOrderEntryEntity In Me.InPostedRepackageOrderEntries
                entryIterator += 1
                Dim entryError As String = wocEntity.TestPostWorkOrderEntry(isValid)
                If entryError <> String.Empty Then
                    Dim errorValue As String = entryError
                    errors.Add(errorValue)
                End If
                inQuantity += wocEntity.ActualItemQuantity
            Next
        End If

        For Each wocEntity As WorkOrderEntryEntity In OutPostedRepackageOrderEntries
            outQuantity += wocEntity.ActualItemQuantity
        Next

        ' The sums of ActualItemQuantity must match. For example, incoming 10 and 5 against
        ' outgoing 12 gives 15 versus 12, which appends the consistency message. The header is
        ' still placed only on the first error.
        If inQuantity <> outQuantity Then
            Dim errorMessage As String = String.Concat("The entered transfer quantity is not consistent with the total item quantity.", Environment.NewLine)
            errors.Add(errorMessage)
            HasErrors = True
        End If

        If (errors.Count > 0) Then
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}{2}", Me.InventoryItem.Name, Environment.NewLine, errors(0))
            errors(0) = errorMessage
            Me.HasErrors = True
        End If
        Return errors
    End Function

    ''' <summary>
    ''' Same checks as the repackage test, but over the incoming and outgoing transfer entries.
    ''' </summary>
    Public Function TestPostTransferOrderItem(ByVal isValid As Boolean) As ArrayList
        Me.HasErrors = False
        Dim errors As New ArrayList()
        Dim entryIterator As Integer = 0

        Dim inQuantity As Integer = 0
        Dim outQuantity As Integer = 0

        If (Me.InTransferOrderEntries.Count = 0) Then
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}1. The item contains no entries.", Me.InventoryItem.Name, Environment.NewLine)
            Me.HasErrors = True
            errors.Add(errorMessage)
            Return errors
        Else
            For Each wocEntity As WorkOrderEntryEntity In Me.InTransferOrderEntries
                entryIterator += 1
                Dim entryError As String = wocEntity.TestPostWorkOrderEntry(isValid)
                If entryError <> String.Empty Then
                    Dim errorValue As String = entryError
                    errors.Add(errorValue)
                End If
                inQuantity += wocEntity.ActualItemQuantity
            Next
        End If

        For Each wocEntity As WorkOrderEntryEntity In OutTransferOrderEntries
            outQuantity += wocEntity.ActualItemQuantity
        Next

        ' An unequal incoming and outgoing ActualItemQuantity total adds the consistency message
        ' after any entry errors.
        If inQuantity <> outQuantity Then
            Dim errorMessage As String = String.Concat("The entered transfer quantity is not consistent with the total item quantity.", Environment.NewLine)
            errors.Add(errorMessage)
            HasErrors = True
        End If

        If (errors.Count > 0) Then
            Dim errorMessage As String = String.Format("The item '{0}' has the following discrepancies: {1}{2}", Me.InventoryItem.Name, Environment.NewLine, errors(0))
            errors(0) = errorMessage
            Me.HasErrors = True
        End If
        Return errors
    End Function

    ''' <summary>
    ''' Builds each fetch command with the item's Id and removes it without executing it, so no
    ''' query runs here. It then sets the posted and unposted fields to Nothing and calls
    ''' ClearCollection on both keys.
    ''' </summary>
    Public Sub ResetWorkOrderItem()
        Dim DB As GenericDBManager = Database
        DB.CreateCommand("stp_WorkOrderItem_GetPostedEntries")
        DB.AddParameter("Id", Id)
        DB.RemoveCommand()
        DB.CreateCommand("stp_WorkOrderItem_GetUnPostedEntries")
        DB.AddParameter("Id", Id)
        DB.RemoveCommand()
        _PostedEntries = Nothing
        _UnPostedEntries = Nothing
        ClearCollection(PROPERTIES_COLLECTION_PostedEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_UnPostedEntries, False)
    End Sub

    ''' <summary>
    ''' Builds and removes two repackage fetch commands without executing them and sets both
    ''' repackage fields to Nothing. Unlike ResetWorkOrderItem, it makes no ClearCollection call.
    ''' </summary>
    Public Sub ResetRepackageOrderItem()
        Dim DB As GenericDBManager = Database
        DB.CreateCommand("stp_WorkOrderItem_GetRepackageEntries")
        DB.AddParameter("Id", Id)
        DB.AddParameter("Direction", Direction.DirectionIn)
        DB.RemoveCommand()
        _InRepackageOrderEntries = Nothing
        DB.CreateCommand("stp_WorkOrderItem_GetRepackageEntries")
        DB.AddParameter("Id", Id)
        DB.AddParameter("Direction", Direction.DirectionIn)
        DB.RemoveCommand()
        _OutRepackageOrderEntries = Nothing
    End Sub

    ''' <summary>
    ''' Builds and removes the incoming and outgoing transfer fetch commands without executing them,
    ''' then sets both transfer fields to Nothing. No ClearCollection call is made.
    ''' </summary>
    Public Sub ResetTransferOrderItem()
        Dim DB As GenericDBManager = Database
        DB.CreateCommand("stp_WorkOrderItem_GetTransferEntries")
        DB.AddParameter("Id", Id)
        DB.AddParameter("Direction", Direction.DirectionIn)
        DB.RemoveCommand()
        _InTransferOrderEntries = Nothing
        DB.CreateCommand("stp_WorkOrderItem_GetTransferEntries")
        DB.AddParameter("Id", Id)
        DB.AddParameter("Direction", Direction.DirectionOut)
        DB.RemoveCommand()
        _OutTransferOrderEntries = Nothing
    End Sub

    ''' <summary>
    ''' Adds the inventory item to Owner.ActiveInventory only when Contains does not already find
    ''' it, so posting the same item twice does not add it twice.
    ''' </summary>
    Private Sub AddActiveItem()
        Dim InventoryItemList As ItemEntityCollection = Owner.ActiveInventory
        If (InventoryItemList.Contains(Me.InventoryItem) = False) Then
            InventoryItemList.Add(Me.InventoryItem)
        End If
    End Sub

    ''' <summary>
    ''' Called by the base class when the entity is initialized. It clears the six collection keys
    ''' and sets the item, Entries and temporary list fields to Nothing, so each is rebuilt on its
    ''' next read. It always returns True.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ClearCollection(PROPERTIES_COLLECTION_UnPostedEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_PostedEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_InTransferOrderEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_OutTransferOrderEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_InPostedRepackageOrderEntries, False)
        ClearCollection(PROPERTIES_COLLECTION_OutPostedRepackageOrderEntries, False)
        _InventoryItem = Nothing
        _Entries = Nothing
        _TempUnPostedEntries = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Called after the entity's own save. It passes each of the six name-cached collections to
    ''' UpdateCollection in the order unposted, posted, transfer in/out, repackage in/out. Entries
    ''' is not included.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim DB As GenericDBManager = Database
        Dim collectionName As String
        collectionName = GetCollectionName(PROPERTIES_COLLECTION_UnPostedEntries)
        UpdateCollection(collectionName)

        collectionName = GetCollectionName(PROPERTIES_COLLECTION_PostedEntries)
        UpdateCollection(collectionName)

        collectionName = GetCollectionName(PROPERTIES_COLLECTION_InTransferOrderEntries)
        UpdateCollection(collectionName)

        collectionName = GetCollectionName(PROPERTIES_COLLECTION_OutTransferOrderEntries)
        UpdateCollection(collectionName)

        collectionName = GetCollectionName(PROPERTIES_COLLECTION_InPostedRepackageOrderEntries)
        UpdateCollection(collectionName)

        collectionName = GetCollectionName(PROPERTIES_COLLECTION_OutPostedRepackageOrderEntries)
        UpdateCollection(collectionName)

        ' The quantity is the server's sum of the entries saved above: read back, as a new item is.
        If Not IsNew Then Load(Id, True)

        Return True
    End Function

    ''' <summary>
    ''' Adds this entity and its inventory item to the lock list, then adds the group locks of the
    ''' six cached collections. It reads the _InventoryItem field rather than the property, so no
    ''' item load is triggered; if the item was never read, Nothing is passed.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        AddLockedDatum(lda, _InventoryItem)

        Dim coll As GenericCollection

        coll = GetCollection(PROPERTIES_COLLECTION_UnPostedEntries)
        AddLockedGroupsDatum(lda, coll)

        coll = GetCollection(PROPERTIES_COLLECTION_PostedEntries)
        AddLockedGroupsDatum(lda, coll)

        coll = GetCollection(PROPERTIES_COLLECTION_InTransferOrderEntries)
        AddLockedGroupsDatum(lda, coll)

        coll = GetCollection(PROPERTIES_COLLECTION_OutTransferOrderEntries)
        AddLockedGroupsDatum(lda, coll)

        coll = GetCollection(PROPERTIES_COLLECTION_InPostedRepackageOrderEntries)
        AddLockedGroupsDatum(lda, coll)

        coll = GetCollection(PROPERTIES_COLLECTION_OutPostedRepackageOrderEntries)
        AddLockedGroupsDatum(lda, coll)

        Return lda
    End Function

    'Adds all the temp unpostedEntries to posted and Unposted entrycollections
    Private Sub FillAllEntriesWithTemp()
        ' For each entry handed back by posting: a posted entry still found by Id among the
        ' unposted ones is moved to PostedEntries. An entry that is not posted is added to
        ' UnPostedEntries and flagged IsIncomplete. The item is marked modified in every case, and
        ' the list is then dropped, so this must run only after PostWorkOrderItem has filled it.
        If TempUnPostedEntries.Count > 0 Then
            For Each obj As Object In TempUnPostedEntries
                Dim addingWorkItem As WorkOrderEntryEntity = CType(obj, WorkOrderEntryEntity)

                If addingWorkItem.IsPosted Then
                    If UnPostedEntries.Contains(addingWorkItem.Id) Then
                        If (addingWorkItem.IsPosted = True) Then
                            UnPostedEntries.Remove(addingWorkItem)
                            PostedEntries.Add(addingWorkItem)
                        End If
                    End If
                Else
                    UnPostedEntries.Add(addingWorkItem)
                    addingWorkItem.IsIncomplete = True
                End If
            Next
        End If
        MarkModified(True)

        TempUnPostedEntries = Nothing
    End Sub

    ''' <summary>
    ''' Copies this item's state into the supplied clone. Every collection is cloned with the
    ''' current manager and this owner into the new entity's fields. Reading the properties loads
    ''' any collection not yet fetched, so cloning can query the database several times.
    ''' ArrayList.Clone makes a shallow copy of the temporary list.
    ''' </summary>
    Protected Overrides Function CloneInternal(ByVal newEntity As GenericEntity) As GenericEntity
        Dim owner As OwnerEntity = Me.Owner
        Dim mgr As ManagerEntity = ManagerEntity.CurrentManager
        Dim NewWorkOrderItem As WorkOrderItemEntity = CType(newEntity, WorkOrderItemEntity)
        If Not Basic.IsEmpty(Me.InventoryItem) Then NewWorkOrderItem._InventoryItem = CType(_InventoryItem.Clone(), ItemEntity)
        If Not Basic.IsEmpty(Me.Entries) Then NewWorkOrderItem._Entries = _Entries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.PostedEntries) Then NewWorkOrderItem._PostedEntries = Me.PostedEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.UnPostedEntries) Then NewWorkOrderItem._UnPostedEntries = Me.UnPostedEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.InTransferOrderEntries) Then NewWorkOrderItem._InTransferOrderEntries = Me.InTransferOrderEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.InPostedRepackageOrderEntries) Then NewWorkOrderItem._InRepackageOrderEntries = Me.InPostedRepackageOrderEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.OutPostedRepackageOrderEntries) Then NewWorkOrderItem._OutRepackageOrderEntries = Me.OutPostedRepackageOrderEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.OutTransferOrderEntries) Then NewWorkOrderItem._OutTransferOrderEntries = Me.OutTransferOrderEntries.Clone(mgr, owner, Nothing)
        If Not Basic.IsEmpty(Me.TempUnPostedEntries) Then NewWorkOrderItem._TempUnPostedEntries = CType(_TempUnPostedEntries.Clone(), ArrayList)

        Return NewWorkOrderItem
    End Function

    ''' <summary>
    ''' Starts from the base class's exclude list and adds WorkOrderId.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim excludeList As ArrayList = MyBase.GetParametersExcludeList()

        excludeList.Add(PROPERTIES_ENTITY_WorkOrderId)

        Return excludeList
    End Function

#End Region

    ''' <summary>
    ''' An item that has never been saved reports False; any saved item reports True.
    ''' </summary>
    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return (IsNew = False)
        End Get
    End Property

End Class
