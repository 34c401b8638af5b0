' Shows the stock movements of one inventory item over a chosen date range and location, with a
' running balance per entry, and turns the same data into a Crystal report that is previewed,
' printed or emailed. LoadPaneInternal sets the starting flags. RetrieveDataInternal fetches the
' item list, and BindDataInternal fills the combos and calls LoadActivity, which rebuilds
' locations and calls RetrieveDataForItemActivity. RetrieveItemActivityData and
' BindItemActivityData then branch on the RetriveDataGridStatus in their first argument. _Item,
' _woColl, the activity dates, _AllLocationsId and _IsReadyToReport are the state shared between
' the grid path and the report path.
Option Explicit On 

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.DataAccess

Imports vb = Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports Janus
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI
Imports InheritableBoolean = Janus.Windows.UI.InheritableBoolean
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX.EditControls
Imports System.Text
Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports CrystalShared = CrystalDecisions.Shared
Imports Janus.Windows.EditControls

Namespace Forms.Panes
    Partial Public Class InventoryItemActivityPane
        Inherits GenericPane


#Region " Declarations "
        Public ReadOnly Property InventoryQuantity() As System.Collections.ArrayList
            Get
                Return Me._InventoryQuantity
            End Get
        End Property

        ''' <summary>
        ''' Reads AppUser.CurrentOwner again on every access and overwrites the cached field, so the
        ''' owner is always the current one rather than the one seen at load time.
        ''' </summary>
        Public ReadOnly Property currOwner() As OwnerEntity
            Get
                Me._currOwner = AppUser.CurrentOwner()
                Return Me._currOwner
            End Get
        End Property

        ''' <summary>
        ''' Created lazily for the current owner, so reads never get Nothing. A freshly created
        ''' entity reports IsNew, which the activity and location code use to skip work.
        ''' </summary>
        Protected Property Item() As ItemEntity
            Get
                If _Item Is Nothing Then
                    _Item = New ItemEntity(currOwner)
                End If
                Return _Item
            End Get
            Set(ByVal value As ItemEntity)
                _Item = value
            End Set
        End Property

#End Region

#Region " Protected Methods "
        ''' <summary>
        ''' Initialize the InventoryItemPane
        ''' </summary>
        ''' <param name="loadArgs"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
            ' Marks the pane as loading asynchronously, so RetrieveDataInternal and
            ' BindDataInternal run as a pair. -1 means no item is chosen yet, and BindDataInternal
            ' then shows EMPTYCOMBO_TEXT.
            MyBase.IsAsyncMethod = True
            _SelectedItemIndex = -1
            Me._DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            InitFiltersData()

            'Initilize the Date Ranges
            _DateRange = DateRangeEntity.GetDateRanges(Me.currOwner)
            ' Forces the first LoadActivity to rebuild the location list. The location combo stays
            ' disabled until an item has been bound.
            _ItemChanged = True
            ActivityLocationsComboBox.Enabled = False

        End Sub

        ''' <summary>
        ''' Get Total Inventory Quantity
        ''' </summary>
        ''' <returns>TotoalQuantity</returns>
        ''' <remarks></remarks>
        Private Function GetItemsBalance() As Integer
            ' Builds the location filter used by both the balance and the activity query, and
            ' stores it in _AllLocationsId so the report reuses the same value.
            Dim tempLoc As LocationEntity
            Dim _locationstr As String
            ' A negative combo value means every root location of the item is combined. For
            ' example, root locations with ids 5 and 9 give "5,9". An item with no root locations
            ' gives an empty string.
            If ActivityLocationsComboBox.Value < 0 Then
                _locationstr = ""
                For Each tempLoc In Me.Item.RootLocations
                    _locationstr = _locationstr & tempLoc.Id & ","
                Next
                If _locationstr.Length() > 0 Then
                    ' Drops the trailing comma left by the loop. The length check keeps Substring
                    ' from failing on an empty string.
                    _locationstr = _locationstr.Substring(0, _locationstr.Length - 1)
                End If
                Me._AllLocationsId = _locationstr
            Else
                Me._AllLocationsId = CStr(ActivityLocationsComboBox.Value)
            End If
            ' Returns the quantity for the current activity dates and location filter.
            ' RetrieveItemActivityData uses it as the starting point of the running balance.
            Return Me._Item.GetCurrentTotalQuantity(_ActivityStartDate, _ActivityEndDate, Me._AllLocationsId)
        End Function

#End Region
#Region " Private Methods "

        ''' <summary>
        ''' Initalized all filters used by this Transaction Type
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitFiltersData()
            ' Only the date and location filters exist. GetSelectedFilters writes each filter
            ' whose value is True into the report header.
            Me._FilterTable = New Hashtable(3)
            'Bind Filters 
            _FilterTable.Add(FILTER_DATE, True)
            _FilterTable.Add(FILTER_LOCATION, True)
        End Sub

        Private Sub InitActivityData()
            DescriptionEditBox.Text = String.Empty
            ManufacturerEditBox.Text = String.Empty
            ' While UpdateDateRange has _IsPostBack set, no retrieval is started here, so changing
            ' the date controls does not reload the grid partway through.
            If Not _IsPostBack Then
                Me.RetrieveDataForItemActivity(RetriveDataGridStatus.InitDataGrid)
            End If
        End Sub

        Private ReadOnly Property GetSelectedFilters() As String
            Get
                Dim strFilters As String = String.Empty
                Dim strParameters As String = String.Empty

                ' Hashtable enumeration order is not insertion order, so the date and location
                ' parts may appear in either order in the text. The key doubles as the label, and
                ' each part ends with a period and spaces.
                For Each filterEntry As Object In _FilterTable
                    If filterEntry.Value = True Then
                        Select Case Basic.AsString(filterEntry.Key)
                            Case FILTER_LOCATION
                                strFilters = strFilters + filterEntry.Key + _LocationAfterUpdate + ".   "
                            Case FILTER_DATE
                                ' Uses the dates captured after the last update, not the live
                                ' calendar values, so the header matches the data the report was
                                ' built from.
                                strFilters = strFilters + filterEntry.Key + _StartDateAfterUpdate.ToShortDateString() + " - " + _EndDateAfterUpdate.ToShortDateString() + ".   "
                        End Select
                    End If
                Next
                Return strFilters + strParameters
            End Get
        End Property

        Private Sub SetDefaultValueInCombo(ByVal comboItems As Object, ByVal combo As Object, ByVal itemsList As Object, ByVal strInCombo As String, ByVal insertedIndex As Integer, ByVal selectedIndex As Integer)
            ' Loads the entity with id -1 and renames it "* name *", then inserts it at
            ' insertedIndex unless the list already holds that text. The combo is then bound by
            ' name and Id and positioned at selectedIndex.
            comboItems.Load(-1, DataAwareManager.LoadState.Full)
            If Not itemsList.Contains("* " & strInCombo & " *") Then
                comboItems.Name = "* " & strInCombo & " *"
                itemsList.Insert(insertedIndex, comboItems)
            End If

            combo.DisplayMember = "name"
            combo.ValueMember = "Id"
            combo.DataSource = itemsList
            combo.SelectedIndex = selectedIndex
        End Sub

        Private Sub ReportDataViewer(ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            ' The total balance is computed once and reused until UpdateDateRange clears
            ' _IsReadyToReport. A date change therefore forces a fresh balance for the next
            ' report.
            If Not _IsReadyToReport Then
                _TotalBalance = GetItemsBalance()
                _IsReadyToReport = True
            End If

            ''load Reporter
            _reportTypeEntity.Load(REPORT_ItemActivity)
            _reportTypeEntity.SetParameterValue("ItemId", _Item.Id)
            _reportTypeEntity.SetParameterValue("OwnerId", _Item.Owner.Id)
            _reportTypeEntity.SetParameterValue("StartDate", _StartDateAfterUpdate)
            _reportTypeEntity.SetParameterValue("EndDate", _EndDateAfterUpdate)
            ' Must be the same location string that GetItemsBalance produced. Otherwise the
            ' report's balance and its rows would cover different locations.
            _reportTypeEntity.SetParameterValue("LocationId", _AllLocationsId)
            _reportTypeEntity.SetParameterValue("Balance", _TotalBalance)

            Dim tempReportTitle As String
            ' The title leaves out the description when the selected item has none, giving "name,
            ' manufacturer" instead of "name, description, manufacturer".
            If ItemsMultiColumnCombo.SelectedItem.Description.ToString().Equals(String.Empty) Then
                tempReportTitle = _Item.Name & ", " & _Item.ManufacturerName
            Else
                tempReportTitle = _Item.Name & ", " & _Item.Description & ", " & _Item.ManufacturerName
            End If
            _reportTypeEntity.SetParameterValue("ReportTitle", tempReportTitle)

            _reportTypeEntity.SetParameterValue("Filters", GetSelectedFilters)

            ' The viewer's Boolean result gates every delivery path below. When it is False, only
            ' the progress bar is suspended.
            _IsViewReport = viewer(_reportTypeEntity)

            ' And binds tighter than Or here, so this reads as (mail and mail preview) or (no mail
            ' and print preview). Both preview cases wait for ReportLoaded before continuing.
            If _IsViewReport AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then
                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                viewer.RetrieveReportData(_DeliveryOptions)
            ElseIf _IsViewReport AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                Me.SendReportByEmail(viewer)
            ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                viewer.PrintReport(False)
            Else
                AppForm.SuspendProgressBar()

            End If
        End Sub
        Private Overloads Sub SendReportByEmail(ByVal viewer As ReportViewer)

            Dim _reportDocument As Crystal.ReportClass = viewer.ReportDocument
            Dim _exportOptions As New CrystalShared.ExportOptions
            Dim _diskFileDestinationOptions As New CrystalShared.DiskFileDestinationOptions
            Dim extension As String

            ' Slashes in the short date are turned into hyphens so the text can sit in a file name
            ' under TEMP.
            Dim oStringBuilder As New StringBuilder(" " & DateTime.Now.ToShortDateString())
            oStringBuilder.Replace("/", "-")

            _exportOptions = _reportDocument.ExportOptions

            ' PDF and Word are chosen explicitly. Any other format falls through to Excel, each
            ' with its matching extension.
            If Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PDFFormat Then
                _exportOptions.ExportFormatType = CrystalShared.ExportFormatType.PortableDocFormat
                extension = ".pdf"
            ElseIf Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordFormat Then
                _exportOptions.ExportFormatType = CrystalShared.ExportFormatType.WordForWindows
                extension = ".doc"
            Else
                _exportOptions.ExportFormatType = CrystalShared.ExportFormatType.Excel
                extension = ".xls"
            End If

            _exportOptions.ExportDestinationType = CrystalShared.ExportDestinationType.DiskFile
            _diskFileDestinationOptions.DiskFileName = Environment.GetEnvironmentVariable("TEMP") + "\" & "Item Activity Report" & oStringBuilder.ToString() & extension
            _exportOptions.DestinationOptions = _diskFileDestinationOptions

            ' The export must write the file before MainAppForm.SendReportByEmail attaches it by
            ' path, with an empty message body.
            _reportDocument.Export()

            MainAppForm.SendReportByEmail(Me._DeliveryOptions.EmailAddress, Me._DeliveryOptions.SendMailSubject, String.Empty, _diskFileDestinationOptions.DiskFileName)
        End Sub

        Private Sub OpenDeliverOptionsPane()
            Dim result As DialogResult
            Dim _deliveryOptionPane As DeliveryOptionPane
            ' The delivery pane edits the shared _DeliveryOptions. Only on OK are the print button
            ' caption, tooltip and email address taken back from it.
            _deliveryOptionPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)

            result = OpenModalPane(_deliveryOptionPane, GenericPane.ReportViewStatus.CrystalReport, Me._DeliveryOptions)
            If result = System.Windows.Forms.DialogResult.OK Then
                CommandPrintGrid1.Text = _deliveryOptionPane.DescriptionButton
                CommandPrintGrid1.ToolTipText = _deliveryOptionPane.ToolTipButton
                Me._DeliveryOptions.EmailAddress = _deliveryOptionPane.EmailEditBox.Text

            End If
        End Sub
#End Region

#Region " Async Functions "

#Region " Retrieve Data "
        ''' <summary>
        ''' Retrieve all the required data
        ''' </summary>
        ''' <param name="args"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' The first load always lists items with a balanced inventory, whichever balance radio
            ' button is checked.
            _Items = currOwner.GetInventoryItems(OwnerEntity.InventoryBalance.Balanced)
        End Sub

        ''' <summary>
        ''' Called after async RetrieveDataInternal has completed
        ''' </summary>
        ''' <param name="i"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            ' The second argument is also the index that the predefined dates combo falls back to
            ' below.
            InitMultiColumnCombo(ItemsMultiColumnCombo, 1)
            InitMultiColumnCombo(ActivityLocationsComboBox, 0)
            InitMultiColumnCombo(ActivityPreDefinedDatesComboBox, 3)
            ' With no predefined range selected, the range defaults from MINIMUM_DATE to now. The
            ' "after update" dates are set to match, so the report filters agree with the grid.
            If ActivityPreDefinedDatesComboBox.SelectedIndex < 0 Then
                _ActivityEndDate = Date.Now()
                _ActivityStartDate = CDate(MINIMUM_DATE)
                ActivityStartDateCalendarCombo.Value = _ActivityStartDate
                CommandViewGroupBy.Enabled = InheritableBoolean.False

                _StartDateAfterUpdate = _ActivityStartDate
                _EndDateAfterUpdate = _ActivityEndDate

                ActivityPreDefinedDatesComboBox.DataSource = _DateRange

                ActivityPreDefinedDatesComboBox.SelectedIndex = 3
            End If

            ' The activity is loaded before the item combo is bound, so the location and grid
            ' state are ready when the item list appears.
            Me.LoadActivity()
            ItemsMultiColumnCombo.DataSource = _Items
            ItemsMultiColumnCombo.DisplayMember = "Name"
            ItemsMultiColumnCombo.ValueMember = "Id"
            If _SelectedItemIndex = -1 Then
                ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            Else
                ItemsMultiColumnCombo.SelectedIndex = _SelectedItemIndex
            End If

            ' The print command is enabled only when the grid already has drop-downs. Otherwise it
            ' keeps its designer state.
            If ActivityDataGrid.DropDowns.Count > 0 Then
                'Enable Print Button
                CommandPrintGrid1.Enabled = InheritableBoolean.True
            End If
            Me.IsModified = True
            If Not FirstFocusControl Is Nothing AndAlso TypeOf FirstFocusControl Is ComboBox Then
                CType(FirstFocusControl, ComboBox).SelectAll()
            End If
            ' One shared ToolTip instance carries the text for all four balance radio buttons.
            If _ToolTip Is Nothing Then _ToolTip = New ToolTip
            _ToolTip.Active = True
            _ToolTip.ShowAlways = True
            _ToolTip.SetToolTip(BalancedRadioButton, TOOLTIP_TEXT_Balanced)

            If _ToolTip Is Nothing Then _ToolTip = New ToolTip
            _ToolTip.Active = True
            _ToolTip.ShowAlways = True
            _ToolTip.SetToolTip(ZeroBalanceRadioButton, TOOLTIP_TEXT_ZeroBalanced)

            If _ToolTip Is Nothing Then _ToolTip = New ToolTip
            _ToolTip.Active = True
            _ToolTip.ShowAlways = True
            _ToolTip.SetToolTip(NewRadioButton, TOOLTIP_TEXT_New)

            If _ToolTip Is Nothing Then _ToolTip = New ToolTip
            _ToolTip.Active = True
            _ToolTip.ShowAlways = True
            _ToolTip.SetToolTip(AllRadioButton, TOOLTIP_TEXT_All)

        End Sub
#End Region

#Region " Save Data "
        ''' <summary>
        ''' Save the user inputted data to the database
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Protected Overrides Function SaveDataInternal() As Boolean
            ' Nothing is saved; the pane only displays data, so saving always reports success.
            Return True
        End Function
#End Region

        Protected Overrides Sub RetrieveItemActivityData(ByVal args() As Object)
            ' The initial status reloads the item list. Balanced uses Balanced, and every other
            ' radio choice uses ZeroBalanced.
            If CInt(args(0)) = RetriveDataGridStatus.InitDataGrid Then
                If BalancedRadioButton.Checked = True Then
                    _Items = currOwner.GetInventoryItems(OwnerEntity.InventoryBalance.Balanced)
                Else
                    _Items = currOwner.GetInventoryItems(OwnerEntity.InventoryBalance.ZeroBalanced)
                End If
            Else
                Dim currentItem As ItemEntity = Me._Item
                ' Activity is computed only for an existing item. An empty or new item leaves
                ' _woColl as it was.
                If Not Basic.IsEmpty(_Item) AndAlso Not currentItem.IsNew Then
                    _Balance = GetItemsBalance()
                    _woColl = _Item.GetItemActivity(_ActivityStartDate, _ActivityEndDate, _AllLocationsId)
                    _TotalBalance = _Balance

                    Dim currentEntry As WorkOrderEntryEntity = Nothing
                    Dim isFirstEntry As Boolean = True
                    Dim lastIndex As Integer = _woColl.Count - 1
                    Dim i As Integer = 0
                    Dim isMatch As Boolean = False
                    ' Walks the entries, giving each one the balance before its own quantity is
                    ' applied. For example, a start of 10, then outbound 3 and inbound 5, stores
                    ' 10 and 7 and ends at 12. The first entry is flagged as the top row.
                    While lastIndex >= i
                        currentEntry = _woColl.Item(i)
                        If isFirstEntry Then
                            currentEntry.ActivityTopEntry = True
                            isFirstEntry = Not isFirstEntry
                        End If
                        currentEntry.Balance = _Balance

                        ' For all locations (index 0), entries of WOType 3 and 4 leave the balance
                        ' unchanged. Any other entry subtracts when outbound and adds when
                        ' inbound.
                        If ((_SelectedLocationIndex = 0) AndAlso (currentEntry.WOType.Id <> 4) AndAlso (currentEntry.WOType.Id <> 3)) Then
                            ' calculates the _Balance for All Locations
                            If currentEntry.EntryDirection = WorkOrderEntryEntity.Direction.Outbound Then
                                _Balance = _Balance - Convert.ToInt32(currentEntry.ActualItemQuantity)
                            Else
                                _Balance = _Balance + Convert.ToInt32(currentEntry.ActualItemQuantity)
                            End If
                        ElseIf _SelectedLocationIndex > 0 Then
                            ' For a single location, an outbound entry of type 3 or 4 followed by
                            ' an inbound entry of the same type is treated as a pair. Both rows
                            ' show the current balance, the balance does not change, and the index
                            ' jumps by two.
                            If (currentEntry.WOType.Id = 3 AndAlso i + 1 < _woColl.Count AndAlso _woColl.Item(i + 1).WOType.Id = 3 AndAlso
                                currentEntry.EntryDirection = WorkOrderEntryEntity.Direction.Outbound AndAlso
                                _woColl.Item(i + 1).EntryDirection = WorkOrderEntryEntity.Direction.Inbound) OrElse
                               (currentEntry.WOType.Id = 4 AndAlso i + 1 < _woColl.Count AndAlso _woColl.Item(i + 1).WOType.Id = 4 AndAlso
                                currentEntry.EntryDirection = WorkOrderEntryEntity.Direction.Outbound AndAlso
                                _woColl.Item(i + 1).EntryDirection = WorkOrderEntryEntity.Direction.Inbound) Then
                                _woColl.Item(i + 1).Balance = _Balance
                                i = i + 2
                                isMatch = True
                            ElseIf currentEntry.EntryDirection = WorkOrderEntryEntity.Direction.Outbound Then
                                _Balance = _Balance - Convert.ToInt32(currentEntry.ActualItemQuantity)
                            Else
                                _Balance = _Balance + Convert.ToInt32(currentEntry.ActualItemQuantity)
                            End If
                        End If

                        ' After a pair, the index was already advanced by two, so the normal step
                        ' is skipped once and the flag is reset. A negative location index changes
                        ' no balances.
                        If Not isMatch Then
                            i = i + 1
                        Else
                            isMatch = False
                        End If
                    End While

                End If

            End If
        End Sub

        Protected Overrides Sub BindItemActivityData(ByVal i As System.IAsyncResult)
            Try
                ' The fourth element of the async state holds the original argument array, whose
                ' first item is the status that chooses the branch.
                Dim args() As Object = DirectCast(i.AsyncState(3), Object())
                If CType(args(0), Integer) = RetriveDataGridStatus.InitDataGrid Then
                    ' Resetting clears the location, grid and print state, applies the date range
                    ' and returns to index 0 (all locations). The item combo is then shown with no
                    ' selection.
                    ActivityLocationsComboBox.Text = String.Empty
                    ActivityLocationsComboBox.Enabled = False
                    CommandPrintGrid1.Enabled = InheritableBoolean.False
                    UpdateDateRange()
                    _SelectedLocationIndex = 0
                    ActivityDataGrid.DataSource = Nothing
                    ActivityDataGrid.Refresh()
                    ItemsMultiColumnCombo.DataSource = _Items
                    ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
                    ItemsMultiColumnCombo.SelectedObject = EMPTYCOMBO_TEXT
                Else
                    If Not Basic.IsEmpty(_Item) Then
                        ' Clearing the data source first and setting the empty message before
                        ' rebinding decides which message shows while the grid has no rows.
                        ActivityDataGrid.DataSource = Nothing
                        If _woColl.Count > 0 Then
                            ActivityDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
                        Else
                            ActivityDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
                        End If
                        ActivityDataGrid.DataSource = _woColl
                        DescriptionEditBox.Text = _Item.Description
                        ManufacturerEditBox.Text = _Item.ManufacturerName
                        ActivityDataGrid.Refresh()
                        ' Printing is allowed only when the rebound grid actually has rows.
                        If ActivityDataGrid.RowCount > 0 Then
                            CommandPrintGrid1.Enabled = InheritableBoolean.True
                        Else
                            CommandPrintGrid1.Enabled = InheritableBoolean.False
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any failure while binding is shown to the user instead of being raised out of
                ' the async callback.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, REPORT_NAME, "Unable to show the item activity", ex.Message)

            End Try
        End Sub
#End Region

#Region " Async Reports Functions "

        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)
            ' ReportResultView is attached to the viewer's Disposed event before the report work
            ' starts.
            AddHandler viewer.Disposed, AddressOf ReportResultView
            ReportDataViewer(viewer, _reportTypeEntity)
        End Sub

        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
            Me._IAsyncResult = i
            ' Takes the viewer from the same argument array that RetrieveReportDataInternal
            ' received. The progress bar is stopped before the data source is set.
            Dim args() As Object = DirectCast(_IAsyncResult.AsyncState(3), Object())
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            AppForm.SuspendProgressBar()
            viewer.SetReportDataSource()

        End Sub

        ''' <summary>
        ''' Sends the report held by the viewer passed as the first argument.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Me.SendReportByEmail(viewer)

        End Sub

        Private Sub BindDataBySendEmail(ByVal i As System.IAsyncResult)

        End Sub

#End Region

#Region " Private method controls loading data "
        Private Sub LoadItemData()
            ' Runs pane validation through the main text box validator.
            Me.ValidatePane(Me.MainTextBoxValidator)
        End Sub
        Private Sub LoadActivity()
            ' _ActivityLoaded is False while loading and is set True only after the grid data has
            ' been requested.
            _ActivityLoaded = False
            Dim cfilter As Janus.Windows.EditControls.UIComboBoxItem
            cfilter = New Janus.Windows.EditControls.UIComboBoxItem
            If Me.ActivityPreDefinedDatesComboBox.SelectedIndex < 0 Then
                Me.ActivityPreDefinedDatesComboBox.Text = "All Dates"
            End If

            ' Locations are rebuilt only after an item change, so the user's location choice
            ' survives a date-only refresh.
            If Me._ItemChanged Then
                UpdateLocations()
                Me._ItemChanged = False

            End If

            UpdateActivityGridData()

            _ActivityLoaded = True
        End Sub

        Private Sub UpdateDateRange()
            Dim row As DateRangeEntity = CType(ActivityPreDefinedDatesComboBox.DropDownList.GetRow().DataRow, DateRangeEntity)
            ' _IsPostBack is True only while SetDatesRange updates the calendar controls. The
            ' dates are then read back from those controls.
            _IsPostBack = True
            row.SetDatesRange(ActivityPreDefinedDatesComboBox.SelectedIndex(), Me.ActivityStartDateCalendarCombo.Value(), Me.ActivityEndDateCalendarCombo.Value())
            Me._IsPostBack = False
            _ActivityStartDate = Me.ActivityStartDateCalendarCombo.Value
            _ActivityEndDate = Me.ActivityEndDateCalendarCombo.Value
            ' A range whose Scope is All locks both calendars. Other scopes allow editing them.
            If ActivityPreDefinedDatesComboBox.DropDownList.GetRow().Cells("Scope").Value = DateRangeEntity.RangeScope.All Then
                Me.ActivityStartDateCalendarCombo.Enabled = False
                Me.ActivityEndDateCalendarCombo.Enabled = False

            Else
                Me.ActivityStartDateCalendarCombo.Enabled = True
                Me.ActivityEndDateCalendarCombo.Enabled = True
            End If
            _IsReadyToReport = False
        End Sub
        Private Sub UpdateLocations()
            Dim currentItem As ItemEntity = Me._Item
            ' Inserts a "* All Locations *" entry at index 0 unless one is already present. Index
            ' 0 therefore means all locations, matching the check in RetrieveItemActivityData.
            If Not Basic.IsEmpty(_Item) AndAlso Not currentItem.IsNew() Then
                Dim allLoc As LocationEntity = New LocationEntity
                allLoc.Name = "* All Locations *"
                Dim lColl As LocationEntityCollection = currentItem.RootLocations

                If Not lColl.Contains(allLoc.Name) Then
                    lColl.Insert(0, allLoc)
                End If

                ActivityLocationsComboBox.DataSource = lColl
                ActivityLocationsComboBox.DisplayMember = "Name"
                ActivityLocationsComboBox.ValueMember = "Id"
                Me.ActivityLocationsComboBox.SelectedIndex = _SelectedLocationIndex
            End If


        End Sub
        Private Sub UpdateActivityGridData()
            DescriptionEditBox.Text = String.Empty
            ManufacturerEditBox.Text = String.Empty
            ' The retrieving message is set only when an item is selected. Otherwise the grid
            ' keeps its current empty message.
            If Not Basic.IsEmpty(Me.ItemsMultiColumnCombo.SelectedItem()) Then
                ActivityDataGrid.EmptyMessage = "Retrieving data..."
            End If
            ActivityDataGrid.Refresh()

            ' Asks for an update rather than a reset, so RetrieveItemActivityData computes
            ' activity for the selected item.
            Me.RetrieveDataForItemActivity(RetriveDataGridStatus.UpdateDataGrid)

            If Basic.CompareDates("d", Date.Now, _ActivityEndDate) = 0 Then
                Dim tempDate As Date = _ActivityEndDate
                _ActivityEndDate = Date.Now.AddDays(1)
                _ActivityEndDate = tempDate
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Returns a fixed identifier, so every load of this pane is identified as the same task
        ''' whatever the arguments.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' New Workflow identification
            Return "INVENTORY_ITEMS_ACTIVITY"
        End Function
    End Class
End Namespace
