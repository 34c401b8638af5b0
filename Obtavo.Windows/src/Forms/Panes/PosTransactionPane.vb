' Edits the prices of a price list, one price per ratio of an inventory item. LoadPaneInternal
' gathers every price of the given price list into _Prices, RetrieveDataInternal fetches the
' owner's ratios, and BindDataInternal binds both to the grid and to the ratio combo. Picking a
' ratio adds a zero price under a price list item for that ratio's inventory item, creating the
' item if needed, and rebinds the grid. Ratios that already have a price are drawn bold, struck
' out and gray. Closing with True drops prices whose Id is negative, while Save and Close hands
' the price list to PriceListAddPane.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common


Namespace Forms.Panes
    Public Class PosTransactionPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region "Member Variables"

        Private _PriceList As PriceListEntity
        Private _PriceListItem As PriceListItemEntity
        ''' <summary>
        ''' Flat list of every PriceEntity shown in PosDataGrid, across all price list items. It is
        ''' the grid's data source and is searched by ratio Id, so picking a ratio that already has
        ''' a price does not add a second one.
        ''' </summary>
        Private _Prices As New ArrayList()
        Private _PriceListItems As PriceListItemEntityCollection
        Private _Owner As OwnerEntity
        Private _User As UserEntity
        Private _SearchOptionsTable As DataTable
        ''' <summary>
        ''' Price added or found by the last ratio pick; ItemsMultiColumnCombo_DropDownHide uses it
        ''' to find and expand its grid row.
        ''' </summary>
        Private _SelectedPrice As PriceEntity
        Private _Ratios As RatioEntityCollection
        ''' <summary>
        ''' Prices and their parent price list items that the cancel path in ClosePaneInternal puts
        ''' back; a price is matched to its parent through its ParentEntityId flag.
        ''' </summary>
        Private _DeletedEntries As New ArrayList
        Private _DeletedParentEntries As New ArrayList

#End Region

        Public Sub New()
            InitializeComponent()
        End Sub

        #Region "Constants"
        Protected Const COLUMN_KEY_Currency As String = "Currency"
        Protected Const COLUMN_KEY_ID As String = "Id"


        ''' <summary>
        ''' Texts shown in SearchByComboBox; SearchByComboBox_ValueChanged maps each one to the
        ''' DISPLAY_KEY column that the ratio combo shows and sorts by.
        ''' </summary>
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


#End Region

#Region "Properties"
        Public Property PriceListItem() As PriceListItemEntity
            Get
                Return Me._PriceListItem
            End Get
            Set(ByVal Value As PriceListItemEntity)
                Me._PriceListItem = Value
            End Set
        End Property
#End Region

#Region "Pane Methods"
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True
            Me._User = Me.AppUser
            Me._Owner = Me.AppUser.CurrentOwner
            ' With a PriceListEntity as the first argument, the pane edits that list and collects
            ' all its prices. Otherwise it starts an empty list for the current owner, and _Prices
            ' stays empty.
            If (loadArgs.Length > 0 AndAlso TypeOf loadArgs(0) Is PriceListEntity) Then
                Me._PriceList = CType(loadArgs(0), PriceListEntity)
                Me._PriceListItems = Me._PriceList.PriceListItems()
                For Each _PriceListItem As PriceListItemEntity In Me._PriceListItems
                    For Each _Price As PriceEntity In _PriceListItem.Prices
                        Me._Prices.Add(_Price)
                    Next
                Next

            Else
                Me._PriceList = New PriceListEntity(Me._Owner)
                Me._PriceListItems = New PriceListItemEntityCollection(Me._Owner)
            End If
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            ' BindDataInternal binds these ratios to the combo and SetConditionToCombo loops over
            ' them, so both depend on this having run.
            Me._Ratios = AppUser.CurrentOwner.Ratios
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            ' The grid and its currency drop-down are bound only when there are prices; an empty
            ' list is first bound by ItemsMultiColumnCombo_ValueSelected on the first pick.
            If (Not Obtavo.Common.Basic.IsEmpty(Me._Prices)) Then
                Me.PosDataGrid.DataSource = Me._Prices
                Me.CreateDropDowns()
            End If

            Me.SetItemMultiComboBoxDataSource()
            Me.CreateSearchOptions()
            ' Runs after the ratio combo is bound, so the Condition marks and their formatting
            ' apply to the bound ratios.
            Me.SetConditionToCombo()
            Me.SearchByComboBox.Focus()
        End Sub

        ''' <summary>
        ''' Returns True so that the Save and Close command in POSCommandBar_CommandClick goes on to
        ''' open PriceListAddPane.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            'nothing to save here
            Me.SearchByComboBox.Focus()
            Return True
        End Function


        ''' <summary>
        ''' Returns the same identifier whatever loadArgs holds.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As System.String
            Return "PRICE_LIST_ITEM_ADD_"
        End Function

        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            ' Mode is 1 only when the first argument is a Boolean. COMMAND_Close passes True,
            ' while Save and Close calls ClosePane with no argument, which leaves Mode at 0 and
            ' the price list untouched.
            Dim Mode As Integer
            If (args.Length > 0 AndAlso TypeOf args(0) Is Boolean) Then
                Mode = 1
            Else
                Mode = 0
            End If

            'cancel button is pressed and prices were added
            If ((Mode = 1) AndAlso (CType(args(0), Boolean)) AndAlso (Me._Prices.Count > 0)) Then
                'restoring the entries that were deleted
                If (Me._DeletedEntries.Count > 0) Then
                    ' Each deleted price goes back under the deleted item whose Id equals its
                    ' ParentEntityId flag; the Contains checks keep a restored price or item from
                    ' being added twice.
                    For Each _PriceListItem As PriceListItemEntity In Me._DeletedParentEntries
                        For Each _Price As PriceEntity In Me._DeletedEntries
                            If (Obtavo.Common.Basic.AsInteger(CType(_Price, DataAwareManager).GetFlag("ParentEntityId")) = _PriceListItem.Id) Then
                                If (Not _PriceListItem.Prices.Contains(_Price.Id)) Then
                                    _PriceListItem.Prices.Add(_Price)
                                    Me._Prices.Add(_Price)
                                End If
                            End If
                        Next

                        If (Not Me._PriceListItems.Contains(_PriceListItem.Id)) Then
                            Me._PriceListItems.Add(_PriceListItem)
                        End If
                    Next
                End If

                Dim PriceListItem As Obtavo.BusinessLogic.PriceListItemEntity
                For Each _currentPrice As PriceEntity In Me._Prices
                    ' A negative Id marks a price not yet stored. It is detached from its price
                    ' list item, reached as Parent.Parent, and an item left with no prices is
                    ' removed from the price list too. Only the items' collections change, so the
                    ' loop over _Prices is not disturbed.
                    If (_currentPrice.Id < 0) Then
                        PriceListItem = CType(CType(_currentPrice, Obtavo.BusinessLogic.DataAwareManager).Parent.Parent, PriceListItemEntity)
                        PriceListItem.Prices.Remove(_currentPrice)
                        If (PriceListItem.Prices.Count = 0) Then
                            Me._PriceList.PriceListItems.Remove(PriceListItem)
                        End If
                    End If
                Next

            End If

            Return True
        End Function
#End Region

#Region "Private Methods"
        ''' <summary>
        ''' The combo shows CounterText until SearchByComboBox_ValueChanged switches the display
        ''' member; the Id column is the value.
        ''' </summary>
        Private Sub SetItemMultiComboBoxDataSource()
            With Me.ItemsMultiColumnCombo
                .DataSource = Me._Ratios
                .DisplayMember = "CounterText"
                .ValueMember = COLUMN_KEY_ID
                .Text = EMPTYCOMBO_TEXT
            End With
        End Sub

        Private Sub CreateDropDowns()
            With Me.PosDataGrid
                ' The first grid drop-down lists all currencies by Name with Id as the value;
                ' PricesDataGrid_DropDownHide reads the picked row back as a CurrencyEntity.
                Me.PosDataGrid.DropDowns(0).SetDataBinding(CurrencyEntity.GetCurrencies, "")
                Me.PosDataGrid.DropDowns(0).DisplayMember = "Name"
                Me.PosDataGrid.DropDowns(0).ValueMember = COLUMN_KEY_ID
            End With
        End Sub

        Private Sub CreateSearchOptions()
            Me._SearchOptionsTable = New DataTable("SearchOptions")
            Dim myRow As DataRow
            Dim sKeys() As String
            Dim counter As Integer
            Dim col As New DataColumn(DISPLAY_KEY_SearchType)
            ' ReDim sKeys(2) gives three slots, indexes 0 to 2, matching the loop below.
            ReDim sKeys(2)
            counter = 0
            Me._SearchOptionsTable.Columns.Add(col)
            sKeys(0) = SEARCH_KEY_ItemCode
            sKeys(1) = SEARCH_KEY_ItemNo
            sKeys(2) = SEARCH_KEY_ItemDescription
            For counter = 0 To 2
                myRow = Me._SearchOptionsTable.NewRow
                myRow.Item(0) = sKeys(counter)
                Me._SearchOptionsTable.Rows.Add(myRow)
            Next
            With Me.SearchByComboBox
                .DataSource = Me._SearchOptionsTable
                .ValueMember = DISPLAY_KEY_SearchType
                .DisplayMember = DISPLAY_KEY_SearchType
                ' Index 0 makes Item Code the starting search mode.
                .SelectedIndex = 0
            End With
        End Sub

        Private Sub AddConditionalFormatting()
            Dim myFormat As Janus.Windows.GridEX.GridEXFormatCondition
            ' Ratio rows whose Condition column equals True, meaning ratios that already have a
            ' price, are drawn bold, struck out and in gray text.
            myFormat = New Janus.Windows.GridEX.GridEXFormatCondition(Me.ItemsMultiColumnCombo.DropDownList.Columns.Item("Condition"), Janus.Windows.GridEX.ConditionOperator.Equal, True)
            With myFormat.FormatStyle
                .FontBold = Janus.Windows.GridEX.TriState.True
                .FontStrikeout = Janus.Windows.GridEX.TriState.True
                .ForeColor = SystemColors.GrayText
            End With
            Me.ItemsMultiColumnCombo.DropDownList.FormatConditions.Add(myFormat)

        End Sub

        Public Sub SetConditionToCombo()
            ' Marks each ratio used by at least one price. For example, with prices on ratios 4
            ' and 7, only ratios 4 and 7 get Condition True, and the others keep their value. The
            ' cost grows as ratios times prices.
            For Each _ratio As RatioEntity In Me._Ratios
                For Each _price As PriceEntity In Me._Prices
                    If (_price.ItemRatio.Id = _ratio.Id) Then
                        _ratio.Condition = True
                    End If
                Next
            Next
            Me.AddConditionalFormatting()
        End Sub
#End Region

#Region "Event Handlers"

        ' Changes the currency of the price if the user changes
        Private Sub PricesDataGrid_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles PosDataGrid.DropDownHide
            'Verify if the value selected from the dropdown list was with the mouse or keyboard
            If (e.ValueSelected AndAlso Not Obtavo.Common.Basic.IsEmpty(e.Column.DropDown)) Then
                Dim dropDownRow As Janus.Windows.GridEX.GridEXRow = e.Column.DropDown.GetRow()
                ' The grid cell gets the first cell of the picked row, and the price entity gets
                ' the whole CurrencyEntity bound to that row, so both show the same currency.
                If (Not Obtavo.Common.Basic.IsEmpty(dropDownRow)) Then
                    Dim priceRow As PriceEntity = CType(Me.PosDataGrid.GetRow.DataRow(), PriceEntity)
                    'Currency
                    If (e.Column.Key = COLUMN_KEY_Currency) Then
                        Me.PosDataGrid.SetValue(COLUMN_KEY_Currency, dropDownRow.Cells(0).Value)
                        priceRow.Currency = CType(dropDownRow.DataRow(), CurrencyEntity)
                    End If
                End If
            End If
        End Sub

        Private Sub ItemsMultiColumnCombo_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ComboDropDownHideEventArgs) Handles ItemsMultiColumnCombo.DropDownHide
            ' Contains fails when the last pick had no ratio, because _SelectedPrice is then a
            ' fresh price that was never added to _Prices, so nothing happens.
            If (Not Obtavo.Common.Basic.IsEmpty(Me._SelectedPrice) AndAlso Me._Prices.Contains(Me._SelectedPrice)) Then

                Me.PosDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed

                If (Me.PosDataGrid.RowCount > 0) Then
                    Dim findColumn As Janus.Windows.GridEX.GridEXColumn = (Me.PosDataGrid.Tables.Item(0).Columns(COLUMN_KEY_ID))
                    ' Makes the row whose Id column equals the selected price's Id the current
                    ' row, so GetRow below returns it. Groups are collapsed first, then only that
                    ' row is expanded.
                    Me.PosDataGrid.Find(findColumn, Janus.Windows.GridEX.ConditionOperator.Equal, Me._SelectedPrice.Id, -1, 1)
                    If (Not Obtavo.Common.Basic.IsEmpty(Me.PosDataGrid.GetRow)) Then
                        Me.PosDataGrid.GetRow.Expanded = True
                    End If
                End If
                ' Marking the ratio and adding the format condition again shows it struck out at
                ' once.
                Me._SelectedPrice.ItemRatio.Condition = True
                Me.AddConditionalFormatting()
            End If
        End Sub


        Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
            If (Not Obtavo.Common.Basic.IsEmpty(Me.ItemsMultiColumnCombo.DropDownList.GetRow)) Then


                Dim nPrice As New PriceEntity
                Dim nPriceListItem As New PriceListItemEntity
                Dim myRatio As RatioEntity = CType(Me.ItemsMultiColumnCombo.DropDownList.GetRow.DataRow, RatioEntity)
                Dim PriceListItemExists As Boolean = False
                Dim PriceExists As Boolean = False

                If (Not Obtavo.Common.Basic.IsEmpty(myRatio)) Then
                    'set price list item
                    nPriceListItem.Name = "PriceListItem"
                    nPriceListItem.Description = "PriceListItem"
                    nPriceListItem.InventoryItem = myRatio.InventoryItem
                    nPriceListItem.PriceList = Me._PriceList
                    Dim inventoryItemId As Integer = myRatio.InventoryItem.Id

                    ' Both searches keep the last match: nPriceListItem becomes the existing item
                    ' for the ratio's inventory item, and nPrice becomes the existing price for
                    ' the same ratio. With an empty price list both searches are skipped and the
                    ' new entities are used.
                    If (Me._PriceList.PriceListItems.Count > 0) Then
                        For Each _plitem As PriceListItemEntity In Me._PriceList.PriceListItems
                            If (_plitem.InventoryItem.Id = inventoryItemId) Then
                                PriceListItemExists = True
                                nPriceListItem = _plitem
                            End If
                        Next
                        For Each _price As PriceEntity In Me._Prices
                            If (_price.ItemRatio.Id = myRatio.Id) Then
                                nPrice = _price
                                PriceExists = True
                            End If
                        Next
                    End If

                    ' Three cases. With no item and no price, a zero price in the default currency
                    ' is built under the new item and both are added. An existing item without a
                    ' price gets only the new price. An existing price adds nothing and is only
                    ' selected.
                    If ((Not PriceListItemExists) And (Not PriceExists)) Then
                        nPrice.RatioPrice = 0
                        nPrice.ItemRatio = myRatio
                        nPrice.Currency = Me._PriceList.DefaultCurrency
                        nPriceListItem.Prices.Add(nPrice)
                        nPrice.PriceListItem = nPriceListItem
                        Me._PriceList.PriceListItems.Add(nPriceListItem)
                        Me._Prices.Add(nPrice)

                    ElseIf (Not PriceExists) Then
                        nPrice.RatioPrice = 0
                        nPrice.ItemRatio = myRatio
                        nPrice.Currency = Me._PriceList.DefaultCurrency
                        nPrice.PriceListItem = nPriceListItem
                        Me._Prices.Add(nPrice)
                        nPriceListItem.Prices.Add(nPrice)
                    End If
                End If
                Me._SelectedPrice = nPrice
                ' Setting DataSource to Nothing first makes the grid reload the ArrayList, which
                ' raises no change events of its own; the currency drop-down is then bound again.
                Me.PosDataGrid.DataSource = Nothing
                Me.PosDataGrid.DataSource = Me._Prices
                Me.CreateDropDowns()
                Me.PosDataGrid.Refresh()
                ' Focus moves to the grid on the timer's tick, after the combo has finished
                ' handling the selection, rather than here.
                Me.ComboFocusTimer.Start()
            End If

        End Sub

        Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
            ' In each branch the ratio combo shows and sorts by the matching column, and if
            ' nothing is selected it shows EMPTYCOMBO_TEXT again. A value that matches no branch
            ' leaves the combo as it is.
            Dim target As String = Obtavo.Common.Basic.AsString(Me.SearchByComboBox.Value)
            If (target = SEARCH_KEY_ItemCode) Then
                Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemCode
                Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemCode)
                If (ItemsMultiColumnCombo.SelectedIndex = -1) Then
                    ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
                End If
            ElseIf (target = SEARCH_KEY_ItemDescription) Then
                Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemDescription
                Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemDescription)
                If (ItemsMultiColumnCombo.SelectedIndex = -1) Then
                    ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
                End If
            ElseIf (target = SEARCH_KEY_ItemNo) Then
                Me.ItemsMultiColumnCombo.DisplayMember = DISPLAY_KEY_ItemNo
                Me.ItemsMultiColumnCombo.SortBy(DISPLAY_KEY_ItemNo)
                If (ItemsMultiColumnCombo.SelectedIndex = -1) Then
                    ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
                End If
            End If
        End Sub

        Private Sub POSCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles POSCommandBar.CommandClick
            Select Case e.Command.Key
                ' After a successful save, the price list is passed to PriceListAddPane under the
                ' same parent pane. This pane then closes without arguments, so no new price is
                ' dropped.
                Case COMMAND_Save_and_Close
                    If (Me.SaveData) Then
                        Me.OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, Nothing, False, Me._PriceList)
                        Me.ClosePane()
                    End If
                Case COMMAND_Close
                    ' True selects the cancel path of ClosePaneInternal, which restores deleted
                    ' entries and detaches prices with a negative Id.
                    Me.ClosePane(True)
                Case COMMAND_Refresh
                    Me.PerformManualRefresh()
            End Select
        End Sub

        Private Sub ComboFocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
            Me.PosDataGrid.Focus()
            ' Stopping on the first tick makes the focus change happen once per selection.
            Me.ComboFocusTimer.Stop()
        End Sub
#End Region

    End Class
End Namespace
