' Handles edits in two linked grids on the transfer order pane: a grid of inventory quantities the
' user picks from, and a grid of work order entries built from them. Click handlers on each grid
' copy the current row's quantities into fields before an edit. The CellEdited and AddEntry paths
' write those copies back when a value is rejected. Accepted inventory quantities update the
' matching entry, and entry edits keep package and item counts in step through the carton ratio.
' Every path that changes quantities ends by calling CalculateAllocation so the allocation view
' stays current.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Security
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class TransferOrderPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        ''' <summary>
        ''' Builds a one-column table holding the three search keys and binds the search combo box
        ''' to it.
        ''' </summary>
        Private Sub CreateSearchOptions()

            'Table Creation
            _SearchOptionsTable = New DataTable("SearchOptions")
            Dim namecolumn As New DataColumn(DISPLAY_KEY_SearchType)
            _SearchOptionsTable.Columns.Add(namecolumn)

            'Data Creation
            Dim searchOptionsArray(2) As String
            searchOptionsArray(0) = SEARCH_KEY_ItemCode
            searchOptionsArray(1) = SEARCH_KEY_UPCNo
            searchOptionsArray(2) = SEARCH_KEY_ItemNo

            'Data Filling
            Dim index As Integer = 0
            ' Do...Loop Until runs the body before testing, so indexes 0, 1 and 2 are each added
            ' once. The bound 2 must match the array's upper bound if keys are added.
            Do
                Dim aRow As DataRow = _SearchOptionsTable.NewRow
                aRow(0) = searchOptionsArray(index)
                _SearchOptionsTable.Rows.Add(aRow)
                index += 1
            Loop Until index > 2

            'Combo DataBinding
            Me.SearchByComboBox.DataSource = _SearchOptionsTable
            ' Value and display member are the same column, so the selected value is the shown key
            ' text.
            Me.SearchByComboBox.ValueMember = DISPLAY_KEY_SearchType
            Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
            ' Index 0 makes the item code key the default search.
            Me.SearchByComboBox.SelectedIndex = 0

        End Sub

        ''' <summary>
        ''' Copies the clicked inventory row's quantity into _OriginalItemQuantity. The CellEdited
        ''' and AddEntry failure paths write this copy back to RemainingItemQuantity.
        ''' </summary>
        Private Sub ViewInventoryDataGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewInventoryDataGrid.Click
            If Not IsEmpty(ViewInventoryDataGrid.GetRow) Then
                _OriginalItemQuantity = CType(ViewInventoryDataGrid.GetRow.Cells.Item(COLUMN_KEY_Quantity).Value, Integer)
            End If
        End Sub

        ''' <summary>
        ''' When IsQuantityEntered reports a quantity for the current row, the edit needs
        ''' confirmation. Yes clears inventory quantities and order data and lets the edit go ahead.
        ''' No cancels it. Any other dialog result leaves e.Cancel as it was.
        ''' </summary>
        Private Sub ViewInventoryDataGrid_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles ViewInventoryDataGrid.EditingCell
            If IsQuantityEntered(ViewInventoryDataGrid.GetRow.RowIndex) Then
                Select Case MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Change Inventory Selection", "Are you sure you want to perform this action?", "You are attempting to transfer entries from a different location.", "Transfering from a different location may result in data loss.", "Please note that entering the quantity will irrevocably remove all the entries that were already entered for this item.")
                    Case DialogResult.Yes
                        ResetInventoryQuantity()
                        ResetOrderData()
                        e.Cancel = False
                    Case DialogResult.No
                        e.Cancel = True
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Only the quantity column is handled. Each failed check resets the row to the value
        ''' copied on click and sets hasError, so the entry is not updated. A second message can
        ''' follow the first, because the sum check below runs whatever the earlier checks found.
        ''' </summary>
        Private Sub ViewInventoryDataGrid_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles ViewInventoryDataGrid.CellEdited
            Select Case e.Column.Key
                'when the quantity cell is changed in the Select Inventory grid
                Case COLUMN_KEY_Quantity
                    Dim hasError As Boolean = False
                    ' The grid is bound to InventoryQuantity objects. Because the restore steps
                    ' write to RemainingItemQuantity, that property holds the value just typed.
                    Dim invQuantity As InventoryQuantity = ViewInventoryDataGrid.GetRow.DataRow
                    Dim availableSelectQuantity As Integer = invQuantity.RemainingItemQuantity
                    Dim itemsQuantity As Integer
                    Dim cartonQuantity As Integer
                    Dim ratio As Integer

                    ' A zero or negative entry skips every check, and no entry is edited.
                    If availableSelectQuantity > 0 Then
                        itemsQuantity = invQuantity.ItemsQuantity
                        cartonQuantity = invQuantity.CartonQuantity
                        ratio = invQuantity.RatioValue

                        'Test for the items quantity being bigger than the available select quantity
                        If availableSelectQuantity - Me._OriginalItemQuantity > (itemsQuantity - invQuantity.AllocatedItemQuantity) Then
                            ' The outer test compares the increase over the old value with the
                            ' unallocated items. Example: 100 items, 70 allocated (30 free), old
                            ' 10, typed 50. The increase is 40, which is more than 30, and 50 >=
                            ' 10, so the message shows and the value goes back to 10. A decrease
                            ' fails this inner test and passes with no error.
                            If availableSelectQuantity >= Me._OriginalItemQuantity Then
                                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Add Item Entries", "There are no available items", "All the items in the inventory have already been allocated.")
                                invQuantity.RemainingItemQuantity = Me._OriginalItemQuantity
                                ViewInventoryDataGrid.Refresh()
                                hasError = True
                            End If
                            'Test for the remains are bigger than allocation and for Repacks do not proceed
                        ElseIf availableSelectQuantity > (itemsQuantity - invQuantity.AllocatedItemQuantity) And Me._WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
                            ' Repackage orders also compare the typed total, not just the
                            ' increase, with the free items. With 30 free, raising 20 to 40 passes
                            ' the first test (an increase of 20 is not more than 30) but is
                            ' rejected here.
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Add Item Entries", "There are no available items", "All the items in the inventory have already been allocated.")
                            invQuantity.RemainingItemQuantity = Me._OriginalItemQuantity
                            ViewInventoryDataGrid.Refresh()
                            hasError = True
                            'Test for request that is not accomplish with the ratio value
                        ElseIf availableSelectQuantity Mod ratio <> 0 Then
                            ' The quantity must be a whole multiple of RatioValue. For example, 25
                            ' with a ratio of 12 leaves 1 and is reset.
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "The item quantity and the ratio are inconsistent", "The item quantity must be a multiple of the ratio.")
                            invQuantity.RemainingItemQuantity = Me._OriginalItemQuantity
                            ViewInventoryDataGrid.Refresh()
                            hasError = True
                        End If

                        'Test if the available is bigger than the remaining amount to proceed for entry allocation
                        Dim allocatedItemQuantity As Integer = 0
                        ' Adds up the expected item counts of the transfer entries, whatever the
                        ' order type.
                        For Each woEntry As WorkOrderEntryEntity In Me._WorkOrderItem.InTransferOrderEntries
                            allocatedItemQuantity = CInt(allocatedItemQuantity + woEntry.ExpectedItemQuantity)
                        Next
                        ' Rejects a total smaller than what existing entries already expect. For
                        ' example, entries of 30 and 20 expect 50, so typing 40 is reset.
                        If allocatedItemQuantity > 0 And allocatedItemQuantity > availableSelectQuantity Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Add Item Entries", "There are no available items", "The total transferred item quantity exceeds the sum of the transferred entries.")
                            invQuantity.RemainingItemQuantity = Me._OriginalItemQuantity
                            ViewInventoryDataGrid.Refresh()
                            hasError = True
                        End If

                        ' InventoryErrors is called for its effect, and its result isn't used
                        ' here. Refetch reloads the grid rows from the data source.
                        If invQuantity.HasErrors Then
                            Me.InventoryErrors()
                            ViewInventoryDataGrid.Refetch()
                        End If

                        ' Only an accepted value reaches the entry update and the allocation
                        ' recompute.
                        If Not hasError Then
                            EditEntryFromInventoryQuantity(invQuantity)
                            CalculateAllocation()
                        End If
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Keeps an edited entry's package and item counts consistent through its ratio. When
        ''' InventoryErrors reports a problem, the handler restores the values copied on click
        ''' instead.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles DataGridWorkOrdEntries.CellEdited
            Dim expectedItemCount As Integer = 0
            Dim actualItemCount As Integer = 0
            Dim woEntry As WorkOrderEntryEntity = DataGridWorkOrdEntries.GetRow.DataRow

            ' The restore applies only when the edit began in this grid, which
            ' DataGridWorkOrdEntries_EditingCell marks with _EditFromEntries.
            If Me.InventoryErrors Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "There are not enough available items", "The requested item quantity exceeds the available quantity", "Please examine the highlighted rows and correct the discrepancy.")
                If Me._EditFromEntries Then
                    ' Item counts are Decimal on the entry, so the Integer copies are converted
                    ' back.
                    woEntry.ExpectedItemQuantity = CDec(Me._OriginalExpectedItemQuantity)
                    woEntry.ActualItemQuantity = CDec(Me._OriginalActualItemQuantity)
                    woEntry.ExpectedQuantity = Me._OriginalExpectedPackageQuantity
                    woEntry.ActualQuantity = Me._OriginalActualPackageQuantity
                    DataGridWorkOrdEntries.Refetch()

                End If
            Else
                If woEntry.HasErrors Then
                    ' An empty result from TestPostWorkOrderEntry(False) means the entry no longer
                    ' fails its checks, so the error flag is cleared.
                    If IsEmpty(woEntry.TestPostWorkOrderEntry(False)) Then
                        woEntry.HasErrors = False
                    End If
                End If

                ' A ratio of zero or less exits before the divisions below and skips
                ' CalculateAllocation.
                If woEntry.Ratio > 0 Then
                    Select Case e.Column.Key
                        ' Ratio changes are applied in DataGridWorkOrdEntries_DropDownHide, so
                        ' nothing is synced here.
                        Case COLUMN_KEY_Ratio

                        Case COLUMN_KEY_ExpectedQuantity
                            ' The expected package count is copied to actual, and actual items
                            ' become packages times ratio: 3 cartons at 12 gives 36. The expected
                            ' item count is not changed on this path.
                            woEntry.ActualQuantity = woEntry.ExpectedQuantity
                            woEntry.ActualItemQuantity = woEntry.ExpectedQuantity * woEntry.Ratio

                        Case COLUMN_KEY_ActualQuantity
                            woEntry.ExpectedQuantity = woEntry.ActualQuantity
                            woEntry.ExpectedItemQuantity = woEntry.ActualQuantity * woEntry.Ratio

                        Case COLUMN_KEY_ExpectedItemQuantity
                            ' CType to Integer rounds to the nearest integer, with halves going to
                            ' the even number. So 30/12 = 2.5 gives 2 and 18/12 = 1.5 gives 2.
                            woEntry.ActualQuantity = CType(woEntry.ExpectedItemQuantity / woEntry.Ratio, Integer)
                            woEntry.ActualItemQuantity = woEntry.ExpectedItemQuantity

                        Case COLUMN_KEY_ActualItemQuantity
                            woEntry.ExpectedQuantity = CType(woEntry.ActualItemQuantity / woEntry.Ratio, Integer)
                            woEntry.ExpectedItemQuantity = woEntry.ActualItemQuantity

                    End Select
                    ' Flags the entry as changed after the counts are synced.
                    woEntry.MarkModified(True)
                Else
                    Exit Sub
                End If
            End If
            ' Runs after both the restore path and the sync path.
            CalculateAllocation()
        End Sub

        ''' <summary>
        ''' Sets _EditFromEntries so later failure paths restore entry values rather than the
        ''' inventory quantity.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles DataGridWorkOrdEntries.EditingCell
            Me._EditFromEntries = True
            Dim woEntry As WorkOrderEntryEntity = DataGridWorkOrdEntries.GetRow.DataRow
            Select Case e.Column.Key
                Case COLUMN_KEY_LocationPath  '"location path"

                    'create a new location pane to pick the location
                    Dim locationPane As WorkOrderLocationPane = GenericPane.CreatePane( _
                        "Obtavo.Windows.Forms.Panes.WorkOrderLocationPane", Me)
                    ' Picks a location in a modal pane. Only OK changes the entry's location and
                    ' the displayed path.
                    Dim result As DialogResult = OpenModalPane(locationPane)
                    If result = DialogResult.OK Then
                        woEntry.Location = locationPane.EntryLocation
                        DataGridWorkOrdEntries.SetValue( _
                            Me.COLUMN_KEY_LocationPath, _
                            locationPane.EntryLocation.LocationPath)
                        ' Moves the current column away from the location cell after the path is
                        ' written.
                        DataGridWorkOrdEntries.Col = -1
                    End If
            End Select

            If woEntry.HasErrors Then
                ' Trim makes a result with only whitespace count as passing.
                If IsEmpty(woEntry.TestPostWorkOrderEntry(False).Trim) Then
                    woEntry.HasErrors = False
                End If
            End If

            Me.SetCellFormatStyle()
        End Sub

        ''' <summary>
        ''' Double-click goes through the Edit button, which only marks the pane modified.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.DoubleClick
            Me.EditEntryButton.PerformClick()
        End Sub

        ''' <summary>
        ''' Applies a choice made in a dropdown cell: post type, ratio, condition or ETA. The
        ''' handler writes the resulting carton and package counts back to the entry.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles DataGridWorkOrdEntries.DropDownHide
            If e.ValueSelected AndAlso Not IsEmpty(e.Column.DropDown) Then
                Dim row As GridEXRow = e.Column.DropDown.GetRow
                If Not IsEmpty(row) Then
                    Dim woEntry As WorkOrderEntryEntity = DataGridWorkOrdEntries.GetRow.DataRow
                    ' A picked RatioEntity becomes the new carton. For other columns the entry's
                    ' current carton is kept, so the assignments at the end leave it unchanged
                    ' unless the condition path replaced it.
                    Dim ratio As RatioEntity
                    If TypeOf row.DataRow Is RatioEntity Then
                        ratio = CType(row.DataRow, RatioEntity)
                    Else
                        ratio = woEntry.MasterCarton
                    End If

                    ' Starting counts are written back unchanged for the post type and ETA
                    ' columns.
                    Dim expectedQuantity As Integer = woEntry.ExpectedQuantity
                    Dim actualQuantity As Integer = woEntry.ActualQuantity
                    Dim actualItemQuantity As Integer = CInt(woEntry.ActualItemQuantity)

                    Select Case e.Column.Key
                        Case COLUMN_KEY_PostType
                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_PostType, row.Cells(0).Value)
                            Dim postType As WorkOrderEntryPostType = row.DataRow
                            ' The cell shows any chosen post type, but the entry takes it only
                            ' when it is not POST_TYPE_Posted.
                            If postType.Id <> POST_TYPE_Posted Then
                                woEntry.PostType = postType
                            End If

                        Case COLUMN_KEY_Ratio
                            'Janus does not support multi column combo's in their data grid.
                            'In order to get around this the value is made into a text cell (see WorkOrderOverviewPane)
                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Ratio, row.Cells(0).Value)
                            ' Choosing a ratio for a loose entry turns it complete. The handler
                            ' then runs SetLooseRatio with _WasLooseBeforeChange cleared and
                            ' rereads MasterCarton, replacing the picked ratio. The flag is set
                            ' only after that call.
                            If woEntry.ConditionTypeName = "Loose" Then
                                Dim conditionType As New WorkOrderEntryConditionType(CONDITION_TYPE_COMPLETE)
                                woEntry.ConditionType = conditionType
                                Me._WasLooseBeforeChange = False
                                Me.SetLooseRatio(CONDITION_TYPE_LOOSE)
                                ratio = woEntry.MasterCarton
                                Me._WasLooseBeforeChange = True
                            Else
                                Me._WasLooseBeforeChange = False
                            End If
                            ' Package counts are rebuilt from item counts, rounding to the nearest
                            ' integer. That rounding is why the step back below can be needed.
                            expectedQuantity = CType(woEntry.ExpectedItemQuantity / ratio.Ratio, Integer)
                            actualQuantity = CType(woEntry.ActualItemQuantity / ratio.Ratio, Integer)
                            ' Step back one carton when the rounded count times the new ratio
                            ' exceeds the item count. With 20 items,
                            ' 2 × 12 = 24 > 20, so both counts drop to 1. The actual count is
                            ' reduced in the same step whatever its own rounding was.
                            If (expectedQuantity * ratio.Ratio) > woEntry.ExpectedItemQuantity Then
                                expectedQuantity -= 1
                                actualQuantity -= 1
                            End If

                        Case COLUMN_KEY_Condition
                            DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Condition, row.Cells(0).Value)
                            Dim conditionType As WorkOrderEntryConditionType = row.DataRow
                            woEntry.ConditionType = conditionType
                            ' Picking the loose condition applies the loose ratio and rereads the
                            ' carton. Any other condition applies the complete ratio and keeps the
                            ' current carton.
                            If woEntry.ConditionTypeName = "Loose" Then
                                Me._WasLooseBeforeChange = True
                                Me.SetLooseRatio(CONDITION_TYPE_LOOSE)
                                ratio = woEntry.MasterCarton
                            Else
                                Me._WasLooseBeforeChange = False
                                Me.SetLooseRatio(CONDITION_TYPE_COMPLETE)
                            End If
                            ' Counts are read after SetLooseRatio, so changes it made to the entry
                            ' are kept.
                            expectedQuantity = woEntry.ExpectedQuantity
                            actualQuantity = woEntry.ActualQuantity

                        Case "ETA"
                            DataGridWorkOrdEntries.SetValue("ETA", row.Cells(0).Value)
                            ' Rows in the ETA dropdown carry the date itself as their data row.
                            Dim eta As Date = CDate(row.DataRow)
                            woEntry.ExpectedArrivalDate = eta

                    End Select

                    'this line is used to temporarily update the sum of the carton quantity(?)
                    Dim rowNo As Integer = DataGridWorkOrdEntries.Row
                    DataGridWorkOrdEntries.Row = rowNo

                    ' The carton is set before the package counts, which were computed against it.
                    woEntry.MasterCarton = ratio
                    woEntry.ExpectedQuantity = expectedQuantity
                    woEntry.ActualQuantity = actualQuantity
                End If
                ' Allocation and refresh run whenever a value was chosen, even if no dropdown row
                ' came back.
                Me.CalculateAllocation()
                Me.DataGridWorkOrdEntries.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Copies the clicked entry's four quantities. The failure paths in
        ''' DataGridWorkOrdEntries_CellEdited and AddEntry_Click restore them. They are stored as
        ''' Integer and converted back to Decimal on restore.
        ''' </summary>
        Private Sub DataGridWorkOrdEntries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.Click
            If Not IsEmpty(DataGridWorkOrdEntries.GetRow) Then
                Me._OriginalExpectedItemQuantity = CType(DataGridWorkOrdEntries.GetRow.Cells(Me.COLUMN_KEY_ExpectedItemQuantity).Value, Integer)
                Me._OriginalActualItemQuantity = CType(DataGridWorkOrdEntries.GetRow.Cells(Me.COLUMN_KEY_ActualItemQuantity).Value, Integer)
                Me._OriginalExpectedPackageQuantity = CType(DataGridWorkOrdEntries.GetRow.Cells(Me.COLUMN_KEY_ExpectedQuantity).Value, Integer)
                Me._OriginalActualPackageQuantity = CType(DataGridWorkOrdEntries.GetRow.Cells(Me.COLUMN_KEY_ActualQuantity).Value, Integer)
            End If
        End Sub

        ''' <summary>
        ''' Adds one entry covering the part of the selected inventory quantity that existing
        ''' entries do not yet expect.
        ''' </summary>
        Private Sub AddEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddEntryButton.Click
            Me._Added = True
            Dim woEntryCollection As WorkOrderEntryEntityCollection

            ' Repackage orders add to the posted repackage entries and rebuild the dropdowns.
            ' Other types add to the transfer entries.
            If _WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
                woEntryCollection = _WorkOrderItem.InPostedRepackageOrderEntries
                Me.CreateDropDowns(Me._WorkOrderItem)
            Else
                woEntryCollection = _WorkOrderItem.InTransferOrderEntries
            End If
            ' The pane is marked modified before any check, so an aborted add still counts as a
            ' change.
            IsModified = True

            For Each woEntry As WorkOrderEntryEntity In woEntryCollection
                ' Any existing entry with no positive expected quantity blocks the add.
                If woEntry.ExpectedQuantity <= 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "Every entry must have an expected quantity", "Please ensure every entry has an expected quantity before adding additional entries.")
                    Exit Sub
                End If
            Next 'wo

            Dim row As GridEXRow = Me.ViewInventoryDataGrid.GetRow
            If IsEmpty(row) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Unable To Add Entry", "please select your required Item Quantity first.")
                Exit Sub
            End If
            Dim availableSelectQuantity As InventoryQuantity = CType(row.DataRow, InventoryQuantity)

            ' On an inventory error the handler restores values instead of adding.
            ' _EditFromEntries decides which grid's values are put back.
            If InventoryErrors() Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Quantity Mismatch", "There are not enough available items", "The requested item quantity exceeds the available quantity", "Please examine the highlighted rows and correct the discrepancy.")
                If Not Me._EditFromEntries Then
                    'bring back the original values
                    availableSelectQuantity.RemainingItemQuantity = Me._OriginalItemQuantity
                    Me.ViewInventoryDataGrid.Refresh()
                Else
                    Dim woEntry As WorkOrderEntryEntity = DataGridWorkOrdEntries.GetRow.DataRow
                    woEntry.ExpectedItemQuantity = CDec(Me._OriginalExpectedItemQuantity)
                    woEntry.ActualItemQuantity = CDec(Me._OriginalActualItemQuantity)
                    woEntry.ExpectedQuantity = Me._OriginalExpectedPackageQuantity
                    woEntry.ActualQuantity = Me._OriginalActualPackageQuantity
                    Me.DataGridWorkOrdEntries.Refresh()
                End If
            Else

                ' Remaining = selected quantity minus the expected items already in the
                ' collection. For example, 100 selected with entries expecting 60 leaves 40.
                Dim remainingSelectQuantity As Integer = availableSelectQuantity.RemainingItemQuantity
                Dim allocatedItemQuantity As Integer = 0
                For Each woEntry As WorkOrderEntryEntity In woEntryCollection
                    allocatedItemQuantity = CInt(allocatedItemQuantity + woEntry.ExpectedItemQuantity)
                Next
                Dim remainingItemQuantity As Integer = remainingSelectQuantity - allocatedItemQuantity

                ' A new entry is made only for a record row with a positive selected quantity and
                ' a positive remainder.
                If Not row.DataRow Is Nothing AndAlso row.RowType = Janus.Windows.GridEX.RowType.Record And remainingSelectQuantity > 0 AndAlso remainingItemQuantity > 0 Then
                    Dim woEntry As WorkOrderEntryEntity = CreateEntryFromInventoryQuantity(availableSelectQuantity, WorkOrderEntryEntity.Direction.DirectionIn)
                    ' When the remainder does not divide by the default ratio, the carton becomes
                    ' the RatioEntity built from the item's RatioOneId. For example, 40 with a
                    ' ratio of 12 leaves 4, so the carton is swapped.
                    If remainingItemQuantity Mod woEntry.Ratio <> 0 Then
                        woEntry.MasterCarton = New RatioEntity(Me._WorkOrderItem.InventoryItem.RatioOneId)
                    End If
                    woEntry.ActualItemQuantity = remainingItemQuantity
                    woEntry.ExpectedItemQuantity = remainingItemQuantity
                    ' Package counts are items divided by the ratio, rounded to the nearest
                    ' integer: 36 items at 12 gives 3.
                    woEntry.ActualQuantity = CType(remainingItemQuantity / woEntry.Ratio, Integer)
                    woEntry.ExpectedQuantity = CType(remainingItemQuantity / woEntry.Ratio, Integer)
                    ' Non-repackage entries get a blank location, which is filled in through the
                    ' location path cell.
                    If Me._WorkOrderItem.WOType.Id <> WorkOrderType.OrderType.Repackage Then
                        Dim newLocation As New LocationEntity
                        woEntry.Location = newLocation
                    End If
                    woEntryCollection.Add(woEntry)
                    CalculateAllocation()
                End If

                If woEntryCollection.Count = 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Unable To Add Entry", "please select your required Item Quantity first.")
                End If
                ' Clearing the data source before setting the same collection again makes the grid
                ' rebind and show the added entry.
                Me.DataGridWorkOrdEntries.DataSource = Nothing
                Me.DataGridWorkOrdEntries.DataSource = woEntryCollection
                Me.DataGridWorkOrdEntries.Refresh()
                DataGridWorkOrdEntries.Focus()
                Me.SetButtones()

            End If

            Me.SetCellFormatStyle()
        End Sub

        Private Sub ShowMessageNoEntrySelected()
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "No Entry Selected", "Please select an entry from the list")
        End Sub

        ''' <summary>
        ''' Editing happens in the grid cells, so this button only marks the pane modified.
        ''' </summary>
        Private Sub EditEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditEntryButton.Click
            IsModified = True
        End Sub

        ''' <summary>
        ''' Deletes the selected entry after a Yes confirmation, then recalculates allocation and
        ''' refreshes both grids.
        ''' </summary>
        Private Sub RemoveEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveEntryButton.Click
            Me._Added = False
            IsModified = True

            Dim woEntry As GenericEntity
            Dim woEntryCollection As WorkOrderEntryEntityCollection = Nothing

            ' Order type ids 3 and 4 are matched by number. Any other id leaves the collection
            ' Nothing, so nothing is removed, but the refreshes still run.
            Select Case Me._WorkOrderItem.WOType.Id
                Case 3
                    woEntryCollection = Me._WorkOrderItem.InTransferOrderEntries
                Case 4
                    woEntryCollection = Me._WorkOrderItem.InPostedRepackageOrderEntries
            End Select

            ' A missing row or a RowIndex of -1 means nothing is selected.
            If IsEmpty(DataGridWorkOrdEntries.GetRow) OrElse DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then
                ShowMessageNoEntrySelected()
                Return
            End If

            'called when a remove button is pressed
            'confirms the deletion of the entry
            Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, _
            TaskBroadcaster.MessageType.Warning, _
            MessageBoxButtons.YesNo, _
            MessageBoxDefaultButton.Button1, _
            MessageBoxDefaultButton.Button2, _
            False, _
            0, _
            "Remove Entry", _
            "Are you sure you want to perform this action?", _
            "This action cannot be undone.")

            ' Only Yes goes on to delete.
            If result = DialogResult.Cancel Or result = DialogResult.No Then
                Exit Sub
            End If

            woEntry = DataGridWorkOrdEntries.GetRow.DataRow
            If Not woEntryCollection Is Nothing Then
                ' The entry is removed from the collection by its Id.
                woEntryCollection.Remove(woEntry.Id)
            End If

            ' Allocation is recomputed and both grids refreshed, so the inventory grid reflects
            ' the removed quantities.
            Me.CalculateAllocation()
            Me.DataGridWorkOrdEntries.Refresh()
            ViewInventoryDataGrid.Refresh()
            DataGridWorkOrdEntries.Focus()

            Me.SetButtones()
        End Sub

        ''' <summary>
        ''' When an order item exists, checking this button makes the combo display names. Whether
        ''' the button was checked or unchecked, the combo text is then set to the item's name, or
        ''' to EMPTYCOMBO_TEXT for a new item.
        ''' </summary>
        Private Sub ItemCodeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Obtavo.Common.Basic.IsEmpty(Me._WorkOrderItem) Then
                If CType(sender, UIRadioButton).Checked Then
                    Me.ItemsMultiColumnCombo.DisplayMember = "Name"

                End If
                If Not Me._WorkOrderItem.InventoryItem.IsNew Then
                    Me.ItemsMultiColumnCombo.Text = Me._WorkOrderItem.InventoryItem.Name
                Else
                    Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
                End If

            End If
        End Sub

    End Class
End Namespace
