' Collects the options for an inventory report (item, manufacturer, package type, condition,
' ratio, color, location, date range, balance status and sort order) and turns them into report
' parameters for a ReportViewer. LoadPaneInternal resets flags and defaults, RetrieveDataInternal
' fetches the lists from the current owner and entity classes, and BindDataInternal binds each
' list into its combo with a "* All ... *" row at index 0, which means "no filter". The combo
' handlers keep _FilterTable in step with which combos are off that row, and GetSelectedFilters
' turns the table into the summary text passed to the report. On Print, RetrieveReportDataInternal
' and ReportDataViewer load the report and choose preview, direct print or export-and-email from
' _DeliveryOptions. When a previewed viewer is disposed, ReportResultView can send the report by
' email on a background thread.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
    Public Class InventoryReportOptionPane
        Inherits GenericPane

#Region "Constants"
        ''' <summary>
        ''' Index of the "* All ... *" placeholder row that SetDefaultValueInCombo inserts and
        ''' selects, so a combo at this index adds no filter.
        ''' </summary>
        Private Const SELECTED_INDEX As Integer = 0
        Private Const UNSELECTED_INDEX As Integer = -1
        ''' <summary>
        ''' The FILTER_* strings are both the keys of _FilterTable and the label prefixes in the
        ''' summary text, so a key change also changes the text shown on the report.
        ''' </summary>
        Private Const FILTER_ITEM As String = "Item: "
        Private Const FILTER_LOCATION As String = "Location: "
        Private Const FILTER_MANUFACTURER As String = "Manufacturer: "
        Private Const FILTER_PACKAGETYPE As String = "Package Type: "
        Private Const FILTER_CONDITION As String = "Condition: "
        Private Const FILTER_RATIO As String = "Ratio: "
        Private Const FILTER_COLOR As String = "Color: "
        Private Const FILTER_DATE As String = "Date Range: "
        Private Const REPORT_NAME As String = "Inventory Report"
#End Region 'Constants

#Region "Constructors"
        Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub
#End Region

#Region "Methods"
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True

            ' The owner is captured once here. RetrieveDataInternal, BindDataInternal and
            ' LoadItemsPerManufacturer all read _Owner, so it must be set before they run.
            _Owner = AppUser.CurrentOwner()

            _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            ' Rebuilds _FilterTable so every filter starts off except the date range.
            InitFiltersData()

            'By default: BalancedRadioButton.Checked=True.
            _BalanceStatus = DataAwareManager.BalanceStatus.NegativeAndPositive

            'Disable the event procesing for the ComboBox controls.
            _IsPostBack = True

            'Set post back flag into false. 
            _ComboPerDefinedClicked = False

            'set default value for StartDateCalendarCombo and EndDateCalendarCombo
            StartDateCalendarCombo.Value = _ReportStartDate
            ' Both dates start at Date.Now from the field initializers, so the default range is
            ' the current day.
            EndDateCalendarCombo.Value = _ReportEndDate

            ' The Print command validates against PaneValidator, so it has to refer to the same
            ' validator that the date handlers re-run.
            PaneValidator = MainErrorTextBoxValidator

            'Enable the event procesing for the ComboBox controls.
            _IsPostBack = False

        End Sub

        ''' <summary>
        ''' Runs before BindDataInternal. Every list fetched here except _Dates later gets a
        ''' placeholder row inserted at index 0 by SetDefaultValueInCombo.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            With _Owner
                _Manufacturers = .Manufacturers
                _PakageTypes = PackageTypeEntity.GetPackageTypes(_Owner).Select()
                _Colors = ColorEntity.GetColors().Select()
                _Conditions = WorkOrderEntryConditionType. _
                                    GetWorkOrderEntryConditionTypes().Clone()
                _Ratios = RatioEntity.GetWorkOrderEntryRatioTypes(_Owner).Clone()
                _Items = .Items.Select()
                _Locations = .Warehouses.Select()
                _Dates = DateRangeEntity.GetDateRanges(_Owner).Select()
            End With
        End Sub

        ''' <summary>
        ''' Each SetDefaultValueInCombo call inserts a "* All ... *" row at index 0 and selects it,
        ''' so every combo opens with no filter applied. The last argument is passed on to
        ''' InitMultiColumnCombo; the item combo uses 1 and the others 0.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            With _Owner
                SetDefaultValueInCombo(New ItemEntity(_Owner), Me.ItemsMultiColumnCombo, _Items, "All Items", 0, 0, 1)
                SetDefaultValueInCombo(New ManufacturerEntity(_Owner), Me.ManufacturerComboBox, _Manufacturers, "All Manufacturers", 0, 0, 0)
                SetDefaultValueInCombo(New PackageTypeEntity(_Owner), Me.PackageTypeComboBox, _PakageTypes, "All Packages", 0, 0, 0)
                SetDefaultValueInCombo(New RatioEntity(_Owner), Me.RatioComboBox, _Ratios, "All Ratio", 0, 0, 0)
                SetDefaultValueInCombo(New ColorEntity(), Me.ColorComboBox, _Colors, "All Colors", 0, 0, 0)
                SetDefaultValueInCombo(New WorkOrderEntryConditionType(), _
                                        Me.ConditionTypeComboBox, _Conditions, "All Conditions", 0, 0, 0)
                SetDefaultValueInCombo(New WarehouseEntity, Me.LocationComboBox, _Locations, "All Locations", 0, 0, 0)

                ' The preset date combo gets no placeholder row; its text is set to "All Dates"
                ' without selecting a row, so its ValueSelected handler does not run during
                ' binding.
                InitMultiColumnCombo(PreDefinedDatesComboBox, 3)
                PreDefinedDatesComboBox.DataSource = _Dates
                PreDefinedDatesComboBox.Text = "All Dates"

                ValidatePane(MainErrorTextBoxValidator)
                IsModified = True

                ' _ComboObjectSelection starts as None, so the item and manufacturer handlers
                ' cannot cascade into each other while the combos are being bound; switching to
                ' Any here turns the cascade on once binding is done.
                _ComboObjectSelection = ComboObjectSelection.Any

                ' A new ToolTip is created for each radio button, and the _ToolTip field is
                ' reassigned each time, so it ends up holding the one for AllRadioButton.
                _ToolTip = New ToolTip()
                _ToolTip.Active = True
                _ToolTip.ShowAlways = True
                _ToolTip.SetToolTip(Me.BalancedRadioButton, TOOLTIP_TEXT_Balanced)

                _ToolTip = New ToolTip()
                _ToolTip.Active = True
                _ToolTip.ShowAlways = True
                _ToolTip.SetToolTip(Me.ZeroBalanceRadioButton, TOOLTIP_TEXT_ZeroBalanced)

                _ToolTip = New ToolTip()
                _ToolTip.Active = True
                _ToolTip.ShowAlways = True
                _ToolTip.SetToolTip(Me.NewRadioButton, TOOLTIP_TEXT_New)

                _ToolTip = New ToolTip()
                _ToolTip.Active = True
                _ToolTip.ShowAlways = True
                _ToolTip.SetToolTip(Me.AllRadioButton, TOOLTIP_TEXT_All)

            End With
        End Sub

        ''' <summary>
        ''' Expects the ReportViewer in args(0) and the ReportTypeEntity in args(1).
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal _
                                                        (ByVal args() As Object)

            Dim _Viewer As ReportViewer = args(0)

            Dim _ReportTypeEntity As ReportTypeEntity = args(1)
            ' When the viewer is disposed, ReportResultView runs and, for send-by-mail with
            ' preview, asks whether to email the report. That handler reads _IAsyncResult, so
            ' BindReportData must have stored it before the viewer is disposed.
            AddHandler _Viewer.Disposed, AddressOf ReportResultView

            'Retrieve the report data for the SummaryReport.
            ReportDataViewer(_Viewer, _ReportTypeEntity)

        End Sub

        ''' <summary>
        ''' Stores the async result in _IAsyncResult so ReportResultView can later reach the same
        ''' viewer and report entity through it.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
            'display crystal report
            _IAsyncResult = i
            ' Element 3 of the async state holds the args array whose element 0 is the viewer and
            ' element 1 the report entity.
            Dim _Args() As Object = _IAsyncResult.AsyncState(3)

            Dim _Viewer As ReportViewer = _Args(0)

            ' Stops the progress bar before the viewer gets its data source.
            AppForm.SuspendProgressBar()

            _Viewer.SetReportDataSource()

        End Sub

        ''' <summary>
        ''' Worker started by ReportResultView through ThreadManager; it reads the viewer from
        ''' args(0) and exports and mails the report off the UI thread.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim viewer As ReportViewer = args(0)

            'Call thread for Send By Email method.
            SendReportByEmail(viewer)
        End Sub

        ''' <summary>
        ''' Passed as the completion callback in ReportResultView; nothing needs to be bound after
        ''' the email is sent.
        ''' </summary>
        Private Sub BindDataBySendEmail(ByVal i As System.IAsyncResult)

        End Sub

        ''' <summary>
        ''' Sets the pane title as a side effect and returns the fixed task key for this pane.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier _
                                (ByVal loadArgs() As Object) As String

            Title = REPORT_NAME

            Return "INVENTORY_REPORTS_OPTIONS"

        End Function

        ''' <summary>
        ''' Rebinds the location combo to the root locations of the selected item, with a "* All
        ''' Locations *" row at index 0, and resets the item filter flag.
        ''' </summary>
        Private Sub LoadDefaultLocations()
            Dim _Item As ItemEntity = _
                    ItemsMultiColumnCombo.SelectedItem

            Dim _Location As LocationEntity = _
                New LocationEntity()
            _Location.Name = "* All Locations *"

            'Add Root Locations
            '------------------

            Dim _RootLocations As LocationEntityCollection = _Item.RootLocations
            ' The Contains check by name stops a second placeholder from being inserted when the
            ' same item's collection is bound again.
            If Not _RootLocations.Contains(_Location.Name) Then
                _RootLocations.Insert(0, _Location)
            End If

            LocationComboBox.DataSource = _RootLocations
            LocationComboBox.DisplayMember = "Name"
            LocationComboBox.ValueMember = "Id"
            LocationComboBox.SelectedIndex = SELECTED_INDEX

            ' The item filter is on only when the item combo is on a real item rather than its
            ' placeholder row.
            If ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_ITEM) = False
            Else
                _FilterTable(FILTER_ITEM) = True
            End If
        End Sub

        ''' <summary>
        ''' When a real item is chosen, selects that item's manufacturer and locks the manufacturer
        ''' combo; choosing the placeholder item unlocks it and resets it to "* All Manufacturers
        ''' *".
        ''' </summary>
        Private Sub LoadManufacturerPerItem()
            If Me.ItemsMultiColumnCombo.SelectedIndex <> SELECTED_INDEX Then
                Dim _Item As ItemEntity = ItemsMultiColumnCombo.SelectedItem
                Dim _Iteration As Integer = 0

                ' Counts rows until one has a manufacturer name equal to the item's, so the count
                ' is that row's index. For rows [* All Manufacturers *, Acme, Bolt] and an item
                ' made by Bolt, the loop stops with _Iteration = 2.
                For Each row As Janus.Windows.GridEX.GridEXRow In _
                    Me.ManufacturerComboBox.DropDownList.GetRows
                    If _Item.Manufacturer.Name.Equals(DirectCast(row.DataRow, ManufacturerEntity).Name) Then
                        Exit For
                    End If
                    _Iteration += 1
                Next
                Me.ManufacturerComboBox.SelectedIndex = _Iteration
                Me.ManufacturerComboBox.Enabled = False
            Else
                Me.ManufacturerComboBox.SelectedIndex = SELECTED_INDEX
                Me.ManufacturerComboBox.Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' Narrows the item list to the chosen manufacturer's items, or restores the full list when
        ''' the placeholder manufacturer is chosen, and then rebinds the item combo on its
        ''' placeholder.
        ''' </summary>
        Private Sub LoadItemsPerManufacturer()
            If ManufacturerComboBox.SelectedIndex > SELECTED_INDEX Then

                ' The list is fetched from the owner again each time, so an earlier manufacturer's
                ' filtering does not carry over into this one.
                _Items = _Owner.Items.Select()

                Dim _Iteration As Integer = 0
                Dim _Manufacturer As ManufacturerEntity = ManufacturerComboBox.SelectedObject

                ' The index moves on only when an item is kept, because RemoveAt shifts the next
                ' item into the current slot. For [A(m1), B(m2), C(m1)] and m1: A is kept (i=1), B
                ' is removed and C moves to index 1, C is kept (i=2), and the loop stops with [A,
                ' C].
                While _Iteration < _Items.Count
                    If Not _Items(_Iteration).Manufacturer.Equals( _
                                                        _Manufacturer) Then
                        _Items.RemoveAt(_Iteration)
                    Else
                        _Iteration += 1
                    End If

                End While
            ElseIf Not Basic.IsEmpty(_Items) AndAlso _
                ManufacturerComboBox.SelectedIndex = SELECTED_INDEX Then

                _Items = _Owner.Items.Select()

            End If

            ' Puts the "* All Items *" row back at index 0, because the list was just fetched
            ' again without it.
            SetDefaultValueInCombo(New ItemEntity(_Owner), ItemsMultiColumnCombo, _
                _Items, "All Items", 0, 0, 1)
            ItemsMultiColumnCombo.DataSource = _Items
            ' Selects the item placeholder. The caller has set _ComboObjectSelection to None, so
            ' if the item combo raises ValueSelected here, it does not call
            ' LoadManufacturerPerItem back.
            ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX

        End Sub

        ''' <summary>
        ''' Sets one report parameter from a combo, using late binding because filter is an Object.
        ''' The value argument is the result used when the placeholder row is selected; every caller
        ''' passes Nothing. If filter is empty, the parameter is not set at all.
        ''' </summary>
        Private Sub SetFilterValue(ByVal filterName As String, ByVal filter As Object, ByVal value As Object, ByVal _reportTypeEntity As ReportTypeEntity)

            If Not Basic.IsEmpty(filter) Then
                If filter.SelectedIndex > SELECTED_INDEX Then

                    ' MultiColumnCombo rows are entities, so the parameter is the entity Id,
                    ' except for "RatioType", which takes the ratio's Name. For any other control
                    ' the item's Value is used.
                    If (TypeOf filter Is Janus.Windows.GridEX.EditControls.MultiColumnCombo) Then
                        If filterName = "RatioType" Then
                            value = filter.SelectedItem.Name
                        Else
                            value = filter.SelectedItem.Id
                        End If

                    Else
                        value = filter.SelectedItem.Value
                    End If
                End If

                _reportTypeEntity.SetParameterValue(filterName, value)
            End If

        End Sub

        ''' <summary>
        ''' Unlike SetFilterValue, the parameter is the Id of the selected entry's RootLocation, not
        ''' of the entry itself. The placeholder row gives Nothing.
        ''' </summary>
        Private Sub SetLocationFilter(ByVal filterName As String, ByVal filter As Object, ByVal _reportTypeEntity As ReportTypeEntity)

            If Not Basic.IsEmpty(filter) Then
                Dim locationValue As Object = Nothing
                If filter.SelectedIndex > SELECTED_INDEX Then
                    locationValue = filter.SelectedItem.RootLocation.Id
                End If

                _reportTypeEntity.SetParameterValue(filterName, _
                                                    locationValue)
            End If

        End Sub

        ''' <summary>
        ''' comboItems is a new entity that is loaded and then renamed into the placeholder row. For
        ''' strInCombo "All Items", the row is named "* All Items *" and inserted at insertedIndex.
        ''' </summary>
        Private Sub SetDefaultValueInCombo(ByVal comboItems As Object, _
                                ByVal combo As Object, ByVal itemsList As Object, _
                                ByVal strInCombo As String, ByVal insertedIndex As Integer, _
                                 ByVal selectedIndex As Integer, ByVal comboViewState As String)
            ' comboViewState is declared as String but callers pass Integer literals, which are
            ' converted implicitly before reaching InitMultiColumnCombo.
            InitMultiColumnCombo(combo, comboViewState)
            comboItems.Load(-1, DataAwareManager.LoadState.All)

            ' The check is made by the wrapped name, so binding the same list again, as
            ' LoadItemsPerManufacturer does, does not add a second placeholder.
            If Not itemsList.Contains("* " + strInCombo + " *") Then
                comboItems.Name = "* " + strInCombo + " *"
                itemsList.Insert(insertedIndex, comboItems)
            End If

            combo.DisplayMember = "Name"
            combo.ValueMember = "Id"
            combo.DataSource = itemsList
            ' Callers pass 0, which selects the placeholder, so a freshly bound combo adds no
            ' filter.
            combo.SelectedIndex = selectedIndex
        End Sub

        ''' <summary>
        ''' One entry for each of the eight FILTER_* keys. The date range starts on because a start
        ''' and end date are always sent to the report, so its text always appears in the summary.
        ''' </summary>
        Private Sub InitFiltersData()
            _FilterTable = New Hashtable(8)
            _FilterTable.Add(FILTER_COLOR, False)
            _FilterTable.Add(FILTER_CONDITION, False)
            _FilterTable.Add(FILTER_DATE, True)
            _FilterTable.Add(FILTER_ITEM, False)
            _FilterTable.Add(FILTER_LOCATION, False)
            _FilterTable.Add(FILTER_MANUFACTURER, False)
            _FilterTable.Add(FILTER_PACKAGETYPE, False)
            _FilterTable.Add(FILTER_RATIO, False)

        End Sub

        ''' <summary>
        ''' Builds the human-readable filter summary sent as the "Filters" parameter. Each filter
        ''' that is on adds its key, the shown name and ".   ", so the item filter on "Widget" gives
        ''' "Item: Widget.   ".
        ''' </summary>
        Private ReadOnly Property GetSelectedFilters() As String
            Get
                Dim _SelectedFilters As String = String.Empty
                Dim _FilterName As String

                ' Enumerating a Hashtable yields DictionaryEntry values in hash order, not in the
                ' order the keys were added, so the order of parts in the summary is not fixed.
                For Each _Filter As Object In _FilterTable
                    If _Filter.Value = True Then
                        _FilterName = String.Empty

                        Select Case Basic.AsString(_Filter.Key)
                            Case FILTER_ITEM
                                _FilterName = _
                                ItemsMultiColumnCombo.SelectedItem.Name().ToString
                            Case FILTER_LOCATION
                                _FilterName = _
                                LocationComboBox.SelectedItem.Name().ToString
                            Case FILTER_MANUFACTURER
                                _FilterName = _
                                ManufacturerComboBox.SelectedItem.Name().ToString
                            Case FILTER_PACKAGETYPE
                                _FilterName = _
                                PackageTypeComboBox.SelectedItem.Name().ToString
                            Case FILTER_CONDITION
                                _FilterName = _
                                ConditionTypeComboBox.SelectedItem.Name().ToString
                            Case FILTER_RATIO
                                _FilterName = _
                                RatioComboBox.SelectedItem.Name().ToString
                            Case FILTER_COLOR
                                _FilterName = _
                                ColorComboBox.SelectedItem.Name().ToString
                            Case FILTER_DATE
                                ' The date part is the two calendar values in short date format
                                ' joined by " - ".
                                _FilterName = StartDateCalendarCombo.Value.ToShortDateString() & " - " & _
                                    EndDateCalendarCombo.Value.ToShortDateString()
                        End Select

                        _SelectedFilters += _Filter.Key + _FilterName + ".   "
                    End If
                Next

                Return _SelectedFilters

            End Get
        End Property

        ''' <summary>
        ''' Loads the report definition, fills every parameter from the pane, and then retrieves,
        ''' previews, prints or emails according to _DeliveryOptions.
        ''' </summary>
        Private Sub ReportDataViewer(ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)

            Dim _strOrderBy As String
            ' The sort key sent as "OrderBy" must match viewer.IsOrderByItem: "M" means
            ' manufacturer and "I" means item. If neither radio button is checked, manufacturer
            ' order is used.
            If ManufacturerRadioButton.Checked Then
                _strOrderBy = "M"
                viewer.IsOrderByItem = False
            ElseIf ItemRadioButton.Checked Then
                _strOrderBy = "I"
                viewer.IsOrderByItem = True
            Else
                _strOrderBy = "M" 'Default order by is Manufacturer
                viewer.IsOrderByItem = False
            End If

            ' The report definition is loaded first, so the parameter values set below apply to
            ' it.
            _reportTypeEntity.Load(REPORT_InventoryReport)
            _reportTypeEntity.SetParameterValue("OwnerId", AppUser.CurrentOwner.Id)
            _reportTypeEntity.SetParameterValue("OrderBy", _strOrderBy)
            _reportTypeEntity.SetParameterValue("Filters", Me.GetSelectedFilters)
            _reportTypeEntity.SetParameterValue("Balance", _BalanceStatus)

            SetFilterValue("ItemId", ItemsMultiColumnCombo, Nothing, _reportTypeEntity)
            SetFilterValue("ManufacturerId", ManufacturerComboBox, Nothing, _reportTypeEntity)
            SetFilterValue("PackageTypeId", PackageTypeComboBox, Nothing, _reportTypeEntity)
            SetFilterValue("ConditionType", ConditionTypeComboBox, Nothing, _reportTypeEntity)
            SetFilterValue("RatioType", RatioComboBox, Nothing, _reportTypeEntity)
            SetLocationFilter("LocationId", LocationComboBox, _reportTypeEntity)

            'Filter: Dates
            _reportTypeEntity.SetParameterValue("StartDate", _ReportStartDate)
            ' The dates come from the fields, not from the calendars directly; the preset and
            ' calendar handlers keep the fields current.
            _reportTypeEntity.SetParameterValue("EndDate", _ReportEndDate)

            'RetrieveReportData
            '------------------
            _IsViewReport = viewer(_reportTypeEntity)
            ' And binds tighter than Or, so this reads as (mail And mail preview) Or (not mail And
            ' print preview): both preview cases take this branch. With _IsViewReport True, the
            ' four combinations of the two flags map one-to-one onto the first three branches.
            If _IsViewReport AndAlso _
                (_DeliveryOptions.IsSendByMail And _
                _DeliveryOptions.IsSendByMailPreview Or _
                Not _DeliveryOptions.IsSendByMail And _
                _DeliveryOptions.IsPrintReportPreview) Then

                ' The ReportLoaded handler is attached only for previews, the one case where the
                ' viewer shows the report.
                AddHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded

                'Retrieve report data on view for Send By Email Options and Print Options.
                viewer.RetrieveReportData(_DeliveryOptions)

            ElseIf _IsViewReport AndAlso _
                _DeliveryOptions.IsSendByMail = True AndAlso _
                Not _DeliveryOptions.IsSendByMailPreview Then

                'Retrieve report no view for Send By Email Options
                viewer.RetrieveReportData(_DeliveryOptions)

                ' Mail without preview: the data is retrieved and the report is exported and
                ' mailed right away on the current thread.
                SendReportByEmail(viewer)

            ElseIf _IsViewReport AndAlso _
                _DeliveryOptions.IsSendByMail = False AndAlso _
                Not _DeliveryOptions.IsPrintReportPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                ' Print without preview: the report goes straight to the printer after retrieval.
                viewer.PrintReport(False)

            Else
                AppForm.SuspendProgressBar()
            End If

        End Sub

        ''' <summary>
        ''' Exports the viewer's report to a file in the TEMP folder in the chosen format and passes
        ''' that file to the main form's email sender with the configured address and subject.
        ''' </summary>
        Private Sub SendReportByEmail(ByVal viewer As ReportViewer)
            Dim _ReportDocument As CrystalDecisions.CrystalReports.Engine.ReportClass = viewer.ReportDocument

            Dim _ExportOpts As New CrystalDecisions.Shared.ExportOptions()
            Dim _DiskOpts As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            ' The file name ends with a space and the short date. Slashes in the date are replaced
            ' by dashes because "/" cannot appear in a Windows file name.
            Dim _strDayCreated As New Text.StringBuilder(" " + Date.Now.ToShortDateString)
            _strDayCreated.Replace("/", "-")
            ' The newly created options are replaced by the document's own ExportOptions, so the
            ' settings below are made on the object that Export() reads.
            _ExportOpts = _ReportDocument.ExportOptions
            Dim ext As String
            ' Any format other than PDF or Word falls through to Excel.
            If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PortableDocumentFormat Then
                _ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                ext = ".pdf"
            ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordDocumentFormat Then
                _ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
                ext = ".doc"
            Else
                _ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.Excel
                ext = ".xls"
            End If

            _ExportOpts.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            ' The name is TEMP + "\Inventory Report" + " " + date + extension, so every export
            ' made on the same day in the same format uses the same path.
            _DiskOpts.DiskFileName = System.Environment.GetEnvironmentVariable("TEMP") + "\Inventory Report" + _
                                    _strDayCreated.ToString + ext
            _ExportOpts.DestinationOptions = _DiskOpts
            _ReportDocument.Export()


            Windows.MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _
                                                  _DeliveryOptions.SendMailSubject, "", _
                                                  _DiskOpts.DiskFileName)

        End Sub

        ''' <summary>
        ''' Opens the delivery options pane modally on _DeliveryOptions. Only after OK are the Print
        ''' command's caption and tooltip and the stored email address updated; Cancel leaves them
        ''' unchanged.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim _DeliveryOptionPane As Panes.DeliveryOptionPane
            _DeliveryOptionPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane)
            Dim _Result As DialogResult = Me.OpenModalPane(_DeliveryOptionPane, ReportViewStatus.CrystalReport, _DeliveryOptions)

            If _Result = DialogResult.OK Then
                Me.CommandPrint1.Text = _DeliveryOptionPane.DescriptionButton
                Me.CommandPrint1.ToolTipText = _DeliveryOptionPane.ToolTipButton + REPORT_NAME
                Me._DeliveryOptions.EmailAddress = _DeliveryOptionPane.EmailEditBox.Text
            End If

        End Sub
#End Region

#Region "Window Controls Handlers"
        Private Sub MainCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles MainCommandBar.CommandClick
            Select Case e.Command.Key

                ' The Print command is disabled here and re-enabled by FocusTimer_Tick, through
                ' _CurrClickedCommand, so a quick second click cannot start a second report.
                Case COMMAND_Print
                    'Validate the Options Inventory Report
                    If ValidatePane(PaneValidator) Then
                        Dim viewer As New ReportViewer()
                        Dim _reportTypeEntity As New ReportTypeEntity

                        Me.CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
                        _CurrClickedCommand = Me.CommandPrint
                        Me.FocusTimer.Start()

                        If _DeliveryOptions.IsSendByMail Then
                            ' If the error box has messages, they are joined one per line and
                            ' shown instead of producing the report.
                            If MainErrorBox.Messages.Count > 0 Then
                                Dim Message As String = ""
                                For Each errorMessage As String In MainErrorBox.Messages
                                    Message = Message + errorMessage + Environment.NewLine
                                Next

                                MessageForm.ShowMessage(Me.ParentForm, _
                                                        TaskBroadcaster.MessageType.Error, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        False, _
                                                        0, _
                                                        "Print Inventory Report", _
                                                        "Unable to print the inventory report", _
                                                        Message)
                            Else
                                ' Mail without preview asks for confirmation first. Mail with
                                ' preview runs straight away, and the email question comes later
                                ' in ReportResultView when the preview is closed.
                                If _DeliveryOptions.IsSendByMail = True AndAlso _
                                _DeliveryOptions.IsSendByMailPreview = False _
                                        Then
                                    Dim _Result As DialogResult = MessageForm.ShowMessage(Me, _
                                            TaskBroadcaster.MessageType.Question, _
                                            MessageBoxButtons.YesNo, _
                                            MessageBoxDefaultButton.Button1, _
                                            MessageBoxDefaultButton.Button1, _
                                            False, _
                                            0, _
                                            REPORT_NAME, _
                                            "Send inventory report", _
                                            "Would you like to send the report by email?")
                                    'Send report through email
                                    If _Result = DialogResult.Yes Then
                                        RetrieveDataForReport(viewer, _reportTypeEntity)

                                        MessageForm.ShowMessage(Me.ParentForm, _
                                                        TaskBroadcaster.MessageType.Information, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        False, _
                                                        MESSAGE_SHOW_Timeout, _
                                                        "Email Report", _
                                                        "The report is being sent.", _
                                                        "It may take up to a few minutes for the report to reach its destination.")

                                    End If
                                Else
                                    RetrieveDataForReport(viewer, _reportTypeEntity)
                                End If
                            End If
                        Else
                            If MainErrorBox.Messages.Count > 0 Then
                                Dim Message As String = ""
                                For Each errorMessage As String In MainErrorBox.Messages
                                    Message = Message + errorMessage + Environment.NewLine
                                Next

                                MessageForm.ShowMessage(Me.ParentForm, _
                                                        TaskBroadcaster.MessageType.Error, _
                                                        MessageBoxButtons.OK, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        MessageBoxDefaultButton.Button1, _
                                                        False, _
                                                        0, _
                                                        "Print Inventory Report", _
                                                        "Unable to print the inventory report", _
                                                        Message)
                            Else
                                ' Printing without preview asks for confirmation first; with
                                ' preview the report runs at once and the user prints from the
                                ' viewer.
                                If _DeliveryOptions.IsSendByMail = False AndAlso _
                                   _DeliveryOptions.IsPrintReportPreview = False Then
                                    Dim _Result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, _
                                                                                TaskBroadcaster.MessageType.Question, _
                                                                                MessageBoxButtons.YesNo, _
                                                                                MessageBoxDefaultButton.Button1, _
                                                                                MessageBoxDefaultButton.Button2, _
                                                                                False, _
                                                                                0, _
                                                                                REPORT_NAME, _
                                                                                "Inventory report printing", _
                                                                                "Would you like to print the report?")
                                    If _Result = DialogResult.Yes Then

                                        RetrieveDataForReport(viewer, _reportTypeEntity)

                                        ' Shown after RetrieveDataForReport returns, with a
                                        ' timeout, to confirm the print.
                                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                                    End If

                                Else
                                    RetrieveDataForReport(viewer, _reportTypeEntity)
                                End If
                            End If
                        End If
                    End If

                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()
            End Select
        End Sub

        ''' <summary>
        ''' Setting _ComboObjectSelection to None around the cascade stops the manufacturer handler,
        ''' if it is raised by LoadManufacturerPerItem, from running LoadItemsPerManufacturer in
        ''' turn. The filter flag below is updated whether or not the cascade ran.
        ''' </summary>
        Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
            If Me.ItemsMultiColumnCombo.SelectedItem IsNot Nothing Then
                If Me._ComboObjectSelection <> ComboObjectSelection.None Then

                    Me._ComboObjectSelection = ComboObjectSelection.None

                    LoadManufacturerPerItem()

                    Me._ComboObjectSelection = ComboObjectSelection.Any

                End If
            End If

            If Me.ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX Then
                Me._FilterTable(FILTER_ITEM) = False
            Else
                Me._FilterTable(FILTER_ITEM) = True
            End If
        End Sub

        ''' <summary>
        ''' This handler and the package type, condition, ratio and color handlers below only switch
        ''' their _FilterTable entry: off on the placeholder row, on for any other row.
        ''' </summary>
        Private Sub LocationComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationComboBox.ValueSelected
            If LocationComboBox.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_LOCATION) = False
            Else
                _FilterTable(FILTER_LOCATION) = True
            End If
        End Sub

        ''' <summary>
        ''' Mirrors the item handler: the None guard keeps LoadItemsPerManufacturer, which reselects
        ''' the item placeholder, from cascading back into LoadManufacturerPerItem.
        ''' </summary>
        Private Sub ManufacturerComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ManufacturerComboBox.ValueSelected
            If Me.ManufacturerComboBox.SelectedItem IsNot Nothing Then
                If Me._ComboObjectSelection <> ComboObjectSelection.None Then

                    Me._ComboObjectSelection = ComboObjectSelection.None

                    LoadItemsPerManufacturer()

                    Me._ComboObjectSelection = ComboObjectSelection.Any
                End If
            End If

            If Me.ManufacturerComboBox.SelectedIndex = SELECTED_INDEX Then
                Me._FilterTable(FILTER_MANUFACTURER) = False
            Else
                Me._FilterTable(FILTER_MANUFACTURER) = True
            End If
        End Sub

        Private Sub PackageTypeComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PackageTypeComboBox.ValueSelected
            If Me.PackageTypeComboBox.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_PACKAGETYPE) = False
            Else
                _FilterTable(FILTER_PACKAGETYPE) = True
            End If
        End Sub

        Private Sub ConditionTypeComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ConditionTypeComboBox.ValueSelected
            If Me.ConditionTypeComboBox.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_CONDITION) = False
            Else
                _FilterTable(FILTER_CONDITION) = True
            End If
        End Sub

        Private Sub RatioComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles RatioComboBox.ValueSelected
            If Me.RatioComboBox.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_RATIO) = False
            Else
                _FilterTable(FILTER_RATIO) = True
            End If
        End Sub

        Private Sub ColorComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ColorComboBox.ValueSelected
            If Me.ColorComboBox.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_COLOR) = False
            Else
                _FilterTable(FILTER_COLOR) = True
            End If
        End Sub

        ''' <summary>
        ''' Applies a preset date range from the row chosen in the preset combo. While _IsPostBack
        ''' is True, the calendar ValueChanged handlers ignore the changes the preset makes, so the
        ''' preset text is not overwritten with "Custom Selection".
        ''' </summary>
        Private Sub PreDefinedDatesComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PreDefinedDatesComboBox.ValueSelected
            If Not _IsPostBack Then

                'Retrieve selected DateRangeEntity.
                Dim _Entity As DateRangeEntity = _
                    PreDefinedDatesComboBox.DropDownList.GetRow.DataRow

                'Set dates range. 
                '----------------
                _IsPostBack = True
                ' After SetDatesRange returns, the calendar values are copied into the report date
                ' fields below, which ReportDataViewer sends.
                _Entity.SetDatesRange(-1, StartDateCalendarCombo.Value, EndDateCalendarCombo.Value)
                _IsPostBack = False

                _ReportStartDate = Me.StartDateCalendarCombo.Value
                _ReportEndDate = Me.EndDateCalendarCombo.Value

                ' A preset whose Scope is ToCustomDate disables both calendars; any other scope
                ' enables them.
                If PreDefinedDatesComboBox.DropDownList.GetRow().Cells("Scope").Value = DateRangeEntity.RangeScope.ToCustomDate Then
                    StartDateCalendarCombo.Enabled = False
                    EndDateCalendarCombo.Enabled = False
                Else
                    StartDateCalendarCombo.Enabled = True
                    EndDateCalendarCombo.Enabled = True
                End If

            End If
        End Sub

        ''' <summary>
        ''' A valid change marks the preset as "Custom Selection", stores the date and runs
        ''' validation again. If the end date is earlier, the start date is reset to the last stored
        ''' value with _IsChangeDateValue False, so the ValueChanged raised by that reset only sets
        ''' the flag back to True instead of checking again.
        ''' </summary>
        Private Sub StartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateCalendarCombo.ValueChanged
            If Not _IsPostBack Then

                If _IsChangeDateValue Then
                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The date must not exceed today's date.", "Please correct the date range for the report.")

                        _IsChangeDateValue = False
                        StartDateCalendarCombo.Value = _ReportStartDate

                    Else

                        ' Both Text and SelectedObject are set, so the preset combo shows "Custom
                        ' Selection" instead of the preset that produced the earlier dates.
                        PreDefinedDatesComboBox.Text = "Custom Selection"
                        PreDefinedDatesComboBox.SelectedObject = "Custom Selection"

                        _ReportStartDate = Me.StartDateCalendarCombo.Value
                        ValidatePane(MainErrorTextBoxValidator)
                    End If
                Else
                    _IsChangeDateValue = True

                End If
            End If
        End Sub

        ''' <summary>
        ''' Same flow as the start date handler: an end date earlier than the start is rolled back
        ''' to _ReportEndDate, and the ValueChanged raised by that rollback only re-arms
        ''' _IsChangeDateValue.
        ''' </summary>
        Private Sub EndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateCalendarCombo.ValueChanged
            If Not _IsPostBack Then
                If _IsChangeDateValue Then
                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The end date must not preceed the start date.", "Please correct the date range for the report.")

                        _IsChangeDateValue = False

                        EndDateCalendarCombo.Value = _ReportEndDate

                    Else
                        PreDefinedDatesComboBox.Text = "Custom Selection"
                        PreDefinedDatesComboBox.SelectedObject = "Custom Selection"

                        _ReportEndDate = Me.EndDateCalendarCombo.Value
                        ValidatePane(MainErrorTextBoxValidator)
                    End If
                Else
                    _IsChangeDateValue = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Each balance radio button maps to one BalanceStatus value, which ReportDataViewer sends
        ''' as the "Balance" parameter.
        ''' </summary>
        Private Sub BalancedRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalancedRadioButton.CheckedChanged
            _BalanceStatus = Obtavo.BusinessLogic.DataAwareManager.BalanceStatus.NegativeAndPositive

        End Sub

        Private Sub ZeroBalanceRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeroBalanceRadioButton.CheckedChanged
            _BalanceStatus = Obtavo.BusinessLogic.DataAwareManager.BalanceStatus.Zero
        End Sub

        Private Sub AllRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllRadioButton.CheckedChanged
            _BalanceStatus = Obtavo.BusinessLogic.DataAwareManager.BalanceStatus.All
        End Sub

        Private Sub NewRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewRadioButton.CheckedChanged
            _BalanceStatus = Obtavo.BusinessLogic.DataAwareManager.BalanceStatus.New
        End Sub

        ''' <summary>
        ''' Runs when a viewer is disposed. It reads the viewer and entity through _IAsyncResult
        ''' rather than from sender, and removes itself from that viewer's Disposed event so it runs
        ''' only once for it. It acts only for send-by-mail with preview.
        ''' </summary>
        Public Sub ReportResultView(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim _Args() As Object = _IAsyncResult.AsyncState(3)
            Dim _Viewer As ReportViewer = _Args(0)
            Dim _ReportTypeEntity As ReportTypeEntity = _Args(1)

            'Remove handles for ReportResultView from Disposed event. 
            RemoveHandler _Viewer.Disposed, AddressOf ReportResultView
            If _DeliveryOptions.IsSendByMail = True AndAlso _
                    _DeliveryOptions.IsSendByMailPreview = True _
                        Then
                Dim _Result As DialogResult = MessageForm.ShowMessage(Me, _
                                TaskBroadcaster.MessageType.Question, _
                                MessageBoxButtons.YesNo, _
                                MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, _
                                False, _
                                0, _
                                REPORT_NAME, _
                                "Send inventory report", _
                                "Would you like to send the report by email?")
                'Send report through email
                If _Result = DialogResult.Yes Then
                    Dim viewerThread As New Common.ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                    Dim viewerCallBack As New AsyncCallback(AddressOf BindDataBySendEmail)

                    ' Exports and mails the report on a background thread through
                    ' RetriveDataBySendEmail, passing the viewer as its argument. The information
                    ' message below appears without waiting for the send to finish.
                    Common.ThreadManager.ThreadStart(Me, AppForm, viewerThread, viewerCallBack, _Viewer)

                    MessageForm.ShowMessage(Me.ParentForm, _
                                    TaskBroadcaster.MessageType.Information, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, _
                                    False, _
                                    MESSAGE_SHOW_Timeout, _
                                    "Email Report", _
                                    "The report is being sent.", _
                                    "It may take up to a few minutes for the report to reach its destination.")

                End If
            End If
        End Sub

#End Region

#Region " Other Handlers"
        ''' <summary>
        ''' Fires once after the Print command was disabled: it re-enables the command and stops the
        ''' timer so it does not fire again.
        ''' </summary>
        Private Sub FocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
            _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.FocusTimer.Stop()
        End Sub
#End Region

#Region "Enum"
        ''' <summary>
        ''' Any allows the item and manufacturer combos to update each other; None blocks that while
        ''' one of them is already updating the other, and before binding is done.
        ''' </summary>
        Private Enum ComboObjectSelection
            Any
            None
        End Enum
#End Region

#Region "Class Fields"
        Private _Manufacturers As ManufacturerEntityCollection
        Private _PakageTypes As PackageTypeEntityCollection
        Private _Conditions As ArrayList
        Private _Ratios As ArrayList
        Private _Colors As ColorEntityCollection
        Private _Locations As WarehouseEntityCollection
        Private _Dates As DateRangeEntityCollection
        Private _DatesRange As DataTable

        ''' <summary>
        ''' Rebuilt by LoadItemsPerManufacturer whenever the manufacturer changes, and it always
        ''' carries the item placeholder at index 0 once bound.
        ''' </summary>
        Private _Items As ItemEntityCollection = Nothing
        ''' <summary>
        ''' Last accepted report dates; the calendar handlers roll back to them when a range is
        ''' rejected.
        ''' </summary>
        Private _ReportStartDate As Date = Date.Now
        Private _ReportEndDate As Date = Date.Now
        ''' <summary>
        ''' While True, the preset and calendar handlers ignore events raised by the pane's own
        ''' changes to the controls.
        ''' </summary>
        Private _IsPostBack As Boolean
        Private _ComboPerDefinedClicked As Boolean
        Private _BalanceStatus As Integer
        ''' <summary>
        ''' Maps each FILTER_* key to whether that filter is on; read by GetSelectedFilters for the
        ''' summary text.
        ''' </summary>
        Private _FilterTable As Hashtable
        ''' <summary>
        ''' Starts True so the first user change to a calendar is checked; it is set False only for
        ''' the rollback that follows a rejected date.
        ''' </summary>
        Private _IsChangeDateValue As Boolean = True
        Private _Owner As OwnerEntity
        Private _ComboObjectSelection As ComboObjectSelection = ComboObjectSelection.None
        Private _IsViewReport As Boolean
        ''' <summary>
        ''' The command to re-enable when FocusTimer ticks; set by the Print branch before the timer
        ''' starts.
        ''' </summary>
        Private _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand
        Private _ToolTip As ToolTip
#End Region

    End Class

End Namespace
