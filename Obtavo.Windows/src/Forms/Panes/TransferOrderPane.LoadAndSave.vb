' Loads, refreshes, saves and closes the pane that edits a transfer or repackage work-order item.
' LoadPaneInternal takes the item from the load arguments or builds a new repackage order and
' item, then LoadTransfer or LoadRepackage sets captions and layout by order type.
' RefreshDataInternal reads the _WorkOrderItem set during loading: it binds the inbound entries to
' the entries grid and the owner's active inventory to the item combo. For an item whose inventory
' item already exists, it also locks the combo, prepares the outbound entry and binds the
' inventory grid and dropdowns. SaveDataInternal checks that entries exist and, for repackage
' orders, posts them, while ClosePaneInternal can reload the item and its saved entries. The
' methods share _WorkOrderItem, _OutEntry, _InTransferOrderEntries and _OriginalItemQuantity.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Windows.Forms.Panels.SharedPanels
Imports Obtavo.Windows.Forms.Panels
Namespace Forms.Panes
Partial Public Class TransferOrderPane

    Inherits GenericPane

#Region " Local members "

    'Constants

#End Region

#Region " Controls "

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns the inbound entry collection last captured by RefreshDataInternal or
    ''' SaveDataInternal: the transfer entries for a transfer item, the posted repackage entries for
    ''' a repackage item.
    ''' </summary>
    Public ReadOnly Property NewEntries() As WorkOrderEntryEntityCollection
        Get
            Return _InTransferOrderEntries
        End Get
    End Property

#End Region

#Region " GenericPane "

    ''' <summary>
    ''' loadArgs(0) is read without a length check, so at least one argument is required. A
    ''' WorkOrderItemEntity there means an existing item, with loadArgs(1) as its parent's unposted
    ''' transfer items; any other first argument starts a fresh repackage order.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = False
        _EditMethod = False
        Dim woType As WorkOrderType
        _Owner = AppUser.CurrentOwner

        ' Check the args
        If TypeOf (loadArgs(0)) Is WorkOrderItemEntity Then

            _WorkOrderItem = CType(loadArgs(0), WorkOrderItemEntity)
            _ParentUnPostedTransferOrderItems = CType(loadArgs(1), WorkOrderItemEntityCollection)
            ' loadArgs(2) is not read here; loadArgs(3) decides whether the inventory quantity,
            ' quantity list, repackage order and recalc flag in args 3 to 6 are taken.
            If loadArgs.Length > 3 Then
                If Not Common.Basic.IsEmpty(loadArgs(3)) Then
                    If TypeOf (loadArgs(3)) Is InventoryQuantity Then
                        _InventoryQuantity = CType(loadArgs(3), InventoryQuantity)
                        _ArgsInventoryQuantities = CType(loadArgs(4), ArrayList)
                        _RepackageOrder = CType(loadArgs(5), WorkOrderEntity)
                        _RecalcAllocated = CBool(loadArgs(6))
                    End If
                End If
            End If
        Else
            ' New order: a repackage order and a matching item are built with active status, the
            ' literal name "Name", the current user and the current time, and the item's parent
            ' list is the new order's unposted transfer items.
            woType = Obtavo.BusinessLogic.WorkOrderType.GetWorkOrderType(Obtavo.BusinessLogic.WorkOrderType.OrderType.Repackage)

            _WorkOrderItem = New WorkOrderItemEntity(_Owner, woType)
            _RepackageOrder = New WorkOrderEntity(_Owner, woType)
            _RepackageOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            _RepackageOrder.Name = "Name"
            _RepackageOrder.EnteredBy = AppUser.Id
            _RepackageOrder.CreationDate = DateTime.Now
            _RepackageOrder.CustomPostDate = DateTime.Now
            _WorkOrderItem.Name = "Name"
            _WorkOrderItem.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            _ParentUnPostedTransferOrderItems = _RepackageOrder.UnPostedTransferOrderItems
            _NewOrderFromTree = True

        End If

        ' Only Transfer and Repackage types get a layout; any other type leaves the default
        ' captions and _PaneState untouched.
        If _WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Transfer Then
            LoadTransfer()
        ElseIf _WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
            LoadRepackage()
        End If

    End Sub

    ''' <summary>
    ''' Passing True makes ClosePaneInternal call Load on the item and on its saved unposted entries
    ''' before the pane closes.
    ''' </summary>
    Public Overrides Function PerformClosePane() As Boolean
        Return Me.ClosePane(True)
    End Function

    ''' <summary>
    ''' No args or a string first arg give the bare key, while a work-order item appends its
    ''' UpdateId, so UpdateId 42 gives "EDIT_TRANSFERORDER_Item42". Any other first arg returns
    ''' Nothing.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim identifier As String = Nothing
        If Common.Basic.IsEmpty(loadArgs) OrElse TypeOf loadArgs(0) Is String Then
            identifier = "EDIT_TRANSFERORDER_Item"
        ElseIf TypeOf loadArgs(0) Is WorkOrderItemEntity Then
            identifier = "EDIT_TRANSFERORDER_Item" & CType(loadArgs(0), WorkOrderItemEntity).UpdateId.ToString
        End If
        Return identifier
    End Function

    ''' <summary>
    ''' Starts from True, so item types other than Transfer and Repackage pass with no checks. For a
    ''' transfer, the grid's row count decides; for a repackage, an empty entry list refuses the
    ''' save, otherwise DoPostRepackageOrder's result is returned.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        Dim Messages() As String
        Dim Save As Boolean = True
        If Me._WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Transfer Then

            If Not Common.Basic.IsEmpty(Me.ItemsMultiColumnCombo.SelectedItem) Then
                ' Only a different selection triggers Load, which reloads the existing
                ' InventoryItem object by the selected ID instead of swapping in the combo's
                ' entity.
                If Not Me._WorkOrderItem.InventoryItem.ID =
                    CType(Me.ItemsMultiColumnCombo.SelectedItem, ItemEntity).ID Then
                    Me._WorkOrderItem.InventoryItem.Load(CType(Me.ItemsMultiColumnCombo.SelectedItem, ItemEntity).ID)
                End If
            End If

            If Me.DataGridWorkOrdEntries.RowCount = 0 Then
                Messages = New String() {"The trensfer order cannot be saved because there are no entries to save.", "Please add at least one entry."}
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Ok, Nothing, Nothing, Nothing, False, 0, "Save trensfer Order", "The Trensfer order cannot be saved", Messages)
                Save = False
            End If

            ' Captured even when the save is refused, so NewEntries reflects the current
            ' collection either way.
            Me._InTransferOrderEntries = Me._WorkOrderItem.InTransferOrderEntries

        ElseIf Me._WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
            If Me._WorkOrderItem.InPostedRepackageOrderEntries Is Nothing OrElse _
                Me._WorkOrderItem.InPostedRepackageOrderEntries.Count = 0 Then
                Messages = New String() {"The repackage order cannot be posted because there are no entries to post.", "Please add at least one entry."}
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Ok, Nothing, Nothing, Nothing, False, 0, "Save repackage order", "The Repackage order cannot be posted", Messages)
                Save = False
            Else
                Save = Me.DoPostRepackageOrder()
                ' Set after posting whatever DoPostRepackageOrder returned.
                Me._InTransferOrderEntries = Me._WorkOrderItem.InPostedRepackageOrderEntries
            End If
        End If
        Return Save
    End Function

    ''' <summary>
    ''' The branch taken depends on whether the item's inventory item is new. A new one leaves the
    ''' combo editable and cleared. An existing one fills and locks the combo, finds the first
    ''' flagged entry, and prepares the outbound entry and inventory grid.
    ''' </summary>
    Protected Overrides Sub RefreshDataInternal(ByVal ParamArray args() As Object)

        Dim toItem As WorkOrderItemEntity
        Dim inPostedEntries As WorkOrderEntryEntityCollection
        Dim outUnpostedEntries As WorkOrderEntryEntityCollection

        toItem = Me._WorkOrderItem

        'Setting entries collections
        If toItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
            inPostedEntries = toItem.InPostedRepackageOrderEntries
            outUnpostedEntries = toItem.OutPostedRepackageOrderEntries
        Else
            inPostedEntries = toItem.InTransferOrderEntries
            outUnpostedEntries = toItem.OutTransferOrderEntries
        End If

        ' Keeps NewEntries pointing at the collection now shown in the grid.
        Me._InTransferOrderEntries = inPostedEntries

        'Datagrid
        Me.DataGridWorkOrdEntries.DataSource = inPostedEntries


        'MultiColumn Combo
        Me.RetrieveItemComboBoxDataSource()
        Me.BindItemComboBoxDataSource()
        Me.ItemsMultiColumnCombo.ValueMember = "Id"
        Me.ItemsMultiColumnCombo.DisplayMember = "Name"

        If toItem.InventoryItem.IsNew Then

            Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT

            If toItem.InventoryItem.IsNew Then
                Me.ItemsMultiColumnCombo.SelectedIndex = -1
            Else
                Me.ItemsMultiColumnCombo.SelectedItem = toItem.InventoryItem.ID
            End If

            Me.ItemsMultiColumnCombo.Select()
            SetButtones()
        Else
            ' The handler is detached while the combo is filled in code, so setting Text,
            ' SelectedItem and Value does not run ItemsMultiColumnCombo_ValueSelected; it is
            ' attached again right after.
            RemoveHandler ItemsMultiColumnCombo.ValueSelected, AddressOf ItemsMultiColumnCombo_ValueSelected

            Me.ItemsMultiColumnCombo.Text = toItem.InventoryItem.Name
            Me.ItemsMultiColumnCombo.SelectedItem = toItem.InventoryItem
            Me.ItemsMultiColumnCombo.SelectedObject = toItem.InventoryItem
            Me.ItemsMultiColumnCombo.Value = toItem.InventoryItem.ID
            Me.ItemsMultiColumnCombo.ReadOnly = True
            AddHandler ItemsMultiColumnCombo.ValueSelected, AddressOf ItemsMultiColumnCombo_ValueSelected

            'Find the first Bad Quantity
            If inPostedEntries.Count > 0 Then
                Dim searchColumn As GridEXColumn
                searchColumn = Me.DataGridWorkOrdEntries.GetRow(0).Cells(COLUMN_KEY_HasErrors).Column
                Me.DataGridWorkOrdEntries.Find(searchColumn, ConditionOperator.Equal, True, 0, 1)
            End If

            'Inventory Datagrid:
            If outUnpostedEntries.Count > 0 Then
                Me._OutEntry = outUnpostedEntries(0)
            Else
                Me._OutEntry = Me.CreateEntryFromInventoryQuantity(Me._InventoryQuantity, WorkOrderEntryEntity.Direction.DirectionOut)
            End If


            ' The outbound quantity at open time is kept so InventoryErrors checks only the change
            ' the user makes against free stock.
            Me._OriginalItemQuantity = CType(Me._OutEntry.ExpectedItemQuantity, Integer)
            ' Adding only when missing keeps a reused entry from appearing twice in the outbound
            ' collection.
            If Not outUnpostedEntries.Contains(Me._OutEntry) Then
                outUnpostedEntries.Add(Me._OutEntry)
            End If

            Me.RetreiveInventoryDataSource()
            BindInventoryDataSource()

            ' When a quantity list came with the load arguments, the grid entry is not initialised
            ' here.
            If Me._ArgsInventoryQuantities Is Nothing Then
                Me.InitInventoryGridEntry()
            End If


            Me.CreateDropDowns(toItem)

            Me.SetButtones()

        End If

        ' Cell styles are applied only when the entries grid has rows.
        If Me.DataGridWorkOrdEntries.RowCount > 0 Then
            SetCellFormatStyle()
        End If

        ' Highlights flagged rows in both grids, then builds the search options.
        Me.SetErrorCondition()
        Me.CreateSearchOptions()

        Me.ItemsMultiColumnCombo.Focus()

    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Transfer layout: relabels the two group boxes and the ETA column, and records the transfer
    ''' pane state.
    ''' </summary>
    Private Sub LoadTransfer()
        Me.Title = "Transfer Order"
        Me.TOGroupBox.Text = "2. Transferred from"
        Me.AddEditEntriesGroupBox.Text = "3. Transferred to"
        Me.DataGridWorkOrdEntries.RootTable.Columns("ETA").Caption = "Transfer Date"
        Me._PaneState = PaneState.Transfer
        Me.ItemsMultiColumnCombo.SelectAll()
    End Sub

    ''' <summary>
    ''' In a modal pane the item is fixed: the combo is disabled and its required and list checks
    ''' are removed, so saving needs no selection. The groups are stacked at the top and the pane is
    ''' resized by +12 width and -50 height. The inventory grid uses white selection colours and no
    ''' filter. The item name is appended to the title when an item is set.
    ''' </summary>
    Private Sub LoadRepackage()
        Me.DataGridWorkOrdEntries.RootTable.ColumnSets("ColumnSet_Transfer_Repackage").ColumnCount = 8
        Me.ViewInventoryDataGrid.RootTable.Columns(COLUMN_KEY_Quantity).Caption = "Repackage Item Quantity:"
        If Me.IsModal Then
            Me.UiGroupBox2.Visible = False
            Me.ItemsMultiColumnCombo.Enabled = False
            MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
            MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
            Me.TOGroupBox.Dock = DockStyle.Top
            Me.TOGroupBox.Size = New Size(Me.TOGroupBox.Width, 220)
            Me.AddEditEntriesGroupBox.Dock = DockStyle.Top
            Me.Title = "Repackage Order"
            If Not Common.Basic.IsNull(_WorkOrderItem) AndAlso Not Common.Basic.IsNull(_WorkOrderItem.InventoryItem) Then
                Me.Title &= " - " & _WorkOrderItem.InventoryItem.Name
            End If
            Me.TOGroupBox.Text = "1. Previous Package Configuration"
            Me.AddEditEntriesGroupBox.Text = "2. New Package Configuration"
            Me.Width = Me.Width + 12
            Me.Height = Me.Height - 50
            Me.DataGridWorkOrdEntries.RootTable.Columns("ETA").Caption = "Repackage Date"
            Me.ViewInventoryDataGrid.FilterMode = FilterMode.None
            Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = Color.White
            Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = Color.White
            Me.ViewInventoryDataGrid.RowFormatStyle.BackColor = Color.White
            ViewInventoryDataGrid.RootTable.Columns(0).CellStyle.ForeColor = Color.DarkRed
            ViewInventoryDataGrid.RootTable.Columns(0).CellStyle.BackColor = Color.Lavender

        Else
            ' A non-modal pane only gets the repackage title and group captions numbered from 2.
            Me.Title = "Repackage Order"
            Me.TOGroupBox.Text = "2. Previous Package Configuration"
            Me.AddEditEntriesGroupBox.Text = "3. New Package Configorations"
        End If

        ' Set in both branches so later code sees the repackage state whether or not the pane is
        ' modal.
        Me._PaneState = PaneState.Repackage

    End Sub

    ''' <summary>
    ''' Only a Boolean True first argument triggers reloading; other or missing args skip it, and
    ''' the method returns True in every case, so closing always proceeds.
    ''' </summary>
    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

        Dim entry As WorkOrderEntryEntity

        If args.Length > 0 Then
            If TypeOf args(0) Is Boolean AndAlso CBool(args(0)) Then
                ' Only a saved item with a positive ID is reloaded; for an unsaved item, reloading
                ' is skipped.
                If Me._WorkOrderItem.ID > 0 Then Me._WorkOrderItem.Load(Me._WorkOrderItem.ID, True)
                For Each entry In Me._WorkOrderItem.UnPostedEntries
                    ' Entries with an ID of zero or less have never been stored, so they and their
                    ' locations are left as they are.
                    If entry.ID > 0 Then
                        entry.Load(entry.ID, True)
                        If Not Common.Basic.IsEmpty(entry.Location) Then entry.Location.Load(entry.Location.ID, True)
                    End If

                Next

            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rows with a positive allocation give back their remaining items: e.g. remaining 24 with
    ''' ratio 12 takes 24 off allocated items and 2 off allocated cartons. The subtraction must come
    ''' before remaining is zeroed, since it reads that value. Every row is then cleared and
    ''' unselected, and the grid redrawn.
    ''' </summary>
    Private Sub ResetInventoryQuantity()

        Dim invQty As InventoryQuantity

        'Reset all inventory quantity values
        For Each invQty In _InventoryQuantities
            If invQty.AllocatedItemQuantity > 0 Then
                invQty.AllocatedItemQuantity -= invQty.RemainingItemQuantity
                invQty.AlocatedCartonQuantity -= invQty.RemainingItemQuantity / invQty.Ratio.Ratio
            End If
            invQty.RemainingItemQuantity = 0
            invQty.RemainingPackageQuantity = 0
            invQty.DisplaySelected = False
        Next

        ViewInventoryDataGrid.Refresh()

    End Sub

    ''' <summary>
    ''' The collections are chosen by order type, like in RefreshDataInternal. After the outbound
    ''' entry is removed, both collections are emptied and _OutEntry is set to Nothing, so the next
    ''' refresh picks or builds a new outbound entry.
    ''' </summary>
    Private Sub ResetOrderData()

        Dim toEntries As WorkOrderEntryEntityCollection
        Dim inEntries As WorkOrderEntryEntityCollection

        'Get the collections
        If Me._WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
            toEntries = Me._WorkOrderItem.OutPostedRepackageOrderEntries
            inEntries = Me._WorkOrderItem.InPostedRepackageOrderEntries
        Else
            toEntries = Me._WorkOrderItem.OutTransferOrderEntries
            inEntries = Me._WorkOrderItem.InTransferOrderEntries
        End If

        If Not Common.Basic.IsEmpty(Me._OutEntry) AndAlso
             toEntries.Contains(Me._OutEntry) Then
            toEntries.Remove(Me._OutEntry)
        End If

        Me._OutEntry = Nothing

        'Delete the objects from the collections
        toEntries.Clear()
        inEntries.Clear()

    End Sub

    ''' <summary>
    ''' Returns True at the first grid row other than the one at index whose remaining item quantity
    ''' is above zero. If only row 2 has a quantity and index is 2, it returns False.
    ''' </summary>
    Private Function IsQuantityEntered(ByVal index As Integer) As Boolean
        Dim invQty As InventoryQuantity
        Dim row As GridEXRow
        Dim bool As Boolean = False
        For Each row In Me.ViewInventoryDataGrid.GetRows
            invQty = CType(row.DataRow, InventoryQuantity)
            If invQty.RemainingItemQuantity > 0 And row.RowIndex <> index Then
                bool = True
                Exit For
            End If
        Next
        Return bool
    End Function


    ''' <summary>
    ''' Clears and rebinds the entries grid's three dropdowns: the item's master carton ratios, the
    ''' post types for display and the condition types.
    ''' </summary>
    Private Sub CreateDropDowns(ByVal woItem As WorkOrderItemEntity)
        Dim config As ConfigurationEntity
        Dim configs As ConfigurationEntityCollection
        Dim updatedConfigs As ConfigurationEntityCollection

        'setting the value lists for editing
        Me.DataGridWorkOrdEntries.DropDowns(0).DataBindings.Clear()
        Me.DataGridWorkOrdEntries.DropDowns(1).DataBindings.Clear()
        Me.DataGridWorkOrdEntries.DropDowns(2).DataBindings.Clear()

        Me.DataGridWorkOrdEntries.AllowDrop = False

        Me.DataGridWorkOrdEntries.DropDowns(0).SetDataBinding(woItem.InventoryItem.MasterCartonRatios, "")
        Me.DataGridWorkOrdEntries.DropDowns(1).SetDataBinding(WorkOrderEntryPostType.GetWorkOrderEntryPostTypesForDisplay(), "")
        Me.DataGridWorkOrdEntries.DropDowns(2).SetDataBinding(WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes(), "")


        If Not woItem.InventoryItem.IsNew Then
            'Check to see if he updated the item after creating the entry
            Dim item As ItemEntity = woItem.InventoryItem
            configs = item.Configurations
            updatedConfigs = New ConfigurationEntityCollection
            For Each config In configs
                If config.Description <> String.Empty Then
                    Dim newConfig As New ConfigurationEntity(config.ID, item)
                    updatedConfigs.Add(newConfig)
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' The blocks run in order, and later ones override earlier ones. Add follows whether the
    ''' inventory grid has rows. Remove, Edit and QuickRatio follow whether the entries grid has
    ''' rows. The quick-ratio command is set three times, so its final state depends only on the
    ''' entries grid.
    ''' </summary>
    Private Sub SetButtones()

        'If The is not any product
        If Me._WorkOrderItem.InventoryItem.IsNew Then
            Me.RemoveEntryButton.Enabled = False
            Me.EditEntryButton.Enabled = False
            Me.AddEntryButton.Enabled = True
            Me.QuickRatioButton.Enabled = False
            Me.UiCommandManager1.CommandBars("CommandBarWorkOrderOut").Commands("CommandAddQuickRatio").Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

        If Me.ViewInventoryDataGrid.RowCount > 0 Then
            Me.AddEntryButton.Enabled = True
            Me.UiCommandManager1.CommandBars("CommandBarWorkOrderOut").Commands("CommandAddQuickRatio").Enabled = Janus.Windows.UI.InheritableBoolean.True

        Else
            Me.AddEntryButton.Enabled = False
            Me.UiCommandManager1.CommandBars("CommandBarWorkOrderOut").Commands("CommandAddQuickRatio").Enabled = Janus.Windows.UI.InheritableBoolean.False

        End If

        If Me.DataGridWorkOrdEntries.RowCount > 0 Then
            Me.RemoveEntryButton.Enabled = True
            Me.EditEntryButton.Enabled = True
            Me.QuickRatioButton.Enabled = True
            Me.UiCommandManager1.CommandBars("CommandBarWorkOrderOut").Commands("CommandAddQuickRatio").Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            Me.RemoveEntryButton.Enabled = False
            Me.EditEntryButton.Enabled = False
            Me.QuickRatioButton.Enabled = False
            Me.UiCommandManager1.CommandBars("CommandBarWorkOrderOut").Commands("CommandAddQuickRatio").Enabled = Janus.Windows.UI.InheritableBoolean.False

        End If

    End Sub

    ''' <summary>
    ''' Without _EditFromEntries, each record row with an entered quantity is checked against free
    ''' stock and flagged on its InventoryQuantity. With it, the inbound entry quantities are summed
    ''' and compared with the outbound entry. If that mode has no outbound entry, the result is
    ''' False.
    ''' </summary>
    Private Function InventoryErrors() As Boolean
        Dim errors As Boolean = False
        Dim invQty As InventoryQuantity
        Dim entry As WorkOrderEntryEntity
        Dim entries As WorkOrderEntryEntityCollection
        If Not _EditFromEntries Then
            Dim i As Integer
            Dim row As GridEXRow
            Dim quantityCorrectAmount As Integer
            Dim quantity As Integer
            For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1
                'choose row
                row = Me.ViewInventoryDataGrid.GetRow(i)
                'inventory quantity

                quantityCorrectAmount = CType(row.Cells(COLUMN_KEY_ItemsQuantity).Value, Integer)


                If Not row.DataRow Is Nothing Then
                    ' quantity entered by the user
                    quantity = CType(row.Cells(COLUMN_KEY_Quantity).Value, Integer)
                    ' Rows with no entered quantity keep their previous HasErrors flag.
                    If row.RowType = RowType.Record And quantity > 0 AndAlso TypeOf row.DataRow Is InventoryQuantity Then
                        invQty = CType(row.DataRow, InventoryQuantity)
                        quantityCorrectAmount = CType(row.Cells(COLUMN_KEY_ItemsQuantity).Value, Integer)
                        ' The increase over the original outbound quantity must fit in the
                        ' unallocated stock. Original 10, entered 30, stock 50 and allocated 35
                        ' give 20 > 15, an error.
                        If quantity - _OriginalItemQuantity > quantityCorrectAmount - invQty.AllocatedItemQuantity Then
                            errors = True
                            invQty.HasErrors = True
                        Else
                            invQty.HasErrors = False
                        End If

                    End If
                End If

            Next

        Else
            Dim errorsE As Integer = 0

            ' The numeric type ID chooses which inbound collection is summed.
            If Me._WorkOrderItem.WOType.ID = 3 Then
                entries = Me._WorkOrderItem.InTransferOrderEntries
            Else
                entries = Me._WorkOrderItem.InPostedRepackageOrderEntries
            End If

            For Each entry In entries
                errorsE += entry.ExpectedItemQuantity

            Next
            If Not Me._OutEntry Is Nothing Then
                ' A zero outbound quantity is an error even when no inbound entries exist. Inbound
                ' 60 against outbound 50 is also an error.
                If errorsE > Me._OutEntry.ExpectedItemQuantity OrElse Me._OutEntry.ExpectedItemQuantity = 0 Then
                    errors = True
                Else
                    errors = False
                End If
            End If
        End If
        Return errors

    End Function


    ''' <summary>
    ''' Fetches the owner's active inventory; BindItemComboBoxDataSource then binds it, and
    ''' RefreshDataInternal calls them in that order.
    ''' </summary>
    Private Sub RetrieveItemComboBoxDataSource()
        Me._ActiveInventory = Me._Owner.ActiveInventory
    End Sub

    Private Sub BindItemComboBoxDataSource()
        Me.ItemsMultiColumnCombo.DataSource = Me._ActiveInventory
    End Sub

    ''' <summary>
    ''' Adds a red bold format condition on HasErrors equal to True to each grid, so flags set by
    ''' InventoryErrors and entry errors show in the grids.
    ''' </summary>
    Private Sub SetErrorCondition()
        Dim condition As GridEXFormatCondition
        Dim searchColumn As GridEXColumn
        searchColumn = Me.DataGridWorkOrdEntries.RootTable.Columns(COLUMN_KEY_HasErrors)
        condition = New GridEXFormatCondition(searchColumn, ConditionOperator.Equal, True)
        condition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        condition.FormatStyle.ForeColor = Color.Red
        Me.DataGridWorkOrdEntries.RootTable.FormatConditions.Add(condition)

        'The condition in the ViewInventoryDataGrid
        searchColumn = Me.ViewInventoryDataGrid.RootTable.Columns(COLUMN_KEY_HasErrors)
        condition = New GridEXFormatCondition(searchColumn, ConditionOperator.Equal, True)

        condition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        condition.FormatStyle.ForeColor = Color.Red

        Me.ViewInventoryDataGrid.RootTable.FormatConditions.Add(condition)
    End Sub

#End Region

End Class
End Namespace
