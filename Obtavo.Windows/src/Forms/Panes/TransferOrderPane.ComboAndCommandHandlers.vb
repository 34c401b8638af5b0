' Handles item selection and command-bar actions for a pane that builds transfer or repackage
' orders. Picking an item in the items combo resets the order and loads that item's inventory
' quantities. It then writes the quantities of already entered out-transfer entries back into them
' and rebuilds the dropdowns and inventory grid. The selection is kept in _SavedItemValue so that
' a declined switch can restore it. The search-key combo and the two radio handlers only change
' which column the items combo shows and sorts by. Save and close commits the data, adds the item
' to the parent's unposted list in transfer mode, then ends the modal dialog or closes the pane.
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Common.ReportUtility
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
Partial Public Class TransferOrderPane
    Inherits GenericPane

#Region " Controls "
#End Region

#Region " Private Fields "
    ' Item info

    ' Search key
#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' Nothing happens while _WorkOrderItem is empty. The display column changes only when this
    ''' button becomes checked, but the text is rewritten on both checking and unchecking: the
    ''' item's UPC number, or EMPTYCOMBO_TEXT when the inventory item is new.
    ''' </summary>
    Private Sub UPCNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Basic.IsEmpty(_WorkOrderItem) Then
            If CType(sender, Janus.Windows.EditControls.UIRadioButton).Checked Then
                ItemsMultiColumnCombo.DisplayMember = "UpcNumber"
            End If

            'Update combo box.
            If Not _WorkOrderItem.InventoryItem.IsNew Then
                ItemsMultiColumnCombo.Text = _WorkOrderItem.InventoryItem.UpcNumber
            Else
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the UPC handler, using the Counter column and CounterText. Because the text
    ''' update runs on uncheck too, the text left showing depends on which radio handler runs last.
    ''' </summary>
    Private Sub ItemNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Basic.IsEmpty(_WorkOrderItem) Then
            If CType(sender, Janus.Windows.EditControls.UIRadioButton).Checked Then
                ItemsMultiColumnCombo.DisplayMember = "Counter"
            End If

            'Update combo box.
            If Not _WorkOrderItem.InventoryItem.IsNew Then
                ItemsMultiColumnCombo.Text = _WorkOrderItem.InventoryItem.CounterText
            Else
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If
    End Sub
    Private Sub QuickRatioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickRatioButton.Click
        AddQuickRatio()
    End Sub
    ''' <summary>
    ''' Focus moves to the inventory grid's first row only when the grid has rows.
    ''' ComboFocusTimer_Tick later focuses the grid again and sets column 1, then stops the timer so
    ''' it fires once.
    ''' </summary>
    Private Sub ItemsMultiColumnCombo_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ComboDropDownHideEventArgs) Handles ItemsMultiColumnCombo.DropDownHide
        If ViewInventoryDataGrid.RowCount > 0 Then
            ViewInventoryDataGrid.Focus()
            ViewInventoryDataGrid.MoveFirst()
            ComboFocusTimer.Start()
        End If

    End Sub

    ''' <summary>
    ''' IsModified is set before the confirmation, so it stays True even when the user declines the
    ''' switch.
    ''' </summary>
    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        ' Set Changed Property to TRUE.
        IsModified = True
        Dim proceed As Boolean = True
        If DataGridWorkOrdEntries.RowCount > 0 Then
            ' The confirmation appears only when entries already exist. Yes discards the unposted
            ' entries and continues, and No restores the saved selection and skips the reload.
            Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Confirmation, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Select Item", "Are you sure you want to perform this action?", "Switching items may result in data loss.", "Please note that selecting an item will irrevocably remove all the entries that were already entered for this item.", "This action cannot be undone.")
            Select Case result
                Case DialogResult.Yes
                    proceed = True
                    _WorkOrderItem.UnPostedEntries.Clear()
                    DataGridWorkOrdEntries.Refresh()
                Case DialogResult.No
                    proceed = False
                    ItemsMultiColumnCombo.SelectedItem = _SavedItemValue
                    ItemsMultiColumnCombo.SelectedObject = ItemsMultiColumnCombo.SelectedItem
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        ' The reload needs proceed and a current dropdown row with an index of 0 or more.
        If proceed And Not Basic.IsEmpty(ItemsMultiColumnCombo.DropDownList.GetRow()) Then
            If ItemsMultiColumnCombo.DropDownList.GetRow().RowIndex >= 0 Then
                Dim selectedItem As ItemEntity = CType(ItemsMultiColumnCombo.SelectedObject, ItemEntity)
                Dim changedItem As Boolean = False
                If Not Basic.IsEmpty(selectedItem) Then
                    ' ResetOrderData clears the earlier order state first. The item is then looked
                    ' up again in _Owner.Items by Id, so the work order holds the object from the
                    ' owner's collection.
                    ResetOrderData()
                    selectedItem = CType(_Owner.Items.FindObject(selectedItem.Id), ItemEntity)
                    _WorkOrderItem.InventoryItem = selectedItem
                    _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(selectedItem)
                    ' Each inventory quantity is asked for its allocation against this work order
                    ' item's Id.
                    For Each iq As InventoryQuantity In _InventoryQuantities
                        iq.GetAllocatedQuantity(_WorkOrderItem.Id)
                    Next
                    ' InventoryContainsEntry gives the matching inventory index, or a negative
                    ' value when none matches. A matching row's RemainingItemQuantity becomes the
                    ' entry's ActualItemQuantity rounded by Convert.ToInt32. For example, 12.6
                    ' becomes 13, and 12.5 becomes 12 because halves round to even.
                    For Each woe As WorkOrderEntryEntity In _WorkOrderItem.OutTransferOrderEntries
                        Dim index As Integer = InventoryContainsEntry(woe)
                        If index >= 0 Then
                            CType(_InventoryQuantities(index), InventoryQuantity).RemainingItemQuantity = Convert.ToInt32(woe.ActualItemQuantity)

                        End If
                    Next
                    ' Dropdowns are built before the inventory grid is bound and the buttons are
                    ' updated.
                    CreateDropDowns(_WorkOrderItem)
                    BindInventoryDataSource()
                    SetButtones()
                    ' The selection is saved only after a successful reload, so a later No answer
                    ' restores this item.
                    _SavedItemIndex = ItemsMultiColumnCombo.SelectedIndex
                    _SavedItemValue = ItemsMultiColumnCombo.SelectedObject
                    ' Unbinding the entries grid empties it for the newly chosen item.
                    DataGridWorkOrdEntries.DataSource = Nothing
                    DataGridWorkOrdEntries.Refresh()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each known key sets the display column and the sort column, and shows EMPTYCOMBO_TEXT when
    ''' nothing is selected. Any other key leaves the combo unchanged. The item-number key uses
    ''' separate constants for the display member and the sort column.
    ''' </summary>
    Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
        Dim keyValue As String = Basic.AsString(SearchByComboBox.Value)
        If keyValue = SEARCH_KEY_ItemCode Then
            ItemsMultiColumnCombo.DisplayMember = "Name"
            ItemsMultiColumnCombo.SortBy("Name")
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If

        ElseIf keyValue = SEARCH_KEY_UPCNo Then
            ItemsMultiColumnCombo.DisplayMember = "UpcNumber"
            ItemsMultiColumnCombo.SortBy("UpcNumber")
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        ElseIf keyValue = SEARCH_KEY_ItemNo Then
            ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemNo
            ItemsMultiColumnCombo.SortBy(DROPDOWN_COLUMN_KEY_ItemNo)
            If ItemsMultiColumnCombo.SelectedIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If
    End Sub
    Private Sub WorkOrderOutUiCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarWorkOrderOut.CommandClick
        Select Case e.Command.Key
            ' The save-and-close steps run only when SaveData returns True; otherwise the pane
            ' stays open as it is.
            Case COMMAND_Save_and_Close
                If SaveData() Then
                    Dim tempOwner As OwnerEntity = Me._Owner
                    Dim roww = DataGridWorkOrdEntries.GetRow
                    ' With a record row current, the grid switches its column between 1 and 2,
                    ' moves to row 0, then sets Col to -1 so no column is current.
                    If Not Basic.IsEmpty(roww) AndAlso roww.RowType = RowType.Record Then
                        If Me.DataGridWorkOrdEntries.Col = 1 Then
                            Me.DataGridWorkOrdEntries.Col = 2
                        Else
                            Me.DataGridWorkOrdEntries.Col = 1
                        End If
                        Me.DataGridWorkOrdEntries.MoveTo(0)
                        Me.DataGridWorkOrdEntries.Col = -1
                    End If
                    If _PaneState = PaneState.Transfer Then
                        ' The parent list is checked by the item's Id, while the item itself is
                        ' added, so the item is never added twice. Repackage mode skips this step.
                        If Not _ParentUnPostedTransferOrderItems.Contains(_WorkOrderItem.Id) Then
                            _ParentUnPostedTransferOrderItems.Add(_WorkOrderItem)
                        End If
                    End If

                    ' In modal use the hosting TaskForm gets an OK result and closes. Otherwise a
                    ' new order opened from the tree first opens RepackageOrderViewPane for
                    ' _RepackageOrder, and then this pane closes.
                    If IsModal Then

                        ' If it is in modal state close and set Dialog Result to Ok.
                        Dim modalPaneForm As TaskForm = CType(Me.ParentForm, TaskForm)
                        modalPaneForm.SetModalResult(DialogResult.OK)
                        modalPaneForm.Close()
                    Else

                        If _NewOrderFromTree Then

                            OpenPane("Obtavo.Windows.Forms.Panes.RepackageOrderViewPane", Nothing, Nothing, False, _RepackageOrder)
                        End If
                        ClosePane(_RepackageOrder)
                    End If
                End If

            ' Closing without saving gives a Cancel result in modal use, or calls ClosePane(True)
            ' otherwise.
            Case COMMAND_Close

                ' If it is in modal state close and set Dialog Result to Cancel.
                If IsModal Then
                    Dim modalPaneForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    modalPaneForm.SetModalResult(DialogResult.Cancel)
                    modalPaneForm.Close()
                Else
                    ClosePane(True)
                End If

            ' Shows or hides the inventory grid's group-by box on each click.
            Case "CommandGroupByCurrentInventory"
                ViewInventoryDataGrid.GroupByBoxVisible = Not ViewInventoryDataGrid.GroupByBoxVisible

            Case "CommandGroupByWorkOrder"

            ' The modal and grid edit commands are kept exclusive. Each click swaps both check
            ' marks, so exactly one stays checked, and _EditMethod is True exactly when the modal
            ' command is checked.
            Case COMMAND_EditModal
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

            ' Both print commands pass a grid and a title to PrintGrid.
            Case "CommandPrintInventory"
                PrintGrid(ViewInventoryDataGrid, "Inventory")
            Case COMMAND_PendingWorkOrder
                PrintGrid(DataGridWorkOrdEntries, "Work Order")
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case "CommandAddQuickRatio"
                AddQuickRatio()
            Case COMMAND_Calculator
                MainAppForm.OpenWindowsCalculator()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping the timer here limits it to one tick per dropdown close.
    ''' </summary>
    Private Sub ComboFocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
        ViewInventoryDataGrid.Focus()
        ViewInventoryDataGrid.Col = 1
        ComboFocusTimer.Stop()
    End Sub

#End Region

#Region " Enums "
    ''' <summary>
    ''' Only Transfer changes what save-and-close does. Values start at 1, so a zero value matches
    ''' neither member.
    ''' </summary>
    Private Enum PaneState As Integer
        Transfer = 1
        Repackage = 2
    End Enum
#End Region

End Class
End Namespace
