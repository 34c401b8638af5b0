' Builds the parameters for a Crystal history report of an owner's posted orders and delivers it
' as a preview, a direct print or an emailed export. Loading is split: LoadPaneInternal prepares
' delivery options and the filter table, RetrieveDataInternal fetches warehouses, posted inbound
' work orders and date ranges, and BindDataInternal fills the location and date combos. The Print
' command passes a new viewer and report entity to RetrieveDataForReport;
' RetrieveReportDataInternal receives them as args(0) and args(1) and calls ReportDataViewer.
' There, the checked radio button decides the order set and report layout before every parameter
' is set and a delivery path is chosen. The shared WorkOrderState fields, the two date fields and
' _FilterTable carry the user's choices between the event handlers and the report build.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace Forms.Panes
    ''' <summary>
    ''' Fills the load, bind and report-retrieval hooks that GenericPane calls, and handles the
    ''' pane's own commands and filter controls.
    ''' </summary>
    Public Class LogHistoryReportPane

        Inherits GenericPane

#Region "Fields"

        ''' <summary>
        ''' Index 0 is the '* All Locations *' row that BindDataInternal inserts, so only an index
        ''' above it counts as a real choice.
        ''' </summary>
        Private Const SELECTED_INDEX As Integer = 0
        ''' <summary>
        ''' Sent as LocationId when no specific warehouse is chosen.
        ''' </summary>
        Private Const UNSELECTED_INDEX As Integer = -1
        ''' <summary>
        ''' These strings are both the keys of _FilterTable and the labels written into the Filters
        ''' parameter text, so changing them changes that text.
        ''' </summary>
        Private Const FILTER_LOCATION As String = "Location: "
        Private Const FILTER_DATE As String = "Date Range: "

#End Region

#Region "Properties"

        ''' <summary>
        ''' Set once in LoadPaneInternal from the current user; every data fetch and the OwnerId
        ''' parameter read from it.
        ''' </summary>
        Private _Owner As OwnerEntity
        Private _Locations As WarehouseEntityCollection
        ''' <summary>
        ''' Last accepted start and end dates; the ValueChanged handlers restore a calendar to them
        ''' when an inverted range is entered, and ReportDataViewer sends them as StartDate and
        ''' EndDate.
        ''' </summary>
        Private _ReportStartDate As DateTime = DateTime.Now
        Private _ReportEndDate As DateTime = DateTime.Now
        ''' <summary>
        ''' Starts True so date events raised while the pane is being built are ignored;
        ''' LoadPaneInternal clears it, and the preset handler raises it again around its own
        ''' calendar writes.
        ''' </summary>
        Private _IsPostBack As Boolean = True
        ''' <summary>
        ''' Maps each filter label to whether it appears in the Filters text; see InitFiltersData.
        ''' </summary>
        Private _FilterTable As Hashtable
        ''' <summary>
        ''' Holds posted inbound work orders after loading, then is replaced by
        ''' ChangeWorkOrderCollection on every report run; its ids become the WorkOrderId parameter.
        ''' </summary>
        Private _WorkOrders As WorkOrderEntityCollection
        ''' <summary>
        ''' Lets a date handler skip the extra ValueChanged event raised when it restores a
        ''' calendar's previous value, so that restore is not validated again.
        ''' </summary>
        Private _IsChangeDateValue As Boolean = True
        Private CHANGE As Boolean = True
        Private _Dates As DateRangeEntityCollection
        ''' <summary>
        ''' Result of the viewer call in ReportDataViewer; when False, no delivery happens and only
        ''' the progress bar is suspended.
        ''' </summary>
        Private _IsViewReport As Boolean
        ''' <summary>
        ''' The command disabled by a Print click; FocusTimer re-enables it. It starts as a new
        ''' UICommand so the Tick handler never works on Nothing.
        ''' </summary>
        Private _CurrClickedCommand As Janus.Windows.UI.CommandBars.UICommand = New Janus.Windows.UI.CommandBars.UICommand
#End Region

#Region "Constructors"

        Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#End Region

        ''' <summary>
        ''' Shared fields, so one set of values serves every instance of the pane rather than each
        ''' instance. BindDataInternal seeds them with the inbound case and
        ''' ChangeWorkOrderCollection overwrites them before each report.
        ''' </summary>
        Public Class WorkOrderState
            Public Shared WorkOrderTypeId As Integer
            Public Shared DirectionId As String
            Public Shared ReportTitle As String
        End Class

        ''' <summary>
        ''' Used as the pane title, the delivery-options key, message captions, the tooltip suffix
        ''' and the tail of the AlternativeTitle parameter.
        ''' </summary>
        Const REPORT_NAME As String = "History Report"

#Region "Overrides"

#Region "Loads"

        ''' <summary>
        ''' The method that is designed to initialize data to be used for pane.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            ' Set first so the base pane runs this load asynchronously, which is why
            ' RetrieveDataInternal must stay away from controls.
            MyBase.IsAsyncMethod = True
            _Owner = MyBase.AppUser.CurrentOwner
            ' The print and email branches later read the mail and preview flags, export format
            ' and address from these options.
            MyBase._DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            InitFiltersData()
            ' From here on the date handlers react to value changes.
            _IsPostBack = False

        End Sub

        ''' <summary>
        ''' Retrieve all data to be used for pane.
        ''' This method will be called asynchronously so don't trying
        ''' to attempt to work with UserControl here.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            With _Owner

                ' Every warehouse of the owner; BindDataInternal later inserts the All Locations
                ' placeholder at index 0.
                _Locations = .Warehouses.Select(Nothing)

                ' Matches the inbound option preselected in BindDataInternal; it is recomputed
                ' from the radio buttons whenever a report is built.
                _WorkOrders = .PostedWorkOrders.Select(New FilterCondition("WorkOrderTypeId", FilterCondition.EqualityCondition.Equal, WorkOrderType.OrderType.InType))

                ' Predefined ranges shown in the dates combo; choosing one writes both calendars.
                _Dates = DateRangeEntity.GetDateRanges(_Owner).Select(Nothing)
            End With

        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)

            With _Owner

                ' Inserts '* All Locations *' at index 0 and selects it, which is why index 0
                ' means no location filter elsewhere in the pane.
                SetDefaultValueInCombo(New WarehouseEntity, LocationComboBox, _Locations, "All Locations", 0, 0, 0)

                ' The combo is bound to the date ranges and then shown as 'Today' through both its
                ' Text and SelectedObject.
                InitMultiColumnCombo(PreDefinedDatesComboBox, 3)
                PreDefinedDatesComboBox.DataSource = _Dates
                PreDefinedDatesComboBox.Text = "Today"
                PreDefinedDatesComboBox.SelectedObject = "Today"

                ' Seeds the shared state with the same values ChangeWorkOrderCollection writes
                ' when the In radio button is checked.
                WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.InType
                WorkOrderState.DirectionId = WorkOrderEntryEntity.Direction.DirectionIn
                WorkOrderState.ReportTitle = "Work Order In"

            End With
            ' Validates the default values so the error box already reflects them before the first
            ' Print click, which refuses to continue while it holds messages.
            ValidatePane(Me.MainErrorTextBoxValidator)
            MyBase.IsModified = True

        End Sub

#End Region

#Region "LoadReport"

        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            ' Argument order: viewer at 0, report entity at 1; BindReportData and ReportResultView
            ' read the same layout back from the async state.
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Dim reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)

            ' When the viewer is disposed after a preview, ReportResultView runs and may offer to
            ' email the report.
            AddHandler viewer.Disposed, AddressOf ReportResultView
            ReportDataViewer(viewer, reportTypeEntity)
        End Sub

        ''' <summary>
        ''' Bind the data to the controls
        ''' </summary>
        ''' <param name="i">AsyncResult object to be used</param>
        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
            ' Kept so ReportResultView can later reach the same viewer and report entity.
            _IAsyncResult = i
            ' The fourth element of AsyncState holds the argument array originally passed to the
            ' report thread.
            Dim args() As Object = _IAsyncResult.AsyncState(3)
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            AppForm.SuspendProgressBar()
            ' Binds the data fetched in the background to the report on the UI side, after the
            ' progress bar is suspended.
            viewer.SetReportDataSource()

        End Sub

        ''' <summary>
        ''' Background work item started by ReportResultView; it exports and mails the report
        ''' already loaded in the viewer.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            SendReportByEmail(viewer)
        End Sub

        ''' <summary>
        ''' Completion callback for that thread; there is nothing to bind after mailing.
        ''' </summary>
        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)
        End Sub

#End Region

#End Region

#Region "Methods"

        ''' <summary>
        ''' Checks the radio buttons in order and the first checked one wins; the final Else covers
        ''' repackage, so the shared state is always written. Transfer and repackage send both
        ''' directions joined by a comma and take all posted transfer or repackage orders with no
        ''' type filter.
        ''' </summary>
        Private Sub ChangeWorkOrderCollection()

            With _Owner

                'Change the work order being used as filter for the report based on the option chosen on top of the form

                If WorkOrderInRadioButton.Checked Then
                    'The work order state will store temporary information which will be used as the report paramenters
                    WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.InType
                    WorkOrderState.DirectionId = WorkOrderEntryEntity.Direction.DirectionIn
                    WorkOrderState.ReportTitle = "Work Order In"

                    _WorkOrders = .PostedWorkOrders.Select(New FilterCondition("WorkOrderTypeId", FilterCondition.EqualityCondition.Equal, WorkOrderType.OrderType.InType))

                ElseIf WorkOrderOutRadioButton.Checked Then

                    WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.OutType
                    WorkOrderState.DirectionId = WorkOrderEntryEntity.Direction.DirectionOut
                    WorkOrderState.ReportTitle = "Work Order Out"

                    _WorkOrders = .PostedWorkOrders.Select(New FilterCondition("WorkOrderTypeId", FilterCondition.EqualityCondition.Equal, WorkOrderType.OrderType.OutType))

                ElseIf TransferOrderRadioButton.Checked Then

                    WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.Transfer
                    WorkOrderState.DirectionId = WorkOrderEntryEntity.Direction.DirectionIn & "," & WorkOrderEntryEntity.Direction.DirectionOut
                    WorkOrderState.ReportTitle = "Transfer Order"

                    _WorkOrders = .PostedTransferOrders.Select(Nothing)

                Else

                    WorkOrderState.ReportTitle = "Repackage Order"
                    WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.Repackage
                    WorkOrderState.DirectionId = WorkOrderEntryEntity.Direction.DirectionIn & "," & WorkOrderEntryEntity.Direction.DirectionOut

                    _WorkOrders = .PostedRepackageOrders.Select(Nothing)

                End If

            End With

        End Sub

        ''' <summary>
        ''' Builds the WorkOrderId parameter as ids each followed by a comma, e.g. ids 7 and 12 give
        ''' '7,12,'; an empty collection gives an empty string. Each pass copies the string, so the
        ''' cost grows with the number of orders.
        ''' </summary>
        Private Function GetWorkOrdersNamesArray() As String
            Dim s As String = String.Empty

            For Each _WorkOrder As WorkOrderEntity In _WorkOrders
                s = s & _WorkOrder.Id & ","
            Next

            Return s

        End Function

        ''' <summary>
        ''' Sets the pane title as a side effect and returns the key identifying this pane's task.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            Title = REPORT_NAME

            Return "LOG_HISTORY_REPORTS_OPTIONS"

        End Function

        'Common method to set the filter used for the report
        Private Sub SetFilterValue(ByVal filterName As String, ByVal filter As Object, ByVal _reportTypeEntity As ReportTypeEntity)

            ' filter is typed Object, so SelectedIndex and SelectedItem bind at run time. Only an
            ' index above 0 yields a value; the first row and no selection both send Nothing. A
            ' MultiColumnCombo contributes its item's Id, any other control the item's Value.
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
        ''' Sets callout list item of combo box with text and associated value,
        ''' implementing default callout text/value, and setting combobox source with new items, selected Index and viewstate string 
        ''' </summary>
        ''' <param name="comboItems">The items of the comboBox</param>
        ''' <param name="combo">The combobox to bind the data to as data source</param>
        ''' <param name="itemsList">The items of current combo item</param>
        ''' <param name="strInCombo">The text to be displayed at callout list item</param>
        ''' <param name="insertedIndex">The index of the item to be inserted</param>
        ''' <param name="selectedIndex">The index of the selected item</param>
        ''' <param name="comboViewState">Viewstate if there is any changes to the values</param>
        ''' <remarks>All parameters must be described in details
        '''     <para>comboItems is the items list of the combo to use it to initialize its values so that no duplicate primary key
        '''     will be found during the insert to the combobox items.</para>
        '''     <para>The combobox to bind data that generated by Obtavo windows designer.</para>
        '''     <para>itemsList is the entity collection that generated by developer to bind the collection data to the data source</para>
        '''     <para>The value of strInCombo will be in both the name and value as well.</para>
        '''     <para>insertedIndex is the index value of the inserted callout list value.</para>
        '''     <para>selectedIndex is the index value of the current value to be selected.</para>
        '''     <para>comboViewState default Combo ViewState (Best Fit).</para>
        ''' </remarks>
        Private Sub SetDefaultValueInCombo(ByVal comboItems As Object, ByVal combo As Object, ByVal itemsList As Object, ByVal strInCombo As String, ByVal insertedIndex As Integer, ByVal selectedIndex As Integer, ByVal comboViewState As String)
            ' comboItems is the placeholder entity: it is loaded empty, named '* text *', and
            ' inserted at insertedIndex only when itemsList does not already report that label,
            ' guarding against a second insert on rebinding.
            InitMultiColumnCombo(CType(combo, ComboBox), comboViewState)

            comboItems.Load(-1, DataAwareManager.LoadState.Empty)

            If Not itemsList.Contains("* " & strInCombo & " *") Then
                comboItems.Name = "* " & strInCombo & " *"
                itemsList.Insert(insertedIndex, comboItems)
            End If

            ' Display and value members are set before DataSource so they apply when the list
            ' binds; the selection is set last, once items exist.
            combo.DisplayMember = "name"
            combo.ValueMember = "Id"
            combo.DataSource = itemsList
            combo.SelectedIndex = selectedIndex

        End Sub

        ''' <summary>
        ''' The date range always appears in the Filters text; location starts hidden and is toggled
        ''' by LocationComboBox_ValueSelected.
        ''' </summary>
        Private Sub InitFiltersData()

            'Filters Data
            _FilterTable = New Hashtable(2)
            _FilterTable.Add(FILTER_DATE, True)
            _FilterTable.Add(FILTER_LOCATION, False)

        End Sub

        ''' <summary>
        ''' Walks the DictionaryEntry items of _FilterTable and appends label, value, a period and
        ''' three spaces for each enabled one, e.g. 'Date Range: &lt;start&gt; - &lt;end&gt;.
        ''' Location: * Main *.   '. Hashtable order is not fixed, so the two parts may come in
        ''' either order.
        ''' </summary>
        Private ReadOnly Property GetSelectedFilters() As String

            Get

                Dim s As String = String.Empty
                Dim q As String = String.Empty

                For Each _value As Object In _FilterTable

                    ' _value is typed Object, so Value = True compares the stored Boolean at run
                    ' time.
                    If _value.Value = True Then

                        Select Case _value.Key

                            Case FILTER_DATE
                                q = StartDateCalendarCombo.Value.ToShortDateString & " - " & EndDateCalendarCombo.Value.ToShortDateString

                            Case FILTER_LOCATION
                                q = LocationComboBox.SelectedItem.Name.ToString

                        End Select

                        s = s + _value.Key + q + ".   "

                    End If

                Next

                Return s

            End Get

        End Property

        ''' <summary>
        ''' Runs with the report arguments: recomputes the order set from the radio buttons, loads
        ''' the in/out or transfer/repackage report, fills every parameter, then picks one delivery
        ''' path.
        ''' </summary>
        Private Sub ReportDataViewer(ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)

            With _Owner

                Dim titleFilterConfig As String = String.Empty

                'Change collection of work order to be used as filter
                ChangeWorkOrderCollection()

                ' In and Out share one report definition; transfer and repackage share the other.
                If WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.InType _
                    Or WorkOrderState.WorkOrderTypeId = WorkOrderType.OrderType.OutType Then

                    _reportTypeEntity.Load(REPORT_HistoryInOutReport)

                Else

                    _reportTypeEntity.Load(REPORT_HistoryTransferRepackageReport)

                End If

                _reportTypeEntity.SetParameterValue("OwnerId", .Id)
                ' Comma-terminated id list from GetWorkOrdersNamesArray.
                _reportTypeEntity.SetParameterValue("WorkOrderId", GetWorkOrdersNamesArray())
                _reportTypeEntity.SetParameterValue("WorkOrderTypeId", WorkOrderState.WorkOrderTypeId)
                _reportTypeEntity.SetParameterValue("PostType", WorkOrderEntity.Post.Post)
                _reportTypeEntity.SetParameterValue("Direction", WorkOrderState.DirectionId)
                ' E.g. the Out option gives 'Work Order Out - History Report'.
                _reportTypeEntity.SetParameterValue("AlternativeTitle", New StringManager(WorkOrderState.ReportTitle).Append(" - ").Append(REPORT_NAME).ToString())

                ' A readable summary of the active filters, produced by GetSelectedFilters.
                _reportTypeEntity.SetParameterValue("Filters", GetSelectedFilters)

                ' Index 0 is the All Locations row, so only a real warehouse sends its root
                ' location Id.
                If LocationComboBox.SelectedIndex > SELECTED_INDEX Then

                    Dim _warehouse As WarehouseEntity = CType(LocationComboBox.SelectedItem, WarehouseEntity)
                    _reportTypeEntity.SetParameterValue("LocationId", _warehouse.RootLocation.Id)

                Else

                    _reportTypeEntity.SetParameterValue("LocationId", UNSELECTED_INDEX)

                End If

                _reportTypeEntity.SetParameterValue("StartDate", _ReportStartDate)
                _reportTypeEntity.SetParameterValue("EndDate", _ReportEndDate)

                ' Calls the viewer's default member with the filled report entity; its Boolean
                ' result gates every delivery branch below.
                _IsViewReport = viewer(_reportTypeEntity)

                ' And binds tighter than Or, so this reads (mail And mail preview) Or (Not mail
                ' And print preview). Both preview cases wait for ReportLoaded; mail without
                ' preview loads, exports and mails at once; print without preview loads and calls
                ' PrintReport(False); anything else, including a False result, only suspends the
                ' progress bar.
                If _IsViewReport AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview)) Then

                    AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                    viewer.RetrieveReportData(_DeliveryOptions)

                ElseIf _IsViewReport AndAlso _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsSendByMailPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    SendReportByEmail(viewer)

                ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    viewer.PrintReport(False)

                Else
                    AppForm.SuspendProgressBar()
                End If

            End With

        End Sub

        ''' <summary>
        ''' Exports the loaded report to a file in the TEMP folder named after the report and
        ''' today's date, then hands its path to MainAppForm for mailing. Pdf and Word are matched
        ''' explicitly; any other format becomes Excel.
        ''' </summary>
        Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

            Dim _ReportDoc As ReportClass = viewer.ReportDocument
            Dim export_options As New ExportOptions
            Dim diskfileoptions As New DiskFileDestinationOptions()
            Dim dateStr As New Text.StringBuilder(" " & DateTime.Now.ToShortDateString)

            ' Slashes in the short date would act as path separators in the file name, so they
            ' become hyphens.
            dateStr.Replace("/", "-")

            With _ReportDoc
                ' export_options now refers to the document's own options, so the settings below
                ' apply to this export.
                export_options = .ExportOptions

                Dim Extension As String

                If Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Pdf Then
                    export_options.ExportFormatType = ExportFormatType.PortableDocFormat
                    Extension = ".pdf"

                ElseIf Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Word Then
                    export_options.ExportFormatType = ExportFormatType.WordForWindows
                    Extension = ".doc"

                Else
                    export_options.ExportFormatType = ExportFormatType.Excel
                    Extension = ".xls"

                End If


                export_options.ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile

                ' Resulting name: TEMP folder, '\History Report', a space and the hyphenated date,
                ' then the extension chosen above.
                diskfileoptions.DiskFileName = Environment.GetEnvironmentVariable("TEMP") & "\History Report" & dateStr.ToString() & Extension
                export_options.DestinationOptions = diskfileoptions
                .Export()
            End With

            MainAppForm.SendReportByEmail(Me._DeliveryOptions.EmailAddress, Me._DeliveryOptions.SendMailSubject, String.Empty, diskfileoptions.DiskFileName)

        End Sub

        ''' <summary>
        ''' Shows the delivery options modally; only on OK do the Print command's caption and
        ''' tooltip and the stored email address change.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim deliveryOptionsPane As DeliveryOptionPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)
            If Me.OpenModalPane(deliveryOptionsPane, GenericPane.ReportViewStatus.CrystalReport, Me._DeliveryOptions) = DialogResult.OK Then
                CommandPrint1.Text = deliveryOptionsPane.DescriptionButton
                CommandPrint1.ToolTipText = deliveryOptionsPane.ToolTipButton & REPORT_NAME
                Me._DeliveryOptions.EmailAddress = deliveryOptionsPane.EmailEditBox.Text
            End If
        End Sub

#Region "Eventhandlers"

        ''' <summary>
        ''' Print disables the command and starts FocusTimer before validation, so the command is
        ''' re-enabled even when the click is rejected. Messages in MainErrorBox block both email
        ''' and print. Without preview the user must confirm before the report is retrieved; with
        ''' preview it is retrieved directly and any emailing is offered later by ReportResultView.
        ''' </summary>
        Private Sub MainCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles MainCommandBar.CommandClick
            Select Case e.Command.Key

                Case COMMAND_Print

                    Dim viewer As New ReportViewer
                    Dim _reportTypeEntity As New ReportTypeEntity

                    Me.CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    _CurrClickedCommand = CommandPrint

                    FocusTimer.Start()

                    If Me._DeliveryOptions.IsSendByMail Then
                        If Me.MainErrorBox.Messages.Count > 0 Then
                            Dim sMessages As String = ""
                            For Each message As String In Me.MainErrorBox.Messages
                                sMessages = sMessages & message & Environment.NewLine
                            Next
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.MessageBoxError, 0, 0, 0, False, Nothing, "Send History Report", "Unable to send the history report", sMessages)
                            Return
                        End If
                        If Me._DeliveryOptions.IsSendByMail AndAlso _
                           Not Me._DeliveryOptions.IsSendByMailPreview Then
                            If MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, 0, False, Nothing, REPORT_NAME, "Send history report", "Would you like to send the report by email?") = DialogResult.Yes Then
                                Me.RetrieveDataForReport(viewer, _reportTypeEntity)
                                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, 0, 0, 0, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")

                            End If
                        Else
                            Me.RetrieveDataForReport(viewer, _reportTypeEntity)
                        End If
                    Else
                        If Me.MainErrorBox.Messages.Count > 0 Then
                            Dim sMessages As String = ""
                            For Each message As String In Me.MainErrorBox.Messages
                                sMessages = sMessages & message & Environment.NewLine
                            Next
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.MessageBoxError, 0, 0, 0, False, Nothing, "Print History Report", "Unable to print the history report", sMessages)
                            Return
                        End If

                        If Not Me._DeliveryOptions.IsSendByMail AndAlso _
                           Not Me._DeliveryOptions.IsPrintReportPreview Then

                            If MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, Nothing, REPORT_NAME, "History report printing", "Would you like to print the report?") = DialogResult.Yes Then
                                Me.RetrieveDataForReport(viewer, _reportTypeEntity)
                                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                            End If
                        Else
                            Me.RetrieveDataForReport(viewer, _reportTypeEntity)
                        End If
                    End If

                Case COMMAND_Close

                    ClosePane()

                Case COMMAND_DeliverOptions

                    OpenDeliverOptionsPane()

            End Select
        End Sub

        ''' <summary>
        ''' Applies a chosen preset by letting the DateRangeEntity write both calendars; _IsPostBack
        ''' is raised around that so the calendar handlers don't treat it as a custom edit. The
        ''' calendars are disabled for the Custom scope and enabled for any other.
        ''' </summary>
        Private Sub PreDefinedDatesComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PreDefinedDatesComboBox.ValueSelected

            If Not _IsPostBack Then

                Dim _dateRange As DateRangeEntity = CType(PreDefinedDatesComboBox.DropDownList.GetRow.DataRow, DateRangeEntity)

                _IsPostBack = True
                _dateRange.SetDatesRange(-1, StartDateCalendarCombo.Value, EndDateCalendarCombo.Value)
                _IsPostBack = False

                _ReportStartDate = StartDateCalendarCombo.Value
                _ReportEndDate = EndDateCalendarCombo.Value

                If PreDefinedDatesComboBox.DropDownList.GetRow.Cells("Scope").Value = DateRangeEntity.RangeScope.Custom Then
                    StartDateCalendarCombo.Enabled = False
                    EndDateCalendarCombo.Enabled = False
                Else
                    StartDateCalendarCombo.Enabled = True
                    EndDateCalendarCombo.Enabled = True
                End If

            End If

        End Sub

        ''' <summary>
        ''' An edit that puts the end before the start shows an error, clears _IsChangeDateValue and
        ''' restores the last accepted start; that restore raises this event again, which only
        ''' resets the flag. A valid edit switches the preset combo to 'Custom Selection', stores
        ''' the date and revalidates.
        ''' </summary>
        Private Sub StartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateCalendarCombo.ValueChanged

            If Not _IsPostBack Then

                If _IsChangeDateValue Then

                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.MessageBoxError, 0, 0, 0, False, Nothing, "Generate Report", "The report cannot be generated", "The date must not exceed today's date.", "Please correct the date range for the report.")

                        _IsChangeDateValue = False
                        StartDateCalendarCombo.Value = _ReportStartDate

                    Else

                        PreDefinedDatesComboBox.Text = "Custom Selection"
                        PreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                        _ReportStartDate = StartDateCalendarCombo.Value

                        ValidatePane(Me.MainErrorTextBoxValidator)

                    End If
                Else

                    _IsChangeDateValue = True

                End If
            End If
        End Sub

        ''' <summary>
        ''' Same flow as the start-date handler, applied to the end calendar and _ReportEndDate.
        ''' </summary>
        Private Sub EndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateCalendarCombo.ValueChanged

            If Not _IsPostBack Then

                If _IsChangeDateValue Then

                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then

                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.MessageBoxError, 0, 0, 0, False, Nothing, "Generate Report", "The report cannot be generated", "The end date must not preceed the start date.", "Please correct the date range for the report.")

                        _IsChangeDateValue = False
                        EndDateCalendarCombo.Value = _ReportEndDate

                    Else

                        PreDefinedDatesComboBox.Text = "Custom Selection"
                        PreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                        _ReportEndDate = EndDateCalendarCombo.Value

                        ValidatePane(Me.MainErrorTextBoxValidator)

                    End If

                Else

                    _IsChangeDateValue = True

                End If
            End If
        End Sub

        ''' <summary>
        ''' Index 0 is the All Locations row, so the location label enters the Filters text only for
        ''' a specific warehouse.
        ''' </summary>
        Private Sub LocationComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationComboBox.ValueSelected

            If LocationComboBox.SelectedIndex = SELECTED_INDEX Then

                _FilterTable.Item(FILTER_LOCATION) = False

            Else

                _FilterTable.Item(FILTER_LOCATION) = True

            End If

        End Sub

        ''' <summary>
        ''' Reads the viewer from the stored async state, so BindReportData must have run first.
        ''' Only for email with preview does it ask whether to send, then mails on a background
        ''' thread through RetriveDataBySendEmail with the same viewer.
        ''' </summary>
        Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
            Dim args As Object() = _IAsyncResult.AsyncState(3)
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)

            RemoveHandler viewer.Closed, AddressOf ReportResultView

            If Me._DeliveryOptions.IsSendByMail AndAlso Me._DeliveryOptions.IsSendByMailPreview Then
                If MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, 0, False, Nothing, REPORT_NAME, "Send history report", "Would you like to send the report by email?") = DialogResult.Yes Then
                    Dim _bg As New ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                    Dim _reportCallBack As AsyncCallback = New AsyncCallback(AddressOf BindDataBySendEmail)
                    ThreadManager.ThreadStart(Me, AppForm, _bg, _reportCallBack, viewer)
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, 0, 0, 0, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fires once per Print click: re-enables the last disabled command and stops itself.
        ''' </summary>
        Private Sub FocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
            _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True
            FocusTimer.Stop()
        End Sub

#End Region

#End Region

    End Class
End Namespace
