' Handles tab switches, command bar clicks, grid clicks and activity date edits for the inventory
' item edit pane. A tab switch moves focus and turns the grid commands on or off. The quantity tab
' loads its grid through ThreadManager with the tab control disabled, while the activity tab loads
' and binds synchronously only on its first visit. Save and Close validates the pane, copies the
' combo selections and the chosen category into the item, updates it, then saves its language
' strings and ratio prices and reopens the items list. The _IsPostBack flag keeps the date
' handlers quiet while code sets the dates, and _IsRowSelected carries a valid double-click from
' MouseDown to the RowDoubleClick handlers.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.TextBoxValidator
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Tab

Namespace Forms.Panes
    Partial Public Class InventoryManagementPane
        Inherits GenericPane

#Region " Variables "

#End Region

#Region " Controls "

#End Region

#Region " Events "

        ''' <summary>
        ''' Handles the tab change event in order to activate/deactivate toolbar
        ''' buttons.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub InventoryTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabInventoryEdit.SelectedTabChanged
            ' The page Name is compared with each page control's Name, so renaming a tab page
            ' changes which branch runs.
            Dim TAB_KEY As String = e.Page.Name
            ' The caption is reset on every switch, and only the dimensions branch may replace it
            ' below.
            MainErrorBox.Caption = "This form is valid."

            Select Case TAB_KEY

                Case GeneralTabPage.Name

                    EditBoxItemCode.Focus()

                    ' The general tab holds no grid, so group by, print, refresh, expand and
                    ' collapse are all turned off.
                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False

                Case UiTabPageQuantityAdndLocations.Name

                    ' The whole tab control is disabled before the background load starts, so the
                    ' user cannot switch tabs while it runs.
                    UiTabInventoryEdit.Enabled = False

                    ' Loading and binding are split: LoadItemQuantityAndLocationsGrid is passed as
                    ' the work and BindItemQuantityAndLocationsGrid as the completion callback.
                    ' ThreadStart receives both, together with the pane and AppForm.
                    Dim _Postback As New ThreadManager.WorkHandler(AddressOf LoadItemQuantityAndLocationsGrid)
                    Dim _Callback As New AsyncCallback(AddressOf BindItemQuantityAndLocationsGrid)

                    ThreadManager.ThreadStart(Me, AppForm, _Postback, _Callback, Nothing)

                    ItemQuantityAndLocations.Focus()

                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.True

                Case UiTabPageDimensions.Name

                    UiComboBoxPackageType.Focus()

                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    ' A pending active ratio change takes precedence over the size sync state in
                    ' deciding the caption.
                    If _ActiveRatioChanged Then
                        MainErrorBox.Caption = "Active Ratio Changed"
                    ElseIf SizeSameAsDefaultRatioCheckBox.Checked Then
                        ' When the unit size mirrors the default ratio and RatioActivityFlag is
                        ' not set, the one-ratio carton's current HasActivity value is stored
                        ' under the RatioHasActivity flag.
                        If Not RatioActivityFlag Then
                            ' At this moment this is the ratio representing the unit, flag with the current information.
                            _OneRatioCarton.SetFlag("RatioHasActivity", _OneRatioCarton.HasActivity)
                        End If
                    End If

                Case UiTabPageActivity.Name

                    ' Update tab and populate controls with default values on the first time it is opened.
                    If Not _WasActivityCalcolated Then

                        ' Avoid event topagating.
                        _IsPostBack = True

                        ' Load activity and populate the grid.
                        LoadActivity()
                        ' Unlike the quantity tab, loading and binding run synchronously here on
                        ' the UI thread.
                        BindActivity()

                        ' Load locations and populate controls.
                        LoadActivityLocations()
                        ' UpdateLocations runs after LoadActivityLocations so the controls are
                        ' filled from the locations just loaded.
                        UpdateLocations()

                        ActivityLocationsComboBox.Focus()

                        ' These commands are disabled only on the first visit. Later visits skip
                        ' this branch and keep whatever command state the previous tab left.
                        CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        ' _IsPostBack is cleared only after all controls are populated, so the
                        ' date and preset handlers ignore the values set during loading.
                        _IsPostBack = False
                        ' Once set, this flag makes every later visit skip the branch, so activity
                        ' data is not reloaded on tab switches.
                        _WasActivityCalcolated = True

                    End If


            End Select

        End Sub

        ''' <summary>
        ''' Handles the command bar buttons click to activate related operations.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub InventoryCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles InventoryCommandBar.CommandClick

            Select Case e.Command.Key

                Case COMMAND_Save_and_Close

                    ' AndAlso evaluates left to right. The active ratio check runs first, then
                    ' SaveData, and ValidatePane only if both returned True. Any False stops the
                    ' save before anything is copied into Item.
                    If ValidateActiveRationChanges() AndAlso SaveData() AndAlso ValidatePane(MainTextBoxValidator) Then
                        ' UpdateComboData receives each combo and a new entity tied to _Owner, and
                        ' its result is cast back to that entity type.
                        Item.Manufacturer = CType(UpdateComboData(ManufacturerComboBox, New ManufacturerEntity(_Owner)), ManufacturerEntity)
                        Item.WeightUnit = CType(UpdateComboData(WeightUnitsComboBox, New WeightUnitEntity(_Owner)), WeightUnitEntity)
                        Item.LengthUnit = CType(UpdateComboData(UiComboBoxMeasurmentUnits, New LengthUnitEntity(_Owner)), LengthUnitEntity)
                        Item.PackageType = CType(UpdateComboData(UiComboBoxPackageType, New PackageTypeEntity(_Owner)), PackageTypeEntity)

                        ' An empty category aborts with an error message. The combo values were
                        ' already copied into Item, but Update has not been called.
                        If Basic.IsEmpty(ItemCategory) Then
                            MessageForm.ShowMessage(Me.ParentForm(), TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Item", "The item cannot be saved", "No category was selected for the item.")
                            Exit Sub
                        End If

                        ' Reload the items current category.
                        Dim _category As CategoryEntity = Item.Category()
                        ' Both the item's current category and the selected category are reloaded
                        ' by their Ids before the selected one is assigned.
                        _category.Load(_category.Id())

                        ' Reload the selected category.
                        Dim _ItemCategoryToUpdate As CategoryEntity = ItemCategory
                        _ItemCategoryToUpdate.Load(_ItemCategoryToUpdate.Id())

                        ' Assign the category to the item selected.
                        Item.Category = _ItemCategoryToUpdate

                        ' Ensure the current workspace is carrying the last reference of the object.
                        Dim _WorkSpace As ItemEntityCollection = _Owner.Items

                        ' The item is added to the owner's collection only when its Id is not
                        ' already present, so a repeated save does not add it twice.
                        If _WorkSpace.Contains(Item().Id) = False Then
                            _WorkSpace.Add(Item)

                        End If

                        Dim _itemIndex As Integer = _WorkSpace.IndexOf(Item)

                        Dim _parenCategory As CategoryEntity = _ItemCategoryToUpdate

                        ' Walks up the parent chain, reloading each level. The walk stops after
                        ' reloading a Brand-type category or a category with no parent, or after
                        ' the first level when the selected category is of Category type. For
                        ' example, a chain of selected, then parent, then Brand reloads three
                        ' categories.
                        While Not _parenCategory Is Nothing

                            _parenCategory.Load(_parenCategory.Id)

                            If _parenCategory.CategoryType() = CategoryEntity.BuiltinCategoryType.Brand OrElse ItemCategory.CategoryType = CategoryEntity.BuiltinCategoryType.Category Then
                                _parenCategory = Nothing
                            Else
                                _parenCategory = _parenCategory.ParentCategory
                            End If

                        End While

                        ' The description comes from the combo's Text, so typed text is saved even
                        ' when no list entry is selected.
                        Item.Description() = MainDescriptionComboBox.Text

                        ' IsNew is read before Update is called, and this captured value chooses
                        ' which ClosePane overload runs at the end.
                        Dim _IsNew As Boolean = Item.IsNew

                        If Item.Update() Then

                            ' Everything below runs only when Update returns True.
                            Item.ClearConfigurations()

                            ' A False result ends the handler after the item is already updated.
                            ' Deleted strings, language rows and prices are then not saved, and
                            ' the pane stays open.
                            If SetFullPicPath() = False Then
                                Exit Sub
                            End If

                            ' Strings removed from the language grid are collected in
                            ' _DeletedStringValues and deleted from storage here.
                            For Each _StringValue As StringValueType In _DeletedStringValues
                                _StringValue.Delete()
                            Next


                            ' Every row still in the language grid is pointed at the item's
                            ' DescriptionStringId and updated. This runs after Item.Update, so the
                            ' id reflects the saved item.
                            Dim _Rows() As GridEXRow = LanguageDataGrid.GetRows
                            For Each _Row As GridEXRow In _Rows
                                ' Each row's bound object is converted to StringValueType, and
                                ' that conversion fails at runtime for any other type.
                                Dim _StringValue As StringValueType = _Row.DataRow
                                _StringValue.SetStringId(Item.DescriptionStringId)
                                _StringValue.Update()
                            Next

                            ' Prices are written only when _FinancialEnabled is set.
                            If _FinancialEnabled Then
                                ' Sets prices by carton to the one ratio.
                                SetOneRatioPrices()
                                ' Sets prices by carton to the rest of ratios.
                                For Each _Ratio As RatioEntity In Item.MasterCartonRatios
                                    ' The one ratio is skipped only when the size sync box is
                                    ' checked, since SetOneRatioPrices already handled it. Every
                                    ' other ratio always gets SetRatioPrices.
                                    If _Ratio.Id() <> _OneRatioCarton.Id() OrElse SizeSameAsDefaultRatioCheckBox.Checked = False Then
                                        SetRatioPrices(_Ratio)
                                    End If
                                Next

                            End If

                            ' The items list pane is opened with the item's Id before this pane
                            ' closes.
                            OpenPane("Obtavo.Windows.Forms.Panes.ItemsListPane", Nothing, Nothing, False, Item.Id)

                            ' A new item's pane is closed with the parameterless overload, and an
                            ' existing item's pane is closed by its Id.
                            If _IsNew Then
                                ClosePane()
                            Else
                                ClosePane(Item.Id)
                            End If

                        End If

                    End If

                Case COMMAND_PrintGrid

                    ' The literals must match the tab page names used by the tab change handler. A
                    ' page with no matching case prints nothing.
                    Select Case UiTabInventoryEdit.SelectedTab.Name

                        Case "UiTabPageQuantityAdndLocations"

                            PrintGrid(ItemQuantityAndLocations, "Item Quantity And Locations")

                        Case "UiTabPageDimensions"

                            PrintGrid(ItemRatioDataGrid, "Item Master Package Ratios")

                        Case "UiTabPageActivity"

                            PrintGrid(ActivityDataGrid, "Item Activity")

                    End Select

                Case COMMAND_Close

                    ' The named local only labels the Boolean passed to ClosePane.
                    Dim CancelOperation As Boolean = False

                    ClosePane(CancelOperation)

                Case COMMAND_Refresh

                    ' Reloads the pane's data on request.
                    PerformManualRefresh()

                Case COMMAND_DeliverOptions

                    OpenDeliverOptionsPane()

            End Select

        End Sub

        ''' <summary>
        ''' Handles the collapse expand commandbar to activate the
        ''' expansion/collapsing of the main grid.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

            ' Each command acts on the grid of the selected tab, and tabs without a case are
            ' ignored.
            Select Case e.Command.Key

                Case COMMAND_GroupBy

                    Select Case UiTabInventoryEdit.SelectedTab.Name

                        Case "UiTabPageQuantityAdndLocations"

                            ItemQuantityAndLocations.GroupByBoxVisible = Not ItemQuantityAndLocations.GroupByBoxVisible

                        Case "UiTabPageDimensions"

                            ItemRatioDataGrid.GroupByBoxVisible = Not ItemRatioDataGrid.GroupByBoxVisible

                        ' The activity and pricing pages have empty cases, so group by does
                        ' nothing there.
                        Case "UiTabPageActivity"

                        Case "PricingTabPage"

                    End Select

                ' The general tab and any unlisted page fall through with no action.
                Case COMMAND_Collapse_All

                    Select Case UiTabInventoryEdit.SelectedTab.Name

                        Case "UiTabPageQuantityAdndLocations"

                            ItemQuantityAndLocations.CollapseRecords()

                        Case "UiTabPageDimensions"

                            ItemRatioDataGrid.CollapseRecords()

                        Case "UiTabPageActivity"

                            ActivityDataGrid.CollapseRecords()

                    End Select

                Case COMMAND_Expand_All

                    Select Case UiTabInventoryEdit.SelectedTab.Name

                        Case "UiTabPageQuantityAdndLocations"

                            ItemQuantityAndLocations.ExpandRecords()

                        Case "UiTabPageDimensions"

                            ItemRatioDataGrid.ExpandRecords()

                        Case "UiTabPageActivity"

                            ActivityDataGrid.ExpandRecords()

                    End Select

            End Select

        End Sub

        ''' <summary>
        ''' Handles the master carton current row to activate its edition.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub DataGridMasterCartonRatio_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemRatioDataGrid.CurrentCellChanged

            ' The grid's Row position is used directly as an index into the bound
            ' RatioEntityCollection. This requires grid row order to match collection order.
            Dim _Collection As RatioEntityCollection = CType(ItemRatioDataGrid.DataSource(), RatioEntityCollection)
            Dim _Index As Integer = Me.ItemRatioDataGrid.Row()

            ' A negative Row means there is no current row, and in that case the previous
            ' _CurrentMasterCartonRatio is kept.
            If _Index >= 0 Then
                _CurrentMasterCartonRatio = _Collection(_Index)
            End If

        End Sub

        ''' <summary>
        ''' Paints the item's one ratio (its Id equals RatioOneId) light yellow and other record
        ''' rows ghost white. Non-record rows get a fresh style with no back color set.
        ''' </summary>
        Private Sub ItemRatioDataGrid_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles ItemRatioDataGrid.LoadingRow

            Dim GridFormatStyle As New Janus.Windows.GridEX.GridEXFormatStyle()
            If e.Row.RowType = RowType.Record Then
                GridFormatStyle.BackColor = Drawing.Color.GhostWhite
                If CType(e.Row.DataRow, RatioEntity).Id = _Item.RatioOneId Then
                    GridFormatStyle.BackColor = Drawing.Color.LightYellow
                Else
                    GridFormatStyle.BackColor = Drawing.Color.GhostWhite
                End If
            End If
            e.Row.RowStyle = GridFormatStyle

        End Sub

        Private Sub PaneDataGrids_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ItemRatioDataGrid.MouseDown, ColorDataGrid.MouseDown
            ' Only a left click on a grid that has a current row goes further.
            If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso (CType(sender, DataGrid).GetRow Is Nothing) = False Then
                ' Group and other non-record rows exit without touching _IsRowSelected.
                If CType(sender, DataGrid).GetRow.RowType <> RowType.Record Then
                    Exit Sub
                End If
                ' A double click more than 24 pixels below the grid's top edge marks the row as
                ' selected. A double click at Y 30 sets the flag, while one at Y 20 does not.
                If e.Clicks = 2 And e.Y > 24 Then
                    _IsRowSelected = True
                End If
            End If
        End Sub
        ''' <summary>
        ''' Opens the ratio editor only when the preceding MouseDown accepted the double click.
        ''' </summary>
        Private Sub ItemRatioDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ItemRatioDataGrid.RowDoubleClick
            If _IsRowSelected Then
                Me.UiButtonEditRatio.PerformClick()
            End If
        End Sub
        ''' <summary>
        ''' Same rule for the color grid, which shares the MouseDown handler and the flag.
        ''' </summary>
        Private Sub ColorDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ColorDataGrid.RowDoubleClick
            If _IsRowSelected Then
                Me.EditColorUiButton.PerformClick()
            End If
        End Sub

        Private Sub LanguageDataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LanguageDataGrid.DoubleClick
            ' The language grid checks its current row directly here instead of relying on
            ' _IsRowSelected.
            If Basic.IsEmpty(LanguageDataGrid.GetRow) = False Then
                If LanguageDataGrid.GetRow.RowType = RowType.Record Then
                    Me.EditLanguageUiButton.PerformClick()
                End If
            End If
        End Sub

        Private Sub ActivityPreDefinedDatesComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ActivityPreDefinedDatesComboBox.ValueSelected

            ' Ignored while the pane itself is populating the activity controls.
            If Not _IsPostBack Then
                Dim _SelectedRow As GridEXRow = CType(ActivityPreDefinedDatesComboBox.DropDownList, GridEX).GetRow
                Dim _Dates As DateRangeEntity = CType(_SelectedRow.DataRow, DateRangeEntity)
                ' _IsPostBack is raised around SetDatesRange so that calendar changes made during
                ' the call are not handled as user edits.
                _IsPostBack = True
                _Dates.SetDatesRange(-1, ActivityStartDateCalendarCombo.Value, Me.ActivityEndDateCalendarCombo.Value)
                _IsPostBack = False
                ' The resulting dates become the last accepted range, which is restored when a
                ' later manual edit is rejected.
                _ActivityStartDate = ActivityStartDateCalendarCombo.Value
                _ActivityEndDate = ActivityEndDateCalendarCombo.Value

                ' A preset whose Scope is All disables both calendars, and any other scope lets
                ' the user edit them.
                If CType(ActivityPreDefinedDatesComboBox.DropDownList, GridEX).GetRow.Cells.Item("Scope").Value = DateRangeEntity.RangeScope.All Then
                    ActivityStartDateCalendarCombo.Enabled = False
                    ActivityEndDateCalendarCombo.Enabled = False
                Else
                    ActivityStartDateCalendarCombo.Enabled = True
                    ActivityEndDateCalendarCombo.Enabled = True
                End If
            End If

        End Sub

        Private Sub ActivityStartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivityStartDateCalendarCombo.ValueChanged

            If Not _IsPostBack Then

                ' When _IsChangeDateValue is False, as it is right after a rollback, the change is
                ' accepted without checks and the flag is re-armed. This is how the restoring
                ' assignment below avoids raising the error again.
                If _IsChangeDateValue Then

                    ' Only the date parts are compared. A start on day 12 with an end on day 9 is
                    ' rejected and rolled back to _ActivityStartDate.
                    If Me.ActivityEndDateCalendarCombo.Value.Date < Me.ActivityStartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(Me.ParentForm(), TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The date must not exceed today's date.", "Please correct the date range for the report.")
                        _IsChangeDateValue = False
                        Me.ActivityStartDateCalendarCombo.Value = _ActivityStartDate
                        Exit Sub

                    Else

                        ' A valid manual date switches the preset combo to the custom label and
                        ' becomes the new rollback value.
                        ActivityPreDefinedDatesComboBox.Text = "Custom Selection"
                        ActivityPreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                        _ActivityStartDate = Me.ActivityStartDateCalendarCombo.Value
                        Me.ValidatePane(MainErrorTextBoxValidator)

                    End If
                Else

                    _IsChangeDateValue = True

                End If
            End If

        End Sub

        Private Sub ActivityEndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivityEndDateCalendarCombo.ValueChanged

            If Not _IsPostBack Then

                If _IsChangeDateValue Then

                    ' Mirrors the start handler. An end on day 9 with a start on day 12 is rolled
                    ' back to _ActivityEndDate.
                    If ActivityEndDateCalendarCombo.Value.Date < ActivityStartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(Me.ParentForm(), TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The end date must not preceed the start date.", "Please correct the date range for the report.")
                        _IsChangeDateValue = False
                        Me.ActivityEndDateCalendarCombo.Value = _ActivityEndDate
                        Exit Sub

                    Else

                        ' A valid manual end date marks the range as custom and is kept for future
                        ' rollbacks.
                        ActivityPreDefinedDatesComboBox.Text = "Custom Selection"
                        ActivityPreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                        _ActivityEndDate = Me.ActivityEndDateCalendarCombo.Value
                        Me.ValidatePane(MainErrorTextBoxValidator)

                    End If
                Else

                    _IsChangeDateValue = True

                End If
            End If

        End Sub

        Private Sub SizeSameAsDefaultRatioCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeSameAsDefaultRatioCheckBox.CheckedChanged
            ' Changes made before the pane finishes initialising are ignored.
            If Not _Initialized Then
                Exit Sub
            End If
            ' Manage all the ratio options as required.
            If SizeSameAsDefaultRatioCheckBox.Checked Then
                ' With no recorded activity on the default ratio, the sync is applied directly.
                ' Otherwise the user must confirm copying the ratio dimensions onto the unit.
                If Not RatioActivityFlag Then
                    ' If the package is not posted, then the user will be allowed to change the package
                    ' definition without having the user to be routed to the "general" tab to change the
                    ' original description of the ratio.
                    OneRatioValues(True)
                Else
                    ' If the package is posted, then the user will be warned against changing the package
                    ' definition without having the user to be routed to the "general" tab to change the
                    ' original description of the ratio.
                    If MessageForm.ShowMessage(Me.ParentForm(), TaskBroadcaster.MessageType.Error, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Save Item", "Are you sure you want to continue?", "The initial master package configuration (ratio) for this item is associated with posted orders.", "Changing the details of the ratio will affect the history of the item and is therefore not recommended.", String.Empty, "However, you may choose to copy the dimensions of the inital master package definition over the unit dimensions and then keep them synchronized.", String.Empty, "Click Yes to copy the initial master package definition dimensions over the unit dimensions or No to cancel.") = System.Windows.Forms.DialogResult.Yes Then
                        ' If yes, then the user wants to apply the package dimensions as the unit dimensions.
                        InsertRatioIntoUnit()
                    Else
                        ' Choosing No leaves the box checked but applies neither the copy nor the
                        ' sync.
                        Exit Sub
                    End If
                End If
            ElseIf SizeSameAsDefaultRatioCheckBox.Checked = False Then

                ' Unchecking reverts the sync only when the ratio has no activity. With activity,
                ' nothing changes.
                If Not RatioActivityFlag Then
                    OneRatioValues(False)
                End If

            End If

        End Sub

#End Region

        ''' <summary>
        ''' Public parameterless delegate type declared in the pane. Its name ties it to the
        ''' quantity and locations grid binding.
        ''' </summary>
        Public Delegate Sub BindItemQuantityAndLocationsGridDelegate()

    End Class

End Namespace
