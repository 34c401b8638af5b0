' Lets the user pick a location, a date range and a kind of work order, then fills a
' ReportTypeEntity with report parameters and hands it to a ReportViewer to preview, print, or
' export and email. LoadPaneInternal prepares the owner, delivery options and filter table.
' RetrieveDataInternal fetches warehouses, orders and date presets, which BindDataInternal puts
' into the combos. The Print command passes a new viewer and entity to RetrieveDataForReport.
' RetrieveReportDataInternal then runs ReportDataViewer, which reads the radio buttons into the
' Shared WorkOrderState, picks the report and sets every parameter. When a previewed viewer is
' disposed, ReportResultView can still email the report on a worker thread.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.Forms
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text

Namespace Forms.Panes
Partial Public Class LogForecastReportPane
    Inherits GenericPane

#Region "---------------Members & Properties---------------"

    ''' <summary>
    ''' Index of the "* ... *" placeholder item that SetDefaultValueInCombo inserts at position 0,
    ''' so SelectedIndex &gt; SELECTED_INDEX means a real item is chosen.
    ''' </summary>
    Private Const SELECTED_INDEX As Integer = 0
    ''' <summary>
    ''' Passed as the first argument to Load on the placeholder entity; ReportDataViewer also sends
    ''' -1 as LocationId when the placeholder is selected.
    ''' </summary>
    Private Const UNSELECTED_INDEX As Integer = -1
    ''' <summary>
    ''' Both filter constants serve as keys in _FilterTable and as the label prefixes in the Filters
    ''' text built by GetSelectedFilters.
    ''' </summary>
    Private Const FILTER_LOCATION As String = "Location: "
    Private Const FILTER_DATE As String = "Date Range: "
    Private Const REPORT_NAME As String = "Forecast Report"
    ' The Work Order In defaults, as its button sets them.
    Private Const REPORT_DIMENSION_IN As String = "1"
    Private Const WORK_ORDER_IN As String = "Work Order In"
    Private _Owner As OwnerEntity
    Private _Locations As WarehouseEntityCollection
    ''' <summary>
    ''' Start and end of the report period; the preset handler and the calendar handlers update
    ''' them, and ReportDataViewer sends them as StartDate and EndDate.
    ''' </summary>
    Private _ReportStartDate As Date = CDate(MINIMUM_DATE)
    Private _ReportEndDate As Date = Date.Now
    ''' <summary>
    ''' Stays True until LoadPaneInternal finishes and is raised again around SetDatesRange, so the
    ''' date handlers ignore values written by code.
    ''' </summary>
    Private _IsPostBack As Boolean = True
    ''' <summary>
    ''' Maps each filter label to whether it appears in the Filters text; InitFiltersData creates it
    ''' and LocationComboBox_ValueSelected toggles the location entry.
    ''' </summary>
    Private _FilterTable As Hashtable
    ''' <summary>
    ''' Orders whose ids become the WorkOrderId parameter; ChangeWorkOrderCollection recomputes them
    ''' before each report.
    ''' </summary>
    Private _WorkOrders As WorkOrderEntityCollection
    ''' <summary>
    ''' Set False just before a date handler restores a rejected value, so the ValueChanged raised
    ''' by that restore is skipped once and the flag flips back to True.
    ''' </summary>
    Private _IsChangeDateValue As Boolean = True
    Private _Dates As DateRangeEntityCollection

    ''' <summary>
    ''' The fields are Shared, so every instance of this pane reads and writes the same three
    ''' values; whichever pane last bound or built a report sets them for all.
    ''' </summary>
    Public Class WorkOrderState
        Public Shared WorkOrderTypeId As Int32
        Public Shared DirectionId As String
        Public Shared ReportTitle As String
    End Class

    Private CHANGE As Boolean = True
    ''' <summary>
    ''' The Boolean the viewer returns for the loaded entity; each delivery branch in
    ''' ReportDataViewer requires it to be True.
    ''' </summary>
    Private _IsViewReport As Boolean
#End Region

    ''' <summary>
    ''' The command disabled on a Print click; FocusTimer_Tick re-enables it.
    ''' </summary>
    Private _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand

#Region "---------------Form Designer---------------"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region '---------------Form Designer---------------

#Region "---------------Pane Activation & LoadData---------------"

    ''' <summary>
    ''' _IsPostBack is cleared last, so nothing changed earlier in loading looks like a user edit to
    ''' the date handlers.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
        IsAsyncMethod = True
        _Owner = AppUser.CurrentOwner
        _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
        InitFiltersData()
        _IsPostBack = False
    End Sub

#End Region '---------------Pane Activation & Load data---------------

#Region "---------------Data Binding---------------"

    ''' <summary>
    ''' The initial order list holds only unposted Work Order In orders, matching the state
    ''' BindDataInternal sets.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        With _Owner
            _Locations = .Warehouses.Select(Nothing)
            _WorkOrders = .UnPostedWorkOrders.Select(New FilterCondition( _
                        "WorkOrderTypeId", FilterCondition.EqualityCondition.Equals, WorkOrderType.OrderType.WorkOrderIn))
            _Dates = DateRangeEntity.GetDateRanges(_Owner).Select(Nothing)
        End With
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ' Inserts "* All Locations *" at index 0 of the warehouse list and selects it, so the
        ' report starts unrestricted by location.
        SetDefaultValueInCombo(New WarehouseEntity(), LocationComboBox, _Locations, "All Locations", 0, _
                                0, ViewComboState.StandardView)

        InitMultiColumnCombo(PreDefinedDatesComboBox, ViewComboState.DatesView)
        PreDefinedDatesComboBox.DataSource = _Dates
        StartDateCalendarCombo.Value = _ReportStartDate
        ' Selects the tenth date preset by position in _Dates.
        PreDefinedDatesComboBox.SelectedIndex = 9

        ' Resets the Shared state to Work Order In; ReportDataViewer overwrites it from the radio
        ' buttons before any report is built.
        WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.WorkOrderIn
        WorkOrderState.DirectionId = REPORT_DIMENSION_IN
        WorkOrderState.ReportTitle = WORK_ORDER_IN

        ValidatePane(MainErrorTextBoxValidator)
        IsModified = True
    End Sub

#End Region '---------------Data Binding---------------

#Region "---------------Data Retrieval---------------"

    ''' <summary>
    ''' args comes from the Print command as {viewer, entity}. Hooking Disposed means
    ''' ReportResultView runs once the viewer is disposed, which is where previewed reports can be
    ''' emailed.
    ''' </summary>
    Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)

        Dim viewer As ReportViewer = args(0)
        Dim _reportTypeEntity As ReportTypeEntity = args(1)
        AddHandler viewer.Disposed, AddressOf ReportResultView
        ReportDataViewer(viewer, _reportTypeEntity)

    End Sub

#End Region '---------------Data Retrieval---------------

#Region "---------------Data Binding---------------"

    ''' <summary>
    ''' The pane keeps the async result in _IAsyncResult so ReportResultView can later recover the
    ''' viewer. Element 3 of its state is the args array passed in, so args(0) is the viewer.
    ''' </summary>
    Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
        _IAsyncResult = i
        Dim arguments As Object = _IAsyncResult.AsyncState()
        Dim args As Object() = arguments(3)
        Dim viewer As ReportViewer = args(0)
        AppForm.SuspendProgressBar()
        viewer.SetReportDataSource()
    End Sub

    ''' <summary>
    ''' Worker-thread body started by ReportResultView; it exports the viewer's report and mails it.
    ''' </summary>
    Private Sub RetriveDataBySendEmail(ByVal args As Object())

        Dim viewer As ReportViewer = args(0)
        SendReportByEmail(viewer)

    End Sub

    ''' <summary>
    ''' Completion callback that ThreadManager.ThreadStart needs; no work follows the email.
    ''' </summary>
    Private Sub BindDataBySendEmail(ByVal i As System.IAsyncResult)
    End Sub

#End Region '---------------Data Binding---------------

#Region "---------------Validation & Input---------------"

    ''' <summary>
    ''' Derives the report kind from the radio buttons, checking In, Out and Transfer in that order;
    ''' when none of them is checked, Repackage is used. Both direction-neutral kinds send "In,Out"
    ''' as a comma-joined DirectionId. Transfer orders come from UnPostedTransferOrders, while
    ''' Repackage uses GetPostedOrders, unlike the other three kinds.
    ''' </summary>
    Private Sub ChangeWorkOrderCollection()

        With _Owner

            'Select Work Order  Collection
            If WorkOrderInRadioButton.Checked Then
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.WorkOrderIn
                WorkOrderState.DirectionId = CStr(WorkOrderEntryEntity.Direction.DirectionIn)
                WorkOrderState.ReportTitle = "Work Order In"
                _WorkOrders = .UnPostedWorkOrders.Select(New FilterCondition("WorkOrderTypeId", _
                            FilterCondition.EqualityCondition.Equals, WorkOrderType.OrderType.WorkOrderIn))

            ElseIf WorkOrderOutRadioButton.Checked Then
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.WorkOrderOut
                WorkOrderState.DirectionId = CStr(WorkOrderEntryEntity.Direction.DirectionOut)
                WorkOrderState.ReportTitle = "Work Order Out"
                _WorkOrders = .UnPostedWorkOrders.Select(New FilterCondition("WorkOrderTypeId", _
                          FilterCondition.EqualityCondition.Equals, WorkOrderType.OrderType.WorkOrderOut))
            ElseIf TransferOrderRadioButton.Checked Then
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.Transfer
                WorkOrderState.DirectionId = CStr(WorkOrderEntryEntity.Direction.DirectionIn) & "," & CStr(WorkOrderEntryEntity.Direction.DirectionOut)
                WorkOrderState.ReportTitle = "Transfer Order"
                _WorkOrders = .UnPostedTransferOrders()
            Else
                ' Repackage orders cover both directions, like transfers.
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.Repackage
                WorkOrderState.DirectionId = CStr(WorkOrderEntryEntity.Direction.DirectionIn) & "," & CStr(WorkOrderEntryEntity.Direction.DirectionOut)
                WorkOrderState.ReportTitle = "Repackage Order"
                _WorkOrders = .GetPostedOrders(WorkOrderType.OrderType.Repackage)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Joins the order ids with a trailing comma, for example ids 4 and 7 give "4,7,". An empty
    ''' collection gives "".
    ''' </summary>
    Private Function GetWorkOrdersNamesArray() As String
        Dim Result As String = ""
        For Each workOrder As WorkOrderEntity In _WorkOrders
            Result &= workOrder.Id & ","
        Next
        Return Result
    End Function

#End Region '---------------Validation & Input---------------

#Region "---------------Active Document---------------"

    ''' <summary>
    ''' Sets the pane title as a side effect before returning the task key.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Me.Title = REPORT_NAME
        Return "LOG_FORECAST_REPORTS_OPTIONS"
    End Function

#End Region '---------------Active Document---------------

    ''' <summary>
    ''' The filter is late-bound, so any control with SelectedIndex and SelectedItem works.
    ''' MultiColumnCombo items supply Id and other controls supply Value. If the placeholder at
    ''' index 0 or no item is selected, Nothing is sent as the parameter. If Basic.IsEmpty reports
    ''' the control empty, the parameter is left untouched.
    ''' </summary>
    Private Sub SetFilterValue(ByVal filterName As String, ByVal filter As Object, ByVal _reportTypeEntity As ReportTypeEntity)
        If Not Basic.IsEmpty(filter) Then
            Dim filterValue As Object = Nothing
            If filter.SelectedIndex > SELECTED_INDEX Then
                If TypeOf filter Is Janus.Windows.GridEX.EditControls.MultiColumnCombo Then
                    filterValue = filter.SelectedItem.Id
                Else
                    filterValue = filter.SelectedItem.Value

                End If
            End If
            _reportTypeEntity.SetParameterValue(filterName, filterValue)
        End If
    End Sub

    ''' <summary>
    ''' Everything is late-bound, so the entity, combo and list only need the members used here. The
    ''' placeholder is named by wrapping the text, for example "All Locations" becomes "* All
    ''' Locations *". It is inserted at insertedIndex only when itemsList.Contains reports that name
    ''' absent.
    ''' </summary>
    Private Sub SetDefaultValueInCombo(ByVal comboItems As Object, ByVal combo As Object, ByVal itemsList As Object, _
                                       ByVal strInCombo As String, ByVal insertedIndex As Int32, ByVal selectedIndex As Int32, _
                                       ByVal comboViewState As String)
        'TO SET THE FIRST ITEM FOR COMBO BOX

        InitMultiColumnCombo(combo, comboViewState)
        comboItems.Load(UNSELECTED_INDEX, DataAwareManager.LoadState.Loaded)
        If Not (itemsList.Contains("* " & strInCombo & " *")) Then
            comboItems.Name = "* " & strInCombo & " *"
            itemsList.Insert(insertedIndex, comboItems)
        End If

        combo.DisplayMember = "name"
        combo.ValueMember = "Id"
        combo.DataSource = itemsList
        combo.SelectedIndex = selectedIndex

    End Sub

    ''' <summary>
    ''' The date filter starts on; the location filter stays off until a real warehouse is picked. A
    ''' Hashtable does not keep insertion order, so the order of the two segments in the Filters
    ''' text is not fixed.
    ''' </summary>
    Private Sub InitFiltersData()
        _FilterTable = New Hashtable(2)

        _FilterTable.Add(FILTER_DATE, True)
        _FilterTable.Add(FILTER_LOCATION, False)
    End Sub

    ''' <summary>
    ''' Builds "label + value + period + three spaces" for each enabled filter, for example "Date
    ''' Range: &lt;start&gt; - &lt;end&gt;.   " followed by "Location: &lt;warehouse name&gt;.   "
    ''' when a warehouse is picked. date_selection holds the value for both kinds of filter.
    ''' </summary>
    Private ReadOnly Property GetSelectedFilters() As String
        Get
            Dim filters As String = String.Empty
            Dim date_selection As String = String.Empty
            Dim filterEntity As Object
            For Each filterEntity In _FilterTable
                If (filterEntity.Value = True) Then
                    Select Case Basic.AsString(filterEntity.Key)
                        Case FILTER_DATE
                            ' Uses the current culture's short date format.
                            date_selection = StartDateCalendarCombo.Value.ToShortDateString + " - " + EndDateCalendarCombo.Value.ToShortDateString
                        Case FILTER_LOCATION
                            date_selection = LocationComboBox.SelectedItem.Name.ToString
                    End Select
                    filters = filters + filterEntity.Key + date_selection + ".   "
                End If
            Next
            Return filters
        End Get
    End Property

    ''' <summary>
    ''' ChangeWorkOrderCollection must run first so WorkOrderState and _WorkOrders match the current
    ''' radio button before the report and its parameters are chosen. In and Out orders use the
    ''' in/out report, while Transfer and Repackage use the other report.
    ''' </summary>
    Private Sub ReportDataViewer(ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
        With _Owner

            ChangeWorkOrderCollection()

            If WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.WorkOrderIn Or _
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.WorkOrderOut Then
                _reportTypeEntity.Load(REPORT_ForecastInOutReport)
            Else
                _reportTypeEntity.Load(REPORT_ForecastTransferRepackageReport)
            End If

            _reportTypeEntity.SetParameterValue("OwnerId", .Id)
            _reportTypeEntity.SetParameterValue("WorkOrderId", GetWorkOrdersNamesArray())
            _reportTypeEntity.SetParameterValue("WorkOrderTypeId", WorkOrderState.WorkOrderTypeId)
            ' PostType is always 0 here.
            _reportTypeEntity.SetParameterValue("PostType", 0)
            _reportTypeEntity.SetParameterValue("Direction", WorkOrderState.DirectionId)
            ' For example, Transfer gives the title "Transfer Order - Forecast Report".
            _reportTypeEntity.SetParameterValue("AlternativeTitle", New StringManager(LogForecastReportPane.WorkOrderState.ReportTitle).Append(" - ").Append(REPORT_NAME).ToString)
            _reportTypeEntity.SetParameterValue("Filters", GetSelectedFilters)

            ' Index 0 is the placeholder, so only a real warehouse sends its RootLocation id;
            ' otherwise -1 goes out.
            If LocationComboBox.SelectedIndex > SELECTED_INDEX Then
                Dim warehouse As WarehouseEntity = LocationComboBox.SelectedItem
                _reportTypeEntity.SetParameterValue("LocationId", warehouse.RootLocation.Id)
            Else
                _reportTypeEntity.SetParameterValue("LocationId", -1)
            End If

            _reportTypeEntity.SetParameterValue("StartDate", _ReportStartDate)
            _reportTypeEntity.SetParameterValue("EndDate", _ReportEndDate)

            _IsViewReport = viewer(_reportTypeEntity)
            ' And binds tighter than Or, and VB's And and Or evaluate every operand. This first
            ' branch covers both previewed cases, email with preview or print with preview: it
            ' waits for ReportLoaded. Email without preview exports and mails on this call. Print
            ' without preview prints at once. If the viewer returned False, the progress bar is
            ' only suspended.
            If _IsViewReport And _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview _
                    Or (_IsViewReport And Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then
                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                viewer.RetrieveReportData(_DeliveryOptions)

            ElseIf _IsViewReport And _DeliveryOptions.IsSendByMail And _
                    Not _DeliveryOptions.IsSendByMailPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                SendReportByEmail(viewer)

            ElseIf _IsViewReport And (Not _DeliveryOptions.IsSendByMail) And _
                Not _DeliveryOptions.IsPrintReportPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                viewer.PrintReport()

            Else
                AppForm.SuspendProgressBar()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Configures the report's own ExportOptions object, which replaces the one created above. PDF
    ''' gives .pdf, Word gives .doc, and any other format falls through to Excel .xls. The report is
    ''' written to a disk file whose path is then handed to MainAppForm for mailing.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

        Dim report As ReportClass = viewer.ReportDocument
        Dim CrExportOptions As New ExportOptions
        Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions
        Dim strtemp As StringBuilder

        Dim FileTail As String
        ' The leading space separates the date from "Forecast Report" in the file name, and
        ' slashes in the short date become dashes so the date is valid in a file name.
        strtemp = New StringBuilder(" " + Date.Now.ToShortDateString())
        strtemp.Replace("/", "-")

        CrExportOptions = report.ExportOptions

        If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PdfFormat Then
            CrExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
            FileTail = ".pdf"
        ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordFormat Then
            CrExportOptions.ExportFormatType = ExportFormatType.WordForWindows
            FileTail = ".doc"
        Else
            CrExportOptions.ExportFormatType = ExportFormatType.Excel
            FileTail = ".xls"
        End If

        CrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile

        'Default temp folder
        CrDiskFileDestinationOptions.DiskFileName = System.Environment.GetEnvironmentVariable("TEMP") + "\Forecast Report" + strtemp.ToString() + FileTail
        CrExportOptions.DestinationOptions = CrDiskFileDestinationOptions

        report.Export()
        MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, String.Empty, CrDiskFileDestinationOptions.DiskFileName)

    End Sub

    ''' <summary>
    ''' Opens the delivery options as a modal pane over _DeliveryOptions. Only on OK are the print
    ''' button's caption and tooltip refreshed and the email address copied from the pane's edit
    ''' box.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()

        Dim deliveryOptionsPane As DeliveryOptionPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", MyBase.ParentPane)
        Dim result As DialogResult = Me.OpenModalPane(deliveryOptionsPane, _
            GenericPane.ReportViewStatus.CrystalReport, _DeliveryOptions)

        If result = DialogResult.OK Then
            CommandPrint1.Text = deliveryOptionsPane.DescriptionButton
            CommandPrint1.ToolTipText = deliveryOptionsPane.ToolTipButton & REPORT_NAME
            _DeliveryOptions.EmailAddress = deliveryOptionsPane.EmailEditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' Print disables its button and starts FocusTimer before validation, so the button comes back
    ''' on the timer's first tick even when the report is aborted. Any message in MainErrorBox stops
    ''' the report with an error listing them. A Yes/No confirmation is asked only when no preview
    ''' will be shown; with a preview, the report is built straight away.
    ''' </summary>
    Private Sub MainCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles MainCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Print
                Dim viewer As New ReportViewer
                Dim _reportTypeEntity As New ReportTypeEntity

                CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
                _CurrClickedCommand = CommandPrint
                FocusTimer.Start()

                If _DeliveryOptions.IsSendByMail Then

                    If MainErrorBox.Messages.Count > 0 Then
                        Dim errorMessages As String = ""
                        For Each Message As String In MainErrorBox.Messages
                            errorMessages &= Message & Environment.NewLine
                        Next
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                               MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                               0, "Send Forecast Report", "Unable to send the forecast report", errorMessages)
                        Return
                    End If

                    ' Inside this branch IsSendByMail is already True, so this reduces to "no
                    ' email preview".
                    If _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsSendByMailPreview Then

                        Dim resultResultView As DialogResult = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                         0, REPORT_NAME, _
                        "Send forecast report", "Would you like to send the report by email?")

                        If resultResultView = DialogResult.Yes Then
                            RetrieveDataForReport(New Object() {viewer, _reportTypeEntity})
                            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                                MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", _
                                "It may take up to a few minutes for the report to reach its destination.")

                        End If

                    Else
                        RetrieveDataForReport(New Object() {viewer, _reportTypeEntity})
                    End If
                Else
                    If MainErrorBox.Messages.Count > 0 Then
                        Dim errorMessages As String = ""
                        For Each Message As String In MainErrorBox.Messages
                            errorMessages &= Message & Environment.NewLine
                        Next
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                                0, "Print Forecast Report", "Unable to print the forecast report", errorMessages)
                        Return
                    End If

                    ' Here IsSendByMail is already False, so this reduces to "no print preview".
                    If Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
                        Dim resultResultView As DialogResult = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, _
                         0, REPORT_NAME, _
                        "Forecast report printing", "Would you like to print the report?")

                        If resultResultView = DialogResult.Yes Then
                            RetrieveDataForReport(New Object() {viewer, _reportTypeEntity})
                            MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, _
                                MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                        End If
                    Else
                        RetrieveDataForReport(New Object() {viewer, _reportTypeEntity})
                    End If
                End If
            Case COMMAND_Close
                ClosePane()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing while _IsPostBack is set. It raises the flag around SetDatesRange so the
    ''' calendar ValueChanged handlers don't treat the preset's dates as a custom edit, then copies
    ''' the calendars into the report period. The calendars stay editable only for the
    ''' CustomSelection scope.
    ''' </summary>
    Private Sub PreDefinedDatesComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PreDefinedDatesComboBox.ValueSelected
        If Not _IsPostBack Then

            Dim dateRangeClass As DateRangeEntity = CType(PreDefinedDatesComboBox.DropDownList.GetRow.DataRow, DateRangeEntity)
            _IsPostBack = True

            dateRangeClass.SetDatesRange(-1, StartDateCalendarCombo.Value, EndDateCalendarCombo.Value)
            _IsPostBack = False

            _ReportStartDate = StartDateCalendarCombo.Value
            _ReportEndDate = EndDateCalendarCombo.Value

            If PreDefinedDatesComboBox.DropDownList.GetRow.Cells("Scope").Value = DateRangeEntity.DateRangeScope.CustomSelection Then
                StartDateCalendarCombo.Enabled = True
                EndDateCalendarCombo.Enabled = True
            Else
                StartDateCalendarCombo.Enabled = False
                EndDateCalendarCombo.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares dates only, ignoring time. If the start date falls after the end date, it shows an
    ''' error and restores _ReportStartDate, clearing _IsChangeDateValue so the restore's own
    ''' ValueChanged is swallowed. Otherwise it marks the preset as "Custom Selection", stores the
    ''' date and revalidates.
    ''' </summary>
    Private Sub StartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateCalendarCombo.ValueChanged

        If Not _IsPostBack Then
            If _IsChangeDateValue Then
                If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then

                    MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                                 MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                                 0, "Generate Report", "The report cannot be generated", _
                                 New String() {"The date must not exceed today's date.", "Please correct the date range for the report."})
                    _IsChangeDateValue = False
                    StartDateCalendarCombo.Value = _ReportStartDate
                Else
                    PreDefinedDatesComboBox.Text = "Custom Selection"
                    PreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                    _ReportStartDate = StartDateCalendarCombo.Value
                    ValidatePane(MainErrorTextBoxValidator)
                End If
            Else
                _IsChangeDateValue = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the start-date handler: an end date before the start date is rejected and restored
    ''' from _ReportEndDate; an accepted one becomes the new end of a custom range.
    ''' </summary>
    Private Sub EndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateCalendarCombo.ValueChanged

        If Not _IsPostBack Then
            If _IsChangeDateValue Then
                If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then
                    MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                                0, "Generate Report", "The report cannot be generated", _
                                New String() {"The end date must not preceed the start date.", "Please correct the date range for the report."})
                    _IsChangeDateValue = False
                    EndDateCalendarCombo.Value = _ReportEndDate
                Else
                    PreDefinedDatesComboBox.Text = "Custom Selection"
                    PreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                    _ReportEndDate = EndDateCalendarCombo.Value
                    ValidatePane(MainErrorTextBoxValidator)
                End If
            Else
                _IsChangeDateValue = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is the "* All Locations *" placeholder, so the location appears in the Filters text
    ''' only for a real warehouse.
    ''' </summary>
    Private Sub LocationComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationComboBox.ValueSelected
        If LocationComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_LOCATION) = False
        Else
            _FilterTable(FILTER_LOCATION) = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when the viewer is disposed and reads _IAsyncResult, so BindReportData must have stored
    ''' it first. Only in email-with-preview mode does it ask to send. On Yes it starts
    ''' RetriveDataBySendEmail on a ThreadManager worker with the viewer, so the export and mailing
    ''' happen off the UI thread.
    ''' </summary>
    Public Sub ReportResultView(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim arguments As Object = _IAsyncResult.AsyncState()
        Dim args As Object() = arguments(3)
        Dim viewer As ReportViewer = args(0)
        Dim _reportTypeEntity As ReportTypeEntity = args(1)
        RemoveHandler viewer.Closed, AddressOf ReportResultView
        If _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Then
            Dim resultResultView As DialogResult = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
           MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
            0, REPORT_NAME, _
           "Send forecast report", "Would you like to send the report by email?")

            If resultResultView = DialogResult.Yes Then
                Dim SendEmailThread As New ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                Dim BindEmailCallback As New AsyncCallback(AddressOf BindDataBySendEmail)
                ThreadManager.ThreadStart(Me, AppForm, SendEmailThread, BindEmailCallback, New Object() {viewer})
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", _
                "It may take up to a few minutes for the report to reach its destination.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stops the timer on its first tick, so each Start re-enables the clicked command exactly
    ''' once.
    ''' </summary>
    Private Sub FocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
        _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True
        FocusTimer.Stop()
    End Sub
End Class
End Namespace
