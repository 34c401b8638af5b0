' Edits the inbound entries of one work order item. The pane picks an inventory item, shows the
' stock held for it, and lets the user add, remove and edit unposted entries in a grid: location,
' ratio, post type, condition and ETA. LoadPaneInternal stores the item and the parent's item
' collection. RetrieveDataForEditInternal then gathers the unposted entries and inventory
' quantities, and BindDataForEditInternal wires them to the grid, combo and dropdowns. All
' handlers share _WorkOrderItem and its UnPostedEntries collection. Entries with no location carry
' a placeholder LocationEntity while editing, and SaveDataInternal strips it before the data is
' saved.
Imports Obtavo.BusinessLogic
Imports Janus.Windows.EditControls
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Math
Imports Obtavo.Common

Namespace Forms.Panes
Public Class WorkOrderInPane

#Region " Constants "

   ''' <summary>
   ''' Keys of columns in DataGridWorkOrdEntries that the handlers read, write or format. Each must
   ''' match a column key defined on the grid's root table.
   ''' </summary>
   Protected Const COLUMN_KEY_Condition As String = "ConditionType"
   Protected Const COLUMN_KEY_PostType As String = "PostType"
   Protected Const COLUMN_KEY_ActualQuantity As String = "ActualQuantity"
   Protected Const COLUMN_KEY_ActualItemQuantity As String = "ActualItemQuantity"
   Protected Const COLUMN_KEY_ExpectedQuantity As String = "ExpectedQuantity"
   Protected Const COLUMN_KEY_ExpectedItemQuantity As String = "ExpectedItemQuantity"
   Friend Const COLUMN_KEY_LocationPath As String = "LocationPath"
   Protected Const COLUMN_KEY_Ratio As String = "Ratio"
   Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"
   Protected Const COLUMN_KEY_Color As String = "Color"
   Protected Const COLUMN_KEY_ETA As String = "ETA"

   ''' <summary>
   ''' Values taken by _EditMethod: True when the modal edit command is checked, False when grid
   ''' editing is checked.
   ''' </summary>
   Protected Const EDIT_MODE_Modal As Boolean = True
   Protected Const EDIT_MODE_Grid As Boolean = False

   ''' <summary>
   ''' Ids passed to WorkOrderEntryPostType. The post type dropdown handler never assigns
   ''' POST_TYPE_Posted to an entry.
   ''' </summary>
   Protected Const POST_TYPE_Complete As Integer = 1
   Protected Const POST_TYPE_InComplete As Integer = 2
   Protected Const POST_TYPE_Posted As Integer = 3

   ''' <summary>
   ''' Ids passed to WorkOrderEntryConditionType. SetLooseRatio compares its argument against
   ''' CONDITION_TYPE_LOOSE.
   ''' </summary>
   Protected Const CONDITION_TYPE_COMPLETE As Integer = 1
   Protected Const CONDITION_TYPE_DAMAGED As Integer = 2
   Protected Const CONDITION_TYPE_LOOSE As Integer = 3

   Protected Const SEARCH_KEY_ItemCode As String = "Item Code"
   Protected Const SEARCH_KEY_UPCNo As String = "UPC No."
   Protected Const SEARCH_KEY_ItemNo As String = "Item No."

   ''' <summary>
   ''' Property names that the radio button handlers assign as the item combo's DisplayMember, so
   ''' the combo can show items by name, UPC number or counter.
   ''' </summary>
   Protected Const DISPLAY_KEY_ItemCode As String = "Name"
   Protected Const DISPLAY_KEY_UPCNo As String = "UpcNumber"
   Protected Const DISPLAY_KEY_ItemNo As String = "Counter"
   Protected Const DISPLAY_KEY_SearchType As String = "SearchType"

   ''' <summary>
   ''' Name given to placeholder locations. SetCellFormatStyle compares cells against it to flag
   ''' them, and ClearDefaultTextFromEmptyLocations matches it to remove the placeholders.
   ''' </summary>
   Protected Const EMPTY_LOCATION As String = "* Click to select location *"

#End Region

#Region " Member Varibales "

   Dim _InventoryQuantity As InventoryQuantity
   ''' <summary>
   ''' Filled by GetInventoryQuantitiesByItem and bound to ViewInventoryDataGrid. It stays Nothing
   ''' while the item is new.
   ''' </summary>
   Dim _InventoryQuantities As ArrayList
   Dim _WorkOrderItem As WorkOrderItemEntity
   ''' <summary>
   ''' True means modal editing and False means in-grid editing. It starts False and is toggled only
   ''' from the command bar.
   ''' </summary>
   Dim _EditMethod As Boolean
   Private _ComboItem As ItemEntity
   ''' <summary>
   ''' Parent's list of unposted items. Save and Close adds this pane's item to it.
   ''' </summary>
   Private _ParentUnPostedWorkOrderItems As WorkOrderItemEntityCollection
   ''' <summary>
   ''' Combo index restored when the user declines to switch items. It is updated on every Tab key
   ''' and after a successful item switch.
   ''' </summary>
   Private _SavedItemIndex As Integer
   ''' <summary>
   ''' When False, the next ValueSelected call does nothing except set this flag back to True.
   ''' </summary>
   Private _PerformComboEvent As Boolean = True
   Private _RadioClicked As Boolean = False
   ''' <summary>
   ''' Selects the branch in SetLooseRatio: True converts to loose units, False restores the values
   ''' saved before the loose change.
   ''' </summary>
   Private _WasLooseBeforeChange As Boolean = False
   Private _PreviousIndex As Integer
   ''' <summary>
   ''' The item's UnPostedEntries captured at retrieve time. It is bound to the grid and cleaned of
   ''' placeholders on save.
   ''' </summary>
   Private _UnpostedWorkOrderEntries As WorkOrderEntryEntityCollection
   Private _Owner As OwnerEntity
   ''' <summary>
   ''' Ids of ratios created through the quick ratio button. A new list is made on each bind, so the
   ''' button needs a completed bind first.
   ''' </summary>
   Private _NewRatiosIds As ArrayList
   Private _SearchOptionsTable As DataTable


#End Region

   Public Sub New()
      MyBase.New()
      InitializeComponent()
   End Sub

#Region " Pane Methods and Workflow "

   ''' <summary>
   ''' Expects loadArgs(0) to be the WorkOrderItemEntity and loadArgs(1) the parent's
   ''' WorkOrderItemEntityCollection; a wrong type throws on the casts. The pane is marked modified
   ''' from the start, and editing begins in grid mode.
   ''' </summary>
   Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
      _Owner = AppUser.CurrentOwner
      Me.IsModified = True
      _EditMethod = False
      Me.IsAsyncMethod = True
      _WorkOrderItem = CType(loadArgs(0), WorkOrderItemEntity)
      _ParentUnPostedWorkOrderItems = CType(loadArgs(1), WorkOrderItemEntityCollection)
      Dim dropper As EditType = EditType.Combo
   End Sub

   Public Overrides Function PerformClosePane() As Boolean
      Return Me.ClosePane(True)
   End Function

   ''' <summary>
   ''' Builds the task id from the item's UpdateId. For example, UpdateId 7 gives
   ''' "WORKORDER_IN_ITEM_7".
   ''' </summary>
   Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
      Dim workOrderItem As WorkOrderItemEntity = CType(loadArgs(0), WorkOrderItemEntity)
      Return "WORKORDER_IN_ITEM_" & workOrderItem.UpdateId.ToString()
   End Function

   Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
      RetrieveWorkOrderInData()
   End Sub

   ''' <summary>
   ''' The error format condition is added after binding, so it targets the bound grid's HasErrors
   ''' column.
   ''' </summary>
   Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
      BindWorkOrderInData()
      SetErrorCondition()
      _NewRatiosIds = New ArrayList
   End Sub

   ''' <summary>
   ''' A Logical item with a combo selection takes the combo text as its name. When the grid has a
   ''' current row, TotalQuantity is recalculated. The method refuses to save with zero rows. It
   ''' then removes placeholder locations and moves the grid off its current cell.
   ''' </summary>
   Protected Overrides Function SaveDataInternal() As Boolean
      If _WorkOrderItem.InventoryItem.State = DataAwareManager.ObjectState.Logical And ItemMultiColumnComboBox.SelectedIndex >= 0 Then
         _WorkOrderItem.InventoryItem.Name = ItemMultiColumnComboBox.Text
      End If
      ' TotalQuantity is the sum of ActualQuantity over all unposted entries.
      If Not Basic.IsEmpty(DataGridWorkOrdEntries.GetRow()) Then
         ' For example, unposted entries with ActualQuantity 3, 0 and 5 give a TotalQuantity of 8.
         Dim totalQuantity As Integer = 0
         Dim totalEntry As WorkOrderEntryEntity
         For Each totalEntry In _WorkOrderItem.UnPostedEntries
            totalQuantity += totalEntry.ActualQuantity
         Next
         _WorkOrderItem.TotalQuantity = totalQuantity
      End If
      ' This check runs before the placeholders are removed, so on a refused save the grid still
      ' shows the placeholder locations.
      If DataGridWorkOrdEntries.RowCount = 0 Then
         Windows.MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Save Work Order", "The work order cannot be saved", _
           "The work order cannot be saved because there are no entries to save.", "Please add at least one entry.")
         Return False
      End If
      ' After this call, every entry whose location was the placeholder has Location set to
      ' Nothing.
      ClearDefaultTextFromEmptyLocations(_UnpostedWorkOrderEntries)
      If DataGridWorkOrdEntries.GetRows.Length > 0 Then
         ' Flips between column 1 and column 2, so the current column always changes whichever one
         ' was active.
         If DataGridWorkOrdEntries.Col = 1 Then
            DataGridWorkOrdEntries.Col = 2
         Else
            DataGridWorkOrdEntries.Col = 1
         End If
         DataGridWorkOrdEntries.MoveTo(0)
      End If
      Return True
   End Function

   ''' <summary>
   ''' Only a first argument that is the Boolean True triggers the reload. Entries with Id 0 or less
   ''' were never stored and are skipped, and the item is reloaded only when its Id is positive. The
   ''' method always returns True, so it never blocks the close.
   ''' </summary>
   Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
      If args.Length > 0 Then
         If TypeOf args(0) Is Boolean AndAlso CType(args(0), Boolean) = True Then
            Dim workOrderEntry As WorkOrderEntryEntity
            For Each workOrderEntry In _WorkOrderItem.UnPostedEntries
               If workOrderEntry.Id > 0 Then
                  ' Reloads each stored entry by Id, and its location when it has one.
                  workOrderEntry.Load(workOrderEntry.Id, True)
                  If Not Basic.IsEmpty(workOrderEntry.Location) Then
                     workOrderEntry.Location.Load(workOrderEntry.Location.Id, True)
                  End If
               End If
            Next
            If _WorkOrderItem.Id > 0 Then
               _WorkOrderItem.Load(_WorkOrderItem.Id, True)
            End If
         End If
      End If
      Return True
   End Function


#End Region

#Region "Private methods"
   ''' <summary>
   ''' Clears the bindings of the first four grid dropdowns. It then binds dropdown 0 to the item's
   ''' master carton ratios, 1 to the displayable post types and 2 to the condition types. It is
   ''' called again after an item switch or a quick ratio, so the ratio list follows the current
   ''' item.
   ''' </summary>
   Private Sub CreateDropDowns()
      DataGridWorkOrdEntries.DropDowns(0).DataBindings.Clear()
      DataGridWorkOrdEntries.DropDowns(1).DataBindings.Clear()
      DataGridWorkOrdEntries.DropDowns(2).DataBindings.Clear()
      DataGridWorkOrdEntries.DropDowns(3).DataBindings.Clear()
      DataGridWorkOrdEntries.AllowDrop = False
      'sets the master cartons that are related to this item in the grid
      DataGridWorkOrdEntries.DropDowns(0).SetDataBinding(_WorkOrderItem.MasterCartonRatios, "")
      ' set the post types that show in the grid
      DataGridWorkOrdEntries.DropDowns(1).SetDataBinding(WorkOrderEntryPostType.GetWorkOrderEntryPostTypesForDisplay, "")
      ' set the conditions types that show in the grid
      DataGridWorkOrdEntries.DropDowns(2).SetDataBinding(WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes, "")
      If Not _WorkOrderItem.InventoryItem.IsNew Then
         Dim conf As ConfigurationEntityCollection = _WorkOrderItem.InventoryItem.Configurations
         Dim link As ConfigurationEntityCollection = New ConfigurationEntityCollection
      End If
   End Sub

   ''' <summary>
   ''' Shows rows bold red while their HasErrors is True. The cell edit handlers clear that flag
   ''' once TestPostWorkOrderEntry returns blank text.
   ''' </summary>
   Private Sub SetErrorCondition()
      Dim Column As GridEXColumn = DataGridWorkOrdEntries.RootTable.Columns(COLUMN_KEY_HasErrors)
      Dim ErrorCondition As GridEXFormatCondition = New GridEXFormatCondition(Column, ConditionOperator.Equal, True)
      ErrorCondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
      ErrorCondition.FormatStyle.ForeColor = Color.Red
      DataGridWorkOrdEntries.RootTable.FormatConditions.Add(ErrorCondition)
   End Sub

   ''' <summary>
   ''' Add and quick ratio are enabled only when the item has a positive Id. Remove additionally
   ''' needs at least one grid row. An item with Id 0 or less disables all three buttons.
   ''' </summary>
   Private Sub SetButtones()
      If _WorkOrderItem.InventoryItem.Id > 0 Then
         UiButtonAddEntry.Enabled = True
         QuickRatioButton.Enabled = True
         If DataGridWorkOrdEntries.RowCount > 0 Then
            UiButtonRemoveEntry.Enabled = True
         Else
            UiButtonRemoveEntry.Enabled = False
         End If
         Return
      End If
      UiButtonAddEntry.Enabled = False
      UiButtonRemoveEntry.Enabled = False
      QuickRatioButton.Enabled = False
   End Sub

   ''' <summary>
   ''' Placeholders are set before binding so that empty locations show text the user can click.
   ''' Inventory quantities are fetched only for an item that is not new.
   ''' </summary>
   Private Sub RetrieveWorkOrderInData()
      _UnpostedWorkOrderEntries = _WorkOrderItem.UnPostedEntries
      SetDefaultTextToEmptyLocations(_UnpostedWorkOrderEntries)
      If Not _WorkOrderItem.InventoryItem.IsNew Then
         _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(_WorkOrderItem.InventoryItem)
      End If
   End Sub

   ''' <summary>
   ''' An existing item locks the combo and shows its details and stock. A new item fills the combo
   ''' with selectable items and selects either nothing (Logical state) or the item's Id. Both
   ''' branches bind the grid to the captured entries and rebuild the dropdowns.
   ''' </summary>
   Private Sub BindWorkOrderInData()
      If Not _WorkOrderItem.InventoryItem.IsNew Then
         ItemMultiColumnComboBox.ReadOnly = True
         ItemMultiColumnComboBox.Text = _WorkOrderItem.InventoryItem.Name
         DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
         ViewInventoryDataGrid.DataSource = _InventoryQuantities
         EditBoxlInventoryItemName.Text = _WorkOrderItem.InventoryItem.Description
         If Not Basic.IsEmpty(_WorkOrderItem.InventoryItem.Manufacturer) Then
            EditBoxInventoryItemManufacturer.Text = _WorkOrderItem.InventoryItem.Manufacturer.Name
         End If
         SetButtones()
         CreateDropDowns()
      Else
         ItemMultiColumnComboBox.ReadOnly = False
         SetItemMultiComboBoxDataSource()
         ItemMultiColumnComboBox.DisplayMember = DISPLAY_KEY_ItemCode
         ItemMultiColumnComboBox.ValueMember = "Id"
         ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
         If _WorkOrderItem.InventoryItem.State = DataAwareManager.ObjectState.Logical Then
            ItemMultiColumnComboBox.SelectedIndex = -1
         Else
            ItemMultiColumnComboBox.Value = _WorkOrderItem.InventoryItem.Id
         End If
         ItemMultiColumnComboBox.Select()
         DataGridWorkOrdEntries.DataSource = _UnpostedWorkOrderEntries
         CreateDropDowns()
         SetButtones()
      End If
      ' Colours placeholder location cells once rows are bound.
      If DataGridWorkOrdEntries.RowCount > 0 Then SetCellFormatStyle()
   End Sub

   ''' <summary>
   ''' Defaults for every entry created in this pane: inbound direction, active status, not posted,
   ''' the item's WOType, and both post type and condition set to Complete. Callers set MasterCarton
   ''' and the placeholder location afterwards.
   ''' </summary>
   Private Sub SetEntry(ByVal entry As WorkOrderEntryEntity)
      entry.Name = "name"
      entry.EntryDirection = WorkOrderEntryEntity.Direction.In
      entry.EntryCreationDate = DateTime.Now
      entry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
      entry.IsPosted = False
      entry.WOType = _WorkOrderItem.WOType
      entry.PostType = New WorkOrderEntryPostType(POST_TYPE_Complete)
      entry.ConditionType = New WorkOrderEntryConditionType(CONDITION_TYPE_COMPLETE)
   End Sub

   ''' <summary>
   ''' Returns False as soon as an unposted entry matches the quantity on location, item, ratio and
   ''' condition Ids together; an empty collection gives True. For example, a quantity at location
   ''' 5, item 9, ratio 2 and condition 1 is rejected when an entry has the same four Ids. Each
   ''' entry needs a Location, an InventoryItem, a MasterCarton and a ConditionType.
   ''' </summary>
   Private Function CanAddInventoryQuantity(ByVal invq As InventoryQuantity) As Boolean
      Dim canAdd As Boolean = True
      Dim entries As WorkOrderEntryEntityCollection = _WorkOrderItem.UnPostedEntries
      Dim ent As WorkOrderEntryEntity
      Dim index As Integer = 0
      While canAdd AndAlso index < entries.Count
         ent = entries(index)
         If invq.Location.Id = ent.Location.Id AndAlso invq.Item.Id = ent.InventoryItem.Id AndAlso _
         invq.Ratio.Id = ent.MasterCarton.Id AndAlso invq.ConditionType.Id = ent.ConditionType.Id Then
            canAdd = False
         End If
         index += 1
      End While
      Return canAdd
   End Function

   ''' <summary>
   ''' Works on the grid's current row. With _WasLooseBeforeChange True and a Loose argument, it
   ''' saves actual, expected and ratio, then converts the quantities to units. For example, 4
   ''' expected cartons at ratio 12 become 48, and the item's loose ratio is assigned. With the flag
   ''' False, it restores the saved values when there are any. With the flag True and a non-Loose
   ''' argument, it does nothing.
   ''' </summary>
   Private Sub SetLooseRatio(ByVal conditionType As Integer)
      Dim ent As WorkOrderEntryEntity = _
      CType(DataGridWorkOrdEntries.GetRow.DataRow, Obtavo.BusinessLogic.WorkOrderEntryEntity)
      If _WasLooseBeforeChange Then
         If conditionType = CONDITION_TYPE_LOOSE Then
            ent.ActualBeforeLooseChanged = ent.ActualQuantity
            ent.ExpectesBeforeLooseChanged = ent.ExpectedQuantity
            ent.RatioBeforeLooseChanged = ent.MasterCarton
            ' Multiplies by the carton ratio before MasterCarton is replaced, because the loose
            ' ratio must not be used for this step.
            ent.ActualQuantity = ent.ActualQuantity * ent.MasterCarton.Ratio
            ent.ExpectedQuantity = ent.ExpectedQuantity * ent.MasterCarton.Ratio
            ent.MasterCarton = _WorkOrderItem.InventoryItem.LooseMasterCartonRatio
         End If
         Exit Sub
      End If
      If Not Basic.IsEmpty(ent.RatioBeforeLooseChanged) Then
         ent.MasterCarton = ent.RatioBeforeLooseChanged
         ent.ActualQuantity = ent.ActualBeforeLooseChanged
         ent.ExpectedQuantity = ent.ExpectesBeforeLooseChanged
         ' Item quantities are recomputed from the restored carton quantities as the entry's Ratio
         ' times the quantity. The saved values are then cleared, so a second restore does
         ' nothing.
         ent.ExpectedItemQuantity = ent.Ratio * ent.ExpectedQuantity
         ent.ActualItemQuantity = ent.Ratio * ent.ActualQuantity
         ent.RatioBeforeLooseChanged = Nothing
         ent.ActualBeforeLooseChanged = Nothing
         ent.ExpectesBeforeLooseChanged = Nothing
      End If
   End Sub

   Private Sub CheckExceedQuantity()
   End Sub

   ''' <summary>
   ''' Builds the combo list from the owner's items, leaving out any item already used by an
   ''' unposted item with a positive Id in the parent work order. For example, with owner items Id
   ''' 1, 2 and 3 and a work order using Id 2, the combo offers 1 and 3. ParentPane must be a
   ''' WorkOrderAddEditPane, or the cast throws.
   ''' </summary>
   Private Sub SetItemMultiComboBoxDataSource()
      Dim itemsAll As ItemEntityCollection
      Dim itemIdsAll As ArrayList = New ArrayList
      Dim itemIdsCombo As ArrayList = New ArrayList
      Dim item As ItemEntity
      For Each item In _Owner.Items
         itemIdsAll.Add(item)
         itemIdsCombo.Add(item)
      Next
      itemsAll = _Owner.Items
      Dim workOrderItem As WorkOrderItemEntity
      Dim items As WorkOrderItemEntityCollection = CType(Me.ParentPane, WorkOrderAddEditPane).WorkOrder.UnPostedWorkOrderItems
      For Each workOrderItem In items
         If workOrderItem.InventoryItem.Id > 0 Then
            Dim itm As Object
            For Each itm In itemIdsAll
               If CType(itm, ItemEntity).Id = workOrderItem.InventoryItem.Id Then
                  itemIdsCombo.Remove(itm)
               End If
            Next
         End If
      Next

      ItemMultiColumnComboBox.DataSource = itemIdsCombo
      ' This runs after the combo list was copied, so the combo is unaffected. Indexing element 0
      ' requires the owner to have at least one item.
      If itemsAll(0).IsLogicallyLoaded Then
         itemsAll.RemoveAt(0)
      End If


   End Sub

   ''' <summary>
   ''' Removes ratios whose type name is "One-time". The index advances only when nothing was
   ''' removed, because a removal shifts the next ratio into position i. For example, with
   ''' [One-time, One-time, Standard], i stays at 0 twice and then moves past Standard.
   ''' </summary>
   Private Sub RemoveOneTimeRatiosForPerformance()
      Dim i As Integer = 0
      Dim found As Boolean = False
      Dim ratioTemp As RatioEntity
      Dim ratios As RatioEntityCollection = _WorkOrderItem.InventoryItem.MasterCartonRatios
      If Not Basic.IsEmpty(ratios) AndAlso ratios.Count > 0 Then
         While i < ratios.Count
            ratioTemp = ratios.Item(i)
            If ratioTemp.Type.Name = "One-time" AndAlso ratios.Contains(ratioTemp) Then
               ratios.Remove(ratioTemp)
               found = True
            End If
            If Not found Then i += 1
            found = False
         End While
      End If

   End Sub

   ''' <summary>
   ''' Gives each entry that has no location a new LocationEntity named with the placeholder text,
   ''' so the grid has something to show and click.
   ''' </summary>
   Private Sub SetDefaultTextToEmptyLocations(ByVal entries As WorkOrderEntryEntityCollection)
      Dim ent As WorkOrderEntryEntity
      Dim loc As LocationEntity
      For Each ent In entries
         If Basic.IsEmpty(ent.Location) Then
            loc = New LocationEntity()
            loc.Name = EMPTY_LOCATION
            ent.Location = loc
         End If

      Next
   End Sub
   ''' <summary>
   ''' Reverses SetDefaultTextToEmptyLocations. The match is by location name alone, so any location
   ''' carrying the placeholder name becomes Nothing.
   ''' </summary>
   Private Sub ClearDefaultTextFromEmptyLocations(ByVal entries As WorkOrderEntryEntityCollection)
      Dim loc As LocationEntity
      Dim ent As WorkOrderEntryEntity
      For Each ent In entries
         loc = ent.Location
         If Not Basic.IsEmpty(loc) Then
            If loc.Name = EMPTY_LOCATION Then
               ent.Location = Nothing
            End If
         End If
      Next
   End Sub

   ''' <summary>
   ''' Adds a sort key on the given column of the item combo's dropdown list. Repeated calls add
   ''' further keys rather than replacing earlier ones.
   ''' </summary>
   Private Sub SortKeyDefine(ByVal key As String, ByVal order As Janus.Windows.GridEX.SortOrder)
      Dim key1 As GridEXSortKey = New GridEXSortKey(ItemMultiColumnComboBox.DropDownList.Columns.Item(key), order)
      ItemMultiColumnComboBox.DropDownList.SortKeys.Add(key1)
   End Sub

   ''' <summary>
   ''' Paints a LocationPath cell bold red when it holds the placeholder text, and normal black
   ''' otherwise. The method does nothing when the grid has no current row.
   ''' </summary>
   Private Sub SetCellFormatStyle()
      If Not Basic.IsEmpty(DataGridWorkOrdEntries.GetRow()) Then
         Dim WorkOrderEntryErrorStyle As GridEXFormatStyle = New GridEXFormatStyle()
         Dim workOrderEntryStyle As GridEXFormatStyle = New GridEXFormatStyle()
         WorkOrderEntryErrorStyle.FontBold = Janus.Windows.GridEX.TriState.True
         WorkOrderEntryErrorStyle.ForeColor = Color.Red
         workOrderEntryStyle.FontBold = Janus.Windows.GridEX.TriState.False
         workOrderEntryStyle.ForeColor = Color.Black
         Dim entryRow As GridEXRow
         For Each entryRow In DataGridWorkOrdEntries.GetRows()
            If entryRow.Cells(COLUMN_KEY_LocationPath).Value = EMPTY_LOCATION Then
               entryRow.Cells(COLUMN_KEY_LocationPath).FormatStyle = WorkOrderEntryErrorStyle
            Else
               entryRow.Cells(COLUMN_KEY_LocationPath).FormatStyle = workOrderEntryStyle
            End If

         Next
      End If
   End Sub
#End Region

   Private Sub ViewInventoryDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ViewInventoryDataGrid.RowDoubleClick
   End Sub

   ''' <summary>
   ''' An entry whose Ratio is 0 or less skips the rest of the handler. Otherwise the error flag is
   ''' rechecked, and focus moves to the inventory grid before the entries grid is refreshed.
   ''' </summary>
   Private Sub DataGridWorkOrdEntries_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles DataGridWorkOrdEntries.CellEdited
      Dim row As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow().DataRow, WorkOrderEntryEntity)
      If row.Ratio <= 0 Then Exit Sub
      Select Case e.Column.Key
         Case COLUMN_KEY_Ratio

         Case COLUMN_KEY_ExpectedQuantity, COLUMN_KEY_ActualQuantity, COLUMN_KEY_ExpectedItemQuantity, COLUMN_KEY_ActualItemQuantity

         Case COLUMN_KEY_LocationPath
         Case COLUMN_KEY_ETA
      End Select
      If row.HasErrors Then
         ' TestPostWorkOrderEntry(False) returns problem text, and a blank result means the entry
         ' now passes, so its error flag is cleared.
         If Basic.IsEmpty(row.TestPostWorkOrderEntry(False).Trim()) Then
            row.HasErrors = False
         End If
      End If
      DataGridWorkOrdEntries.SelectedInactiveFormatStyle.ForeColor = Color.Transparent
      ViewInventoryDataGrid.Focus()
      DataGridWorkOrdEntries.Refresh()
   End Sub

   Private Sub DataGridWorkOrdEntries_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles DataGridWorkOrdEntries.EditingCell
      Dim row As WorkOrderEntryEntity = CType(DataGridWorkOrdEntries.GetRow().DataRow, WorkOrderEntryEntity)
      DataGridWorkOrdEntries.Focus()
      ' Clicking a location cell opens the location picker modally. Only an OK result with a
      ' location writes it to the entity and to the cell.
      If e.Column.Key = COLUMN_KEY_LocationPath Then

         Dim pane As WorkOrderLocationPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.WorkOrderLocationPane", Me.ParentPane), WorkOrderLocationPane)
         Dim result As DialogResult = Me.OpenModalPane(pane)
         If result = DialogResult.OK AndAlso Not Basic.IsEmpty(pane.EntryLocation) Then
            row.Location = pane.EntryLocation
            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_LocationPath, pane.EntryLocation.LocationPath)
            ' Setting Col to -1 leaves the grid with no current column after the location is
            ' written.
            DataGridWorkOrdEntries.Col = -1
         End If
      End If
      If row.HasErrors Then
         If Basic.IsEmpty(row.TestPostWorkOrderEntry(False).Trim()) Then
            row.HasErrors = False
         End If
      End If
      If DataGridWorkOrdEntries.RowCount > 0 Then SetCellFormatStyle()
   End Sub

   ''' <summary>
   ''' Acts only when the user picked a value from a column that has a dropdown. It finds the entity
   ''' by Id in UnPostedEntries, applies the chosen value, then restores the current row and the
   ''' quantities after refreshing the grid.
   ''' </summary>
   Private Sub DataGridWorkOrdEntries_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles DataGridWorkOrdEntries.DropDownHide
      If e.ValueSelected AndAlso Not Basic.IsEmpty(e.Column.DropDown) Then
         Dim row As GridEXRow = CType(e.Column.DropDown, GridEX).GetRow
         If Not Basic.IsEmpty(row) Then
            Dim ent As WorkOrderEntryEntity = CType(_WorkOrderItem.UnPostedEntries.FindObject(CType(DataGridWorkOrdEntries.GetRow().DataRow, WorkOrderEntryEntity).Id), WorkOrderEntryEntity)
            Dim index, actualItemQuantity As Integer

            ' The expected and actual quantities are captured here and written back after the
            ' refresh. The ratio and condition branches capture them again because SetLooseRatio
            ' may have changed them.
            Dim exp As Integer = ent.ExpectedQuantity
            Dim actualQuantity As Integer = ent.ActualQuantity
            actualItemQuantity = CType(ent.ActualItemQuantity, Integer)
            If e.Column.Key = COLUMN_KEY_PostType Then
               DataGridWorkOrdEntries.SetValue(COLUMN_KEY_PostType, row.Cells(0).Value)
               Dim ps As WorkOrderEntryPostType = CType(row.DataRow, WorkOrderEntryPostType)
               ' The cell always shows the picked post type, but Posted is never assigned to the
               ' entity, which keeps its previous post type.
               If ps.Id <> POST_TYPE_Posted Then ent.PostType = ps
            End If

            If e.Column.Key = COLUMN_KEY_Ratio Then

               DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Ratio, row.Cells(0).Value)
               Dim ratio As RatioEntity = CType(row.DataRow, RatioEntity)
               ' Changing the ratio of a Loose entry first resets its condition to Complete.
               ' SetLooseRatio then runs with the flag False, restoring the saved cartons and
               ' ratio, and the new ratio is assigned afterwards. For example, 48 loose units
               ' saved from 4 cartons return to 4 before the new ratio applies.
               If ent.ConditionTypeName = "Loose" Then
                  Dim condition As New WorkOrderEntryConditionType(CONDITION_TYPE_COMPLETE)
                  ent.ConditionType = condition
                  _WasLooseBeforeChange = False
                  SetLooseRatio(CONDITION_TYPE_LOOSE)
                  _WasLooseBeforeChange = True
               Else
                  _WasLooseBeforeChange = False
               End If
               exp = ent.ExpectedQuantity
               actualQuantity = ent.ActualQuantity
               ent.MasterCarton = ratio
            End If
            If e.Column.Key = COLUMN_KEY_Condition Then
               DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Condition, row.Cells(0).Value)
               Dim cd As WorkOrderEntryConditionType = CType(row.DataRow, WorkOrderEntryConditionType)
               ent.ConditionType = cd
               ' Loose is detected by condition type name, not by Id. Choosing Loose converts the
               ' entry to units; any other condition restores the saved carton values if there are
               ' any.
               If ent.ConditionTypeName = "Loose" Then
                  _WasLooseBeforeChange = True
                  SetLooseRatio(CONDITION_TYPE_LOOSE)
               Else
                  _WasLooseBeforeChange = False
                  SetLooseRatio(CONDITION_TYPE_COMPLETE)
               End If
               exp = ent.ExpectedQuantity
               actualQuantity = ent.ActualQuantity
            End If
            If e.Column.Key = COLUMN_KEY_ETA Then
               DataGridWorkOrdEntries.SetValue(COLUMN_KEY_ETA, row.Cells(0).Value)
               ' The ETA dropdown's selected row object is cast directly to DateTime.
               Dim date1 As DateTime = CType(row.DataRow, DateTime)
               ent.ExpectedArrivalDate = date1
            End If
            ' Saves the current row index and restores it after Refresh, so the same entry stays
            ' current.
            index = DataGridWorkOrdEntries.Row
            DataGridWorkOrdEntries.Refresh()
            DataGridWorkOrdEntries.Row = index
            ent.ExpectedQuantity = exp
            ent.ActualQuantity = actualQuantity
         End If
         DataGridWorkOrdEntries.Refresh()
      End If
      SetCellFormatStyle()
   End Sub



   ''' <summary>
   ''' Does nothing for a new item, and refuses while any entry has an expected quantity of 0 or
   ''' less. The new entry gets GridIndex equal to the entry count after it is added; with 3
   ''' existing entries it gets 4. Sorting GridIndex descending then puts it on top.
   ''' </summary>
   Private Sub AddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAddEntry.Click
      If _WorkOrderItem.InventoryItem.IsNew Then Exit Sub
      Dim ent As WorkOrderEntryEntity
      Dim loc As LocationEntity
      For Each ent In _WorkOrderItem.UnPostedEntries
         If ent.ExpectedQuantity <= 0 Then
            Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, , , , , , "Quantity Mismatch", _
            "Every entry must have an expected quantity", "Please ensure every entry has an expected quantity before adding new entries.")
            Exit Sub
         End If
      Next
      Dim WorkOrderEntry As New WorkOrderEntryEntity(_Owner)
      Me.SetEntry(WorkOrderEntry)
      WorkOrderEntry.MasterCarton = _WorkOrderItem.InventoryItem.DefaultRatio
      loc = New LocationEntity()
      loc.Name = EMPTY_LOCATION
      WorkOrderEntry.Location = loc
      _WorkOrderItem.UnPostedEntries.Add(WorkOrderEntry)
      WorkOrderEntry.GridIndex = _WorkOrderItem.UnPostedEntries.Count
      Me.Refetch()
      Me.DataGridWorkOrdEntries.RootTable.SortKeys.Clear()
      Dim column As GridEXColumn = Me.DataGridWorkOrdEntries.RootTable.Columns("GridIndex")
      Dim sortKey As GridEXSortKey = New GridEXSortKey(column, Janus.Windows.GridEX.SortOrder.Descending)
      Me.DataGridWorkOrdEntries.RootTable.SortKeys.Add(sortKey)
      DataGridWorkOrdEntries.Focus()
      DataGridWorkOrdEntries.Refresh()
      If DataGridWorkOrdEntries.RowCount > 0 Then SetCellFormatStyle()
      SetButtones()
   End Sub


   ''' <summary>
   ''' Needs a current row with a RowIndex other than -1 and a Yes confirmation. The last entry in
   ''' the parent collection cannot be removed; otherwise the entry is removed by Id from that
   ''' collection.
   ''' </summary>
   Private Sub RemoveEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonRemoveEntry.Click
      If Basic.IsEmpty(DataGridWorkOrdEntries.GetRow) Then Exit Sub
      If DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then
         MessageForm.ShowMessage(Me.ParentForm, , , , , , , _
                  "Remove Work Order Entry", "Please select an entry to remove")
         Exit Sub
      End If
      Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, _
      MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, , , _
      "Remove Work Order Entry", "Are you sure you want to perform this action?", "This action cannot be undone.")
      If result = DialogResult.Cancel Or result = DialogResult.No Then Exit Sub
      Dim ent As GenericEntity = CType(DataGridWorkOrdEntries.GetRow().DataRow, GenericEntity)
      If ent.Parent.Count = 1 Then
         MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Remove Work Order Entry", _
         "The entry cannot be removed ", "The item must have at list one entry", _
         "To remove the entry and it's item close this window and remove the specific item.")
         Exit Sub
      End If

      ent.Parent.Remove(ent.Id)
      DataGridWorkOrdEntries.Refresh()
      SetButtones()
   End Sub

   ''' <summary>
   ''' Opens MasterCartonRatioPane modally with a new active ratio for the current item. On OK, the
   ''' returned ratio is saved and added to the item's ratios if it is not there yet. Its Id is
   ''' recorded, and the dropdowns are rebuilt to include it.
   ''' </summary>
   Private Sub QuickRatioButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles QuickRatioButton.Click
      Dim index As Integer
      Dim ratio As New RatioEntity(_Owner)
      ratio.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
      Dim item As ItemEntity
      Dim masterCartonPane As MasterCartonRatioPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.MasterCartonRatioPane", Me.ParentPane), MasterCartonRatioPane)
      item = _WorkOrderItem.InventoryItem
      Dim result As DialogResult = Me.OpenModalPane(masterCartonPane, ratio, True, item, Nothing, False)
      If result = DialogResult.OK Then
         index = -1
         ' The ratio dropdown's current row is remembered before CreateDropDowns rebinds it, and
         ' is reselected afterwards.
         If Not Basic.IsEmpty(CType(DataGridWorkOrdEntries.DropDowns(0), GridEX).GetRow()) Then
            index = CType(DataGridWorkOrdEntries.DropDowns(0), GridEX).GetRow.RowIndex
         End If

         ratio = masterCartonPane.MasterCarton
         ratio.Update()

         If Not _WorkOrderItem.InventoryItem.MasterCartonRatios.Contains(ratio) Then
            _WorkOrderItem.InventoryItem.MasterCartonRatios.Add(ratio)
            _NewRatiosIds.Add(ratio.Id)
         End If
         _WorkOrderItem.InventoryItem.MasterCartonRatios.Update()
         CreateDropDowns()

         If index >= 0 Then CType(DataGridWorkOrdEntries.DropDowns(0), GridEX).Row = index
         MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Item Ratio", _
         "The item ratio has been added successfully")
      End If
   End Sub

   Private Sub ItemCodeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemCodeRadioButton.CheckedChanged
      ' Tells a ValueSelected raised by this display change not to prompt about losing entries.
      _RadioClicked = True
      If Not Basic.IsEmpty(_WorkOrderItem) Then
         ' CheckedChanged fires for both the button being cleared and the one being checked, so
         ' only the checked one changes DisplayMember. The text is then set to the field matching
         ' that display.
         If CType(sender, UIRadioButton).Checked = True Then ItemMultiColumnComboBox.DisplayMember = DISPLAY_KEY_ItemCode
         If Not _WorkOrderItem.InventoryItem.IsNew Then

            ItemMultiColumnComboBox.Text = _WorkOrderItem.InventoryItem.Name
         Else
            ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
         End If
      End If
      _RadioClicked = False
   End Sub

   Private Sub UPCNumberRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UPCNumberRadioButton.CheckedChanged
      _RadioClicked = True
      If Not Basic.IsEmpty(_WorkOrderItem) Then
         ' Same pattern as the item code handler, showing the UPC number for an existing item.
         If CType(sender, UIRadioButton).Checked = True Then ItemMultiColumnComboBox.DisplayMember = DISPLAY_KEY_UPCNo
         If Not _WorkOrderItem.InventoryItem.IsNew Then

            ItemMultiColumnComboBox.Text = _WorkOrderItem.InventoryItem.UpcNumber
         Else
            ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
         End If
      End If
      _RadioClicked = False
   End Sub


   Private Sub ItemNumberRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemNumberRadioButton.CheckedChanged
      _RadioClicked = True
      If Not Basic.IsEmpty(_WorkOrderItem) Then
         ' Same pattern as the item code handler, showing the counter text for an existing item.
         If CType(sender, UIRadioButton).Checked = True Then ItemMultiColumnComboBox.DisplayMember = DISPLAY_KEY_ItemNo
         If Not _WorkOrderItem.InventoryItem.IsNew Then
            ItemMultiColumnComboBox.Text = _WorkOrderItem.InventoryItem.CounterText
         Else
            ItemMultiColumnComboBox.Text = EMPTYCOMBO_TEXT
         End If
      End If
      _RadioClicked = False
   End Sub

   ''' <summary>
   ''' When _PerformComboEvent is False, the call is skipped once and the flag is reset. If entries
   ''' exist and no radio button caused the event, the user must confirm: Yes clears the entries, No
   ''' restores the saved index and skips the next event. A confirmed selection loads the item's
   ''' stock and details, resets the entries and adds one starting entry.
   ''' </summary>
   Private Sub ItemMultiColumnComboBox_ValueSelected(ByVal sender As Object, ByVal e As GridEXRow) Handles ItemMultiColumnComboBox.ValueSelected
      If Not _PerformComboEvent Then
         _PerformComboEvent = True
      Else
         With _WorkOrderItem
            Dim performEvent As Boolean = True
            If DataGridWorkOrdEntries.RowCount > 0 And Not _RadioClicked Then

               Select Case MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                  MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, , , _
                                  "Are you sure you want to perform this action?", "Switching items may result in data loss.", _
                                  "Please note that selecting an item will irrevocably remove all the entries that were already entered for this item.", _
                                  "This action cannot be undone.")
                  Case DialogResult.Yes
                     performEvent = True
                     .UnPostedEntries.Clear()
                     DataGridWorkOrdEntries.Refresh()
                     Me._PerformComboEvent = True
                  Case DialogResult.No
                     performEvent = False
                     Me._PerformComboEvent = False
                     ItemMultiColumnComboBox.SelectedIndex = _SavedItemIndex
               End Select
            End If
            Dim item As ItemEntity
            Dim workOrderEntry As WorkOrderEntryEntity
            Dim combo As ComboBox = ItemMultiColumnComboBox
            Dim row As GridEXRow = ItemMultiColumnComboBox.DropDownList.GetRow
            ' Proceeds only when the dropdown has a real row (index 0 or more) and the switch was
            ' not declined.
            If Not Basic.IsEmpty(row) AndAlso (performEvent And row.RowIndex >= 0) Then
               item = CType(row.DataRow, ItemEntity)
               workOrderEntry = New WorkOrderEntryEntity(_Owner)
               If Not Basic.IsEmpty(item) Then
                  .InventoryItem = item
                  ItemMultiColumnComboBox.SelectedIndex = row.RowIndex
                  _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(item)
                  ViewInventoryDataGrid.DataSource = _InventoryQuantities
                  EditBoxlInventoryItemName.Text = item.Description
                  If Not Basic.IsEmpty(item.Manufacturer) Then
                     EditBoxInventoryItemManufacturer.Text = item.Manufacturer.Name
                  End If
                  ' Entries are cleared before the dropdowns and the grid are rebound, so no entry
                  ' keeps a ratio belonging to the previous item.
                  .UnPostedEntries.Clear()
                  _WorkOrderItem.InventoryItem = item
                  CreateDropDowns()
                  DataGridWorkOrdEntries.DataSource = .UnPostedEntries
                  If .InventoryItem.IsNew Then Exit Sub
                  Dim ent As WorkOrderEntryEntity
                  For Each ent In _WorkOrderItem.UnPostedEntries
                     If ent.ExpectedQuantity <= 0 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, , , "Quantity Mismatch", _
                        "Every entry must have an expected quantity", _
                        "Please ensure every entry has an expected quantity before adding additional entries.")
                        Exit Sub
                     End If
                  Next
                  Me.SetEntry(workOrderEntry)
                  workOrderEntry.MasterCarton = _WorkOrderItem.InventoryItem.DefaultRatio
                  _WorkOrderItem.UnPostedEntries.Add(workOrderEntry)
                  Dim loc As LocationEntity = New LocationEntity
                  loc.Name = EMPTY_LOCATION
                  workOrderEntry.Location = loc
                  Me.Refresh()
                  DataGridWorkOrdEntries.Refresh()
                  DataGridWorkOrdEntries.Focus()
                  SetButtones()
                  ' Stores the new index so that a later No answer returns to this item.
                  _SavedItemIndex = combo.SelectedIndex
                  Me._RadioClicked = False
               End If
            End If
         End With
      End If
      If DataGridWorkOrdEntries.RowCount > 0 Then SetCellFormatStyle()
      ' The timer's tick moves focus to column 2 of the entries grid and stops the timer, so the
      ' focus change happens after this handler returns.
      ComboFocusTimer.Start()
   End Sub


   ''' <summary>
   ''' Records the combo index on every Tab key. Returning False reports the key as not handled by
   ''' this override.
   ''' </summary>
   Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean
      _SavedItemIndex = ItemMultiColumnComboBox.SelectedIndex
      Return False
   End Function

   ''' <summary>
   ''' Only the Enter key shows the message. A TotalQuantity of 0 or less asks for a value greater
   ''' than zero; otherwise the text names the total, for example "at least 8".
   ''' </summary>
   Private Sub NumericEditBoxQuantity_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
      If e.KeyCode = Keys.Enter Then
         Dim str As String
         If _WorkOrderItem.TotalQuantity <= 0 Then
            str = String.Format("The total item quantity should be greater than zero")
         Else
            str = String.Format("The total item quantity should be at least {0}", _WorkOrderItem.TotalQuantity)
         End If
         Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, , , , , , _
         "Quantity Mismatch", str)
      End If
   End Sub

   ''' <summary>
   ''' Shows the same quantity message as the Enter key handler, on every leave, with no condition
   ''' on the key.
   ''' </summary>
   Private Sub NumericEditBoxQuantity_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim str As String
      If _WorkOrderItem.TotalQuantity <= 0 Then
         str = String.Format("The total item quantity should be greater than zero")
      Else
         str = String.Format("The total item quantity should be at least {0}", _WorkOrderItem.TotalQuantity)
      End If
      Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, , , , , , _
      "Quantity Mismatch", str)
   End Sub

   Private Sub UiCommandBarWorkOrderOut_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarWorkOrderOut.CommandClick
      Select Case e.Command.Key
         ' Saves only when the grid's rows are not empty according to Basic.IsEmpty. On success,
         ' it adds the item to the parent collection when that collection does not contain its Id
         ' and a combo item is selected. It then drops one-time ratios and closes. Without rows,
         ' the pane closes without saving.
         Case COMMAND_Save_and_Close
            If Not Basic.IsEmpty(DataGridWorkOrdEntries.GetRows) Then
               If SaveData() Then
                  If Not _ParentUnPostedWorkOrderItems.Contains(_WorkOrderItem.Id) And ItemMultiColumnComboBox.SelectedIndex >= 0 Then
                     _ParentUnPostedWorkOrderItems.Add(_WorkOrderItem)
                  End If
                  Me.RemoveOneTimeRatiosForPerformance()
                  Me.ClosePane()
               End If
            Else
               Me.ClosePane()
            End If
         Case COMMAND_Close
            If Me.ClosePane(True) Then
            End If
         Case "CommandGroupByCurrentInventory"
            ViewInventoryDataGrid.GroupByBoxVisible = Not ViewInventoryDataGrid.GroupByBoxVisible
         Case "CommandGroupByWorkOrder"
         Case COMMAND_PendingWorkOrder
            PrintGrid(DataGridWorkOrdEntries, "Work Order")
         Case "CommandPrintInventory"
            PrintGrid(ViewInventoryDataGrid, "Inventory")
         Case COMMAND_EditModal
            ' The modal and grid commands act as a pair: clicking either one flips both check
            ' marks. _EditMethod becomes True whenever modal ends up checked. For example,
            ' clicking modal while it is checked switches to grid and sets False.
            If UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True Then
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
               _EditMethod = False
            Else
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
               _EditMethod = True
            End If
         Case COMMAND_Edit_Grid
            If UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True Then
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
               _EditMethod = True
            Else
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
               UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True
               _EditMethod = False
            End If
         Case COMMAND_Refresh
            Me.PerformManualRefresh()
         Case "CommandAddQuickRatio"
            QuickRatioButton.PerformClick()
      End Select
   End Sub

   ''' <summary>
   ''' Runs once per Start, because the tick stops the timer after moving focus to the entries grid.
   ''' </summary>
   Private Sub ComboFocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
      DataGridWorkOrdEntries.Focus()
      DataGridWorkOrdEntries.Col = 2
      ComboFocusTimer.Stop()
   End Sub

   Private Sub MessageSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageSummary.Load

   End Sub
End Class
End Namespace
