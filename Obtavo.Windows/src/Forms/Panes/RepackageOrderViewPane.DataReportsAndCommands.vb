' Drives a list of posted repackage orders for the current owner and turns the selected order into
' a Crystal Reports document that is previewed, printed or emailed. Loading, retrieval and binding
' run as overrides of the pane's asynchronous cycle: LoadPaneInternal sets up the grid,
' RetrieveDataInternal reads the owner's posted orders, and BindDataInternal shows them and
' re-expands a remembered order. Report commands check the grid selection and pass through
' GenerateReportByDeliveryState, whose retrieval reaches RetrieveReportDataInternal with a viewer,
' a report entity and a report key. The key selects PrintRepackageOrder or
' RepackageOrderReportView, and the shared _DeliveryOptions flags pick one of four delivery paths.
' _CurrentRepackageOrder, set by SetCurrentRepackageOrder from the grid row, is the state that
' every report and view command reads.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Namespace Forms.Panes

    Partial Public Class RepackageOrderViewPane
        Inherits GenericPane

#Region " Fields "

#End Region
#Region " Overrides Methods "


        ''' <summary>
        ''' Sets up the grid and delivery options before any data arrives; the shown retrieval and
        ''' binding steps do not touch the sort settings set here.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' Marks the pane as asynchronous, so RetrieveDataInternal and BindDataInternal are
            ' driven through an IAsyncResult instead of running inline.
            Me.IsAsyncMethod = True
            _Owner = AppUser.CurrentOwner

            ' The loading text stays on the grid until BindDataInternal runs; it is replaced only
            ' when the bound list turns out to have no rows.
            Me.DataGridWorkOrders.EmptyMessage = GRID_LOADING_MESSAGE

            ' Delivery options are keyed by REPORT_NAME, the same name later used as the
            ' attachment name for the work order report.
            Me._DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            Me.DataGridWorkOrders.ColumnToSort = COLUMN_TO_SORT
            Me.DataGridWorkOrders.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT

        End Sub

        ''' <summary>
        ''' Reads the owner fresh from AppUser rather than from _Owner, so a Refresh that reloads
        ''' _Owner is reflected here too.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Dim owner As OwnerEntity = AppUser.CurrentOwner
            _PostedRepackageOrders = owner.PostedRepackageOrders

            'When the RetriveDataBySendEmail executes, args has something...
            If args.Length > 0 AndAlso Not Basic.IsEmpty(args(0)) Then
                ' Any other type in args(0) is ignored and _CurrentRepackageOrder keeps its
                ' previous value.
                If TypeOf args(0) Is WorkOrderEntity Then
                    _CurrentRepackageOrder = DirectCast(args(0), WorkOrderEntity)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Binds the posted list and, when a current order is remembered, locates it in the grid
        ''' and expands its row so the user returns to the same order after a reload.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Me.DataGridWorkOrders.DataSource = _PostedRepackageOrders
            ' A non-empty list keeps the loading message, but it is never shown while rows exist.
            If Me.DataGridWorkOrders.RowCount <= 0 Then
                Me.DataGridWorkOrders.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            Dim workOrder As WorkOrderEntity = Me._CurrentRepackageOrder
            If Not Basic.IsEmpty(workOrder) Then
                ' Skips the search when the remembered order is no longer among the posted orders,
                ' for example after it was removed and the owner was reloaded.
                If Me._PostedRepackageOrders.Contains(workOrder) Then
                    Me.DataGridWorkOrders.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
                    If Me.DataGridWorkOrders.RowCount > 0 Then

                        ' Searches the first table's Id column for the remembered order's Id; when
                        ' a row is found it becomes the current row and is expanded.
                        Dim column As Janus.Windows.GridEX.GridEXColumn = Me.DataGridWorkOrders.Tables(0).Columns("Id")
                        Me.DataGridWorkOrders.Find(column, Janus.Windows.GridEX.ConditionOperator.Equal, workOrder.Id, -1, 1)
                        If Not Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                            Me.DataGridWorkOrders.GetRow.Expanded = True
                        End If

                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Expects args(0) to be the ReportViewer, args(1) the ReportTypeEntity and args(2) a
        ''' report key; a key other than the three handled constants produces no report.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            Dim viewer As Windows.ReportViewer = DirectCast(args(0), ReportViewer)
            Dim reportTypeEntity As ReportTypeEntity = DirectCast(args(1), ReportTypeEntity)
            ' Hooks the viewer's Disposed event to ReportResultView, so that method runs when the
            ' viewer window is closed.
            AddHandler viewer.Disposed, AddressOf Me.ReportResultView

            ' The work order report goes to PrintRepackageOrder; bill of lading and packing list
            ' share RepackageOrderReportView and differ only in report id and attachment name.
            Select Case args(2)
                Case REPORT_WorkOrder
                    Me.PrintRepackageOrder(WorkOrderType.OrderStatus.Posted, viewer, reportTypeEntity)

                Case REPORT_BillOfLading
                    Me.RepackageOrderReportView(REPORT_BillOfLading, "Bill of Lading", viewer, reportTypeEntity)
                Case REPORT_PackingList
                    Me.RepackageOrderReportView(REPORT_PackingList, "Packing List", viewer, reportTypeEntity)

            End Select
        End Sub

        ''' <summary>
        ''' Runs when the report retrieval completes: it stops the progress bar and asks the viewer
        ''' to attach its data source.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
            AppForm.SuspendProgressBar()
            ' Keeps the async result on the pane for later use by other members.
            Me._IAsyncResult = i

            ' The viewer is recovered from the fourth element of AsyncState, an Object array whose
            ' first element is the ReportViewer passed at retrieval time.
            Dim args As Object() = DirectCast(i.AsyncState(3), Object())
            Dim viewer As ReportViewer = DirectCast(args(0), ReportViewer)
            viewer.SetReportDataSource()
        End Sub

        ''' <summary>
        ''' Returns the same identifier whatever loadArgs contains, so every load of this pane is
        ''' reported under one task name.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "Repackage_ORDERS_VIEW_POSTED"
        End Function

#End Region ' Overrides Methods

#Region " Methods "
        ''' <summary>
        ''' Expects a ReportViewer in args(0) and exports and mails its current report through
        ''' SendReportByEmail.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim viewer As ReportViewer = DirectCast(args(0), ReportViewer)
            Me.SendReportByEmail(viewer)
        End Sub

        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)

        End Sub
        ''' <summary>
        ''' Maps the grid's current row, at any nesting level, to its top-level WorkOrderEntity and
        ''' stores it in _CurrentRepackageOrder; returns True only when an order was stored.
        ''' </summary>
        Private Function SetCurrentRepackageOrder() As Boolean
            Dim result As Boolean = False

            Dim owner As Object = Me.DataGridWorkOrders.GetRow.DataRow
            If Not Basic.IsEmpty(owner) Then
                ' RowIndex -1 means the current row is not a data record, so the current order is
                ' cleared and False is returned.
                If Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                    Me._CurrentRepackageOrder = Nothing
                    result = False
                Else
                    ' Row levels map to parents: an order row is used directly, an item row takes
                    ' its parent's data, and any other row type takes the data two levels up,
                    ' which is cast to WorkOrderEntity.
                    If TypeOf owner Is WorkOrderEntity Then
                        Me._CurrentRepackageOrder = DirectCast(owner, WorkOrderEntity)
                        result = True
                    ElseIf TypeOf owner Is WorkOrderItemEntity Then
                        Me._CurrentRepackageOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.DataRow, WorkOrderEntity)
                        result = True
                    Else
                        Me._CurrentRepackageOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                        result = True
                    End If
                End If
            Else
                Me._CurrentRepackageOrder = Nothing
                result = False
            End If

            Return result
        End Function

        ''' <summary>
        ''' Loads the repackage order report for the selected order, fills its parameters and then
        ''' previews, mails or prints it according to _DeliveryOptions; nothing happens when no
        ''' order can be taken from the grid.
        ''' </summary>
        Private Sub PrintRepackageOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            Dim result As Boolean

            If Me.SetCurrentRepackageOrder Then
                Dim itemId As String = Nothing

                ' Load must run before SetParameterValue, since parameters apply to the report
                ' just loaded.
                _reportTypeEntity.Load(REPORT_RepackageOrderReport)

                Me._AttachmentReportName = REPORT_NAME

                _reportTypeEntity.SetParameterValue("WorkOrderId", Me._CurrentRepackageOrder.Id)
                ' The "D" format passes the Posted enum member as its numeric value in text form.
                _reportTypeEntity.SetParameterValue("PostType", [Enum].Format(GetType(WorkOrderType.OrderStatus), WorkOrderType.OrderStatus.Posted, "D"))
                _reportTypeEntity.SetParameterValue("WorkOrderTypeId", Me._CurrentRepackageOrder.WorkOrderTypeId)
                _reportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
                ' Both directions are passed as one comma-separated string, so the report includes
                ' entries going out and coming in.
                _reportTypeEntity.SetParameterValue("Direction", WorkOrderEntryEntity.Direction.DirectionOut & "," & WorkOrderEntryEntity.Direction.DirectionIn)
                _reportTypeEntity.SetParameterValue("AlternativeTitie", Nothing)
                _reportTypeEntity.SetParameterValue("ItemId", itemId)

                ' Result False leads to the Else branch, which stops the progress bar.
                result = viewer(_reportTypeEntity)
                ' Four paths: with a preview (mail preview or print preview) the viewer loads and
                ' ReportLoaded fires later; mail without preview exports and sends at once; print
                ' without preview prints at once; any other case, including a False result, only
                ' stops the progress bar. For example IsSendByMail True and IsSendByMailPreview
                ' False takes the second path.
                If (result And Me._DeliveryOptions.IsSendByMail And Me._DeliveryOptions.IsSendByMailPreview) Or (result And Not Me._DeliveryOptions.IsSendByMail And Me._DeliveryOptions.IsPrintReportPreview) Then
                    AddHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded
                    viewer.RetrieveReportData(Me._DeliveryOptions)
                ElseIf result AndAlso Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsSendByMailPreview Then
                    ' Report data must be retrieved before the export inside SendReportByEmail,
                    ' which reads viewer.ReportDocument.
                    viewer.RetrieveReportData(Me._DeliveryOptions)
                    Me.SendReportByEmail(viewer)
                ElseIf result AndAlso Not Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsPrintReportPreview Then
                    ' PrintReport(False) is called directly after retrieving the data, with no
                    ' preview shown.
                    viewer.RetrieveReportData(Me._DeliveryOptions)
                    viewer.PrintReport(False)
                Else 'There is not a report to view
                    ' Stops the progress bar, since no later report event will do so on this path.
                    AppForm.SuspendProgressBar()
                End If
            End If
        End Sub
        ''' <summary>
        ''' Same flow as PrintRepackageOrder for the bill of lading and packing list, but parameters
        ''' name the order RepackageOrderId, passed as a string, and reportName becomes the email
        ''' attachment name.
        ''' </summary>
        Private Sub RepackageOrderReportView(ByVal reportId As String, ByVal reportName As String, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            Dim result As Boolean
            'Not user selection or not posted Repackage order
            If Not Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) And Not Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) And Me.DataGridWorkOrders.GetRow.RowIndex <> -1 Then
                If Me.SetCurrentRepackageOrder Then
                    ' Orders with WorkOrderTypeId 1 get no report and leave the progress bar
                    ' untouched.
                    If Me._CurrentRepackageOrder.WorkOrderTypeId <> 1 Then
                        ' Set before any export so SendReportByEmail names the file after this
                        ' report.
                        Me._AttachmentReportName = reportName
                        _reportTypeEntity.Load(reportId)

                        _reportTypeEntity.SetParameterValue("PostType", [Enum].Format(GetType(WorkOrderType.OrderStatus), WorkOrderType.OrderStatus.Posted, "D"))
                        _reportTypeEntity.SetParameterValue("WorkOrderTypeId", Me._CurrentRepackageOrder.WorkOrderTypeId)
                        _reportTypeEntity.SetParameterValue("RepackageOrderId", Me._CurrentRepackageOrder.Id.ToString)
                        _reportTypeEntity.SetParameterValue("RepackageOrderFilter", Nothing)

                        Dim itemId As String = Nothing
                        _reportTypeEntity.SetParameterValue("ItemId", itemId)

                        result = viewer(_reportTypeEntity)

                        ' Same four-way choice on _DeliveryOptions as in PrintRepackageOrder; only
                        ' the non-preview paths act immediately.
                        If (result And Me._DeliveryOptions.IsSendByMail And Me._DeliveryOptions.IsSendByMailPreview) Or (result And Not Me._DeliveryOptions.IsSendByMail And Me._DeliveryOptions.IsPrintReportPreview) Then
                            AddHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded
                            viewer.RetrieveReportData(Me._DeliveryOptions)
                            'Send by e-mail
                        ElseIf result AndAlso Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsSendByMailPreview Then
                            viewer.RetrieveReportData(Me._DeliveryOptions)
                            Me.SendReportByEmail(viewer)
                            'Print the report without a preview
                        ElseIf result AndAlso Not Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsPrintReportPreview Then
                            viewer.RetrieveReportData(Me._DeliveryOptions)
                            viewer.PrintReport(False)
                        Else 'There is not a report to view
                            AppForm.SuspendProgressBar()
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Filters the PostedRepackageOrderItems child table on ProductName beginning with the text
        ''' in the look-for box; it runs on every text change as well as on the Search command.
        ''' </summary>
        Private Sub SearchFunction()
            Me.DataGridWorkOrders.PerformSearch("PostedRepackageOrderItems", "ProductName", Janus.Windows.GridEX.ConditionOperator.BeginsWith, Me.CommandLookForTxt.ControlValue)
        End Sub

        ''' <summary>
        ''' Exports the viewer's loaded report to a file in the TEMP folder in the chosen format and
        ''' hands that file to the main form to send to the configured address.
        ''' </summary>
        Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

            Dim report As ReportClass = viewer.ReportDocument
            Dim exportOpts As New ExportOptions
            Dim diskOpt As New DiskFileDestinationOptions
            Dim ext As String
            ' The leading space separates the report name from the date in the file name; each
            ' slash becomes a dash so the date is legal in a path.
            Dim sb As New System.Text.StringBuilder(" " & DateTime.Now.ToShortDateString)
            sb.Replace("/", "-")
            ' Works on the report's own ExportOptions, so the format and destination set below are
            ' what report.Export uses.
            exportOpts = report.ExportOptions

            ' PDF and Word are matched explicitly; any other SendedFormat value exports as Excel.
            If Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PDF Then
                exportOpts.ExportFormatType = ExportFormatType.PortableDocFormat
                ext = ".pdf"
            ElseIf Me._DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Word Then
                exportOpts.ExportFormatType = ExportFormatType.WordForWindows
                ext = ".doc"
            Else
                exportOpts.ExportFormatType = ExportFormatType.Excel
                ext = ".xls"
            End If
            exportOpts.ExportDestinationType = ExportDestinationType.DiskFile
            ' For attachment name R and PDF format the path is the TEMP value, a backslash, R, a
            ' space, the dashed date and .pdf; two exports of the same report on the same day use
            ' the same file name.
            diskOpt.DiskFileName = Environment.GetEnvironmentVariable("TEMP") & "\" & Me._AttachmentReportName & sb.ToString & ext
            exportOpts.DestinationOptions = diskOpt
            report.Export()

            ' The exported file path is passed as the attachment, with an empty message body.
            Windows.MainAppForm.SendReportByEmail(Me._DeliveryOptions.EmailAddress, Me._DeliveryOptions.SendMailSubject, String.Empty, diskOpt.DiskFileName)
        End Sub

        ''' <summary>
        ''' Shows the delivery options pane modally and, on OK, copies its button text, tooltip and
        ''' email address into this pane.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim panetype As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
            Dim pane As DeliveryOptionPane = DirectCast(CreatePane(panetype, Me.ParentPane), DeliveryOptionPane)

            ' _DeliveryOptions is passed into the modal pane, which is where the mail and preview
            ' flags used by the report paths are chosen.
            If Me.OpenModalPane(pane, GenericPane.ReportViewStatus.CrystalReport, Me._DeliveryOptions) = DialogResult.OK Then
                Me.CommandPrint1.Text = pane.DescriptionButton
                ' The lower-cased tooltip becomes the verb at the end of the grid validation
                ' messages, such as "Please select a Repackage order to" followed by this text.
                Me._ActionDescription = pane.ToolTipButton.ToLower
                Me.CommandPrint1.ToolTipText = pane.ToolTipButton & REPORT_NAME
                Me._DeliveryOptions.EmailAddress = pane.EmailEditBox.Text
            End If
        End Sub

        ''' <summary>
        ''' Acts on a viewer that already holds a report: mails it when mail without preview is
        ''' chosen, or asks before printing when direct printing is chosen; preview modes do nothing
        ''' here.
        ''' </summary>
        Private Sub ViewReportByDeliverySelected(ByVal menuReportViewerForm As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)

            If Not Me._DeliveryOptions.IsSendByMailPreview And Me._DeliveryOptions.IsSendByMail Then
                Me.SendReportByEmail(menuReportViewerForm)
            ElseIf Not Me._DeliveryOptions.IsSendByMail And Not Me._DeliveryOptions.IsPrintReportPreview Then
                ' Printing happens only on a Yes answer; any other answer leaves the report
                ' unprinted.
                Dim _resultPrinting As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Task, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Work Order Report", "Work Order report printing", "Would you like to print the report?")
                If _resultPrinting = DialogResult.Yes Then
                    menuReportViewerForm.PrintReport(False)
                End If
            End If
        End Sub
        ''' <summary>
        ''' Creates a new viewer and report entity for each request and passes them, with the report
        ''' key, to RetrieveDataForReport; direct mail and direct print ask for confirmation first,
        ''' while preview modes retrieve at once.
        ''' </summary>
        Private Sub GenerateReportByDeliveryState(ByVal woType As String)
            Dim menuReportViewerForm As New Windows.ReportViewer
            Dim _reportTypeEntity As New ReportTypeEntity
            ' A No answer exits without retrieving anything, so no report is built.
            If Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsSendByMailPreview Then ' if we select Send by Email
                Dim _resultSendEmail As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Code_Task, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order Report", "Send work order report", "Would you like to send the report by email?")
                If _resultSendEmail = DialogResult.Yes Then

                    ' After retrieval the user is told the mail is on its way; the message closes
                    ' after MESSAGE_SHOW_Timeout.
                    RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType)
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Me.MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                Else
                    Exit Sub
                End If
            ElseIf Not Me._DeliveryOptions.IsSendByMail AndAlso Not Me._DeliveryOptions.IsPrintReportPreview Then ' if we select print directly
                ' Same confirmation pattern for direct printing; only Yes leads to retrieval and
                ' the printer notice.
                Dim _resultPrinting As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Task, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Work Order Report", "Work order report printing", "Would you like to print the report?")
                If _resultPrinting = DialogResult.Yes Then
                    RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType)
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Task, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, Me.MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                Else
                    Exit Sub
                End If

            Else
                ' if we select print preview or email preview
                RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType)
            End If
        End Sub
#End Region ' Methods

#Region " UICommandBar CommandClick Event "

        ''' <summary>
        ''' Handles the posted order toolbar; each command key maps to one action, and keys not
        ''' listed are ignored.
        ''' </summary>
        Private Sub UiCommandBarPostedWO_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarPostedWO.CommandClick
            Select Case e.Command.Key
                Case Me.COMMAND_AddRepackage
                    ' Adding an order requires the license to allow "AddOrder"; otherwise only a
                    ' message explains that an upgrade is needed.
                    If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                        Dim typeName As String = "Obtavo.Windows.Forms.Panes.TransferOrderPane"
                        Me.OpenPane(typeName, Me.ParentPane, Nothing, True, Basic.AsString(Nothing))
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Adding Repackage Order", "You are not premitted to add another repackage order", "to add another repackage  order you will have to upgrade your license.")
                    End If

                Case Me.COMMAND_View
                    ' Asks for a selection when the grid is empty or has no current row; a current
                    ' row with RowIndex -1 gets no message, because SetCurrentRepackageOrder
                    ' returns False.
                    If Me.DataGridWorkOrders.RowCount = 0 Or Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "View Repackage Order", "Please select a repackage order to view")
                    Else
                        ' Opens the read-only order pane with the order taken from the current
                        ' row.
                        If Me.SetCurrentRepackageOrder Then
                            Me.OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderReadOnlyAddEditPane", False, Me._CurrentRepackageOrder)
                        End If
                    End If
                Case Me.COMMAND_Refresh
                    ' Reloads the owner by its own Id before the refresh, so the posted order list
                    ' read in RetrieveDataInternal reflects current data.
                    Me._Owner.Load(Me._Owner.Id)
                    Me.PerformManualRefresh()

                Case Me.COMMAND_Close
                    Me.ClosePane()
                Case Me.COMMAND_GroupBy
                    ' Toggles the group-by box, the same action offered by the collapse and expand
                    ' bar.
                    Me.DataGridWorkOrders.GroupByBoxVisible = Not Me.DataGridWorkOrders.GroupByBoxVisible
                Case Me.COMMAND_Search
                    SearchFunction()
            End Select
        End Sub

        ''' <summary>
        ''' Handles the report toolbar; the work order and bill of lading commands check the grid
        ''' selection, build the report through GenerateReportByDeliveryState, and run a timer tied
        ''' to the disabled button.
        ''' </summary>
        Private Sub UiCommandBarWOReports_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarWOReports.CommandClick

            Select Case e.Command.Key
                Case Me.COMMAND_Print

                    ' A new timer is created on each click; the button is disabled before the
                    ' checks, so it is disabled on every path, including when validation fails.
                    Me._PrintRepackageOrderTimer = New System.Windows.Forms.Timer
                    Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    If Me.DataGridWorkOrders.RowCount = 0 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "There are no Repackage orders to " & Me._ActionDescription)
                    Else
                        If Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        Else
                            ' Reached only with a current data row; the report key later routes
                            ' RetrieveReportDataInternal to PrintRepackageOrder.
                            GenerateReportByDeliveryState(REPORT_WorkOrder)
                        End If
                    End If


                    ' The timer starts only after the report request and dialogs above have
                    ' returned, and fires every 3000 milliseconds.
                    Me._PrintRepackageOrderTimer.Interval = 3000
                    Me._PrintRepackageOrderTimer.Start()

                    ' The Tag stores the timer's field name as text, and the Tick handler is
                    ' attached after Start.
                    Me._PrintRepackageOrderTimer.Tag = "_PrintRepackageOrderTimer"
                    AddHandler Me._PrintRepackageOrderTimer.Tick, AddressOf Me.EnabledTimer_Tick

                Case Me.COMMAND_BillOfLading
                    ' Same pattern as the print command, with its own timer and its own button.
                    Me._BillOfLadingTimer = New System.Windows.Forms.Timer
                    Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    If Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Bill of Lading", "There are no Repackage orders to " & Me._ActionDescription)
                    Else
                        If Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        Else
                            GenerateReportByDeliveryState(REPORT_BillOfLading)
                        End If
                    End If


                    Me._BillOfLadingTimer.Interval = 3000
                    Me._BillOfLadingTimer.Start()

                    Me._BillOfLadingTimer.Tag = "_BillOfLadingTimer"
                    AddHandler Me._BillOfLadingTimer.Tick, AddressOf Me.EnabledTimer_Tick

                Case Me.COMMAND_PrintGrid
                    ' Prints the grid contents under the title "Repackage Orders"; no selection is
                    ' needed.
                    Me.PrintGrid(Me.DataGridWorkOrders, "Repackage Orders")

                ' Same selection checks as the bill of lading, but with no button disabling and no
                ' timer.
                Case Me.COMMAND_PackingList
                    If Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Packing List", "There are no Repackage orders to " & Me._ActionDescription)
                    Else
                        If Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Code_Message, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, Nothing, "Repackage Order", "Please select a Repackage order to " & Me._ActionDescription)
                        Else
                            GenerateReportByDeliveryState(REPORT_PackingList)
                        End If
                    End If

                ' Changing delivery options affects the next report command, since every path
                ' reads _DeliveryOptions at run time.
                Case Me.COMMAND_DeliverOptions
                    Me.OpenDeliverOptionsPane()

            End Select
        End Sub

        ''' <summary>
        ''' Handles the separate collapse and expand bar: group-by toggle, collapse all and expand
        ''' all.
        ''' </summary>
        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Select Case e.Command.Key
                Case Me.COMMAND_GroupBy
                    Me.DataGridWorkOrders.GroupByBoxVisible = Not Me.DataGridWorkOrders.GroupByBoxVisible
                Case Me.COMMAND_Collapse_All
                    ' Collapse and expand act on all grid records, unlike BindDataInternal, which
                    ' expands only the remembered order's row.
                    Me.DataGridWorkOrders.CollapseRecords()
                Case Me.COMMAND_Expand_All
                    Me.DataGridWorkOrders.ExpandRecords()
            End Select
        End Sub
#End Region ' UICommandBar CommandClick Event

#Region " Connection controls TextObject ValueChanged Events "

        ''' <summary>
        ''' Searches on each change of the look-for box, so filtering follows the text as it is
        ''' typed.
        ''' </summary>
        Private Sub CommandLookForTxt_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandLookForTxt.ControlValueChanged
            SearchFunction()
        End Sub
#End Region ' Connection controls TextObject ValueChanged Events

    End Class

End Namespace
