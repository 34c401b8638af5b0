' Edits the outbound entries of repacking work order items for the current owner, checking each
' entry against the owner's stock of the selected item. LoadPaneInternal resolves the item and
' entry passed in against the parent's collection of unposted items, RetrieveDataInternal flattens
' every item's unposted entries into one list, and BindDataInternal binds the item combo, the
' entries grid (that flat list) and the inventory grid (InventoryQuantity rows for the current
' item). Adding, editing and removing entries raises or lowers the allocation counters on those
' InventoryQuantity rows. Saving snapshots each entry's values into flags. Closing with a True
' argument reattaches removed entries, restores snapshotted values and discards entries created in
' the session.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common.Basic

Namespace Forms.Panes
Partial Public Class WorkOrderOutItemsAddEditPane

#Region "Column Key Constants"

    ''' <summary>
    ''' Column keys are also names of bound properties. The ExpectedQuantity, ActualQuantity,
    ''' ExpectedItemQuantity and ActualItemQuantity keys double as flag names under which
    ''' SnapshotEntry stores values and ClosePaneInternal reads them back, so renaming one changes
    ''' both the grid column lookup and the flag name.
    ''' </summary>
    Friend Const COLUMN_KEY_LocationPath As String = "LocationPath"
    Protected Const COLUMN_KEY_ItemsQuantity As String = "ItemsQuantity"
    Protected Const COLUMN_KEY_CartonQuantity As String = "CartonQuantity"
    Protected Const COLUMN_KEY_Quantity As String = "Quantity"
    Protected Const COLUMN_KEY_AllocatedCartonQuantity As String = "AllocatedCartonQuantity"
    Protected Const COLUMN_KEY_AllocatedItemQuantity As String = "AllocatedItemQuantity"
    ''' <summary>
    ''' The key is the entry's ExpectedDepartureDate property; BindDataInternal reads the current
    ''' row's value through it, and DataGridWorkOrdEntries_DropDownHide keeps this column current
    ''' after a choice.
    ''' </summary>
    Protected Const COLUMN_KEY_ShipmentDate As String = "ExpectedDepartureDate"
    Protected Const COLUMN_KEY_Condition As String = "ConditionType"
    Protected Const COLUMN_KEY_PostType As String = "PostType"
    Protected Const COLUMN_KEY_ActualQuantity As String = "ActualQuantity"
    Protected Const COLUMN_KEY_ActualItemQuantity As String = "ActualItemQuantity"
    Protected Const COLUMN_KEY_ExpectedQuantity As String = "ExpectedQuantity"
    Protected Const COLUMN_KEY_ExpectedItemQuantity As String = "ExpectedItemQuantity"
    Protected Const COLUMN_KEY_Ratio As String = "Ratio"
    ''' <summary>
    ''' SetErrorCondition adds a format condition on this column in both grids, so any row whose
    ''' HasErrors is True is drawn in red.
    ''' </summary>
    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

#End Region

    Protected Const DROPDOWN_COLUMN_KEY_UPCNo As String = "UpcNumber"
    ''' <summary>
    ''' Item number searches sort the combo by this "Number" key, while the combo displays
    ''' DISPLAY_KEY_ItemNo ("CounterText").
    ''' </summary>
    Protected Const DROPDOWN_COLUMN_KEY_ItemNo As String = "Number"
    Protected Const DROPDOWN_COLUMN_KEY_ItemCode As String = "Name"
    Protected Const DROPDOWN_COLUMN_KEY_Manufacturer As String = "ManufacturerName"

#Region "Constants"

    Protected Const EDIT_MODE_Modal As Boolean = True
    Protected Const EDIT_MODE_Grid As Boolean = False

    ''' <summary>
    ''' New entries get POST_TYPE_Complete; DataGridWorkOrdEntries_DropDownHide never assigns
    ''' POST_TYPE_Posted to an entry's PostType.
    ''' </summary>
    Protected Const POST_TYPE_Complete As Integer = 1
    Protected Const POST_TYPE_InComplete As Integer = 2
    Protected Const POST_TYPE_Posted As Integer = 3

    Protected Const CONDITION_TYPE_COMPLETE As Integer = 1
    Protected Const CONDITION_TYPE_DAMAGED As Integer = 2
    Protected Const CONDITION_TYPE_LOOSE As Integer = 3

#End Region

#Region "Constants"

    ''' <summary>
    ''' The search keys are both the row text of the search options table and the values
    ''' SearchByComboBox_ValueChanged compares against; each pairs with the DISPLAY key of the same
    ''' name, which the item combo shows.
    ''' </summary>
    Protected Const SEARCH_KEY_ItemCode As String = "Item Code"
    Protected Const SEARCH_KEY_UPCNo As String = "UPC No."
    Protected Const SEARCH_KEY_ItemNo As String = "Item No."

    Protected Const DISPLAY_KEY_ItemCode As String = "Name"
    Protected Const DISPLAY_KEY_UPCNo As String = "UpcNumber"
    Protected Const DISPLAY_KEY_ItemNo As String = "CounterText"
    Protected Const DISPLAY_KEY_SearchType As String = "SearchType"

#End Region

    ''' <summary>
    ''' Built once by CreateSearchOptions and bound to SearchByComboBox.
    ''' </summary>
    Private _SearchOptionsTable As Data.DataTable
    ''' <summary>
    ''' The item whose inventory the inventory grid shows. Clicks, cell edits, combo choices, saves
    ''' and removals all reassign it, and most handlers dereference it without a Nothing check.
    ''' </summary>
    Private _WorkOrderItem As WorkOrderItemEntity
    ''' <summary>
    ''' The entry to preselect in the entries grid. It is set only when the parent collection has
    ''' items and an entry was passed.
    ''' </summary>
    Private _WorkOrderEntry As WorkOrderEntryEntity
    ''' <summary>
    ''' InventoryQuantity rows for the current item, bound to ViewInventoryDataGrid. Every item
    ''' change replaces the list with a fresh one from GetInventoryQuantitiesByItem, so allocation
    ''' adjustments made on its rows last only until the next reload.
    ''' </summary>
    Private _InventoryQuantities As ArrayList = New ArrayList
    Private _Owner As OwnerEntity
    ''' <summary>
    ''' The collection passed in as loadArgs(2). The pane adds and removes items on this same
    ''' object, so the caller sees those changes as they happen, not only on save.
    ''' </summary>
    Private _ParentUnPostedWorkOrderItems As WorkOrderItemEntityCollection
    ''' <summary>
    ''' Quantity cell value captured when the inventory grid is clicked; a rejected inventory edit
    ''' writes it back.
    ''' </summary>
    Private _OriginalItemQuantity As Integer = 0
    Private _OriginalExpectedItemQuantity As Integer = 0
    Private _OriginalActualItemQuantity As Integer = 0
    Private _OriginalExpectedPackageQuantity As Integer = 0
    Private _OriginalActualPackageQuantity As Integer = 0
    Private _SavedItemIndex As Integer
    Private _SavedItemValue As Object
    Private _RadioClicked As Boolean = False
    ''' <summary>
    ''' Flat list of the unposted entries of every item in the parent collection, and the entries
    ''' grid's DataSource. RefreshDataInternal and RemoveEntryButton_Click replace it;
    ''' AddEntryButton_Click and the cancel path of ClosePaneInternal append to it.
    ''' </summary>
    Private _UnpostedWorkOrderEntries As ArrayList = New ArrayList
    Private _EnterCount As Integer = 0
    ''' <summary>
    ''' Together with _DeletedParentEntries, records removals made by RemoveEntryButton_Click: every
    ''' removed entry goes here, and its parent item goes into the other list only when the entry
    ''' had one. ClosePaneInternal pairs them through the ParentEntityId flag to reattach entries on
    ''' cancel.
    ''' </summary>
    Private _DeletedEntries As ArrayList = New ArrayList
    Private _DeletedParentEntries As ArrayList = New ArrayList
    Private _CurrentShipmentDate As String
    Private _EntryDefaultSort As Boolean = True
    ''' <summary>
    ''' Set when a preselected entry is found; ComboFocusTimer_Tick then focuses the entries grid
    ''' instead of the inventory grid.
    ''' </summary>
    Private _EntrySelection As Boolean = False
    ''' <summary>
    ''' Items dropped from the parent collection after losing their last entry. The list is created
    ''' on first use, and ItemsMultiColumnCombo_ValueSelected reuses these items when the same
    ''' inventory item is picked again.
    ''' </summary>
    Private _DeletedWorkOrderItems As ArrayList
    ''' <summary>
    ''' The owner's active items, copied into the item combo's data source.
    ''' </summary>
    Private _ActiveInventory As ItemEntityCollection
    ''' <summary>
    ''' The repacking type used for every item and entry this pane creates; Repackage builds its
    ''' order with a separate cross docking type.
    ''' </summary>
    Private _OrderType As WorkOrderType

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = True
        _Owner = AppUser.CurrentOwner
        _OrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.WorkOrderTypes.Repacking)
        ' Arguments by position: 0 is the item, 1 the entry (may be empty), 2 the parent's
        ' collection of unposted items.
        _ParentUnPostedWorkOrderItems = CType(loadArgs(2), WorkOrderItemEntityCollection)
        ' When the parent collection is empty, _WorkOrderItem and _WorkOrderEntry stay Nothing
        ' whatever was passed, and binding shows an empty combo.
        If _ParentUnPostedWorkOrderItems.Count > 0 Then
            Dim tempWorkOrderItem As WorkOrderItemEntity = CType(loadArgs(0), WorkOrderItemEntity)
            ' The passed item and entry are looked up with FindObject, so later edits go to the
            ' objects the collection and the item return rather than to the arguments.
            _WorkOrderItem = CType(_ParentUnPostedWorkOrderItems.FindObject(tempWorkOrderItem), WorkOrderItemEntity)
            Dim tempWorkOrderEntry As WorkOrderEntryEntity = CType(loadArgs(1), WorkOrderEntryEntity)
            If Not IsEmpty(tempWorkOrderEntry) Then
                _WorkOrderEntry = CType(_WorkOrderItem.UnPostedEntries.FindObject(tempWorkOrderEntry), WorkOrderEntryEntity)
            End If
        End If
        ' Cleared so that binding reads the shipment date from the grid's current row.
        _CurrentShipmentDate = Nothing
        CreateSearchOptions()
        ValidatePane(MainErrorTextBoxValidator)
    End Sub

    Public Overrides Function PerformClosePane() As Boolean
        Return ClosePane(True)
    End Function

    ''' <summary>
    ''' Runs after LoadPaneInternal, whose _Owner and _ParentUnPostedWorkOrderItems it needs. It
    ''' collects entries only; the inventory rows are fetched during binding.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        _ActiveInventory = _Owner.ActiveInventory
        For Each woi As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
            For Each woe As WorkOrderEntryEntity In woi.UnPostedEntries
                _UnpostedWorkOrderEntries.Add(woe)
            Next
        Next
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal asyncCall As IAsyncResult)

        SetItemComboBoxDataSource()

        ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemCode
        ItemsMultiColumnCombo.ValueMember = "Id"
        If Not IsEmpty(_WorkOrderItem) Then
            ItemsMultiColumnCombo.SelectedObject = _WorkOrderItem.InventoryItem
            ItemsMultiColumnCombo.Text = _WorkOrderItem.InventoryItem.Name
        Else
            ItemsMultiColumnCombo.SelectedIndex = -1
            ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
        End If


        ' SetEntry fills each entry's item display fields from its parent item, and SetQuantities
        ' adds new entries' cartons to the matching inventory row.
        For Each woe As WorkOrderEntryEntity In _UnpostedWorkOrderEntries
            SetEntry(woe)
            SetQuantities(woe)
        Next

        DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
        If Not IsEmpty(_WorkOrderEntry) Then
            ' Moves the grid's current row to the entry whose Id matches the preselected one.
            Dim col As Janus.Windows.GridEX.GridEXColumn = DataGridWorkOrdEntries.RootTable.Columns("Id")
            DataGridWorkOrdEntries.Find(col, Janus.Windows.GridEX.ConditionOperator.Equal, _WorkOrderEntry.Id, -1, 1)
            _EntrySelection = True
        End If
        If IsEmpty(_CurrentShipmentDate) Then
            ' Takes the date from whichever row is current: the preselected entry when it was
            ' found, otherwise the grid's default current row.
            _CurrentShipmentDate = CType(DataGridWorkOrdEntries.GetValue(COLUMN_KEY_ShipmentDate), String)
        End If
        CreateDropDowns()
        SetButtones()
        DataGridWorkOrdEntries.Refresh()
        SetErrorCondition()

        ' Stock is fetched only for an item whose inventory item is saved (not IsNew).
        ' CalculateAllocation then adds the cartons already requested in the grid to each stock
        ' row.
        If Not IsEmpty(_WorkOrderItem) AndAlso Not _WorkOrderItem.InventoryItem.IsNew Then
            _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(_WorkOrderItem.InventoryItem)
        End If
        CalculateAllocation(_WorkOrderItem)
        ViewInventoryDataGrid.DataSource = _InventoryQuantities
        ViewInventoryDataGrid.Refresh()
        ' The pane is flagged modified as soon as binding finishes.
        IsModified = True
    End Sub

    ''' <summary>
    ''' Repeats retrieval and binding in one pass, rebuilding the entry list.
    ''' </summary>
    Protected Overrides Sub RefreshDataInternal(ByVal ParamArray args() As Object)
        ' A new list replaces the old one, so refreshing does not duplicate entries the way a
        ' second RetrieveDataInternal pass would.
        _UnpostedWorkOrderEntries = New ArrayList
        For Each woi As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
            For Each woe As WorkOrderEntryEntity In woi.UnPostedEntries
                _UnpostedWorkOrderEntries.Add(woe)
                SetEntry(woe)
                SetQuantities(woe)
            Next
        Next

        ' The active inventory is re-read, so the combo lists items that became active since the
        ' pane was loaded.
        _ActiveInventory = _Owner.ActiveInventory
        SetItemComboBoxDataSource()

        ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemCode
        ItemsMultiColumnCombo.ValueMember = "Id"
        If Not IsEmpty(_WorkOrderItem) Then
            ItemsMultiColumnCombo.SelectedObject = _WorkOrderItem.InventoryItem
            ItemsMultiColumnCombo.Text = _WorkOrderItem.InventoryItem.Name
        Else
            ItemsMultiColumnCombo.SelectedIndex = -1
            ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
        End If

        ItemsMultiColumnCombo.Select()

        DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
        If Not IsEmpty(_WorkOrderEntry) Then
            Dim col As Janus.Windows.GridEX.GridEXColumn = DataGridWorkOrdEntries.Tables(0).Columns("Id")
            DataGridWorkOrdEntries.Find(col, Janus.Windows.GridEX.ConditionOperator.Equal, _WorkOrderEntry.Id, -1, 1)
            _EntrySelection = True
        End If
        If IsEmpty(_CurrentShipmentDate) Then
            _CurrentShipmentDate = CType(DataGridWorkOrdEntries.GetValue(COLUMN_KEY_ShipmentDate), String)
        End If
        CreateDropDowns()
        SetButtones()
        DataGridWorkOrdEntries.Refresh()
        SetErrorCondition()
        If Not IsEmpty(_WorkOrderItem) AndAlso Not _WorkOrderItem.InventoryItem.IsNew Then
            _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(_WorkOrderItem.InventoryItem)
        End If
        CalculateAllocation(_WorkOrderItem)
        ViewInventoryDataGrid.DataSource = _InventoryQuantities
        ViewInventoryDataGrid.Refresh()
    End Sub

    ''' <summary>
    ''' Chooses the item to show after the save: the current item when it still has entries,
    ''' otherwise the grandparent item of the first listed entry. UpdateEntryGrid makes that item
    ''' current and reloads its stock.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        Dim tempWorkOrderItem As WorkOrderItemEntity = Nothing
        If Not IsNull(_WorkOrderItem) Then
            If _WorkOrderItem.UnPostedEntries.Count > 0 Then
                tempWorkOrderItem = _WorkOrderItem
            ElseIf _UnpostedWorkOrderEntries.Count > 0 Then
                tempWorkOrderItem = CType(_UnpostedWorkOrderEntries(0).parent.parent, WorkOrderItemEntity)
            End If
        End If

        UpdateEntryGrid(tempWorkOrderItem)

        ' When the combo's item differs by Id from the current item's inventory item, Load is
        ' called with the selected Id on the existing InventoryItem object rather than assigning
        ' the selected object.
        If Not IsNull(ItemsMultiColumnCombo.SelectedItem) Then
            If _WorkOrderItem.InventoryItem.Id <> CType(ItemsMultiColumnCombo.SelectedItem, ItemEntity).Id Then
                _WorkOrderItem.InventoryItem.Load(CType(ItemsMultiColumnCombo.SelectedItem, ItemEntity).Id)
            End If
        End If

        ' Fails when there is no current item or it has no unposted entries; the False result
        ' keeps Save and Close from closing the pane.
        If IsNull(_WorkOrderItem) OrElse _WorkOrderItem.UnPostedEntries.Count <= 0 Then
            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Work Order", "The work order cannot be saved", "The work order cannot be saved because there are no entries to save.", "Please add at least one entry.")
            Return False
        End If

        For Each ent As WorkOrderEntryEntity In _UnpostedWorkOrderEntries
            ' Takes a snapshot of each entry's fields on every save, marked by IsAlreadySaved, and
            ' the discard path restores these values. A snapshot taken earlier by EditingCell is
            ' replaced by the saved values.
            SnapshotEntry(ent)
        Next

        Return True
    End Function

    ''' <summary>
    ''' The identifier is "WORKORDER_OUT_ITEM_" followed by the UpdateId of the item in loadArgs(0);
    ''' items with the same UpdateId get the same identifier.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim woi As WorkOrderItemEntity = CType(loadArgs(0), WorkOrderItemEntity)
        Return "WORKORDER_OUT_ITEM_" & woi.UpdateId.ToString()
    End Function

    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
        ' Only a first argument that is the Boolean True triggers the revert; any other call
        ' returns True and changes nothing.
        If args.Length > 0 Then
            Dim temp As New WorkOrderItemEntity(_Owner, _OrderType)
            Dim isRef As Boolean = False
            If TypeOf (args(0)) Is Boolean AndAlso CBool(args(0)) Then
                isRef = True
            End If
            If isRef Then
                ' First phase: reattach removed entries. Each removed entry is matched to a
                ' recorded parent through its ParentEntityId flag, gets its snapshot values back
                ' if it has one, and is added to both its parent and the flat list.
                If _DeletedEntries.Count > 0 Then
                    For Each parentItem As WorkOrderItemEntity In _DeletedParentEntries
                        For Each ent As WorkOrderEntryEntity In _DeletedEntries
                            ' ParentEntityId ties each removed entry to the item it came from.
                            ' _DeletedParentEntries gets one copy of the parent per removal, so
                            ' the Contains check keeps an entry from being added back more than
                            ' once.
                            ' Entries created in this session stay detached.
                            If AsInteger(ent.GetFlag("ParentEntityId")) = parentItem.Id AndAlso Not ent.IsNew AndAlso Not parentItem.UnPostedEntries.Contains(ent.Id) Then
                                If AsBoolean(ent.GetFlag("IsAlreadySaved")) Then
                                    ent.MasterCarton = CType(AsObject(ent.GetFlag("MasterCarton")), RatioEntity)
                                    ent.ExpectedQuantity = AsInteger(ent.GetFlag(COLUMN_KEY_ExpectedQuantity), 0)
                                    ent.ActualQuantity = AsInteger(ent.GetFlag(COLUMN_KEY_ActualQuantity), 0)
                                    ent.Location = CType(AsObject(ent.GetFlag("Location")), LocationEntity)
                                    ent.ExpectedItemQuantity = AsInteger(ent.GetFlag(COLUMN_KEY_ExpectedItemQuantity), 0)
                                    ent.ActualItemQuantity = AsInteger(ent.GetFlag(COLUMN_KEY_ActualItemQuantity), 0)
                                    ent.Remarks = AsString(ent.GetFlag("Remarks"))
                                    ent.Configuration = CType(AsObject(ent.GetFlag("Configuration")), ConfigurationEntity)
                                    ent.ExpectedArrivalDate = AsDate(ent.GetFlag("ExpectedArrivalDate"))
                                End If
                                parentItem.UnPostedEntries.Add(ent)
                                _UnpostedWorkOrderEntries.Add(ent)
                            End If
                        Next
                        ' A parent that was dropped from the shared collection after losing its
                        ' last entry is put back.
                        If Not _ParentUnPostedWorkOrderItems.Contains(parentItem.Id) Then _ParentUnPostedWorkOrderItems.Add(parentItem)
                    Next
                End If

                ' Second phase, over the flat list including the entries just reattached. Those
                ' still carry DeletedEntry, so they only lose the flag. New entries are detached
                ' from their items, and saved entries get their snapshot back. Example: an entry
                ' snapshotted at ExpectedQuantity 5 and then edited to 8 returns to 5.
                If _UnpostedWorkOrderEntries.Count > 0 Then
                    For Each woe As WorkOrderEntryEntity In _UnpostedWorkOrderEntries
                        If Not AsBoolean(woe.GetFlag("DeletedEntry")) Then
                            If woe.IsNew Then
                                If woe.Parent IsNot Nothing AndAlso woe.Parent.Parent IsNot Nothing Then
                                    Dim parentWorkOrderItem As WorkOrderItemEntity = CType(woe.Parent.Parent, WorkOrderItemEntity)
                                    'new entry, remove it from its parent
                                    parentWorkOrderItem.UnPostedEntries.Remove(woe)
                                    ' An item left with no entries is removed from the shared
                                    ' collection, so the caller does not keep an empty item.
                                    If parentWorkOrderItem.UnPostedEntries.Count = 0 Then _ParentUnPostedWorkOrderItems.Remove(parentWorkOrderItem)
                                End If
                            Else
                                ' Entries that were neither edited nor saved have no snapshot and
                                ' keep their current values.
                                If AsBoolean(woe.GetFlag("IsAlreadySaved")) Then
                                    'existing entry
                                    woe.MasterCarton = CType(AsObject(woe.GetFlag("MasterCarton")), RatioEntity)
                                    woe.ExpectedQuantity = AsInteger(woe.GetFlag(COLUMN_KEY_ExpectedQuantity), 0)
                                    woe.ActualQuantity = AsInteger(woe.GetFlag(COLUMN_KEY_ActualQuantity), 0)
                                    woe.Location = CType(AsObject(woe.GetFlag("Location")), LocationEntity)
                                    woe.ExpectedItemQuantity = AsInteger(woe.GetFlag(COLUMN_KEY_ExpectedItemQuantity), 0)
                                    woe.ActualItemQuantity = AsInteger(woe.GetFlag(COLUMN_KEY_ActualItemQuantity), 0)
                                    woe.Remarks = AsString(woe.GetFlag("Remarks"))
                                    woe.Configuration = CType(AsObject(woe.GetFlag("Configuration")), ConfigurationEntity)
                                    woe.ExpectedArrivalDate = AsDate(woe.GetFlag("ExpectedArrivalDate"))
                                End If
                            End If
                        Else
                            woe.RemoveFlag("DeletedEntry")
                        End If
                    Next
                End If
            End If
        End If
        Return True
    End Function

    Private Sub Repackage()
        Dim tempInventoryQuantity As InventoryQuantity
        Dim orginalInventoryQuantity As New InventoryQuantity

        ' Without a selected inventory row, only an alert is shown and no order is built.
        If Not IsEmpty(ViewInventoryDataGrid.GetRow) Then

            tempInventoryQuantity = CType(ViewInventoryDataGrid.GetRow.DataRow, InventoryQuantity)
            ' The selected row is copied field by field into a new InventoryQuantity, so the
            ' transfer pane gets a copy rather than the row bound to this grid.
            orginalInventoryQuantity.ItemsQuantity = tempInventoryQuantity.ItemsQuantity
            orginalInventoryQuantity.AlocatedCartonQuantity = tempInventoryQuantity.AlocatedCartonQuantity
            orginalInventoryQuantity.AllocatedItemQuantity = tempInventoryQuantity.AllocatedItemQuantity
            orginalInventoryQuantity.CartonQuantity = tempInventoryQuantity.CartonQuantity
            orginalInventoryQuantity.ItemsQuantity = tempInventoryQuantity.ItemsQuantity
            orginalInventoryQuantity.Configuration = tempInventoryQuantity.Configuration
            orginalInventoryQuantity.ConfigurationId = tempInventoryQuantity.ConfigurationId
            orginalInventoryQuantity.Item = tempInventoryQuantity.Item
            orginalInventoryQuantity.Ratio = tempInventoryQuantity.Ratio
            orginalInventoryQuantity.Location = tempInventoryQuantity.Location
            orginalInventoryQuantity.ConditionType = tempInventoryQuantity.ConditionType

            Dim workOrderItem As WorkOrderItemEntity
            Dim owner As OwnerEntity
            Dim orderType As WorkOrderType
            Dim formstring As String
            Dim transferPane As TransferOrderPane
            Dim result As DialogResult
            Dim workOrder As WorkOrderEntity
            Dim isReffer As Boolean


            ' The repackage order is a separate cross docking order built from scratch for the
            ' combo's selected item; it is never added to _ParentUnPostedWorkOrderItems.
            orderType = WorkOrderType.GetWorkOrderType(WorkOrderType.WorkOrderTypes.CrossDocking)

            owner = _Owner
            workOrderItem = New WorkOrderItemEntity(owner, orderType)
            workOrder = New WorkOrderEntity(owner, orderType)
            workOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            workOrder.Name = "Name"
            workOrder.EnteredBy = AppUser.Id
            workOrder.CreationDate = Date.Now
            workOrder.CustomPostDate = Date.Now
            workOrder.WOType = orderType
            workOrderItem.Name = "Name"
            workOrderItem.WOType = orderType
            workOrderItem.InventoryItem = CType(Me.ItemsMultiColumnCombo.SelectedObject, ItemEntity)
            workOrderItem.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            formstring = "Obtavo.Windows.Forms.Panes.TransferOrderPane"

            ' The transfer pane is created by its full type name, with this pane's ParentPane as
            ' parent.
            transferPane = CType(GenericPane.CreatePane(formstring, ParentPane), TransferOrderPane)

            Dim InventoryQuantityArray As New ArrayList
            InventoryQuantityArray.Add(orginalInventoryQuantity)
            isReffer = False

            ' Arguments in order: the new item, the new order's UnPostedTransferOrderItems,
            ' Nothing, the copied row, a one-element list holding that same copy, the order, and
            ' False.
            result = OpenModalPane(transferPane, workOrderItem, workOrder.UnPostedTransferOrderItems, Nothing, orginalInventoryQuantity, InventoryQuantityArray, workOrder, isReffer)

            If result = DialogResult.OK Then
                ' Reloading replaces every stock row, so CalculateAllocation must run again to add
                ' the cartons requested in the grid; the search then moves to the row of the
                ' repackaged item.
                Me._InventoryQuantities = owner.GetInventoryQuantitiesByItem(workOrderItem.InventoryItem)
                ViewInventoryDataGrid.DataSource = _InventoryQuantities
                CalculateAllocation(_WorkOrderItem)
                ViewInventoryDataGrid.PerformSearch("ItemQuantities", "ItemId", Janus.Windows.GridEX.ConditionOperator.Equal, orginalInventoryQuantity.Item.Id)
                Me.ViewInventoryDataGrid.Refresh()
            End If
        Else
            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Repackage Order", "The repackage order cannot be added", "Please select an item to repackge again.")
        End If
    End Sub

    ''' <summary>
    ''' Checks only record rows whose Quantity cell is above zero. Such a row fails when Quantity
    ''' exceeds its ItemsQuantity cell minus AllocatedItemQuantity. Example: 100 in stock and 60
    ''' allocated leave 40, so a Quantity of 50 sets HasErrors and 40 clears it. Rows with Quantity
    ''' of zero or less keep their previous HasErrors. The result is True if any row failed.
    ''' </summary>
    Private Function InventoryErrors() As Boolean
        Dim invq As InventoryQuantity
        Dim hasError As Boolean = False
        For i As Integer = 0 To ViewInventoryDataGrid.RowCount - 1
            Dim row As Janus.Windows.GridEX.GridEXRow = ViewInventoryDataGrid.GetRow(i)
            If Not row.DataRow Is Nothing Then
                Dim tempValue As Integer = CType(row.Cells(COLUMN_KEY_Quantity).Value, Integer)
                'Checks if there is an entered quantity
                If row.RowType = Janus.Windows.GridEX.RowType.Record And tempValue > 0 Then
                    If TypeOf row.DataRow Is InventoryQuantity Then
                        invq = CType(row.DataRow, InventoryQuantity)

                        Dim tempValue2 As Integer = CType(row.Cells(COLUMN_KEY_ItemsQuantity).Value, Integer)
                        If tempValue > tempValue2 - invq.AllocatedItemQuantity Then
                            hasError = True
                            invq.HasErrors = True
                        Else
                            invq.HasErrors = False
                        End If
                    End If
                End If
            End If
        Next
        Return hasError
    End Function
    ''' <summary>
    ''' Sums ExpectedQuantity (cartons) over the entries grid rows whose location, master carton,
    ''' configuration and condition all match the stock row. The grid lists entries of every item,
    ''' and the entry's item is not compared.
    ''' </summary>
    Private Function GetSelfAllocatedQuantitiesFromEntries(ByVal invq As InventoryQuantity) As Integer
        Dim tempAllocatedQuantity As Integer = 0
        For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            Dim row As Janus.Windows.GridEX.GridEXRow = DataGridWorkOrdEntries.GetRow(i)
            If Not row.DataRow Is Nothing AndAlso row.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim entry As WorkOrderEntryEntity = CType(row.DataRow, WorkOrderEntryEntity)
                If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then
                    tempAllocatedQuantity += entry.ExpectedQuantity
                End If
            End If
        Next
        Return tempAllocatedQuantity
    End Function
    ''' <summary>
    ''' Returns True at the first entries grid record whose four keys match the stock row.
    ''' </summary>
    Private Function InventoryQuantityHasEntries(ByVal invq As InventoryQuantity) As Boolean
        For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            Dim row As Janus.Windows.GridEX.GridEXRow = DataGridWorkOrdEntries.GetRow(i)
            If row.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim entry As WorkOrderEntryEntity = CType(row.DataRow, WorkOrderEntryEntity)
                If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    Private Sub CheckExceedQuantity()
        Dim tempWorkOrderEntry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
    End Sub

    ''' <summary>
    ''' Rule: the items asked for by this item's entries that share the entry's location, condition,
    ''' configuration and master carton must not exceed the row's stock less GetAllocatedQuantity
    ''' for this item, in cartons times the ratio. Example: at ratio 12, entries of 3 and 2 packages
    ''' ask for 60 items. With 100 in stock and 4 cartons (48 items) allocated, 52 remain, so the edit
    ''' fails.
    ''' </summary>
    Private Function IsGridQuantityValid() As Boolean
        Dim totalExpectedItemQuantity As Integer = 0
        Dim entry As WorkOrderEntryEntity
        Dim invq As InventoryQuantity = Nothing
        Dim tempInventoryQuantity As InventoryQuantity
        Dim obj As Object

        ' Validates the entries grid's current row, which must be the entry just edited.
        entry = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

        For Each obj In Me._InventoryQuantities
            tempInventoryQuantity = CType(obj, InventoryQuantity)
            ' Matches on location, master carton, configuration and condition. When several rows
            ' match, the last one wins.
            If tempInventoryQuantity.Location.Id = entry.Location.Id And tempInventoryQuantity.Ratio.Id = entry.MasterCarton.Id And tempInventoryQuantity.Configuration.Id = entry.Configuration.Id And tempInventoryQuantity.ConditionType.Id = entry.ConditionTypeId Then
                invq = tempInventoryQuantity
            End If
        Next

        'if invq=nothing, then invq is a new one with no configuration
        If invq Is Nothing Then
            ' AddEntryButton_Click sets InventoryQuantitySource, so an entry added here still has
            ' a stock row when its keys no longer match any loaded row.
            invq = entry.InventoryQuantitySource
        End If


        For Each loopEntry As WorkOrderEntryEntity In _WorkOrderItem.UnPostedEntries
            If loopEntry.Location.Id = entry.Location.Id And loopEntry.ConditionType.Id = entry.ConditionType.Id And loopEntry.Configuration.Id = entry.Configuration.Id And loopEntry.MasterCarton.Id = entry.MasterCarton.Id Then
                ' Each matching entry's carton count is turned into items with the edited entry's
                ' Ratio.
                totalExpectedItemQuantity += loopEntry.ExpectedQuantity * entry.Ratio
            End If
        Next

        ' With no stock row found either way, the edit is treated as invalid and
        ' DataGridWorkOrdEntries_CellEdited rolls it back.
        If IsEmpty(invq) Then
            Return False
        End If
        If totalExpectedItemQuantity > invq.ItemsQuantity - invq.GetAllocatedQuantity(_WorkOrderItem.Id) * invq.Ratio.Ratio Then
            Return False
        End If


        Return True

    End Function


    ''' <summary>
    ''' Sums ExpectedItemQuantity over the current item's unposted entries that match the stock row
    ''' on five keys, including the inventory item.
    ''' </summary>
    Private Function SessionsInventoryQuantities(ByVal invq As InventoryQuantity) As Integer
        Dim tempItemQuantity As Integer = 0
        For Each UnpostedEntry As WorkOrderEntryEntity In _WorkOrderItem.UnPostedEntries
            If invq.Location.Id = UnpostedEntry.Location.Id And invq.Item.Id = UnpostedEntry.InventoryItem.Id And invq.Ratio.Id = UnpostedEntry.MasterCarton.Id And invq.Configuration.Id = UnpostedEntry.Configuration.Id And invq.ConditionType.Id = UnpostedEntry.ConditionType.Id Then
                tempItemQuantity += UnpostedEntry.ExpectedItemQuantity
            End If
        Next
        Return tempItemQuantity
    End Function
    ''' <summary>
    ''' The last matching record row in the entries grid wins. When nothing matches, the result is a
    ''' new entry of this pane's owner and order type that is not attached to any item or list.
    ''' </summary>
    Private Function GetExistingEntry(ByVal invq As InventoryQuantity) As WorkOrderEntryEntity
        Dim entry As WorkOrderEntryEntity
        Dim tempEntry As WorkOrderEntryEntity = Nothing
        Dim isNew As Boolean = True
        For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            Dim row As Janus.Windows.GridEX.GridEXRow = DataGridWorkOrdEntries.GetRow(i)
            If Not row.DataRow Is Nothing AndAlso row.RowType = Janus.Windows.GridEX.RowType.Record Then
                entry = CType(row.DataRow, WorkOrderEntryEntity)
                If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then
                    isNew = False
                    tempEntry = entry
                End If
            End If
        Next

        If isNew = True Then
            tempEntry = New WorkOrderEntryEntity(_Owner, _OrderType)
        End If

        Return tempEntry
    End Function
    ''' <summary>
    ''' Unlike IsGridQuantityValid, the first matching stock row wins; Nothing means no loaded row
    ''' has the entry's four keys.
    ''' </summary>
    Private Function GetExsistingInventoryQuantity(ByVal entry As WorkOrderEntryEntity) As InventoryQuantity
        'Checks if there is an existing entries of this IQ
        For i As Integer = 0 To Me._InventoryQuantities.Count - 1
            Dim tempInventoryQuantity As InventoryQuantity = CType(_InventoryQuantities(i), InventoryQuantity)
            If entry.Location.Id = tempInventoryQuantity.Location.Id And entry.MasterCarton.Id = tempInventoryQuantity.Ratio.Id And entry.Configuration.Id = tempInventoryQuantity.Configuration.Id And entry.ConditionTypeId = tempInventoryQuantity.ConditionType.Id Then
                Return tempInventoryQuantity
            End If
        Next
        'The entry is a new one!
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds to the counters the owner's data already holds. Example: at ratio 6, grid entries of 2
    ''' and 3 cartons on a matching row add 5 to AlocatedCartonQuantity and 30 to
    ''' AllocatedItemQuantity. Because it adds, it belongs right after a fresh
    ''' GetInventoryQuantitiesByItem; a second call on the same rows counts the grid entries twice.
    ''' woi must not be Nothing while the list has rows.
    ''' </summary>
    Private Sub CalculateAllocation(ByVal woi As WorkOrderItemEntity)
        For Each invq As InventoryQuantity In Me._InventoryQuantities
            Dim AlocatedPkgQuant As Integer = invq.GetAllocatedQuantity(woi.Id)

            invq.AllocatedItemQuantity += GetSelfAllocatedQuantitiesFromEntries(invq) * invq.Ratio.Ratio
            invq.AlocatedCartonQuantity += GetSelfAllocatedQuantitiesFromEntries(invq)
        Next
    End Sub


    ''' <summary>
    ''' Same four-key carton sum as GetSelfAllocatedQuantitiesFromEntries.
    ''' DataGridWorkOrdEntries_CellEdited uses it to set the counters outright rather than add to
    ''' them.
    ''' </summary>
    Private Function GetEntriesGridCartonQuantites(ByVal invq As InventoryQuantity) As Integer
        Dim tempQuantity As Integer = 0
        For i As Integer = 0 To DataGridWorkOrdEntries.RowCount - 1
            Dim row As Janus.Windows.GridEX.GridEXRow = DataGridWorkOrdEntries.GetRow(i)
            If Not row.DataRow Is Nothing AndAlso row.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim entry As WorkOrderEntryEntity = CType(row.DataRow, WorkOrderEntryEntity)
                If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then
                    tempQuantity += entry.ExpectedQuantity
                End If
            End If
        Next
        Return tempQuantity
    End Function


    ''' <summary>
    ''' The display fields come from the entry's grandparent item, since an entry's Parent.Parent is
    ''' its WorkOrderItemEntity. Detached entries get empty strings.
    ''' </summary>
    Private Sub SetEntry(ByVal entry As WorkOrderEntryEntity)
        If Not IsEmpty(entry.Parent) AndAlso Not IsEmpty(entry.Parent.Parent) Then
            Dim woi As WorkOrderItemEntity = CType(entry.Parent.Parent, WorkOrderItemEntity)
            entry.ItemDescription = woi.InventoryItem.Description
            entry.ItemManufacturer = woi.InventoryItem.ManufacturerName
            entry.ItemName = woi.InventoryItem.Name
        Else
            entry.ItemDescription = ""
            entry.ItemManufacturer = ""
            entry.ItemName = ""
        End If
    End Sub

    ''' <summary>
    ''' Only new entries count, on the assumption that saved ones are already in the loaded
    ''' allocation. The item total is then rebuilt from the carton total. Example: 4 allocated
    ''' cartons plus an entry of 2 make 6 cartons, or 72 items at ratio 12.
    ''' </summary>
    Private Sub SetQuantities(ByVal entry As WorkOrderEntryEntity)
        Dim invq As InventoryQuantity = GetExsistingInventoryQuantity(entry)
        If Not IsEmpty(invq) AndAlso entry.IsNew Then
            'only if the new entry has the same properties (which mean new adding to exsits object), and not from the saved entity
            invq.AlocatedCartonQuantity += entry.ExpectedQuantity
            invq.AllocatedItemQuantity = invq.AlocatedCartonQuantity * invq.Ratio.Ratio
        End If
    End Sub

    ''' <summary>
    ''' Dropdown 0 holds post types and dropdown 1 condition types. Bindings are cleared first
    ''' because both binding and refresh call this.
    ''' </summary>
    Private Sub CreateDropDowns()
        DataGridWorkOrdEntries.DropDowns(0).DataBindings.Clear()
        DataGridWorkOrdEntries.DropDowns(1).DataBindings.Clear()
        DataGridWorkOrdEntries.AllowDrop = False
        DataGridWorkOrdEntries.DropDowns(0).SetDataBinding(WorkOrderEntryPostType.GetWorkOrderEntryPostTypesForDisplay, "")
        DataGridWorkOrdEntries.DropDowns(1).SetDataBinding(WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes, "")
    End Sub

    ''' <summary>
    ''' The outcome depends only on the two grids' row counts, because the later blocks set all
    ''' three buttons in every case: Add needs inventory rows, and Remove and Edit need entry rows.
    ''' </summary>
    Private Sub SetButtones()
        If Not IsEmpty(_WorkOrderItem) AndAlso Not _WorkOrderItem.InventoryItem.IsNew Then
            RemoveEntryButton.Enabled = False
            EditEntryButton.Enabled = False
            AddEntryButton.Enabled = True
        End If
        If Me.ViewInventoryDataGrid.RowCount > 0 Then
            AddEntryButton.Enabled = True
        Else
            AddEntryButton.Enabled = False
        End If
        If Me.DataGridWorkOrdEntries.RowCount > 0 Then
            RemoveEntryButton.Enabled = True
            EditEntryButton.Enabled = True
        Else
            RemoveEntryButton.Enabled = False
            EditEntryButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rows whose HasErrors column is True are drawn red and not bold, in the entries grid and then
    ''' in the inventory grid.
    ''' </summary>
    Private Sub SetErrorCondition()
        Dim tempColumn As Janus.Windows.GridEX.GridEXColumn = DataGridWorkOrdEntries.RootTable.Columns(COLUMN_KEY_HasErrors)
        Dim tempFormatCondtion As Janus.Windows.GridEX.GridEXFormatCondition = New Janus.Windows.GridEX.GridEXFormatCondition(tempColumn, Janus.Windows.GridEX.ConditionOperator.Equal, True)
        tempFormatCondtion.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        tempFormatCondtion.FormatStyle.ForeColor = Color.Red
        DataGridWorkOrdEntries.RootTable.FormatConditions.Add(tempFormatCondtion)
        tempColumn = ViewInventoryDataGrid.RootTable.Columns(COLUMN_KEY_HasErrors)
        tempFormatCondtion = New Janus.Windows.GridEX.GridEXFormatCondition(tempColumn, Janus.Windows.GridEX.ConditionOperator.Equal, True)
        tempFormatCondtion.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        tempFormatCondtion.FormatStyle.ForeColor = Color.Red
        ViewInventoryDataGrid.RootTable.FormatConditions.Add(tempFormatCondtion)
    End Sub

    ''' <summary>
    ''' The combo gets its own list copied from _ActiveInventory. ParentPane must be a
    ''' WorkOrderAddEditPane, or the cast here throws.
    ''' </summary>
    Private Sub SetItemComboBoxDataSource()
        ' Build items array
        Dim itemsArray As New ArrayList
        Dim otherItemsArray As New ArrayList
        For Each item As ItemEntity In _ActiveInventory
            itemsArray.Add(item)
            otherItemsArray.Add(item)
        Next
        Dim tempColl As WorkOrderItemEntityCollection = CType(ParentPane, WorkOrderAddEditPane).WorkOrder.UnPostedWorkOrderItems
        ItemsMultiColumnCombo.DataSource = otherItemsArray
    End Sub

    ''' <summary>
    ''' A Nothing item or one whose inventory item IsNew leaves everything unchanged, including
    ''' _WorkOrderItem. Otherwise the combo shows the item, its stock is reloaded and allocated, and
    ''' it becomes current.
    ''' </summary>
    Private Sub UpdateEntryGrid(ByVal woi As WorkOrderItemEntity)
        If Not IsNull(woi) AndAlso Not woi.InventoryItem.IsNew Then
            ItemsMultiColumnCombo.SelectedObject = woi.InventoryItem
            ItemsMultiColumnCombo.Text = woi.InventoryItem.Name
            ItemsMultiColumnCombo.Value = woi.InventoryItem.Id
            _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(woi.InventoryItem)
            CalculateAllocation(woi)
            ' Clearing the DataSource first makes the grid rebuild its rows from the new list.
            ViewInventoryDataGrid.DataSource = Nothing
            ViewInventoryDataGrid.DataSource = _InventoryQuantities
            _WorkOrderItem = woi
        End If
    End Sub

    Private Sub UpdateEntryGrid(ByVal entry As WorkOrderEntryEntity)
        If Not IsEmpty(entry.Parent) AndAlso Not IsEmpty(entry.Parent.Parent) Then

            Dim woi As WorkOrderItemEntity = CType(entry.Parent.Parent, WorkOrderItemEntity)
            Dim item As ItemEntity = woi.InventoryItem
            ' _WorkOrderItem is set before the call, so the current item changes even when
            ' UpdateEntryGrid skips an unsaved item and the inventory grid keeps its old rows.
            _WorkOrderItem = woi
            UpdateEntryGrid(woi)
        End If
    End Sub

    Private Sub CreateSearchOptions()
        Dim i As Integer
        Dim itemRow As Data.DataRow
        _SearchOptionsTable = New Data.DataTable("SearchOptions")
        Dim searchTypeColumn As New Data.DataColumn(DISPLAY_KEY_SearchType)
        ' The three options are added in this order, so index 0 selects Item Code.
        Dim searchArray(2) As String
        i = 0
        _SearchOptionsTable.Columns.Add(searchTypeColumn)

        searchArray(0) = SEARCH_KEY_ItemCode
        searchArray(1) = SEARCH_KEY_UPCNo
        searchArray(2) = SEARCH_KEY_ItemNo
        For i = 0 To 2
            itemRow = _SearchOptionsTable.NewRow()
            itemRow(0) = searchArray(i)
            _SearchOptionsTable.Rows.Add(itemRow)
        Next

        SearchByComboBox.DataSource = _SearchOptionsTable
        SearchByComboBox.ValueMember = DISPLAY_KEY_SearchType
        SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
        SearchByComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Marks every item in the shared collection modified, which Save and Close does before closing
    ''' so the caller picks up the changes.
    ''' </summary>
    Private Sub WorkorderItemMarkModified()
        For Each woi As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
            woi.MarkModified(True)
        Next
    End Sub

#Region "Inventory Grid"

    Private Sub ViewInventoryDataGrid_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles ViewInventoryDataGrid.CellEdited
        Dim invq As InventoryQuantity
        Dim remainingItemQuantity As Integer
        Dim availableItemQuantity As Integer
        Dim availableCartonQuantity As Integer
        Dim ratio As Integer

        Select Case e.Column.Key
            ' Only Quantity edits are checked. A row with nothing remaining is left alone;
            ' otherwise the edit is undone, by writing back _OriginalItemQuantity, when the row
            ' has no unallocated items or the remaining items are not whole cartons. Example: at
            ' ratio 12, 30 remaining leaves 6 over and is rejected, while 36 passes.
            Case COLUMN_KEY_Quantity
                invq = CType(Me.ViewInventoryDataGrid.GetRow.DataRow, InventoryQuantity)
                remainingItemQuantity = invq.RemainingItemQuantity
                If remainingItemQuantity > 0 Then
                    availableItemQuantity = invq.ItemsQuantity
                    availableCartonQuantity = invq.CartonQuantity
                    ratio = invq.RatioValue
                    If availableItemQuantity - invq.AllocatedItemQuantity = 0 Then
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Add Item Entries", "There are no available items", "All the items in the inventory have already been allocated.")
                        Me.ViewInventoryDataGrid.GetRow.BeginEdit()
                        Me.ViewInventoryDataGrid.GetRow.Cells(COLUMN_KEY_Quantity).Value = _OriginalItemQuantity
                        Me.ViewInventoryDataGrid.GetRow.EndEdit()
                    ElseIf Not remainingItemQuantity Mod ratio = 0 Then
                        Me.ViewInventoryDataGrid.GetRow.BeginEdit()
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "The item quantity and the ratio are inconsistent", "The item quantity must be a multiple of the ratio.")
                        Me.ViewInventoryDataGrid.GetRow.Cells(COLUMN_KEY_Quantity).Value = _OriginalItemQuantity
                        Me.ViewInventoryDataGrid.GetRow.EndEdit()
                    End If
                    ' When the row is already flagged, InventoryErrors re-checks every row, so the
                    ' red marking clears once the quantities are corrected.
                    If invq.HasErrors Then InventoryErrors() 'Toggles the error handling method
                End If
        End Select
    End Sub

    Private Sub ViewInventoryDataGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewInventoryDataGrid.Click
        If Not IsEmpty(ViewInventoryDataGrid.GetRow) Then
            ' Only a click records this value, so a rejected edit restores the Quantity of the row
            ' last clicked.
            _OriginalItemQuantity = CType(ViewInventoryDataGrid.GetRow.Cells(COLUMN_KEY_Quantity).Value, Integer)
        End If
    End Sub

#End Region
#Region "Entries Grid"

    Private Sub DataGridWorkOrdEntries_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles DataGridWorkOrdEntries.EditingCell
        Dim currentEntry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
        ' The snapshot is taken only when none exists yet, so it keeps the values from before the
        ' first edit across later edits, and the cancel path of ClosePaneInternal restores those.
        If Not IsNull(currentEntry) AndAlso Not AsBoolean(currentEntry.GetFlag("IsAlreadySaved")) Then
            SnapshotEntry(currentEntry)
        End If
    End Sub

    Private Sub DataGridWorkOrdEntries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.Click
        If Not IsEmpty(DataGridWorkOrdEntries.GetRow()) Then
            If DataGridWorkOrdEntries.GetRow().RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim entry As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
                If Not IsNull(entry) Then
                    ' These four flags are the rollback values DataGridWorkOrdEntries_CellEdited
                    ' writes back when an edit asks for more than the stock allows.
                    entry.SetFlag("OriginalExpectedItemQuantity", entry.ExpectedItemQuantity)
                    entry.SetFlag("OriginalActualItemQuantity", entry.ActualItemQuantity)
                    entry.SetFlag("OriginalExpectedPackageQuantity", entry.ExpectedQuantity)
                    entry.SetFlag("OriginalActualPackageQuantity", entry.ActualQuantity)
                End If
                ' When the row yields no entry, the first entry of the current item, or else of
                ' the flat list, is used instead. UpdateEntryGrid then switches the inventory grid
                ' to that entry's item.
                If IsEmpty(entry) Then
                    If Not IsEmpty(_WorkOrderItem) AndAlso _WorkOrderItem.UnPostedEntries.Count > 0 Then
                        entry = _WorkOrderItem.UnPostedEntries(0)
                    ElseIf Me._UnpostedWorkOrderEntries.Count > 0 Then
                        entry = CType(_UnpostedWorkOrderEntries(0), WorkOrderEntryEntity)
                    End If
                End If
                UpdateEntryGrid(entry)
            End If
        End If
    End Sub

    Private Sub DataGridWorkOrdEntries_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles DataGridWorkOrdEntries.CellEdited
        Dim item As ItemEntity
        Dim woi As WorkOrderItemEntity
        Dim availableItemQuantity As Integer = 0
        Dim requestedPkgQuantity As Integer = 0
        Dim tempEntry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

        'Updates the item
        If Not IsEmpty(tempEntry.Parent) AndAlso Not IsEmpty(tempEntry.Parent.Parent) Then
            woi = CType(tempEntry.Parent.Parent, WorkOrderItemEntity)
            item = woi.InventoryItem
            _WorkOrderItem = woi
        End If

        ' HasErrors is cleared once TestPostWorkOrderEntry(False) returns an empty result.
        If tempEntry.HasErrors AndAlso IsEmpty(tempEntry.TestPostWorkOrderEntry(False)) Then tempEntry.HasErrors = False

        ' An entry with no positive Ratio cannot be converted to items, so the quantity check is
        ' skipped.
        If tempEntry.Ratio <= 0 Then
            Exit Sub
        End If

        If IsGridQuantityValid() = False Then
            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "The entered quantity is too large", "The entered quantity is greater than the available quantity in the inventory.")
            ' Rolls the four quantities back to the flags recorded by the row's last click.
            tempEntry.ExpectedItemQuantity = AsInteger(tempEntry.GetFlag("OriginalExpectedItemQuantity"), 0)
            tempEntry.ActualItemQuantity = AsInteger(tempEntry.GetFlag("OriginalActualItemQuantity"), 0)
            tempEntry.ExpectedQuantity = AsInteger(tempEntry.GetFlag("OriginalExpectedPackageQuantity"), 0)
            tempEntry.ActualQuantity = AsInteger(tempEntry.GetFlag("OriginalActualPackageQuantity"), 0)
            Me.DataGridWorkOrdEntries.Refresh()
        Else
            Dim invq As InventoryQuantity = GetExsistingInventoryQuantity(tempEntry)
            If Not IsEmpty(invq) Then

                ' The counters are set outright: GetAllocatedQuantity for the item plus the
                ' cartons in the grid. Example: 4 plus 3 cartons at ratio 10 give 7 cartons and 70
                ' items.
                Dim tempAllocatedQuantity As Integer = invq.GetAllocatedQuantity(_WorkOrderItem.Id) + GetEntriesGridCartonQuantites(invq)
                invq.AlocatedCartonQuantity = tempAllocatedQuantity
                invq.AllocatedItemQuantity = tempAllocatedQuantity * invq.Ratio.Ratio
                Me.ViewInventoryDataGrid.Refresh()
            End If
        End If
    End Sub

    Private Sub DataGridWorkOrdEntries_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles DataGridWorkOrdEntries.DropDownHide
        If e.ValueSelected AndAlso Not IsEmpty(e.Column.DropDown) Then
            Dim row As Janus.Windows.GridEX.GridEXRow = e.Column.DropDown.GetRow()
            If Not IsEmpty(row) Then
                Dim tempWorkOrderEntry As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
                Dim value As Object = Nothing
                If e.Column.Key = COLUMN_KEY_PostType Then
                    ' The grid cell takes the dropdown row's first cell. The entity's PostType is
                    ' assigned only for post types other than POST_TYPE_Posted.
                    Me.DataGridWorkOrdEntries.SetValue(COLUMN_KEY_PostType, row.Cells(0).Value)
                    Dim tempPostType As WorkOrderEntryPostType = CType(row.DataRow, WorkOrderEntryPostType)
                    If tempPostType.Id <> POST_TYPE_Posted Then tempWorkOrderEntry.PostType = tempPostType
                End If
                If e.Column.Key = COLUMN_KEY_Condition Then
                    Me.DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Condition, row.Cells(0).Value)
                    Dim tempPostType As WorkOrderEntryConditionType = CType(row.DataRow, WorkOrderEntryConditionType)
                    tempWorkOrderEntry.ConditionType = tempPostType
                End If
                'to update the grid
                Me.DataGridWorkOrdEntries.Refresh()
            End If
        End If
        ' After a choice in the shipment date column the column stays current; in every other case
        ' Col is set to -1 to leave the cell.
        If e.ValueSelected AndAlso e.Column.Key.Equals(COLUMN_KEY_ShipmentDate) Then
            'do nothing to stay here
        Else
            Me.DataGridWorkOrdEntries.Col = -1
        End If
    End Sub

    Private Sub DataGridWorkOrdEntries_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs)
        ' PerformClick raises EditEntryButton's Click event, so a double-click behaves like the
        ' Edit button.
        EditEntryButton.PerformClick()
    End Sub

    Private Sub ShowMessageNoEntrySelected()
        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "No Entry Selected", "Please select an entry from the list")
    End Sub

    Private Sub AddEntryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddEntryButton.Click

        Dim invq As InventoryQuantity
        Dim entry As WorkOrderEntryEntity
        Dim row As Janus.Windows.GridEX.GridEXRow

        ' Two preconditions: every existing entry of the current item has a positive
        ' ExpectedQuantity, and InventoryErrors finds no row over its available stock.
        For Each ent As WorkOrderEntryEntity In _WorkOrderItem.UnPostedEntries
            If ent.ExpectedQuantity <= 0 Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "Every entry must have an expected quantity", "Please ensure every entry has an expected quantity before adding additional entries.")
                Exit Sub
            End If
        Next

        If InventoryErrors() = True Then
            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "There are not enough available items", "The requested item quantity exceeds the available quantity", "Please examine the highlighted rows and correct the discrepancy.")
            ViewInventoryDataGrid.Refresh()
            Exit Sub
        End If

        'Checks the current quantity on the IQ to be reallocated on the WOE created

        For i As Integer = 0 To ViewInventoryDataGrid.RowCount - 1
            row = ViewInventoryDataGrid.GetRow(i)
            If Not row.DataRow Is Nothing Then

                invq = CType(row.DataRow, InventoryQuantity)
                Dim tempValue As Integer = invq.RemainingItemQuantity
                ' Every stock record row with a positive RemainingItemQuantity becomes one new out
                ' entry, with the location, master carton, condition and configuration taken from
                ' the row.
                If row.RowType = Janus.Windows.GridEX.RowType.Record And tempValue > 0 Then
                    If TypeOf row.DataRow Is InventoryQuantity Then
                        entry = New WorkOrderEntryEntity(_Owner, _OrderType)
                        entry.EntryDirection = WorkOrderEntryEntity.Direction.OutEntry
                        entry.Name = "name"
                        entry.EntryCreationDate = Date.Now
                        entry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                        entry.IsPosted = False
                        entry.WOType = _WorkOrderItem.WOType
                        entry.Location = invq.Location
                        entry.MasterCarton = invq.Ratio
                        entry.ConditionType = invq.ConditionType
                        entry.PostType = New WorkOrderEntryPostType(POST_TYPE_Complete)
                        entry.Configuration = New ConfigurationEntity(invq.ConfigurationId)
                        ' The remaining amount moves into the entry and into the row's allocation.
                        ' Example: 24 remaining at an entry Ratio of 12 adds 24 items and 2
                        ' cartons, and the row's remaining counts drop to zero.
                        entry.ExpectedItemQuantity += tempValue
                        invq.RemainingPackageQuantity = 0
                        invq.RemainingItemQuantity = 0

                        invq.AllocatedItemQuantity += tempValue
                        invq.AlocatedCartonQuantity += tempValue / entry.Ratio
                        ' A new item takes the row's inventory item and joins the shared
                        ' collection with its first entry.
                        If _WorkOrderItem.IsNew Then
                            _WorkOrderItem.InventoryItem = invq.Item
                            If Not _ParentUnPostedWorkOrderItems.Contains(_WorkOrderItem.Id) Then
                                _ParentUnPostedWorkOrderItems.Add(_WorkOrderItem)
                            End If
                        End If
                        If Not _WorkOrderItem.UnPostedEntries.Contains(entry.Id) Then
                            _WorkOrderItem.UnPostedEntries.Add(entry)
                            _UnpostedWorkOrderEntries.Add(entry)
                        End If
                        SetEntry(entry)
                        ' Kept for IsGridQuantityValid, which falls back to this row when no
                        ' loaded row matches the entry.
                        entry.InventoryQuantitySource = invq
                    End If
                End If
            End If
        Next


        ' With no rows remaining, no entry is created and the item stays empty.
        If _WorkOrderItem.UnPostedEntries.Count = 0 Then
            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Unable To Add Entry", "please select your required Item Quantity first.")
            Exit Sub
        End If

        ViewInventoryDataGrid.Refresh()

        ' New entries are appended to the flat list, so after rebinding the last row is the newest
        ' one, and it is selected and scrolled into view.
        DataGridWorkOrdEntries.DataSource = Nothing
        DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
        DataGridWorkOrdEntries.MoveLast()
        DataGridWorkOrdEntries.SelectedItems.Clear()
        DataGridWorkOrdEntries.SelectedItems.Add(DataGridWorkOrdEntries.RowCount - 1)
        DataGridWorkOrdEntries.EnsureVisible(DataGridWorkOrdEntries.RowCount - 1)
        DataGridWorkOrdEntries.Focus()
        SetButtones()
    End Sub

    Private Sub RebindDataSource()
        ' Clearing the DataSource first makes the grid re-read the list even when it is the same
        ' object.
        DataGridWorkOrdEntries.DataSource = Nothing
        DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
    End Sub

    Private Sub RemoveEntryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveEntryButton.Click
        If IsEmpty(Me.DataGridWorkOrdEntries.GetRow) OrElse Me.DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then
            Call ShowMessageNoEntrySelected()
        Else
            Dim dlgResult As DialogResult = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Remove Entry", "Are you sure you want to perform this action?", "This action cannot be undone.")
            ' Only a Yes answer proceeds.
            If dlgResult <> DialogResult.Cancel And dlgResult <> System.Windows.Forms.DialogResult.No Then
                Dim tempEntry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
                ' The entry and its parent are recorded, and the entry is flagged with
                ' ParentEntityId and DeletedEntry, so a later cancel in ClosePaneInternal can
                ' reattach it.
                _DeletedEntries.Add(tempEntry)
                If Not IsEmpty(tempEntry.Parent) AndAlso Not IsEmpty(tempEntry.Parent.Parent) Then
                    Dim parentItem As WorkOrderItemEntity = CType(tempEntry.Parent.Parent, WorkOrderItemEntity)
                    tempEntry.SetFlag("ParentEntityId", parentItem.Id)
                    _DeletedParentEntries.Add(parentItem)
                End If

                tempEntry.SetFlag("DeletedEntry", True)

                ' The grid has not been rebound yet, so the current row is still the entry being
                ' removed; its items and cartons come off the matching stock row.
                Dim invq As InventoryQuantity = GetExsistingInventoryQuantity(CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity))
                If Not invq Is Nothing Then
                    invq.AllocatedItemQuantity -= tempEntry.ExpectedItemQuantity
                    invq.AlocatedCartonQuantity -= tempEntry.ExpectedQuantity
                End If


                Dim entryItem As WorkOrderItemEntity = _WorkOrderItem
                ' An entry without a parent item falls back to the current item; it is removed
                ' only when that item holds its Id.
                If Not IsEmpty(tempEntry.Parent) AndAlso Not IsEmpty(tempEntry.Parent.Parent) Then entryItem = CType(tempEntry.Parent.Parent, WorkOrderItemEntity)
                If entryItem.UnPostedEntries.Contains(tempEntry.Id) Then
                    entryItem.UnPostedEntries.Remove(tempEntry.Id)
                    _UnpostedWorkOrderEntries.Remove(tempEntry)
                End If
                Dim i As Integer = 0
                ' Items left without unposted entries leave the shared collection and are kept in
                ' _DeletedWorkOrderItems.
                Do While i < _ParentUnPostedWorkOrderItems.Count
                    Dim woi As WorkOrderItemEntity = _ParentUnPostedWorkOrderItems(i)
                    If woi.UnPostedEntries.Count = 0 Then
                        _ParentUnPostedWorkOrderItems.Remove(woi)
                        If IsNull(_DeletedWorkOrderItems) Then
                            _DeletedWorkOrderItems = New ArrayList
                        End If
                        If Not _DeletedWorkOrderItems.Contains(woi.Id) Then
                            _DeletedWorkOrderItems.Add(woi)
                        End If
                    End If
                    i += 1
                Loop

                Dim unsavedEntries As ArrayList = New ArrayList
                For Each woi As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
                    For Each loopEntry As WorkOrderEntryEntity In woi.UnPostedEntries
                        unsavedEntries.Add(loopEntry)
                    Next
                Next

                ' The flat list is rebuilt from the items still in the shared collection.
                _UnpostedWorkOrderEntries = unsavedEntries

                Dim tempWOI As WorkOrderItemEntity = Nothing

                ' Item to show, in order: the current item if it still has entries, the first
                ' remaining entry's item, the current item anyway, or Nothing, which
                ' UpdateEntryGrid ignores.
                If _WorkOrderItem.UnPostedEntries.Count > 0 Then
                    tempWOI = _WorkOrderItem
                ElseIf Me._UnpostedWorkOrderEntries.Count > 0 Then
                    tempWOI = CType(_UnpostedWorkOrderEntries.Item(0).parent.parent, WorkOrderItemEntity)
                ElseIf Not IsNull(_WorkOrderItem) Then
                    tempWOI = _WorkOrderItem
                Else
                    tempWOI = Nothing
                End If

                DataGridWorkOrdEntries.DataSource = Nothing
                DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
                UpdateEntryGrid(tempWOI)
                DataGridWorkOrdEntries.Focus()
                SetButtones()
            End If
        End If
    End Sub

#End Region

#Region "Items Combo"

    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        ' Acts only when the dropdown has a real row selected (RowIndex of 0 or more).
        If Not IsEmpty(ItemsMultiColumnCombo.DropDownList.GetRow) AndAlso ItemsMultiColumnCombo.DropDownList.GetRow.RowIndex >= 0 Then


            Dim inventoryItem As ItemEntity = CType(ItemsMultiColumnCombo.SelectedObject, ItemEntity)
            If Not IsEmpty(inventoryItem) Then
                Dim containsItem As Boolean = False
                Dim workOrderItem As WorkOrderItemEntity = Nothing
                ' The item is first looked for in the shared collection, then among items dropped
                ' by removals; the last match wins.
                For Each tempWorkOrderItem As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
                    If tempWorkOrderItem.InventoryItem.Id = inventoryItem.Id Then
                        _WorkOrderItem = tempWorkOrderItem
                        containsItem = True
                        workOrderItem = tempWorkOrderItem
                    End If
                Next

                If Not IsNull(_DeletedWorkOrderItems) AndAlso Not containsItem Then
                    For Each tempWorkOrderItem As WorkOrderItemEntity In _DeletedWorkOrderItems
                        If tempWorkOrderItem.InventoryItem.Id = inventoryItem.Id Then
                            _WorkOrderItem = tempWorkOrderItem
                            containsItem = True
                            workOrderItem = tempWorkOrderItem
                        End If
                    Next
                End If

                ' Otherwise a new, unsaved item is made current. It joins the shared collection
                ' only when AddEntryButton_Click adds its first entry or Save and Close adds it.
                If Not containsItem Then
                    workOrderItem = New WorkOrderItemEntity(_Owner, _OrderType)
                    workOrderItem.Name = "Name"
                    workOrderItem.InventoryItem = inventoryItem
                    _WorkOrderItem = workOrderItem
                End If
                ' The stock is reloaded before CalculateAllocation, as CalculateAllocation needs.
                _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(inventoryItem)
                CalculateAllocation(workOrderItem)
                ViewInventoryDataGrid.DataSource = Nothing
                ViewInventoryDataGrid.DataSource = _InventoryQuantities
                _SavedItemIndex = ItemsMultiColumnCombo.SelectedIndex
                _SavedItemValue = ItemsMultiColumnCombo.SelectedObject
                SetButtones()
                _EnterCount += 1
            End If
        End If
        ' Started on every selection, so focus moves to a grid once the combo has finished
        ' handling the choice.
        ComboFocusTimer.Start()
    End Sub

    Private Sub ComboFocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
        If _EntrySelection Then
            DataGridWorkOrdEntries.Focus()
            DataGridWorkOrdEntries.Col = 0
        Else
            ViewInventoryDataGrid.Focus()
            ViewInventoryDataGrid.Col = 0
        End If
        ' Stopping on the first tick makes the timer fire only once per start.
        ComboFocusTimer.Stop()
    End Sub

#End Region

#Region "Search"

    Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
        ' Each option sets the combo's displayed property and sort order; an unknown value leaves
        ' the combo as it is. An empty selection is shown as EMPTYCOMBO_TEXT.
        Dim searchKey As String = AsString(SearchByComboBox.Value)
        If searchKey = SEARCH_KEY_ItemCode Then
            ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemCode
            ItemsMultiColumnCombo.SortBy("Name")
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        ElseIf searchKey = SEARCH_KEY_UPCNo Then
            ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_UPCNo
            ItemsMultiColumnCombo.SortBy("UpcNumber")
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        ElseIf searchKey = SEARCH_KEY_ItemNo Then
            ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemNo
            ItemsMultiColumnCombo.SortBy(DROPDOWN_COLUMN_KEY_ItemNo)
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If
    End Sub

#End Region

    Private Sub WorkOrderOutCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles WorkOrderOutCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Repackage
                Repackage()
            Case COMMAND_Save_and_Close
                ' With entries present, the pane closes only when the save succeeds. The current
                ' item is added to the shared collection if missing and an item is selected, and
                ' every item is marked modified.
                If Not IsEmpty(Me.DataGridWorkOrdEntries.GetRows) Then
                    If Me.SaveData Then
                        If Not _ParentUnPostedWorkOrderItems.Contains(_WorkOrderItem.Id) And ItemsMultiColumnCombo.SelectedIndex >= 0 Then
                            _ParentUnPostedWorkOrderItems.Add(_WorkOrderItem)
                        End If
                        Me.WorkorderItemMarkModified()
                        ' Called without arguments, unlike the Close command's ClosePane(True),
                        ' since ClosePaneInternal reverts only when its first argument is True.
                        Me.ClosePane()
                    End If
                Else
                    Me.ClosePane()
                End If
            Case COMMAND_Close
                Me.ClosePane(True)
            Case "CommandGroupByCurrentInventory"
                Me.ViewInventoryDataGrid.GroupByBoxVisible = Not Me.ViewInventoryDataGrid.GroupByBoxVisible
            Case "CommandGroupByWorkOrder"
            Case COMMAND_EditModal
                ' The modal and grid commands are toggled together, so exactly one of the two
                ' stays checked.
                If Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
                Else
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                End If
            Case COMMAND_Edit_Grid
                If Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                Else
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me.WorkOrderOutCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
                End If
            Case "CommandPrintInventory"
                PrintGrid(ViewInventoryDataGrid, "Inventory")
            Case COMMAND_PendingWorkOrder
                PrintGrid(DataGridWorkOrdEntries, "Work Order")
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_Calculator
                MainAppForm.OpenWindowsCalculator()
        End Select
    End Sub

    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean
        ' Returns False without calling the base method, so this override moves no focus itself;
        ' it only records the combo's selected index.
        _SavedItemIndex = ItemsMultiColumnCombo.SelectedIndex
        Return False
    End Function
    ''' <summary>
    ''' Records the entry's values as its saved state, which a cancel restores.
    ''' </summary>
    Private Sub SnapshotEntry(ByVal entry As WorkOrderEntryEntity)
        ' IsAlreadySaved marks that a snapshot exists; EditingCell checks it, and
        ' ClosePaneInternal restores only entries that carry it. The nine values stored here are
        ' the same nine ClosePaneInternal restores; ConditionType and PostType are not among them,
        ' so a cancel leaves changes to those two in place.
        entry.SetFlag("IsAlreadySaved", True)
        entry.SetFlag(COLUMN_KEY_ExpectedQuantity, entry.ExpectedQuantity)
        entry.SetFlag(COLUMN_KEY_ActualQuantity, entry.ActualQuantity)
        entry.SetFlag("Location", entry.Location)
        entry.SetFlag(COLUMN_KEY_ExpectedItemQuantity, entry.ExpectedItemQuantity)
        entry.SetFlag(COLUMN_KEY_ActualItemQuantity, entry.ActualItemQuantity)
        entry.SetFlag("Remarks", entry.Remarks)
        entry.SetFlag("Configuration", entry.Configuration)
        entry.SetFlag("MasterCarton", entry.MasterCarton)
        entry.SetFlag("ExpectedArrivalDate", entry.ExpectedArrivalDate)
    End Sub

End Class

End Namespace
