' Edits the unposted inbound entries of the work-order items handed in by the caller, in one
' entries grid shown beside the inventory quantities of the current item. Load picks the item and
' entry to focus from the caller's collection. Retrieval flattens every item's unposted entries
' into one list and fills placeholder locations and configurations, and binding attaches the
' grids, dropdowns and search options. Entries are added from the item combo, edited in cells,
' dropdowns and modal panes, and removed with a record kept for undo. Each save snapshots entry
' values into flags, and a close with True as its first argument puts removed entries back, drops
' new ones and restores the snapshots.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.Windows.Forms

Namespace Forms.Panes

    Partial Public Class WorkOrderInItemsAddEditPane : Inherits GenericPane


        ''' <summary>
        ''' Column keys name grid columns. The edit handlers branch on them, and SetValue writes
        ''' through them.
        ''' </summary>
        Friend Const COLUMN_KEY_LocationPath As String = "LocationPath"

        Protected Const COLUMN_KEY_Configuration As String = "Configuration"
        Protected Const COLUMN_KEY_Condition As String = "ConditionType"

        Protected Const COLUMN_KEY_PostType As String = "PostType"

        ''' <summary>
        ''' These quantity keys are also the flag names SnapshotEntry writes and ClosePaneInternal
        ''' reads, so renaming one changes both the column and the snapshot key.
        ''' </summary>
        Protected Const COLUMN_KEY_ActualQuantity As String = "ActualQuantity"
        Protected Const COLUMN_KEY_ActualItemQuantity As String = "ActualItemQuantity"
        Protected Const COLUMN_KEY_ExpectedQuantity As String = "ExpectedQuantity"
        Protected Const COLUMN_KEY_ExpectedItemQuantity As String = "ExpectedItemQuantity"

        Protected Const COLUMN_KEY_Ratio As String = "Ratio"

        Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"
        Protected Const COLUMN_KEY_Color As String = "Color"

        ''' <summary>
        ''' The configuration dropdown's description column; ConfigurationDropdownLoadingRow and the
        ''' dropdown-hide handler both address it by this key.
        ''' </summary>
        Protected Const COLUMN_KEY_ConfigurationDescription As String = "Description"
        Protected Const COLUMN_KEY_ETA As String = "ETA"
        Protected Const COLUMN_KEY_ExpectedArrivalDate As String = "ExpectedArrivalDate"

        ''' <summary>
        ''' Column names in the item combo's dropdown list; the item-number one is the sort column
        ''' when searching by item number.
        ''' </summary>
        Protected Const DROPDOWN_COLUMN_KEY_UPCNo As String = "UpcNumber"
        Protected Const DROPDOWN_COLUMN_KEY_ItemNo As String = "Number"
        Protected Const DROPDOWN_COLUMN_KEY_ItemCode As String = "Name"
        Protected Const DROPDOWN_COLUMN_KEY_Manufacturer As String = "ManufacturerName"

        ''' <summary>
        ''' Values stored in _EditMethod. The two edit-method commands toggle between them and keep
        ''' their menu checks opposite.
        ''' </summary>
        Protected Const EDIT_MODE_Modal As Boolean = True
        Protected Const EDIT_MODE_Grid As Boolean = False

        ''' <summary>
        ''' Post type ids. SetEntry defaults an entry to Complete, and the dropdown handler refuses
        ''' to assign Posted.
        ''' </summary>
        Protected Const POST_TYPE_Complete As Integer = 1
        Protected Const POST_TYPE_InComplete As Integer = 2
        Protected Const POST_TYPE_Posted As Integer = 3


        ''' <summary>
        ''' Condition type ids. SetEntry defaults to Complete, and LOOSE is the value passed to
        ''' SetLooseRatio to ask for a conversion to loose units.
        ''' </summary>
        Protected Const CONDITION_TYPE_COMPLETE As Integer = 1
        Protected Const CONDITION_TYPE_DAMAGED As Integer = 2
        Protected Const CONDITION_TYPE_LOOSE As Integer = 3

        ''' <summary>
        ''' Search keys are both the rows of the search table and the values
        ''' SearchByComboBox_ValueChanged compares against, so they must match exactly.
        ''' </summary>
        Protected Const SEARCH_KEY_ItemCode As String = "Item Code"
        Protected Const SEARCH_KEY_UPCNo As String = "UPC No."
        Protected Const SEARCH_KEY_ItemNo As String = "Item No."

        ''' <summary>
        ''' DisplayMember values the item combo switches between as the search option changes.
        ''' </summary>
        Protected Const DISPLAY_KEY_ItemCode As String = "Name"
        Protected Const DISPLAY_KEY_UPCNo As String = "UpcNumber"
        Protected Const DISPLAY_KEY_ItemNo As String = "CounterText"
        Protected Const DISPLAY_KEY_SearchType As String = "SearchType"

        ''' <summary>
        ''' Placeholder shown as a location name. ClearDefaultTextFromEmptyLocations recognises
        ''' placeholders only by this exact name and sets their Location to Nothing before a save.
        ''' </summary>
        Protected Const EMPTY_LOCATION As String = "* Click to set location *"
        ''' <summary>
        ''' Description written onto the owner's empty configuration so an entry without one shows
        ''' this text.
        ''' </summary>
        Protected Const EMPTY_CONFIGURATION As String = "* N/A *"


        ''' <summary>
        ''' Quantities of the current item shown in ViewInventoryDataGrid, reloaded from the owner
        ''' whenever the current item changes.
        ''' </summary>
        Private _InventoryQuantity As InventoryQuantity
        Private _InventoryQuantities As ArrayList

        Private _EditMethod As Boolean
        Private _ComboItem As ItemEntity
        ''' <summary>
        ''' The collection passed in as loadArgs(2), changed in place. Items are added to it when
        ''' entries are created and removed from it when their last entry goes.
        ''' </summary>
        Private _ParentUnPostedWorkOrderItems As WorkOrderItemEntityCollection
        ''' <summary>
        ''' Combo index to restore at bind; -1 means the combo starts with no selection.
        ''' </summary>
        Private _SavedItemIndex As Integer

        ''' <summary>
        ''' Tells SetLooseRatio which way to go: True converts the current row to loose units, False
        ''' restores its pre-loose values.
        ''' </summary>
        Private _WasLooseBeforeChange As Boolean = False

        ''' <summary>
        ''' Set by combo value changes, Enter in the open dropdown, closing the dropdown and focus
        ''' in the entries grid, and cleared by grid focus loss and programmatic combo updates. It
        ''' decides whether a combo pick adds an entry and whether the Add button is swallowed.
        ''' </summary>
        Private _PerformComboEvent As Boolean = False
        Private _PreviousIndex As Integer

        ''' <summary>
        ''' The flat list bound to the entries grid, holding the unposted entries of every item.
        ''' RemoveEntry_Click replaces it with a rebuilt list.
        ''' </summary>
        Private _UnpostedWorkOrderEntries As New ArrayList
        Private _Owner As OwnerEntity
        ''' <summary>
        ''' Ids of ratios added through the quick-ratio pane during this session. BindDataInternal
        ''' creates the list.
        ''' </summary>
        Private _NewRatiosIds As ArrayList
        Private _SearchOptionsTable As DataTable

        ''' <summary>
        ''' The current item. Its ratios fill the ratio dropdown and its inventory fills the
        ''' inventory grid, and many handlers reassign it.
        ''' </summary>
        Private _WorkOrderItem As WorkOrderItemEntity
        ''' <summary>
        ''' Entry to preselect in the grid at bind; Nothing when the caller gave none.
        ''' </summary>
        Private _WorkOrderEntry As WorkOrderEntryEntity

        ''' <summary>
        ''' Entries removed in this session, each flagged DeletedEntry and ParentEntityId, kept so a
        ''' cancelling close can put them back.
        ''' </summary>
        Private _DeletedEntries As New ArrayList
        ''' <summary>
        ''' Items that lost an entry, added once per removal, so the same item can appear several
        ''' times.
        ''' </summary>
        Private _DeletedParentEntries As New ArrayList

        Private _LastItemId As Integer

        Private _OrderType As WorkOrderType
        Private _WorkOrder As WorkOrderEntity

        Private _IsFirstLoad As Boolean = False
        ''' <summary>
        ''' Set when an entry was preselected at bind; ComboFocusTimer_Tick then focuses the entries
        ''' grid instead of the inventory grid.
        ''' </summary>
        Private _EntrySelection As Boolean = False

        'Pane

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)


            ' loadArgs holds the starting item, the starting entry (may be empty) and the caller's
            ' item collection, in that order.
            _Owner = AppUser.CurrentOwner
            _EditMethod = False


            ' Turns on asynchronous loading in the base pane, which calls RetrieveDataInternal and
            ' then BindDataInternal.
            IsAsyncMethod = True

            _OrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.WorkOrderIn)

            ' loadArgs(2) must be a WorkOrderItemEntityCollection; its Count is read at once, so
            ' Nothing would throw.
            _ParentUnPostedWorkOrderItems = CType(loadArgs(2), WorkOrderItemEntityCollection)

            Dim e As Janus.Windows.GridEX.EditType

            ' With an empty collection, _WorkOrderItem and _WorkOrderEntry stay Nothing and the
            ' pane opens with no current item.
            If _ParentUnPostedWorkOrderItems.Count > 0 Then

                Dim entry As WorkOrderEntryEntity
                Dim WorkOrderItem As WorkOrderItemEntity = CType(loadArgs(0), WorkOrderItemEntity)
                ' The item and entry are looked up through FindObject in the collections rather
                ' than kept as passed; the entry lookup reads the found item's UnPostedEntries.
                _WorkOrderItem = CType(_ParentUnPostedWorkOrderItems.FindObject(WorkOrderItem), WorkOrderItemEntity)
                entry = CType(loadArgs(1), WorkOrderEntryEntity)

                ' Without an entry, no grid row is preselected at bind and _EntrySelection stays
                ' False.
                If Not IsEmpty(entry) Then
                    _WorkOrderEntry = CType(_WorkOrderItem.UnPostedEntries.FindObject(entry), WorkOrderEntryEntity)
                End If


            End If

            e = Janus.Windows.GridEX.EditType.ComboDropDownList

            ' -1 makes BindWorkOrderInData clear the combo selection.
            _SavedItemIndex = -1

        End Sub

        ''' <summary>
        ''' True is the argument ClosePaneInternal checks to undo unsaved changes, so this close
        ''' discards edits.
        ''' </summary>
        Public Overrides Function PerformClosePane() As Boolean
            Return ClosePane(True)
        End Function

        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "WORKORDER_IN_ITEM_"
        End Function

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' Retrieval fills _UnpostedWorkOrderEntries and the inventory list that
            ' BindWorkOrderInData binds next.
            RetrieveWorkOrderInData()
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            BindWorkOrderInData()

            CreateSearchOptions()
            ' Each call adds one more format condition, so it runs once per bind.
            SetErrorCondition()

            ' QuickRatioButton_Click adds to this list, so it must exist before the user can
            ' click; each bind starts it empty.
            _NewRatiosIds = New ArrayList

            IsModified = True

        End Sub

        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
            'Not applicable here
        End Sub

        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
            'Not applicable here
        End Sub

        Protected Overrides Function SaveDataInternal() As Boolean

            ' An empty grid stops the save with a message, and nothing is snapshotted.
            If DataGridWorkOrdEntries.RowCount = 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Work Order", "The work order cannot be saved", _
                   "The work order cannot be saved because there are no entries to save.", _
                   "Please add at least one entry.")
                Return False
            End If

            ' Placeholder locations are set back to Nothing so they are not saved as real
            ' locations.
            ClearDefaultTextFromEmptyLocations(_UnpostedWorkOrderEntries)


            ' Changing the current column (1 to 3, anything else to 1) and moving to row 0 moves
            ' the current cell away from where the user was before the entries are snapshotted.
            If DataGridWorkOrdEntries.GetRows.Length > 0 Then
                If DataGridWorkOrdEntries.Col = 1 Then
                    DataGridWorkOrdEntries.Col = 3
                Else
                    DataGridWorkOrdEntries.Col = 1
                End If
                DataGridWorkOrdEntries.MoveTo(0)
            End If


            ' Each save snapshots every entry again, so a later cancel returns to the values saved
            ' last, not to those of an earlier save or first edit.
            For Each entry As WorkOrderEntryEntity In _UnpostedWorkOrderEntries
                SnapshotEntry(entry)
            Next

            Return True

        End Function

        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

            ' With no arguments nothing is undone and the close goes ahead.
            If args.Length > 0 Then

                Dim WorkOrderItem As New WorkOrderItemEntity(_Owner, _OrderType)


                ' Only a Boolean True as the first argument undoes changes; False or any other
                ' value leaves every edit in place.
                If TypeOf args(0) Is Boolean AndAlso CBool(args(0)) Then

                    ' Each recorded item is paired with each removed entry; the ParentEntityId
                    ' flag picks the entries that belong to that item.
                    If _DeletedEntries.Count > 0 Then

                        For Each parentEntry As WorkOrderItemEntity In _DeletedParentEntries

                            For Each deletedEntry As WorkOrderEntryEntity In _DeletedEntries

                                ' A deleted entry goes back only to the item whose Id it recorded
                                ' on removal, and only once. The Contains check also copes with
                                ' the same item appearing several times in _DeletedParentEntries,
                                ' which gets one copy per removal. New entries stay detached, as
                                ' a cancel removes them.
                                If AsInteger(deletedEntry.GetFlag("ParentEntityId")) = parentEntry.Id AndAlso Not deletedEntry.IsNew AndAlso Not parentEntry.UnPostedEntries.Contains(deletedEntry.Id) Then

                                    ' An existing entry removed after it was snapshotted gets its
                                    ' snapshot values back before returning; one removed untouched
                                    ' goes back as it was.
                                    If AsBoolean(deletedEntry.GetFlag("IsAlreadySaved")) Then

                                        deletedEntry.MasterCarton = CType(AsObject(deletedEntry.GetFlag("MasterCarton")), RatioEntity)
                                        deletedEntry.ExpectedQuantity = AsInteger(deletedEntry.GetFlag(COLUMN_KEY_ExpectedQuantity), 0)
                                        deletedEntry.ActualQuantity = AsInteger(deletedEntry.GetFlag(COLUMN_KEY_ActualQuantity), 0)
                                        deletedEntry.Location = CType(AsObject(deletedEntry.GetFlag("Location")), LocationEntity)
                                        deletedEntry.ExpectedItemQuantity = AsInteger(deletedEntry.GetFlag(COLUMN_KEY_ExpectedItemQuantity), 0)
                                        deletedEntry.ActualItemQuantity = AsInteger(deletedEntry.GetFlag(COLUMN_KEY_ActualItemQuantity), 0)
                                        deletedEntry.Remarks = AsString(deletedEntry.GetFlag("Remarks"))
                                        deletedEntry.Configuration = CType(AsObject(deletedEntry.GetFlag(COLUMN_KEY_Configuration)), ConfigurationEntity)
                                        deletedEntry.ExpectedArrivalDate = AsDate(deletedEntry.GetFlag(COLUMN_KEY_ExpectedArrivalDate))
                                        deletedEntry.ConditionType = CType(deletedEntry.GetFlag(COLUMN_KEY_Condition), WorkOrderEntryConditionType)
                                        deletedEntry.PostType = CType(deletedEntry.GetFlag(COLUMN_KEY_PostType), WorkOrderEntryPostType)

                                    End If

                                    ' The entry goes into both its item and the flat list, still
                                    ' flagged DeletedEntry, so the pass below clears that flag
                                    ' instead of restoring it a second time.
                                    parentEntry.UnPostedEntries.Add(deletedEntry)
                                    _UnpostedWorkOrderEntries.Add(deletedEntry)

                                End If

                            Next

                            ' An item goes back only with an entry put back into it; one whose
                            ' removed entries were all new stays out of the caller's collection.
                            If Not _ParentUnPostedWorkOrderItems.Contains(parentEntry.Id) AndAlso parentEntry.UnPostedEntries.Count > 0 Then _ParentUnPostedWorkOrderItems.Add(parentEntry)

                        Next

                    End If

                    ' Second pass over every entry now in the flat list, including those just put
                    ' back.
                    If _UnpostedWorkOrderEntries.Count > 0 Then

                        For Each entryC As WorkOrderEntryEntity In _UnpostedWorkOrderEntries


                            ' Only entries put back above carry DeletedEntry, since
                            ' RemoveEntry_Click leaves removed entries out of the rebuilt flat
                            ' list.
                            If Not AsBoolean(entryC.GetFlag("DeletedEntry")) Then

                                ' New entries are detached from their item, and an item left with
                                ' no entries is dropped from the caller's collection; an entry
                                ' without a parent chain is left alone.
                                If entryC.IsNew Then

                                    If Not entryC.Parent Is Nothing AndAlso Not entryC.Parent.Parent Is Nothing Then

                                        Dim wi As WorkOrderItemEntity = CType(entryC.Parent.Parent, WorkOrderItemEntity)
                                        wi.UnPostedEntries.Remove(entryC)
                                        If wi.UnPostedEntries.Count = 0 Then
                                            _ParentUnPostedWorkOrderItems.Remove(wi)
                                        End If

                                    End If

                                Else

                                    ' An existing entry gets back the values stored in its flags
                                    ' by the last save or its first cell edit. An entry never
                                    ' touched has no snapshot and keeps its values.
                                    If AsBoolean(entryC.GetFlag("IsAlreadySaved")) Then

                                        entryC.MasterCarton = CType(AsObject(entryC.GetFlag("MasterCarton")), RatioEntity)
                                        entryC.ExpectedQuantity = AsInteger(entryC.GetFlag(COLUMN_KEY_ExpectedQuantity), 0)
                                        entryC.ActualQuantity = AsInteger(entryC.GetFlag(COLUMN_KEY_ActualQuantity), 0)
                                        entryC.Location = CType(AsObject(entryC.GetFlag("Location")), LocationEntity)
                                        entryC.ExpectedItemQuantity = AsInteger(entryC.GetFlag(COLUMN_KEY_ExpectedItemQuantity), 0)
                                        entryC.ActualItemQuantity = AsInteger(entryC.GetFlag(COLUMN_KEY_ActualItemQuantity), 0)
                                        entryC.Remarks = AsString(entryC.GetFlag("Remarks"))
                                        entryC.Configuration = CType(AsObject(entryC.GetFlag(COLUMN_KEY_Configuration)), ConfigurationEntity)
                                        entryC.ExpectedArrivalDate = AsDate(entryC.GetFlag(COLUMN_KEY_ExpectedArrivalDate))
                                        entryC.ConditionType = CType(entryC.GetFlag(COLUMN_KEY_Condition), WorkOrderEntryConditionType)
                                        entryC.PostType = CType(entryC.GetFlag(COLUMN_KEY_PostType), WorkOrderEntryPostType)

                                    End If

                                End If

                            Else
                                ' Clearing the marker lets the entry be removed and restored again
                                ' on a later close.
                                entryC.RemoveFlag("DeletedEntry")
                            End If

                        Next

                    End If

                End If
            End If


            ' Always True, so this step never blocks a close.
            Return True


        End Function

        ''' <summary>
        ''' Dropdown 0 holds the given item's master carton ratios, 1 the displayable post types and
        ''' 2 the condition types. Bindings are cleared first so rebinding to another item replaces
        ''' the ratio list.
        ''' </summary>
        Private Sub CreateDropDowns(ByVal woItem As WorkOrderItemEntity)

            DataGridWorkOrdEntries.DropDowns(0).DataBindings.Clear()
            DataGridWorkOrdEntries.DropDowns(1).DataBindings.Clear()
            DataGridWorkOrdEntries.DropDowns(2).DataBindings.Clear()
            DataGridWorkOrdEntries.AllowDrop = False

            DataGridWorkOrdEntries.DropDowns(0).SetDataBinding(woItem.MasterCartonRatios, "")
            DataGridWorkOrdEntries.DropDowns(1).SetDataBinding(WorkOrderEntryPostType.GetWorkOrderEntryPostTypesForDisplay, "")
            DataGridWorkOrdEntries.DropDowns(2).SetDataBinding(WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes, "")

        End Sub

        ''' <summary>
        ''' For record rows, copies the configuration's description into the Description cell; empty
        ''' configurations or empty descriptions leave the cell as it was.
        ''' </summary>
        Private Sub ConfigurationDropdownLoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)

            If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then

                Dim config As ConfigurationEntity = CType(e.Row.DataRow, ConfigurationEntity)

                If Not IsEmpty(config) AndAlso config.Description <> String.Empty Then

                    e.Row.Cells(COLUMN_KEY_ConfigurationDescription).Value = config.Description

                End If

            End If

        End Sub

        ''' <summary>
        ''' Rows whose HasErrors column equals True are drawn in red, not bold.
        ''' </summary>
        Private Sub SetErrorCondition()

            Dim col As Janus.Windows.GridEX.GridEXColumn = DataGridWorkOrdEntries.RootTable.Columns.Item(COLUMN_KEY_HasErrors)
            Dim errorCond As Janus.Windows.GridEX.GridEXFormatCondition
            errorCond = New Janus.Windows.GridEX.GridEXFormatCondition(col, Janus.Windows.GridEX.ConditionOperator.Equal, True)

            errorCond.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
            errorCond.FormatStyle.ForeColor = Color.Red

            DataGridWorkOrdEntries.RootTable.FormatConditions.Add(errorCond)

        End Sub

        Private Sub SetButtons(ByVal woItem As WorkOrderItemEntity)

            ' The full button set is on when the item exists and is stored, or when the grid has
            ' rows. Example: no item and an empty grid enable only Add; a new item with two rows
            ' enables all. Add always depends on a combo selection.
            If Not (IsNull(woItem) OrElse woItem.IsNew) OrElse DataGridWorkOrdEntries.RowCount > 0 Then

                UiButtonAddEntry.Enabled = ItemMultiColumnComboBox.SelectedItem IsNot Nothing
                QuickRatioButton.Enabled = True
                UiButtonRemoveEntry.Enabled = DataGridWorkOrdEntries.RowCount > 0
                Me.CommandAddRatio1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else

                UiButtonAddEntry.Enabled = ItemMultiColumnComboBox.SelectedItem IsNot Nothing
                UiButtonRemoveEntry.Enabled = False
                QuickRatioButton.Enabled = False
                Me.CommandAddRatio1.Enabled = Janus.Windows.UI.InheritableBoolean.False

            End If

        End Sub

        ''' <summary>
        ''' Makes the item current in the combo and reloads its inventory quantities. Nothing, or an
        ''' item whose inventory item is new, changes nothing.
        ''' </summary>
        Private Sub UpdateEntryGrid(ByVal woi As WorkOrderItemEntity)


            If Not IsEmpty(woi) AndAlso Not woi.InventoryItem.IsNew Then

                ItemMultiColumnComboBox.SelectedObject = woi.InventoryItem
                ItemMultiColumnComboBox.Text = woi.InventoryItem.Name

                _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(woi.InventoryItem)

                ' Clearing DataSource before assigning makes the grid rebind to the new list.
                ViewInventoryDataGrid.DataSource = Nothing
                ViewInventoryDataGrid.DataSource = _InventoryQuantities

                ViewInventoryDataGrid.Refetch()
                ViewInventoryDataGrid.Refresh()

                ' Setting the combo raises ValueChanged, which sets _PerformComboEvent; clearing
                ' it keeps this programmatic change from counting as a user pick, so the next Add
                ' click adds.
                _PerformComboEvent = False

            End If

        End Sub

        ''' <summary>
        ''' entry.Parent is the item's entry collection and its Parent the item, which becomes
        ''' current; entry must not be Nothing.
        ''' </summary>
        Private Sub UpdateEntryGrid(ByVal entry As WorkOrderEntryEntity)

            If Not IsEmpty(entry.Parent) AndAlso Not IsEmpty(entry.Parent.Parent) Then

                Dim woi As WorkOrderItemEntity = CType(entry.Parent.Parent, WorkOrderItemEntity)
                Dim item As ItemEntity = woi.InventoryItem

                _WorkOrderItem = woi

                UpdateEntryGrid(woi)

            End If

        End Sub

        Private Sub RetrieveWorkOrderInData()

            ' Entries are flattened in item order, so the grid groups them by item on first load.
            For Each woi As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems

                For Each wIntry As WorkOrderEntryEntity In woi.UnPostedEntries

                    _UnpostedWorkOrderEntries.Add(wIntry)

                Next

            Next

            ' Placeholders are filled before bind so empty locations show a prompt and empty
            ' configurations show the N/A text.
            SetDefaultTextToEmptyLocations(_UnpostedWorkOrderEntries)
            SetDefaultTextToEmptyConfiguration(_UnpostedWorkOrderEntries)

            ' Inventory is loaded only for a current item whose inventory item is already stored.
            If Not IsEmpty(_WorkOrderItem) AndAlso Not (_WorkOrderItem.InventoryItem.IsNew) Then

                _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(_WorkOrderItem.InventoryItem)

            End If

        End Sub

        ''' <summary>
        ''' readSource True reloads the combo's item list from the owner; either way the combo shows
        ''' names, keys on Id and selects the current item or shows the empty text.
        ''' </summary>
        Private Sub resetItemCombo(ByVal readSource As Boolean)

            ItemMultiColumnComboBox.ReadOnly = False
            If readSource Then
                SetItemMultiComboBoxDataSource()
            End If

            ItemMultiColumnComboBox.DisplayMember = "Name"
            ItemMultiColumnComboBox.ValueMember = "Id"

            If Not (IsEmpty(_WorkOrderItem)) Then
                ItemMultiColumnComboBox.SelectedObject = _WorkOrderItem.InventoryItem
                ItemMultiColumnComboBox.Text = _WorkOrderItem.InventoryItem.Name
            Else
                ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
                ItemMultiColumnComboBox.SelectedIndex = -1
            End If

            ' Clears the flag the combo changes above may have set, so the reset is not taken as a
            ' pick.
            _PerformComboEvent = False
        End Sub

        Private Sub BindWorkOrderInData()

            ' The grid is bound before and after SetEntry runs, so it shows the defaults SetEntry
            ' applies.
            DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries

            For Each entry As WorkOrderEntryEntity In _UnpostedWorkOrderEntries
                SetEntry(entry)
            Next

            ViewInventoryDataGrid.DataSource = _InventoryQuantities

            DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries

            ' Finds the row whose Id equals the preselected entry's, and marks that an entry was
            ' chosen so focus goes to the entries grid.
            If Not IsEmpty(_WorkOrderEntry) Then
                Dim col As Janus.Windows.GridEX.GridEXColumn = DataGridWorkOrdEntries.Tables(0).Columns.Item("Id")
                DataGridWorkOrdEntries.Find(col, Janus.Windows.GridEX.ConditionOperator.Equal, _WorkOrderEntry.Id, -1, 1)
                _EntrySelection = True
            End If

            ' Reloads the combo's item list and shows the current item, or the empty text without
            ' one.
            resetItemCombo(True)
            ItemMultiColumnComboBox.Select()
            SetButtons(_WorkOrderItem)

            If Not IsEmpty(_WorkOrderItem) Then
                ' Without a current item the ratio dropdown stays unbound until an entry is added.
                CreateDropDowns(_WorkOrderItem)
            End If

            If Me.DataGridWorkOrdEntries.RowCount > 0 Then
                SetCellFormatStyle()
            End If

            ViewInventoryDataGrid.DataSource = _InventoryQuantities

            ' -1 set at load clears the combo; a saved index from an earlier pick is reselected
            ' without counting as a new pick.
            If _SavedItemIndex >= 0 Then
                ItemMultiColumnComboBox.SelectedIndex = _SavedItemIndex
                _PerformComboEvent = False
            Else
                ItemMultiColumnComboBox.SelectedIndex = -1
            End If


        End Sub

        ''' <summary>
        ''' This applies the defaults of an inbound entry. An entry with no post type or condition
        ''' gets id 1, matching POST_TYPE_Complete and CONDITION_TYPE_COMPLETE, and an entry not yet
        ''' stored gets the creation date now; BindWorkOrderInData calls it for every entry, loaded
        ''' ones included. Without a parent item the item texts are left blank.
        ''' </summary>
        Private Sub SetEntry(ByVal entry As WorkOrderEntryEntity)

            ' The entry takes its work-order type from its item when it has one.
            If Not IsEmpty(entry) AndAlso Not IsEmpty(entry.Parent) AndAlso Not IsEmpty(entry.Parent.Parent) Then
                Dim wi As WorkOrderItemEntity = CType(entry.Parent.Parent, WorkOrderItemEntity)
                entry.WOType = wi.WOType
            End If

            entry.Name = "name"
            entry.EntryDirection = WorkOrderEntryEntity.Direction.In
            If entry.IsNew Then entry.EntryCreationDate = DateTime.Now
            ' Every call resets status to active and IsPosted to False, loaded entries included.
            entry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            entry.IsPosted = False
            If entry.PostTypeId = 0 Then entry.PostType = New WorkOrderEntryPostType(POST_TYPE_Complete)
            If entry.ConditionTypeId = 0 Then entry.ConditionType = New WorkOrderEntryConditionType(CONDITION_TYPE_COMPLETE)

            If Not IsEmpty(entry.Parent) AndAlso Not IsEmpty(entry.Parent.Parent) Then

                Dim wi As WorkOrderItemEntity = CType(entry.Parent.Parent, WorkOrderItemEntity)

                entry.ItemDescription = wi.InventoryItem.Description
                entry.ItemManufacturer = wi.InventoryItem.ManufacturerName
                entry.ItemName = wi.InventoryItem.Name

            Else

                entry.ItemDescription = ""
                entry.ItemManufacturer = ""
                entry.ItemName = ""

            End If

        End Sub

        ''' <summary>
        ''' Returns False when any unposted entry matches the quantity on location, item, ratio and
        ''' condition ids, stopping at the first match; an empty list returns True. Each entry must
        ''' have a location, item, master carton and condition.
        ''' </summary>
        Private Function CanAddInventoryQuantity(ByVal invq As InventoryQuantity) As Boolean
            Dim result As Boolean = True
            Dim wie As WorkOrderEntryEntity
            Dim Counter As Integer = 0


            Do While result AndAlso Counter < _UnpostedWorkOrderEntries.Count

                wie = CType(_UnpostedWorkOrderEntries(Counter), WorkOrderEntryEntity)
                If (invq.Location.Id = wie.Location.Id AndAlso invq.Item.Id = wie.InventoryItem.Id _
                    AndAlso invq.Ratio.Id = wie.MasterCarton.Id AndAlso invq.ConditionType.Id = wie.ConditionType.Id) _
             Then

                    result = False

                End If
                Counter += 1

            Loop

            Return result

        End Function

        ''' <summary>
        ''' Works on the grid's current row, not on a passed entry. Example: ratio 12, actual 3,
        ''' expected 5 turned loose stores 12, 3 and 5, sets actual 36, expected 60 and the item's
        ''' loose ratio. Restoring brings back 12, 3 and 5 and recomputes both item quantities as
        ''' Ratio times the restored counts.
        ''' </summary>
        Private Sub SetLooseRatio(ByVal conditionType As Integer)


            Dim wie As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

            ' With the flag set, only a LOOSE argument does anything; with it clear, the argument
            ' is ignored and a stored pre-loose ratio, if any, is restored.
            If _WasLooseBeforeChange Then
                If conditionType = CONDITION_TYPE_LOOSE Then
                    wie.ActualBeforeLooseChanged = wie.ActualQuantity
                    wie.ExpectesBeforeLooseChanged = wie.ExpectedQuantity
                    wie.RatioBeforeLooseChanged = wie.MasterCarton
                    wie.ActualQuantity = wie.ActualQuantity * wie.MasterCarton.Ratio
                    wie.ExpectedQuantity = wie.ExpectedQuantity * wie.MasterCarton.Ratio
                    wie.MasterCarton = _WorkOrderItem.InventoryItem.LooseMasterCartonRatio
                End If
            Else
                If Not IsEmpty(wie.RatioBeforeLooseChanged) Then
                    wie.MasterCarton = wie.RatioBeforeLooseChanged
                    wie.ActualQuantity = wie.ActualBeforeLooseChanged
                    wie.ExpectedQuantity = wie.ExpectesBeforeLooseChanged
                    wie.ExpectedItemQuantity = wie.Ratio * wie.ExpectedQuantity
                    wie.ActualItemQuantity = wie.Ratio * wie.ActualQuantity
                    ' Clearing the stored values keeps a second restore from reapplying them.
                    wie.RatioBeforeLooseChanged = Nothing
                    wie.ActualBeforeLooseChanged = Nothing
                    wie.ExpectesBeforeLooseChanged = Nothing
                End If
            End If


        End Sub

        Private Sub SetItemMultiComboBoxDataSource()


            Dim itemList As New ArrayList
            Dim filteredItemList As New ArrayList
            Dim items As ItemEntityCollection


            ' The combo gets its own copy of the owner's items, so changes to _Owner.Items
            ' afterwards do not alter the combo list.
            For Each item As ItemEntity In _Owner.Items
                itemList.Add(item)
                filteredItemList.Add(item)
            Next

            ItemMultiColumnComboBox.DataSource = filteredItemList

            items = _Owner.Items

            ' The first owner item is removed after the copy when IsLogicallyLoaded, so the combo
            ' still lists it; an empty Items collection would throw here.
            If items(0).IsLogicallyLoaded Then
                items.RemoveAt(0)
            End If

        End Sub


        ''' <summary>
        ''' Marks every item in the caller's collection modified; used after a save before closing.
        ''' </summary>
        Private Sub WorkorderItemMarkModified()
            For Each woItem As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
                woItem.MarkModified(True)
            Next
        End Sub

        ''' <summary>
        ''' Removes every ratio typed One-time from the current item's ratio list. The index
        ''' advances only when nothing was removed, so the ratio shifted into the same slot is
        ''' checked. Example: [A one-time, B one-time, C] removes A, then B, keeps C and ends with i
        ''' = 1.
        ''' </summary>
        Private Sub RemoveOneTimeRatiosForPerformance()
            Dim i As Integer = 0
            Dim found As Boolean = False
            Dim ratioFound As RatioEntity
            Dim ratioListFound As RatioEntityCollection = _WorkOrderItem.InventoryItem.MasterCartonRatios
            If Not IsEmpty(ratioListFound) AndAlso ratioListFound.Count > 0 Then
                Do While i < ratioListFound.Count

                    ratioFound = ratioListFound.Item(i)

                    If ratioFound.Type.Name = "One-time" AndAlso ratioListFound.Contains(ratioFound) Then
                        ratioListFound.Remove(ratioFound)
                        found = True
                    End If

                    If Not found Then
                        i += 1
                    End If
                    found = False
                Loop
            End If
        End Sub

        Private Sub SetDefaultTextToEmptyLocations(ByVal entries As ArrayList)

            For Each entry As WorkOrderEntryEntity In entries

                ' New locations are treated like missing ones and replaced, so an unstored
                ' location is swapped for the placeholder.
                If IsEmpty(entry.Location) OrElse entry.Location.IsNew Then

                    Dim loc As New LocationEntity
                    loc.Name = EMPTY_LOCATION
                    entry.Location = loc
                End If

            Next

        End Sub

        Private Sub SetDefaultTextToEmptyConfiguration(ByVal entries As ArrayList)

            For Each entry As WorkOrderEntryEntity In entries

                If IsEmpty(entry.Configuration) Then
                    ' The N/A description is written onto the object EmptyConfiguration returns,
                    ' which is then assigned to the entry.
                    Dim conf As ConfigurationEntity = _Owner.EmptyConfiguration
                    conf.Description = EMPTY_CONFIGURATION
                    entry.Configuration = conf
                End If

            Next

        End Sub

        Private Sub ClearDefaultTextFromEmptyLocations(ByVal entries As ArrayList)

            Dim loc As LocationEntity
            Dim entry As WorkOrderEntryEntity

            For Each entry In entries
                loc = entry.Location
                If Not IsEmpty(loc) AndAlso loc.Name = EMPTY_LOCATION Then
                    entry.Location = Nothing
                End If

            Next

        End Sub

        ''' <summary>
        ''' Adds a sort key on the named dropdown column; keys accumulate, so repeated calls stack
        ''' sorts.
        ''' </summary>
        Private Sub SortKeyDefine(ByVal key As String, ByVal order As Janus.Windows.GridEX.SortOrder)

            Dim skey As New Janus.Windows.GridEX.GridEXSortKey(ItemMultiColumnComboBox.DropDownList.Columns(key), order)
            ItemMultiColumnComboBox.DropDownList.SortKeys.Add(skey)

        End Sub

        Private Sub SetCellFormatStyle()

            If Not IsEmpty(DataGridWorkOrdEntries.GetRow) Then

                Dim nullStyle As New Janus.Windows.GridEX.GridEXFormatStyle

                Dim focusStyle As New Janus.Windows.GridEX.GridEXFormatStyle

                nullStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
                nullStyle.ForeColor = Color.Red
                focusStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
                focusStyle.ForeColor = Color.Black


            End If

        End Sub

        Private Sub CreateSearchOptions()

            ' A one-column table whose three rows are the search keys in fixed order, used as the
            ' search combo's data source.
            _SearchOptionsTable = New DataTable("SearchOptions")

            Dim searchKeys() As String
            Dim i As Integer
            Dim searchRow As DataRow

            Dim searchTypeColumn As New DataColumn(DISPLAY_KEY_SearchType)

            ReDim searchKeys(2)

            i = 0

            _SearchOptionsTable.Columns.Add(searchTypeColumn)

            searchKeys(0) = SEARCH_KEY_ItemCode
            searchKeys(1) = SEARCH_KEY_UPCNo
            searchKeys(2) = SEARCH_KEY_ItemNo

            For i = 0 To 2

                searchRow = _SearchOptionsTable.NewRow
                searchRow(0) = searchKeys(i)
                _SearchOptionsTable.Rows.Add(searchRow)

            Next

            SearchByComboBox.DataSource = _SearchOptionsTable
            SearchByComboBox.ValueMember = DISPLAY_KEY_SearchType
            SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType

            ' Row 0 makes Item Code the starting search option.
            SearchByComboBox.SelectedIndex = 0

        End Sub


        ''' <summary>
        ''' Moves to the last row, which is the newest entry, since additions are appended to the
        ''' flat list.
        ''' </summary>
        Private Sub SelectFirstRow()

            If DataGridWorkOrdEntries.RowCount > 0 Then
                DataGridWorkOrdEntries.MoveLast()
                'Set focus after a small delay to allow application to process actions required on multicolumn combo
                'drop down.
                ComboFocusTimer.Start()
                If Not Obtavo.Common.Basic.IsEmpty(DataGridWorkOrdEntries.GetRow()) Then
                    DataGridWorkOrdEntries.GetRow.Expanded = True
                End If
            End If

        End Sub

        Private Function ItemHasChanged() As Boolean

            Dim itemChanged As Boolean
            Return itemChanged

        End Function

        ''' <summary>
        ''' Adds an entry for the item picked in the combo's dropdown, attaching it to the existing
        ''' work-order item for that inventory item or to a new one. It then rebinds the grid, moves
        ''' to the new row and updates the buttons.
        ''' </summary>
        Private Sub AddSelectedItemToGrid()

            Dim row As Janus.Windows.GridEX.GridEXRow = ItemMultiColumnComboBox.DropDownList.GetRow()
            Dim entry As WorkOrderEntryEntity
            Dim item As ItemEntity
            Dim owner As OwnerEntity
            Dim wot As WorkOrderType
            Dim config As ConfigurationEntity
            Dim loc As LocationEntity
            Dim parentEntry As WorkOrderItemEntity


            ' A row index below 0 means no real item row is selected, and nothing is added.
            If Not IsEmpty(row) AndAlso row.RowIndex >= 0 Then

                owner = _Owner
                wot = _OrderType
                item = DirectCast(row.DataRow, ItemEntity)
                _ComboItem = item
                entry = New WorkOrderEntryEntity(owner, wot)

                If Not IsEmpty(item) Then
                    parentEntry = New WorkOrderItemEntity(owner, wot)
                    parentEntry.Name = "Name"
                    parentEntry.InventoryItem = item

                    ' After this loop _WorkOrderItem equals parentEntry whenever the collection
                    ' has items, being the matching item or the new one; with an empty collection
                    ' it keeps its earlier value.
                    For Each itemOn As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems
                        If itemOn.InventoryItem.Id = item.Id Then
                            parentEntry = itemOn
                            _WorkOrderItem = itemOn
                        Else
                            _WorkOrderItem = parentEntry
                        End If
                    Next

                    parentEntry.UnPostedEntries.Add(entry)

                    ' The item joins the caller's collection unless one with the same Id is
                    ' already there.
                    If Not _ParentUnPostedWorkOrderItems.Contains(parentEntry.Id) Then _ParentUnPostedWorkOrderItems.Add(parentEntry)

                    _UnpostedWorkOrderEntries.Add(entry)

                    ' The inventory grid is reloaded for the new item only while
                    ' _PerformComboEvent is set.
                    If _PerformComboEvent Then
                        _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(item)

                        ViewInventoryDataGrid.DataSource = _InventoryQuantities
                    End If

                    CreateDropDowns(parentEntry)

                    ' SetEntry runs after the entry is attached, since it reads the item through
                    ' entry.Parent.Parent; without a parent the item texts would be blank.
                    SetEntry(entry)

                    ' A new entry starts with the item's default ratio, a placeholder location and
                    ' a configuration carrying the owner's empty-configuration id.
                    entry.MasterCarton = parentEntry.InventoryItem.DefaultRatio

                    loc = New LocationEntity
                    loc.Name = EMPTY_LOCATION
                    entry.Location = loc
                    config = New ConfigurationEntity(_Owner.EmptyConfiguration.Id)
                    entry.Configuration = config

                    ' Clearing DataSource first makes the grid rebind to the list that now holds
                    ' the new entry.
                    Me.DataGridWorkOrdEntries.DataSource = Nothing
                    Me.DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
                    DataGridWorkOrdEntries.Refresh()
                    DataGridWorkOrdEntries.Focus()

                    SetButtons(_WorkOrderItem)

                    _SavedItemIndex = ItemMultiColumnComboBox.SelectedIndex

                    SelectFirstRow()
                End If

            End If

            If Me.DataGridWorkOrdEntries.RowCount > 0 Then

                SetCellFormatStyle()

            End If

        End Sub

        Private Sub DataGridWorkOrdEntries_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles DataGridWorkOrdEntries.CellEdited
            ' Marks the current row's entry modified; a ratio of zero or less stops before the
            ' error check.
            Dim wie As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
            wie.MarkModified(True)

            If wie.Ratio <= 0 Then
                Return
            End If

            ' The error mark is cleared once the entry's post test, run without posting, reports
            ' nothing but whitespace.
            If wie.HasErrors AndAlso IsEmpty(wie.TestPostWorkOrderEntry(False).Trim) Then
                wie.HasErrors = False
            End If

            DataGridWorkOrdEntries.SelectedInactiveFormatStyle.ForeColor = Color.Transparent

            ViewInventoryDataGrid.Focus()

            DataGridWorkOrdEntries.Refresh()

        End Sub

        Private Sub DataGridWorkOrdEntries_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles DataGridWorkOrdEntries.EditingCell

            Dim wie As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
            ' Only the first edit of a stored entry takes a snapshot, so later edits do not
            ' overwrite the values a cancel returns to.
            If Not AsBoolean(wie.GetFlag("IsAlreadySaved")) Then
                If Not wie.IsNew Then
                    'This case is for the entries on the grid that already been posted before in the database
                    'and that have been retrieved from the server
                    SnapshotEntry(wie)
                End If
            End If
            DataGridWorkOrdEntries.Focus()

            Select Case e.Column.Key

                Case COLUMN_KEY_LocationPath

                    ' The location pane is created before the warehouse check. Without warehouses
                    ' the user gets a warning and no pane opens.
                    Dim paneName As String = "Obtavo.Windows.Forms.Panes.WorkOrderLocationPane"

                    Dim locationPane As WorkOrderLocationPane = CType(GenericPane.CreatePane(paneName, ParentPane), WorkOrderLocationPane)

                    If _Owner.Warehouses.Count = 0 Then

                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Select location", "There are no available storage locations ", _
                    "At least one storage location must be associated with the account to perform this operation", _
                    "Please add a storage location to this acount and then proceed.", _
                    "You may add a storage location by editing the account details.", _
                    "If you are not permitted to do so, please contact your manager.")

                    Else
                        Dim result As System.Windows.Forms.DialogResult = OpenModalPane(locationPane)

                        ' Only OK with a chosen location changes the entry; the cell gets the
                        ' location's path.
                        If result = System.Windows.Forms.DialogResult.OK AndAlso Not IsEmpty(locationPane.EntryLocation) Then

                            wie.Location = locationPane.EntryLocation
                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_LocationPath, locationPane.EntryLocation.LocationPath)
                            DataGridWorkOrdEntries.Col = -1

                        End If

                    End If

                    ' Leaves no current column after the location step, whatever the outcome.
                    DataGridWorkOrdEntries.Col = -1

                Case COLUMN_KEY_Ratio

                    ' Rows can belong to different items, so the ratio dropdown is rebound to this
                    ' entry's item before it opens.
                    CreateDropDowns(CType(wie.Parent.Parent, WorkOrderItemEntity))

                Case COLUMN_KEY_Configuration

                    Dim paneName As String = "Obtavo.Windows.Forms.Panes.ConfigurationPane"

                    Dim configPane As ConfigurationPane = CType(GenericPane.CreatePane(paneName, ParentPane), ConfigurationPane)

                    Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.No

                    Dim item As ItemEntity = CType(wie.Parent.Parent, WorkOrderItemEntity).InventoryItem

                    ' An empty or placeholder configuration opens the pane with only the item, so
                    ' nothing is preselected; otherwise the current configuration is passed in.
                    If IsEmpty(wie.Configuration) OrElse wie.Configuration.Id = _Owner.EmptyConfiguration.Id Then
                        result = OpenModalPane(configPane, item)
                    Else
                        result = OpenModalPane(configPane, item, wie.Configuration)
                    End If

                    If result = System.Windows.Forms.DialogResult.OK Then
                        wie.Configuration = configPane.Configuration
                        DataGridWorkOrdEntries.Refresh()
                        DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Configuration, wie.Configuration.Description)
                    End If

                    DataGridWorkOrdEntries.Col = -1

            End Select


            ' Same error clearing as after a cell edit, now covering location and configuration
            ' changes.
            If wie.HasErrors AndAlso IsEmpty(wie.TestPostWorkOrderEntry(False).Trim) Then
                wie.HasErrors = False
            End If

            If Me.DataGridWorkOrdEntries.RowCount > 0 Then
                SetCellFormatStyle()
            End If
            wie.MarkModified(True)

        End Sub

        ''' <summary>
        ''' Acts only when a value was picked from a column dropdown. The current row's counts are
        ''' captured, the picked value is applied per column, and the counts are written back after
        ''' the grid refresh.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles DataGridWorkOrdEntries.DropDownHide

            If e.ValueSelected AndAlso Not IsEmpty(e.Column.DropDown) Then

                Dim row As Janus.Windows.GridEX.GridEXRow = CType(e.Column.DropDown, Janus.Windows.GridEX.GridEX).GetRow()

                If Not IsEmpty(row) Then


                    Dim wie As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
                    Dim rowIndex As Integer
                    ' actualBefore holds ExpectedQuantity and expectedBefore holds ActualQuantity;
                    ' the end of the handler writes each back to the property it was read from.
                    Dim actualBefore As Integer = wie.ExpectedQuantity
                    Dim expectedBefore As Integer = wie.ActualQuantity
                    Dim ActualItem As Integer = CInt(wie.ActualItemQuantity)


                    Select Case e.Column.Key

                        Case COLUMN_KEY_PostType

                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_PostType, row.Cells(0).Value)
                            Dim pt As WorkOrderEntryPostType = CType(row.DataRow, WorkOrderEntryPostType)
                            ' The cell shows the picked post type, but a Posted pick is not
                            ' assigned to the entry.
                            If pt.Id <> POST_TYPE_Posted Then
                                wie.PostType = pt

                            End If

                        Case COLUMN_KEY_Ratio


                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Ratio, row.Cells(0).Value)
                            Dim ratio As RatioEntity = CType(row.DataRow, RatioEntity)

                            ' A loose entry first goes back to Complete and SetLooseRatio runs
                            ' with the flag clear, restoring its pre-loose ratio and counts; the
                            ' new ratio is then set. Example: loose entry saved as ratio 12,
                            ' actual 3; picking ratio 6 restores 12 and 3, then sets 6.
                            If wie.ConditionTypeName = "Loose" Then
                                Dim cond As WorkOrderEntryConditionType = New WorkOrderEntryConditionType(CONDITION_TYPE_COMPLETE)
                                wie.ConditionType = cond
                                _WasLooseBeforeChange = False
                                SetLooseRatio(CONDITION_TYPE_LOOSE)
                                _WasLooseBeforeChange = True
                            Else
                                _WasLooseBeforeChange = False
                            End If

                            ' Counts are re-read after any loose restore, so those restored values
                            ' survive the write-back.
                            actualBefore = wie.ExpectedQuantity
                            expectedBefore = wie.ActualQuantity

                            wie.MasterCarton = ratio

                        Case COLUMN_KEY_Condition

                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Condition, row.Cells(0).Value)
                            Dim cond As WorkOrderEntryConditionType = CType(row.DataRow, WorkOrderEntryConditionType)

                            wie.ConditionType = cond

                            ' Condition is matched by name. Loose converts the row to loose units;
                            ' any other condition restores a stored pre-loose ratio.
                            If wie.ConditionTypeName = "Loose" Then
                                _WasLooseBeforeChange = True

                                SetLooseRatio(CONDITION_TYPE_LOOSE)
                            Else
                                _WasLooseBeforeChange = False
                                SetLooseRatio(CONDITION_TYPE_COMPLETE)

                            End If

                            ' Counts are re-read after the conversion, so the converted values are
                            ' the ones written back.
                            actualBefore = wie.ExpectedQuantity
                            expectedBefore = wie.ActualQuantity

                        Case COLUMN_KEY_ETA

                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_ETA, row.Cells(0).Value)
                            ' The ETA dropdown's rows are dates themselves.
                            Dim myDate As Date = CDate(row.DataRow)
                            wie.ExpectedArrivalDate = myDate

                        Case COLUMN_KEY_ConfigurationDescription

                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_ConfigurationDescription, row.Cells(0).Value)
                            Dim config As ConfigurationEntity = CType(row.DataRow, ConfigurationEntity)
                            wie.Configuration = config
                            wie.Configuration.Description = config.Description

                    End Select


                    ' The current row index is kept across Refresh and set again.
                    rowIndex = DataGridWorkOrdEntries.Row

                    DataGridWorkOrdEntries.Refresh()
                    DataGridWorkOrdEntries.Row = rowIndex

                    wie.ExpectedQuantity = actualBefore
                    wie.ActualQuantity = expectedBefore

                End If

                DataGridWorkOrdEntries.Refresh()

            End If

            ' Runs whether or not a value was picked.
            SetCellFormatStyle()


        End Sub

        Private Sub DataGridWorkOrdEntries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.GotFocus

            ' While the grid has focus, the flag is set, so the Add button's next click only
            ' clears it.
            _PerformComboEvent = True

        End Sub

        Private Sub DataGridWorkOrdEntries_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.LostFocus

            _PerformComboEvent = False

        End Sub

        ''' <summary>
        ''' The clicked entry's item becomes current. A row without data falls back to the current
        ''' item's first entry, then to the first entry in the flat list.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.Click


            If Not IsEmpty(DataGridWorkOrdEntries.GetRow) Then
                Dim selectedEntry As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

                If IsEmpty(selectedEntry) Then
                    If Not IsEmpty(_WorkOrderItem) AndAlso _WorkOrderItem.UnPostedEntries.Count > 0 Then
                        selectedEntry = _WorkOrderItem.UnPostedEntries.Item(0)
                    ElseIf _UnpostedWorkOrderEntries.Count > 0 Then
                        selectedEntry = CType(_UnpostedWorkOrderEntries.Item(0), WorkOrderEntryEntity)
                    End If
                End If

                UpdateEntryGrid(selectedEntry)
            End If

        End Sub

        Private Sub AddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAddEntry.Click
            ' A set flag means a combo pick or focus in the entries grid came just before; the
            ' click then only clears the flag, and with the flag clear the item in the combo is
            ' added.
            If _PerformComboEvent Then
                _PerformComboEvent = False
            Else

                AddSelectedItemToGrid()

            End If
        End Sub

        Private Sub RemoveEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonRemoveEntry.Click

            If IsEmpty(DataGridWorkOrdEntries.GetRow) Then
                Return
            End If

            ' RowIndex -1 marks a row that is not a record, such as a group or header row.
            If DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    "Remove Work Order Entry", "Please select an entry to remove")
                Return
            End If

            Dim result As System.Windows.Forms.DialogResult
            result = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, _
            MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Work Order Entry", _
            "Are you sure you want to perform this action?", "This action cannot be undone.")

            ' Only Yes goes on; No or Cancel leaves the entry untouched.
            If result = System.Windows.Forms.DialogResult.Cancel Or result = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim entry As GenericEntity = CType(DataGridWorkOrdEntries.GetRow.DataRow, GenericEntity)
            Dim parents As GenericEntityCollection = CType(entry.Parent, GenericEntityCollection)
            Dim entryIndex As Integer

            ' The marker and the list let a cancelling close put the entry back.
            entry.SetFlag("DeletedEntry", True)
            _DeletedEntries.Add(entry)

            If Not IsNull(parents) AndAlso Not IsNull(parents.Parent) Then
                Dim parentEntry As WorkOrderItemEntity = CType(parents.Parent, WorkOrderItemEntity)
                ' The item's Id is recorded on the entry so ClosePaneInternal returns it to this
                ' item only.
                entry.SetFlag("ParentEntityId", parentEntry.Id)

                _DeletedParentEntries.Add(parentEntry)


            End If
            ' Removed from its item by Id, then from the flat list.
            parents.Remove(entry.Id)

            _UnpostedWorkOrderEntries.Remove(entry)

            entryIndex = 0


            ' Items left with no entries are dropped from the caller's collection. The index
            ' advances only when an item is kept, as removal shifts the next item into the same
            ' slot.
            Do Until entryIndex >= _ParentUnPostedWorkOrderItems.Count

                'check for an item without an unposted entry
                If _ParentUnPostedWorkOrderItems(entryIndex).UnPostedEntries.Count = 0 Then
                    _ParentUnPostedWorkOrderItems.Remove(_ParentUnPostedWorkOrderItems(entryIndex))
                Else
                    entryIndex += 1
                End If

            Loop

            ' The flat list is rebuilt from the remaining items, so grid order is again grouped by
            ' item.
            Dim newEntries As New ArrayList

            For Each Item As WorkOrderItemEntity In _ParentUnPostedWorkOrderItems

                For Each tempEntry As WorkOrderEntryEntity In Item.UnPostedEntries
                    newEntries.Add(tempEntry)
                Next

            Next

            Dim tempParentItem As WorkOrderItemEntity = Nothing

            ' The current item stays if it still has entries; otherwise the item of the first
            ' remaining entry is used. UpdateEntryGrid ignores Nothing.
            If Not IsNull(_WorkOrderItem) AndAlso _WorkOrderItem.UnPostedEntries.Count > 0 Then

                tempParentItem = _WorkOrderItem

            ElseIf _UnpostedWorkOrderEntries.Count > 0 Then
                tempParentItem = CType(_UnpostedWorkOrderEntries.Item(0).parent.parent, WorkOrderItemEntity)
            End If

            UpdateEntryGrid(tempParentItem)

            DataGridWorkOrdEntries.DataSource = Nothing
            DataGridWorkOrdEntries.DataSource = newEntries
            DataGridWorkOrdEntries.Refresh()
            ' The rebuilt list replaces the old one, so later additions and closes see the current
            ' entries.
            _UnpostedWorkOrderEntries = newEntries

            ' Buttons are updated only when the removed entry had an item.
            If Not IsNull(parents) AndAlso Not IsNull(parents.Parent) Then
                SetButtons(CType(parents.Parent, WorkOrderItemEntity))
            End If
        End Sub

        Private Sub QuickRatioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickRatioButton.Click

            ' A new active ratio for the owner is passed to the ratio pane for editing.
            Dim ratio As New RatioEntity(_Owner)
            ratio.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            Dim paneName As String = "Obtavo.Windows.Forms.Panes.MasterCartonRatioPane"

            Dim ratioForm As MasterCartonRatioPane = CType(GenericPane.CreatePane(paneName, ParentPane), MasterCartonRatioPane)

            ' The ratio is for the item selected in the combo or, with none selected there, for
            ' the current item; its ratio list is used below.
            Dim itemEd As ItemEntity = CType(ItemMultiColumnComboBox.SelectedItem, ItemEntity)
            If IsEmpty(itemEd) Then itemEd = _WorkOrderItem.InventoryItem
            Dim result As System.Windows.Forms.DialogResult = OpenModalPane(ratioForm, ratio, True, itemEd, Nothing, False)

            If result = System.Windows.Forms.DialogResult.OK Then
                Dim dropdownRowIndex As Integer = -1

                ' Remembers the ratio dropdown's current row so it can be looked up again after
                ' rebinding.
                If Not Basic.IsEmpty(DataGridWorkOrdEntries.DropDowns(0).GetRow) Then
                    dropdownRowIndex = DataGridWorkOrdEntries.DropDowns(0).GetRow.RowIndex
                End If
                ratio = ratioForm.MasterCarton
                ' A ratio not yet in the item's list is added and its id recorded in
                ' _NewRatiosIds.
                If Not itemEd.MasterCartonRatios.Contains(ratio) Then
                    itemEd.MasterCartonRatios.Add(ratio)
                    _NewRatiosIds.Add(ratio.Id)
                End If
                itemEd.MasterCartonRatios.Update()

                ' From here _WorkOrderItem is a new item object holding itemEd and not part of the
                ' caller's collection; it is what the ratio dropdown is rebound from.
                _WorkOrderItem = New WorkOrderItemEntity(_Owner, _OrderType)
                _WorkOrderItem.InventoryItem = itemEd

                CreateDropDowns(_WorkOrderItem)
                If dropdownRowIndex > 0 Then
                    DataGridWorkOrdEntries.DropDowns(0).GetRow(dropdownRowIndex)
                End If
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Item Ratio", _
                    "The item ratio has been added successfully")
            End If

        End Sub

        Private Sub ItemMultiColumnComboBox_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ComboDropDownHideEventArgs) Handles ItemMultiColumnComboBox.DropDownHide


            ' Closing the dropdown counts as a pick, so a following ValueSelected adds an entry
            ' and the next Add click is swallowed.
            _PerformComboEvent = True

            If DataGridWorkOrdEntries.RowCount > 0 Then
                SelectFirstRow()
            End If

        End Sub

        Private Sub ItemMultiColumnComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemMultiColumnComboBox.LostFocus

            If DataGridWorkOrdEntries.RowCount > 0 Then
                SelectFirstRow()
            End If

        End Sub

        Private Sub ItemMultiColumnComboBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles ItemMultiColumnComboBox.PreviewKeyDown

            ' Enter in the open dropdown counts as a pick.
            If e.KeyCode = Keys.Enter AndAlso ItemMultiColumnComboBox.DroppedDown Then
                _PerformComboEvent = True
            End If


        End Sub

        Private Sub ItemMultiColumnComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemMultiColumnComboBox.ValueChanged

            _PerformComboEvent = True

        End Sub

        ''' <summary>
        ''' Starts the delayed focus change, adds an entry only when a pick was flagged, and
        ''' remembers the combo index for later binds.
        ''' </summary>
        Private Sub ItemMultiColumnComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemMultiColumnComboBox.ValueSelected

            ComboFocusTimer.Start()
            If _PerformComboEvent Then
                AddSelectedItemToGrid()
            End If
            _SavedItemIndex = ItemMultiColumnComboBox.SelectedIndex

        End Sub

        ''' <summary>
        ''' Records the combo index and returns False without calling the base.
        ''' </summary>
        Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean

            _SavedItemIndex = ItemMultiColumnComboBox.SelectedIndex

            Return False

        End Function

        ''' <summary>
        ''' Switches the combo's display and sort column to match the search option; the empty text
        ''' is shown when nothing is selected, and an unknown option changes nothing.
        ''' </summary>
        Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged

            Dim currentItem As String = AsString(SearchByComboBox.Value)

            If currentItem = SEARCH_KEY_ItemCode Then

                ItemMultiColumnComboBox.DisplayMember = "Name"
                ItemMultiColumnComboBox.SortBy("Name")

                If ItemMultiColumnComboBox.SelectedIndex = -1 Then
                    ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
                End If

            ElseIf currentItem = SEARCH_KEY_UPCNo Then

                ItemMultiColumnComboBox.DisplayMember = "UpcNumber"
                ItemMultiColumnComboBox.SortBy("UpcNumber")

                If ItemMultiColumnComboBox.SelectedIndex = -1 Then
                    ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
                End If

            ElseIf currentItem = SEARCH_KEY_ItemNo Then

                ItemMultiColumnComboBox.DisplayMember = DISPLAY_KEY_ItemNo
                ItemMultiColumnComboBox.SortBy(DROPDOWN_COLUMN_KEY_ItemNo)

                If ItemMultiColumnComboBox.SelectedIndex = -1 Then
                    ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
                End If

            End If


        End Sub

        ''' <summary>
        ''' On Enter, always shows a warning with the current item's total quantity, using the
        ''' greater-than-zero text when that total is zero or less; _WorkOrderItem must be set.
        ''' </summary>
        Private Sub NumericEditBoxQuantity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                Dim ErrorMessage As String
                If _WorkOrderItem.TotalQuantity <= 0 Then
                    ErrorMessage = String.Format("The total item quantity should be greater than zero")
                Else
                    ErrorMessage = String.Format("The total item quantity should be at least {0}", _WorkOrderItem.TotalQuantity)
                End If
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", _
                   ErrorMessage)
            End If
        End Sub

        ''' <summary>
        ''' Shows the same total-quantity warning each time the box is left.
        ''' </summary>
        Private Sub NumericEditBoxQuantity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim ErrorMessage As String
            If _WorkOrderItem.TotalQuantity <= 0 Then
                ErrorMessage = String.Format("The total item quantity should be greater than zero")
            Else
                ErrorMessage = String.Format("The total item quantity should be at least {0}", _WorkOrderItem.TotalQuantity)
            End If
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
            MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", _
               ErrorMessage)
        End Sub

        Private Sub WorkOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles WorkOrderCommandBar.CommandClick

            Select Case e.Command.Key

                Case COMMAND_Save_and_Close

                    ' With rows, a failed save keeps the pane open. A successful one marks every
                    ' item modified and closes without arguments, so ClosePaneInternal undoes
                    ' nothing; with no rows the pane just closes.
                    If Not IsEmpty(DataGridWorkOrdEntries.GetRows) Then
                        If SaveData() Then
                            WorkorderItemMarkModified()
                            ClosePane()
                        End If
                    Else
                        ClosePane()
                    End If

                Case COMMAND_Close

                    ' True makes ClosePaneInternal undo unsaved changes.
                    If ClosePane(True) Then

                    End If


                Case "CommandGroupByCurrentInventory"

                    ViewInventoryDataGrid.GroupByBoxVisible = Not ViewInventoryDataGrid.GroupByBoxVisible

                Case "CommandGroupByWorkOrder"


                Case COMMAND_PendingWorkOrder

                    PrintGrid(DataGridWorkOrdEntries, "Work Order")

                Case "CommandPrintInventory"

                    PrintGrid(ViewInventoryDataGrid, "Inventory")

                Case COMMAND_EditModal
                    ' Modal and grid edit are kept as a pair: one is checked, the other unchecked,
                    ' and _EditMethod follows.
                    If WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
                        _EditMethod = EDIT_MODE_Grid
                    Else
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                        _EditMethod = EDIT_MODE_Modal
                    End If

                Case COMMAND_Edit_Grid

                    If WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                        _EditMethod = EDIT_MODE_Modal
                    Else
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                        WorkOrderCommandBar.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
                        _EditMethod = EDIT_MODE_Grid
                    End If

                Case COMMAND_Refresh

                    PerformManualRefresh()

                Case "CommandAddRatio"

                    ' Goes through the button so the ratio is added by QuickRatioButton_Click.
                    QuickRatioButton.PerformClick()

                Case COMMAND_Calculator

                    MainAppForm.OpenWindowsCalculator()

            End Select

        End Sub

        ''' <summary>
        ''' Fires once and stops, moving focus to column 0 of the entries grid when an entry was
        ''' preselected at bind, otherwise of the inventory grid.
        ''' </summary>
        Private Sub ComboFocusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick

            If (_EntrySelection) Then
                DataGridWorkOrdEntries.Focus()
                DataGridWorkOrdEntries.Col = 0
            Else

                ViewInventoryDataGrid.Focus()
                ViewInventoryDataGrid.Col = 0
            End If
            ComboFocusTimer.Stop()
        End Sub

        ''' <summary>
        ''' Records the entry's values as its saved state, which a cancel restores.
        ''' </summary>
        Private Sub SnapshotEntry(ByVal entry As WorkOrderEntryEntity)
            ' IsAlreadySaved is what EditingCell and ClosePaneInternal check; the quantity,
            ' configuration, condition and post type flags reuse column key names so the restore
            ' reads the same keys.
            entry.SetFlag("IsAlreadySaved", True)
            entry.SetFlag(COLUMN_KEY_ExpectedQuantity, entry.ExpectedQuantity)
            entry.SetFlag(COLUMN_KEY_ActualQuantity, entry.ActualQuantity)
            entry.SetFlag("Location", entry.Location)
            entry.SetFlag(COLUMN_KEY_ExpectedItemQuantity, entry.ExpectedItemQuantity)
            entry.SetFlag(COLUMN_KEY_ActualItemQuantity, entry.ActualItemQuantity)
            entry.SetFlag("Remarks", entry.Remarks)
            entry.SetFlag(COLUMN_KEY_Configuration, entry.Configuration)
            entry.SetFlag("MasterCarton", entry.MasterCarton)
            entry.SetFlag(COLUMN_KEY_ExpectedArrivalDate, entry.ExpectedArrivalDate)
            entry.SetFlag(COLUMN_KEY_Condition, entry.ConditionType)
            entry.SetFlag(COLUMN_KEY_PostType, entry.PostType)
        End Sub

    End Class

End Namespace
