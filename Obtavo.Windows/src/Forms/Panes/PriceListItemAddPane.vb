' Lets the user build the price entries of a price list by picking inventory ratios from a
' multi-column combo, with the chosen prices shown and edited in a grid. A price list passed in at
' load is flattened into one list of prices, and that list is the grid's data source. Adding and
' removing prices keeps that list and the price list items' own price collections in step. Removed
' prices and their items are recorded so that a cancelled close can put them back, and prices with
' a negative Id are discarded on that same close. Save only marks items whose prices changed, and
' Save and Close then reopens the price list pane with the same list.
Imports Obtavo.Common.Basic
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic.TaskSyncObject
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data

Namespace Forms.Panes
Public Class PriceListItemAddPane
    Inherits GenericPane

#Region " Declarations "
    Private _PriceList As PriceListEntity
    Private _PriceListItem As PriceListItemEntity
    ''' <summary>
    ''' Flat list of every price across all items of the price list; it is the grid's data source
    ''' and is rebuilt after each removal.
    ''' </summary>
    Private _Prices As New ArrayList
    Private _PriceListItems As PriceListItemEntityCollection
    Private _Owner As OwnerEntity
    Private _User As UserEntity
    Private _SearchOptionsTable As DataTable
    ''' <summary>
    ''' Price created or reused by the last combo selection; the combo's DropDownHide uses it to
    ''' find and expand its grid row.
    ''' </summary>
    Private _SelectedPrice As PriceEntity
    ''' <summary>
    ''' Ratios of the current owner; they are the combo's rows and carry the Condition flag that
    ''' drives the struck-through formatting.
    ''' </summary>
    Private _Ratios As RatioEntityCollection
    ''' <summary>
    ''' Prices removed through the remove button; each one records its parent item's Id in the
    ''' "ParentEntityId" flag for rollback on close.
    ''' </summary>
    Private _DeletedEntries As New ArrayList
    ''' <summary>
    ''' Price list items whose prices were removed; rollback walks these to reattach their prices.
    ''' </summary>
    Private _DeletedParentEntries As New ArrayList
#End Region

#Region " Constant "
    Protected Const COLUMN_KEY_Currency As String = "Currency"
    Protected Const COLUMN_KEY_ID As String = "Id"
    Protected Const SEARCH_KEY_ItemCode As String = "Item Code"
    Protected Const SEARCH_KEY_ItemDescription As String = "Item Description"
    Protected Const SEARCH_KEY_ItemNo As String = "Item No."
    Protected Const DISPLAY_KEY_ItemCode As String = "ItemName"
    Protected Const DISPLAY_KEY_ItemDescription As String = "ItemDescription"
    Protected Const DISPLAY_KEY_ItemNo As String = "ItemNumber"
    Protected Const DISPLAY_KEY_SearchType As String = "SearchType"
    Protected Const DROPDOWN_COLUMN_KEY_ItemDescription As String = "ItemDescription"
    Protected Const DROPDOWN_COLUMN_KEY_ItemNo As String = "ItemNumber"
    Protected Const DROPDOWN_COLUMN_KEY_ItemCode As String = "ItemName"
    Protected Const DROPDOWN_COLUMN_KEY_Manufacturer As String = "ItemManufacturer"
    ''' <summary>
    ''' Grid column index that gets focus after an item is chosen from the combo.
    ''' </summary>
    Protected Const FOCUS_CELL_NO As Integer = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property PriceListItem() As PriceListItemEntity
        Get
            Return _PriceListItem
        End Get
        Set(ByVal value As PriceListItemEntity)
            _PriceListItem = value
        End Set
    End Property

#Region " Pane Implementation "

    ''' <summary>
    ''' Loads related lookup data.
    ''' </summary>
    ''' <param name="loadArgs">Arguments of the loading.</param>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' With an existing PriceListEntity as the first argument, its items' prices are copied
        ' into _Prices in item order; for example, two items with two and three prices give five
        ' entries. Without one, a new empty list is created for the current owner, so _Prices
        ' stays empty.
        Me.IsAsyncMethod = True
        _User = Me.AppUser
        _Owner = Me.AppUser.CurrentOwner

        If loadArgs.Length > 0 AndAlso TypeOf loadArgs(0) Is PriceListEntity Then
            ' Retrieve price list object.
            _PriceList = CType(loadArgs(0), PriceListEntity)
            _PriceListItems = _PriceList.PriceListItems
            For Each _Item As PriceListItemEntity In _PriceListItems
                For Each _Price As PriceEntity In _Item.Prices
                    _Prices.Add(_Price)
                Next
            Next
        Else
            _PriceList = New PriceListEntity(_Owner)
            _PriceListItems = _PriceList.PriceListItems
        End If
        ' The double-click handler is attached here in code rather than through Handles, because
        ' the event belongs to the combo's inner drop-down list.
        AddHandler Me.ItemsMultiColumnCombo.DropDownList.RowDoubleClick, AddressOf ItemsDropDown_DoubleClick

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' BindDataInternal reads _Ratios through SetItemMultiComboBoxDataSource and
        ' SetConditionToCombo, so this must have run first.
        _Ratios = Me.AppUser.CurrentOwner.Ratios
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ' The grid is bound only when there are prices; its currency drop-down is always built.
        If Not IsEmpty(_Prices) Then
            Me.PricesDataGrid.DataSource = _Prices
        End If
        CreateDropDowns()

        ' Binding the combo comes before SetConditionToCombo, whose formatting condition refers to
        ' the combo's "Condition" column.
        SetItemMultiComboBoxDataSource()
        CreateSearchOptions()
        SetConditionToCombo()

    End Sub

    ''' <summary>
    ''' Nothing is stored here and the result is always True; the method only flags parent items so
    ''' that changed prices are carried by their items.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean

        ' Moving focus off the grid first lets any cell still in edit be ended before IsModified
        ' is read.
        Me.SearchByComboBox.Focus()

        Dim _Price As PriceEntity = Nothing
        Dim _TempPriceListItem As PriceListItemEntity = Nothing

        ' For an item whose second of three prices is modified, the item is marked modified and
        ' the inner loop stops, so the third price is not checked.
        For Each _TempPriceListItem In _PriceListItems
            For Each _Price In _TempPriceListItem.Prices
                If _Price.IsModified Then
                    _TempPriceListItem.MarkModified(True)
                    Exit For
                End If
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Provides the task identifier that will be used in this pane synchronization.
    ''' </summary>
    ''' <returns>The task identifier that will be used in this pane synchronization.</returns>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs As Object()) As String
        ' The same identifier is returned whatever the load arguments are.
        Return "PRICE_LIST_ITEM_ADD_"
    End Function

    ''' <summary>
    ''' Called when the pane closes; a cancelled close restores removed entries and drops new ones.
    ''' </summary>
    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
        ' i is 1 only when a first argument exists and is a Boolean, which guards the
        ' CBool(args(0)) below from running on a missing or non-Boolean argument.
        Dim i As Integer = If(args.Length > 0 AndAlso TypeOf args(0) Is Boolean, 1, 0)

        Dim _Price As PriceEntity
        Dim _PriceListItem As PriceListItemEntity

        ' Rollback runs only when the first argument is the Boolean True.
        ' Cancel passes True; Save and Close passes no argument, so its changes are kept.
        If If(CBool(i) AndAlso CBool(args(0)), True, False) Then
            ' Each removed price goes back to the item whose Id matches its "ParentEntityId" flag,
            ' unless that item already holds a price with the same Id; the item itself is re-added
            ' to the list if it was dropped when it lost its last price.
            If _DeletedEntries.Count > 0 Then
                For Each _DPriceListItem As PriceListItemEntity In _DeletedParentEntries
                    For Each _TPrice As PriceEntity In _DeletedEntries
                        If AsInteger(_TPrice.GetFlag("ParentEntityId")) = _DPriceListItem.Id AndAlso Not _DPriceListItem.Prices.Contains(_TPrice.Id) Then
                            _DPriceListItem.Prices.Add(_TPrice)
                            _Prices.Add(_TPrice)
                        End If
                    Next

                    If Not _PriceListItems.Contains(_DPriceListItem.Id) Then
                        _PriceListItems.Add(_DPriceListItem)
                    End If
                Next
            End If

            ' Prices with a negative Id are undone here: each is taken out of its item's
            ' collection, and an item left with no prices leaves the price list too. For example,
            ' an Id -1 price under an item that has no other prices removes both.
            For Each _Price In _Prices
                If _Price.Id < 0 Then
                    _PriceListItem = _Price.Parent.Parent
                    _PriceListItem.Prices.Remove(_Price)

                    If _PriceListItem.Prices.Count = 0 Then
                        _PriceList.PriceListItems.Remove(_PriceListItem)
                    End If
                End If
            Next
        End If
        Return True

    End Function

#End Region

#Region " Pane Functions "

    ''' <summary>
    ''' Clearing the source first makes a repeat bind after a refresh start from an empty combo
    ''' before _Ratios is set again.
    ''' </summary>
    Private Sub SetItemMultiComboBoxDataSource()
        Me.ItemsMultiColumnCombo.DataSource = Nothing ' Reset the datasource 
        Me.ItemsMultiColumnCombo.DataSource = _Ratios
        Me.ItemsMultiColumnCombo.DisplayMember = "CounterText"
        Me.ItemsMultiColumnCombo.ValueMember = COLUMN_KEY_ID
        ' The combo's rows are ratios, keyed by their Id; the display text is then switched by the
        ' search option.
        Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
    End Sub

    ''' <summary>
    ''' The first grid drop-down lists all currencies by name with Id as value;
    ''' PricesDataGrid_DropDownHide relies on its row's DataRow being the currency entity.
    ''' </summary>
    Private Sub CreateDropDowns()
        Me.PricesDataGrid.DropDowns(0).SetDataBinding(CurrencyEntity.GetCurrencies, "")
        Me.PricesDataGrid.DropDowns(0).DisplayMember = "Name"
        Me.PricesDataGrid.DropDowns(0).ValueMember = COLUMN_KEY_ID
    End Sub

    ''' <summary>
    ''' Builds a one-column table of the three search modes, where value and display text are the
    ''' same string. SearchByComboBox_ValueChanged compares that string with the SEARCH_KEY
    ''' constants to choose which ratio field the combo shows and sorts by.
    ''' </summary>
    Private Sub CreateSearchOptions()
        _SearchOptionsTable = New DataTable("SearchOptions")
        Dim optionColumn As New DataColumn(DISPLAY_KEY_SearchType)
        Dim searchItems(2) As String

        Dim searchOption As DataRow
        Dim index As Integer = 0

        _SearchOptionsTable.Columns.Add(optionColumn)

        searchItems(0) = SEARCH_KEY_ItemCode
        searchItems(1) = SEARCH_KEY_ItemNo
        searchItems(2) = SEARCH_KEY_ItemDescription

        For index = 0 To 2
            searchOption = _SearchOptionsTable.NewRow
            searchOption(0) = searchItems(index)
            _SearchOptionsTable.Rows.Add(searchOption)
        Next

        Me.SearchByComboBox.DataSource = _SearchOptionsTable
        Me.SearchByComboBox.ValueMember = DISPLAY_KEY_SearchType
        Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
        ' Selecting index 0 makes Item Code the starting search mode.
        Me.SearchByComboBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Ratios whose Condition is True are drawn bold, struck through and gray in the combo's
    ''' drop-down list, marking items that already have a price in this list.
    ''' </summary>
    Private Sub AddConditionalFormatting()
        Dim formatCondition As New Janus.Windows.GridEX.GridEXFormatCondition _
            (Me.ItemsMultiColumnCombo.DropDownList.Columns("Condition"), ConditionOperator.Equal, True)

        formatCondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        formatCondition.FormatStyle.FontStrikeout = Janus.Windows.GridEX.TriState.[True]
        formatCondition.FormatStyle.ForeColor = SystemColors.GrayText

        Me.ItemsMultiColumnCombo.DropDownList.FormatConditions.Add(formatCondition)
    End Sub

    ''' <summary>
    ''' A ratio is flagged when any price in _Prices uses it and that price is not among the removed
    ''' entries. Flags are only set here, never cleared; the remove button clears a ratio's flag
    ''' itself.
    ''' </summary>
    Public Sub SetConditionToCombo()
        For Each _Ratio As RatioEntity In _Ratios
            For Each _Price As PriceEntity In _Prices
                If _Price.ItemRatio.Id = _Ratio.Id AndAlso Not _DeletedEntries.Contains(_Price) Then
                    _Ratio.Condition = True
                End If
            Next
        Next

        AddConditionalFormatting()
    End Sub
#End Region

#Region " Event Handlers "

    Private Sub PricesDataGrid_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles PricesDataGrid.DropDownHide
        ' Only a currency pick is handled. The cell shows the first column of the chosen drop-down
        ' row, and the bound price gets the currency entity taken from that row.
        If e.ValueSelected AndAlso Not IsEmpty(e.Column.DropDown) Then
            Dim _Row As GridEXRow = e.Column.DropDown.GetRow()
            If Not IsEmpty(_Row) Then
                Dim _Price As PriceEntity = Me.PricesDataGrid.GetRow.DataRow
                If e.Column.Key = COLUMN_KEY_Currency Then
                    Me.PricesDataGrid.SetValue(COLUMN_KEY_Currency, _Row.Cells(0).Value)
                    _Price.Currency = _Row.DataRow
                End If
            End If
        End If
    End Sub

    Private Sub ItemsMultiColumnCombo_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ComboDropDownHideEventArgs) Handles ItemsMultiColumnCombo.DropDownHide
        ' Runs only when the last selection produced a price that is still in the grid's list.
        If Not IsEmpty(_SelectedPrice) AndAlso _Prices.Contains(_SelectedPrice) Then
            ' Groups are collapsed first; the grid's Id column is then searched for the selected
            ' price's Id, and the current row after the search is expanded.
            Me.PricesDataGrid.GroupMode = GroupMode.Collapsed
            If Me.PricesDataGrid.RowCount > 0 Then
                Dim _TempColumn As GridEXColumn = Me.PricesDataGrid.Tables(0).Columns(COLUMN_KEY_ID)
                Me.PricesDataGrid.Find(_TempColumn, ConditionOperator.Equal, _SelectedPrice.Id, -1, 1)

                If Not IsEmpty(Me.PricesDataGrid.GetRow()) Then
                    Me.PricesDataGrid.GetRow().Expanded = True
                End If
            End If

            ' The chosen ratio is flagged so it shows struck through in the combo from now on.
            _SelectedPrice.ItemRatio.Condition = True
            AddConditionalFormatting()
        End If
    End Sub

    Private Sub ItemsMultiColumnCombo_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles ItemsMultiColumnCombo.Leave
    End Sub

    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        ' A selection is one of three cases. If the ratio already has a price, that price is
        ' reused and nothing is added. If the ratio's inventory item already has a price list item
        ' but the ratio has no price, a new price at 0 in the list's default currency is added to
        ' that item. If neither exists, a new item named "PriceListItem" is created and added to
        ' the list along with its new price.
        If Not IsEmpty(Me.ItemsMultiColumnCombo.DropDownList.GetRow) Then
            Dim _Price As New PriceEntity
            Dim _PriceListItem As New PriceListItemEntity
            Dim _Ratio As RatioEntity = CType(Me.ItemsMultiColumnCombo.DropDownList.GetRow.DataRow, RatioEntity)

            Dim IsPriceListItemAExist As Boolean = False
            Dim IsPriceAExist As Boolean = False

            If Not IsEmpty(_Ratio) Then
                _PriceListItem.Name = "PriceListItem"
                _PriceListItem.Description = "PriceListItem"
                _PriceListItem.InventoryItem = _Ratio.InventoryItem
                _PriceListItem.PriceList = _PriceList
                Dim _InvId As Integer = _Ratio.InventoryItem.Id

                ' Matching is by inventory item Id; the last match wins, and it replaces the new
                ' item built above.
                For Each _TempPriceListItem As PriceListItemEntity In _PriceListItems
                    If _TempPriceListItem.InventoryItem.Id = _InvId Then
                        IsPriceListItemAExist = True
                        _PriceListItem = _TempPriceListItem
                    End If
                Next

                ' Matching is by ratio Id, so at most one price per ratio is added by this
                ' handler.
                For Each _TempPrice As PriceEntity In _Prices
                    If _TempPrice.ItemRatio.Id = _Ratio.Id Then
                        _Price = _TempPrice
                        IsPriceAExist = True
                    End If
                Next

                If Not IsPriceListItemAExist And Not IsPriceAExist Then
                    _Price.RatioPrice = 0D
                    _Price.ItemRatio = _Ratio
                    _Price.Currency = _PriceList.DefaultCurrency
                    _PriceListItem.Prices.Add(_Price)
                    _Price.PriceListItem = _PriceListItem
                    _PriceList.PriceListItems.Add(_PriceListItem)
                    _Prices.Add(_Price)
                ElseIf Not IsPriceAExist Then
                    _Price.RatioPrice = 0D
                    _Price.ItemRatio = _Ratio
                    _Price.Currency = _PriceList.DefaultCurrency
                    _Price.PriceListItem = _PriceListItem
                    _Prices.Add(_Price)
                    _PriceListItem.Prices.Add(_Price)
                End If

            End If

            ' The grid source is cleared and set again so that prices added to the same ArrayList
            ' instance show up.
            _SelectedPrice = _Price
            Me.PricesDataGrid.DataSource = Nothing
            Me.PricesDataGrid.DataSource = _Prices
            Me.PricesDataGrid.Refresh()


            ' Focus moves to the grid on the timer's first tick rather than here; the tick handler
            ' stops the timer.
            ComboFocusTimer.Start()
        End If
    End Sub

    Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
        Dim _SearchOption As String = AsString(Me.SearchByComboBox.Value)

        ' Each mode switches the combo's display field and its sort to the matching ratio
        ' property; the empty-combo text is shown again if nothing is selected.
        If _SearchOption = SEARCH_KEY_ItemCode Then
            Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemCode
            Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemCode)
            If Me.ItemsMultiColumnCombo.SelectedIndex = -1 Then
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        ElseIf _SearchOption = SEARCH_KEY_ItemDescription Then
            Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemDescription
            Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemDescription)
            If Me.ItemsMultiColumnCombo.SelectedIndex = -1 Then
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        ElseIf _SearchOption = SEARCH_KEY_ItemNo Then
            Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemNo
            Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemNo)
            If Me.ItemsMultiColumnCombo.SelectedIndex = -1 Then
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If
    End Sub

    Private Sub RemoveEntryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveEntryButton.Click
        Dim _Price As New PriceEntity
        Dim _PriceListItem As New PriceListItemEntity
        Dim IsPriceListItemAExist As Boolean = False
        Dim IsPriceAExist As Boolean = False

        ' The pane is marked modified even when no row is selected or the user answers No.
        Me.IsModified = True

        If IsEmpty(Me.PricesDataGrid.GetRow) Then
            MessageForm.ShowMessage( _
               Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
               MessageBoxDefaultButton.Button1, _
               MessageBoxDefaultButton.Button1, False, 0, _
               "Remove Price", _
               "Please select a price to remove.")
            Exit Sub
        End If

        If MessageForm.ShowMessage( _
           Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
           MessageBoxDefaultButton.Button2, _
           MessageBoxDefaultButton.Button2, False, 0, _
           "Remove Price", _
           "Are you sure you want to perform this action?", "This action cannot be undone.") = System.Windows.Forms.DialogResult.Yes Then

            Dim _ID As Integer
            _Price = CType(Me.PricesDataGrid.GetRow.DataRow, PriceEntity)
            _Price = _Price

            ' The price is recorded before anything is removed. Its parent item's Id goes into the
            ' "ParentEntityId" flag and the item into _DeletedParentEntries, so ClosePaneInternal
            ' can rebuild the link on a cancelled close.
            _DeletedEntries.Add(_Price)
            Dim _DeletedPriceListItem As PriceListItemEntity
            If Not IsEmpty(_Price.Parent) AndAlso Not IsEmpty(_Price.Parent.Parent) Then
                _DeletedPriceListItem = _Price.Parent.Parent
                _Price.SetFlag("ParentEntityId", _DeletedPriceListItem.Id)
                _DeletedParentEntries.Add(_DeletedPriceListItem)
            End If

            _ID = _Price.PriceListItem.Id

            If Not IsEmpty(_Price) Then
                _Prices.Remove(_Price)
                ' Clearing the ratio's Condition removes the struck-through look from that item in
                ' the combo.
                _Price.ItemRatio.Condition = False

                ' The owning item is looked up again by Id in the list's item collection.
                For Each _PriceListItem In _PriceListItems
                    If _PriceListItem.Id = _ID Then
                        IsPriceListItemAExist = True
                        _DeletedPriceListItem = _PriceListItem
                    End If
                Next

                ' The price is unloaded and deleted, and an item left with no prices is taken out
                ' of the list, unloaded and deleted as well. For example, an item with two prices
                ' keeps one after one removal and goes away after the second.
                If Not IsEmpty(_DeletedPriceListItem) AndAlso _DeletedPriceListItem.Prices.Count > 0 Then
                    _DeletedPriceListItem.Prices.Remove(_Price)
                    _Price.Unload(_Price.Id)
                    _Price.Delete()
                    If _DeletedPriceListItem.Prices.Count = 0 Then
                        _PriceListItems.Remove(_DeletedPriceListItem)
                        _DeletedPriceListItem.Unload(_DeletedPriceListItem.Id)
                        _DeletedPriceListItem.Delete()
                    End If
                End If
            End If

            ' _Prices is replaced by a new list built from what the items now hold, so the grid
            ' and the item collections agree after the removal.
            Dim _NewPricesCollection As New ArrayList
            Me.PricesDataGrid.DataSource = Nothing
            For Each _Item As PriceListItemEntity In _PriceListItems
                For Each _Price In _Item.Prices
                    _NewPricesCollection.Add(_Price)
                Next
            Next

            Me.PricesDataGrid.DataSource = _NewPricesCollection
            Me.PricesDataGrid.Refresh()
            _Prices = _NewPricesCollection

        End If
    End Sub

    Private Sub PriceListItemCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PriceListItemCommandBar.CommandClick
        Dim _CommandKey As String = e.Command.Key

        ' A successful save reopens the price list pane with this list. ClosePane without an
        ' argument then keeps all changes, while Close passes True so that ClosePaneInternal rolls
        ' them back.
        If _CommandKey = COMMAND_Save_and_Close Then
            If SaveData() Then
                OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, Nothing, False, _PriceList)
                Me.ClosePane()
            End If
        ElseIf _CommandKey = COMMAND_Close Then
            Me.ClosePane(True)
        ElseIf _CommandKey = COMMAND_Refresh Then
            Me.PerformManualRefresh()
        End If

    End Sub

    ''' <summary>
    ''' The first column of the grid gets focus after a combo selection; stopping the timer makes
    ''' this a one-shot step.
    ''' </summary>
    Private Sub ComboFocusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
        Me.PricesDataGrid.Focus()
        Me.PricesDataGrid.Col = FOCUS_CELL_NO
        ComboFocusTimer.Stop()
    End Sub

    Private Sub ItemsDropDown_DoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs)
        ' Switches the drop-down to multiple selection and selects every child record of the
        ' double-clicked row by its position.
        Me.ItemsMultiColumnCombo.DropDownList.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        For Each _Row As GridEXRow In e.Row.GetChildRecords
            Me.ItemsMultiColumnCombo.DropDownList.SelectedItems.Add(_Row.Position)
        Next
        For Each _Item As GridEXSelectedItem In Me.ItemsMultiColumnCombo.DropDownList.SelectedItems
            If _Item.RowType = RowType.Record Then
            End If
        Next
    End Sub
#End Region

End Class
End Namespace
