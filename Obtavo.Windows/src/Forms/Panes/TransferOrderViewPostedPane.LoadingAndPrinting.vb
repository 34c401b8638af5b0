' Drives a read-only pane listing posted transfer orders for the current owner, and prints,
' previews or emails reports for the selected order. The load step configures the grid and
' delivery options, retrieval fetches the owner's posted orders, and binding fills the grid and
' re-expands the remembered order. Command-bar clicks validate the selection, then go through
' GenerateReportByDeliveryState into the report routines, which read the selection through
' SetCurrentWorkOrder. The shared _DeliveryOptions (mail or print, with or without preview, and
' export format) picks one of three delivery paths: preview, export and email, or direct print.
Imports Obtavo.BusinessLogic
Imports Janus.Windows.EditControls
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports System.Text
Imports Obtavo.Windows.Forms.Panes
Namespace Forms.Panes
Partial Public Class TransferOrderViewPostedPane
    Inherits GenericPane

#Region "Constants"

#End Region
#Region "Members"

#End Region
#Region "Timers"

#End Region
#Region "Overridden routines"

    ''' <summary>
    ''' Runs before retrieval. It marks the pane as asynchronous and caches the owner, so
    ''' RetrieveDataInternal reads _Owner rather than AppUser. It also sets the loading message,
    ''' which BindDataInternal replaces with the empty message if no rows arrive.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        ' Marks the load as asynchronous, so RetrieveDataInternal and BindDataInternal run as a
        ' separate retrieve/bind pair; BindDataInternal takes an IAsyncResult.
        Me.IsAsyncMethod = True
        _Owner = AppUser.CurrentOwner
        ' Loads the delivery settings stored under this pane's report name; every later print,
        ' preview or email decision reads them.
        _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
        DataGridWorkOrders.EmptyMessage = GRID_LOADING_MESSAGE
        DataGridWorkOrders.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
        DataGridWorkOrders.ColumnToSort = COLUMN_TO_SORT
    End Sub

    ''' <summary>
    ''' Fetches the owner's posted transfer orders into _PostedTransferOrders for BindDataInternal.
    ''' An optional first argument that is a WorkOrderEntity becomes the remembered current order,
    ''' which binding then locates and expands.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        _PostedTransferOrders = _Owner.PostedTransferOrders

        ' The type test lets callers pass other arguments, or none, without a cast failure; in
        ' those cases the previously remembered order is kept.
        If args.Length > 0 AndAlso TypeOf args(0) Is WorkOrderEntity Then
            _CurrentWorkOrder = DirectCast(args(0), WorkOrderEntity)
            'sets current workorder

            If _CurrentWorkOrder.IsNew Then Return

        End If
        ' Reached only when no new work order was passed, because a new one returns early above
        ' and leaves _IsRowSelected unchanged.
        _IsRowSelected = False

    End Sub

    ''' <summary>
    ''' Runs after retrieval. It binds the fetched collection, swaps the loading message for the
    ''' empty message when there are no rows, and then locates the remembered work order by Id and
    ''' expands its row.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        Me.DataGridWorkOrders.DataSource = _PostedTransferOrders

        If Me.DataGridWorkOrders.RowCount <= 0 Then
            Me.DataGridWorkOrders.EmptyMessage = GRID_EMPTY_MESSAGE
        End If

        ' The refresh comes before the row-count test and the search below, so GetRow(0) and Find
        ' work on the newly bound rows.
        Me.DataGridWorkOrders.Refresh()
        If Me.DataGridWorkOrders.RowCount > 0 Then
            Dim _GridColumnId As Janus.Windows.GridEX.GridEXColumn
            ' The Id column is taken from the first row's cells; the surrounding RowCount check
            ' ensures row 0 exists.
            _GridColumnId = Me.DataGridWorkOrders.GetRow(0).Cells("Id").Column

            If Not Basic.IsEmpty(_CurrentWorkOrder) Then

                ' Searches the Id column for the remembered order's Id; if a match is found it
                ' becomes the current row, which the next lines expand.
                Me.DataGridWorkOrders.Find(_GridColumnId, Janus.Windows.GridEX.ConditionOperator.Equal, _CurrentWorkOrder.Id, -1, 1)
                If Not Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    Me.DataGridWorkOrders.GetRow.Expanded = True
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Receives the report request arguments positionally: 0 is the ReportViewer, 1 is the
    ''' ReportTypeEntity, 2 is the report key and 3 is an integer passed on as the work-order report
    ''' status. Unknown keys match no Case and do nothing.
    ''' </summary>
    Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
        Dim viewer As ReportViewer = DirectCast(args(0), ReportViewer)
        Dim _reportTypeEntity As ReportTypeEntity = DirectCast(args(1), ReportTypeEntity)
        Dim _ReportType As Integer = CType(args(3), Integer)
        ' Hooks the viewer's disposal to ReportResultView before any report is produced, so the
        ' handler runs however the viewer is closed.
        AddHandler viewer.Disposed, AddressOf ReportResultView
        Select Case Basic.AsString(args(2))
            Case REPORT_WorkOrder
                PrintWorkOrder(_ReportType, viewer, _reportTypeEntity)

            Case REPORT_BillOfLading
                WorkOrderReportView(REPORT_BillOfLading, "Bill of Lading", viewer, _reportTypeEntity)

            Case REPORT_PackingList
                WorkOrderReportView(REPORT_PackingList, "Packing List", viewer, _reportTypeEntity)

        End Select
    End Sub

    ''' <summary>
    ''' Completes an asynchronous report load. It stops the progress bar, keeps the IAsyncResult in
    ''' _IAsyncResult, and hands the data to the viewer taken from the async state.
    ''' </summary>
    Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
        AppForm.SuspendProgressBar()
        _IAsyncResult = i

        ' The async state is indexed, and element 3 holds an Object array whose first element is
        ' the viewer; this layout must match whatever begins the call.
        Dim _Result() As Object = DirectCast(i.AsyncState(3), Object())
        Dim viewer As ReportViewer = DirectCast(_Result(0), ReportViewer)
        viewer.SetReportDataSource()
    End Sub

    ''' <summary>
    ''' Returns a fixed key that identifies this pane's task, whatever load arguments are passed.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "TRANSFER_ORDERS_VIEW_POSTED"
    End Function

    ''' <summary>
    ''' Expects args(0) to be the ReportViewer whose loaded report is exported and emailed.
    ''' </summary>
    Private Sub RetriveDataBySendEmail(ByVal args() As Object)
        Dim viewer As ReportViewer = CType(args(0), ReportViewer)
        SendReportByEmail(viewer)
    End Sub

    Private Sub BindDataBySendEmail(ByVal i As System.IAsyncResult)

    End Sub

#End Region

#Region "Other Routines"

    ''' <summary>
    ''' Resolves the grid's current row to its owning WorkOrderEntity and stores it in
    ''' _CurrentWorkOrder. It returns True only when an order was set. Rows in the hierarchy may be
    ''' orders, their items, or rows one level below items, so the method walks up to the parent or
    ''' grandparent row as needed.
    ''' </summary>
    Private Function SetCurrentWorkOrder() As Boolean
        Dim _CurrentRowDataRow As Object
        Dim returnBoolean As Boolean = False
        ' GetRow may point at a non-data position, so DataRow is read once and checked before use.
        _CurrentRowDataRow = Me.DataGridWorkOrders.GetRow().DataRow
        'So that the program will not crash when I click inside the blank space of the datagridview
        If Not Basic.IsEmpty(_CurrentRowDataRow) Then
            ' A RowIndex of -1 means the current row is not a real record, such as a group or
            ' new-row position, so the selection is cleared.
            If Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                _CurrentWorkOrder = Nothing
                returnBoolean = False
            Else
                If TypeOf _CurrentRowDataRow Is WorkOrderEntity Then
                    _CurrentWorkOrder = DirectCast(_CurrentRowDataRow, WorkOrderEntity)
                    returnBoolean = True
                ElseIf TypeOf _CurrentRowDataRow Is WorkOrderItemEntity Then
                    ' An item row belongs to an order, so its parent row's data is the
                    ' WorkOrderEntity.
                    _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow().Parent.DataRow, WorkOrderEntity)
                    returnBoolean = True
                Else
                    ' Any other data type is assumed to be two levels below an order, so the
                    ' grandparent row supplies the order.
                    _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow().Parent.Parent.DataRow, WorkOrderEntity)
                    returnBoolean = True
                End If
            End If
        Else
            _CurrentWorkOrder = Nothing
            returnBoolean = False
        End If


        Return returnBoolean
    End Function
    ''' <summary>
    ''' Builds the posted transfer-order report for the selected order and delivers it. Nothing
    ''' happens if SetCurrentWorkOrder finds no order. The report definition is reloaded only for
    ''' transfer-type orders; any other type keeps the definition already in _reportTypeEntity.
    ''' </summary>
    Private Sub PrintWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
        Dim _Result As Boolean
        If SetCurrentWorkOrder() Then
            Dim _ItemId As String = Nothing
            If _CurrentWorkOrder.WorkOrderTypeId = WorkOrderType.OrderType.Transfer Then
                _reportTypeEntity.Load(REPORT_TransferOrderReport)
            End If


            ' Used as the file-name stem when SendReportByEmail exports the report.
            _AttachmentReportName = "Transfer Order"
            _reportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
            ' The "D" format passes the Posted status as its decimal number rather than its name.
            _reportTypeEntity.SetParameterValue("PostType", WorkOrderType.OrderStatus.Posted.ToString("D"))


            _reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
            _reportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
            ' The direction parameter is a comma-separated pair of the inbound and outbound
            ' values, so both directions are included.
            _reportTypeEntity.SetParameterValue("Direction", WorkOrderType.WorkOrderTypeEnum.InBound & "," & WorkOrderType.WorkOrderTypeEnum.OutBound)
            _reportTypeEntity.SetParameterValue("ItemId", _ItemId)

            ' Delivery goes ahead only when this call returns True; otherwise the Else branch
            ' below stops the progress bar.
            _Result = viewer(_reportTypeEntity)
            ' VB's And binds tighter than Or, so this reads (mail And mail-preview) Or (Not mail
            ' And print-preview): either preview mode attaches ReportLoaded and loads the report.
            ' With a True result, the four combinations of the two flags map fully onto the three
            ' branches, so the Else is reached only when the call above returns False.
            If _Result AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview)) Then
                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                viewer.RetrieveReportData(_DeliveryOptions)

            ElseIf _Result AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                SendReportByEmail(viewer)

            ElseIf _Result AndAlso Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                viewer.PrintReport(False)
            Else
                ' Stops the progress bar so it does not keep running when no report is produced.
                AppForm.SuspendProgressBar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared by the bill of lading and packing list. It checks in order for an empty grid, no
    ''' current row, and a non-record row, and shows a message for each, so SetCurrentWorkOrder runs
    ''' only on a real row. Inbound orders are refused with an error message; otherwise the report
    ''' is parameterized and delivered like PrintWorkOrder.
    ''' </summary>
    Private Sub WorkOrderReportView(ByVal reportId As String, ByVal reportName As String, ByVal viewer As ReportViewer, ByVal reportType As ReportTypeEntity)
        Dim _Result As Boolean
        If IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
            MessageForm.ShowMessage(Me.ParentForm, _
                      TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                      MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                      reportName, "There are no work orders to " & _ActionDescription)
        ElseIf IsEmpty(Me.DataGridWorkOrders.GetRow) Then
            MessageForm.ShowMessage(Me.ParentForm, _
                     TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                     "Work Order", "Please select a work order to " & _ActionDescription)
        ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
            MessageForm.ShowMessage(Me.ParentForm, _
                                TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                "Work Order", "Please select a work order to " & _ActionDescription)

        ElseIf SetCurrentWorkOrder() Then
            If _CurrentWorkOrder.WorkOrderTypeId = WorkOrderType.WorkOrderTypeEnum.InBound Then
                MessageForm.ShowMessage(Me.ParentForm, _
                                        TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                        reportName, "A " & reportName.ToLower & " cannot be produced for this work order", New String() {"The selected work order is inbound.", _
                                                                                                                                         "A " & reportName.ToLower & " can only be produced for outbound work orders."})
                Return
            End If
            _AttachmentReportName = reportName
            Dim _AlternativeTitle As String = String.Empty
            Dim _Direction As Integer
            ' Chooses the direction value and alternative title from the report key; a key
            ' matching no Case leaves the direction at 0 and the title empty.
            Select Case reportId
                Case REPORT_BillOfLading
                    _Direction = WorkOrderType.WorkOrderTypeEnum.InBound
                    _AlternativeTitle = "Bill of Transfer"
                Case REPORT_PackingList
                    _Direction = WorkOrderType.WorkOrderTypeEnum.InBound
                    _AlternativeTitle = "Transfer Packing List"
                Case REPORT_TransferOrderReport
                    _Direction = WorkOrderType.WorkOrderTypeEnum.InBound & "," & WorkOrderType.WorkOrderTypeEnum.OutBound
            End Select
            reportType.Load(reportId)

            reportType.SetParameterValue("PostType", WorkOrderType.OrderStatus.Posted.ToString("D"))
            reportType.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
            reportType.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id.ToString)
            ' Filters the report by the order's CounterText in addition to its Id.
            reportType.SetParameterValue("WorkOrderFilter", _CurrentWorkOrder.CounterText.ToString)
            reportType.SetParameterValue("Direction", _Direction)
            reportType.SetParameterValue("AlternativeTitie", _AlternativeTitle)
            Dim _productId As String = Nothing
            reportType.SetParameterValue("ItemId", _productId)
            _Result = viewer(reportType)
            ' Same three-way delivery choice as in PrintWorkOrder: either preview mode, email
            ' without preview, or print without preview; the Else is reached only when the call
            ' above returns False.
            If _Result AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview)) Then
                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                viewer.RetrieveReportData(_DeliveryOptions)

            ElseIf _Result AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                SendReportByEmail(viewer)

            ElseIf _Result AndAlso Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                viewer.RetrieveReportData(_DeliveryOptions)
                viewer.PrintReport(False)
            Else
                AppForm.SuspendProgressBar()
            End If

        End If
    End Sub

    Private Sub SearchFunction()
        ' Searches the "Item" level's ProductName with a Like match against the text in the
        ' look-for box.
        Me.DataGridWorkOrders.PerformSearch("Item", "ProductName", Janus.Windows.GridEX.ConditionOperator.Like, Me.CommandLookForTxt.ControlValue)
    End Sub

    ''' <summary>
    ''' Exports the viewer's loaded report to a file in the TEMP folder and passes its path to the
    ''' main form's email routine. The format comes from the delivery options: PDF or Word when
    ''' chosen, and Excel for any other setting. The file name is the attachment name, a space, the
    ''' short date and the extension.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal viewer As ReportViewer)
        Dim _ReportClass As CrystalDecisions.CrystalReports.Engine.ReportClass = viewer.ReportDocument
        Dim _ExportOptions As New CrystalDecisions.Shared.ExportOptions
        Dim _DiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim fileName As String
        Dim _timeAppend As New StringBuilder(" " & DateTime.Now.ToShortDateString)
        ' Short dates may contain slashes, which are not allowed in file names, so they are turned
        ' into dashes before the date becomes part of the path.
        _timeAppend.Replace("/", "-")
        ' The report's own ExportOptions object replaces the new one created above, so the format
        ' and destination set below apply to the report itself.
        _ExportOptions = _ReportClass.ExportOptions

        If _DeliveryOptions.DocumentSendedFormat = Common.DeliveryOptions.SendedFormat.InPdfDocument Then
            _ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            fileName = ".pdf"

        ElseIf _DeliveryOptions.DocumentSendedFormat = Common.DeliveryOptions.SendedFormat.InWordDocument Then
            _ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
            fileName = ".doc"

        Else
            _ExportOptions.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.Excel
            fileName = ".xls"

        End If
        _ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
        _DiskFileDestinationOptions.DiskFileName = System.Environment.GetEnvironmentVariable("TEMP") & "\" & _AttachmentReportName & _timeAppend.ToString & fileName
        _ExportOptions.DestinationOptions = _DiskFileDestinationOptions
        ' The export must finish before the path is handed on, because the email routine attaches
        ' the file at DiskFileName.
        _ReportClass.Export()
        ' Passes the address and subject from the delivery options, an empty string as the third
        ' argument, and the exported file path.
        MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, String.Empty, _DiskFileDestinationOptions.DiskFileName)

    End Sub

    ''' <summary>
    ''' Shows the delivery options pane modally with the shared _DeliveryOptions. On OK it copies
    ''' the chosen action text into _ActionDescription and the status label, and copies the entered
    ''' email address into the options; any other result leaves them unchanged.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()
        Dim _DeliveryOptionsPane As DeliveryOptionPane
        Dim _result As DialogResult
        Dim _paneName As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
        _DeliveryOptionsPane = DirectCast(GenericPane.CreatePane(_paneName, ParentPane), DeliveryOptionPane)
        _result = OpenModalPane(_DeliveryOptionsPane, ReportViewStatus.CrystalReport, _DeliveryOptions)
        If _result = DialogResult.OK Then
            ' Lowercased because it is appended to messages such as "Please select a work order to
            ' ...".
            _ActionDescription = _DeliveryOptionsPane.ToolTipButton.ToLower
            Me.CommandDeliveryStatus.Text = _DeliveryOptionsPane.ToolTipButton & ":"
            _DeliveryOptions.EmailAddress = _DeliveryOptionsPane.EmailEditBox.Text

        End If


    End Sub

    ''' <summary>
    ''' Completes delivery for an already loaded viewer. Mail without preview sends at once, and
    ''' print without preview asks for confirmation first, with No as the default button. Preview
    ''' modes need nothing here.
    ''' </summary>
    Private Sub ViewReportByDeliverySelected(ByVal menuReportViewerForm As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
        If Not _DeliveryOptions.IsSendByMailPreview And _DeliveryOptions.IsSendByMail = True Then
            SendReportByEmail(menuReportViewerForm)

        ElseIf Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
            Dim _DialogResult As DialogResult = MessageForm.ShowMessage(Me.ParentForm, _
                                                                    TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                                                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                                                                    "Work Order Report", "Work Order report printing", New String() {"Would you like to print the report?"})

            If _DialogResult = DialogResult.Yes Then
                menuReportViewerForm.PrintReport(False)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Entry point for the report commands. A fresh viewer and report type are created on each
    ''' call. When delivery skips preview, the user must confirm before RetrieveDataForReport runs;
    ''' with preview on, it runs at once. Declining either question produces no report.
    ''' </summary>
    Private Sub GenerateReportByDeliveryState(ByVal woType As String, ByVal woStatus As Integer)
        Dim ReportViewer As New ReportViewer
        Dim ReportType As New ReportTypeEntity
        If _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsSendByMailPreview Then
            ' The email confirmation defaults to Yes, while the print confirmation below defaults
            ' to No.
            Dim printDialogResults As DialogResult = MessageForm.ShowMessage(Me, _
                                                                    TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                                                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                                                    "Work Order Report", "Send work order report", New String() {"Would you like to send the report by email?"})
            If printDialogResults = DialogResult.Yes Then
                RetrieveDataForReport(ReportViewer, ReportType, woType, woStatus)
                ' Shown with MESSAGE_SHOW_Timeout, unlike the zero timeout used by the other
                ' messages in this file.
                MessageForm.ShowMessage(Me.ParentForm, _
                                          TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                          MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, _
                                          "Email Report", "The report is being sent.", New String() {"It may take up to a few minutes for the report to reach its destination."})

            End If


        ElseIf Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
            Dim printDialogResults As DialogResult = MessageForm.ShowMessage(Me.ParentForm, _
                                                                  TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                                                  MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                                                                  "Work Order Report", "Work order report printing", New String() {"Would you like to print the report?"})
            If printDialogResults = DialogResult.Yes Then
                RetrieveDataForReport(ReportViewer, ReportType, woType, woStatus)
                MessageForm.ShowMessage(Me.ParentForm, _
                                          TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, _
                                          MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, _
                                          "Print Report", "The report has been sent to the printer")
            End If

        Else
            RetrieveDataForReport(ReportViewer, ReportType, woType, woStatus)
        End If
    End Sub


#End Region
#Region "Commands"

    ''' <summary>
    ''' Handles the main command bar. View opens the selected order in a read-only sub pane; the
    ''' other keys refresh, close, toggle the group-by box, or search.
    ''' </summary>
    Private Sub TransferOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles TransferOrderCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_View
                ' Or evaluates both sides, so GetRow is tested even when the grid has no rows.
                If Me.DataGridWorkOrders.RowCount = 0 Or IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                                                      TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                                      MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                                      "View Work Order", "Please select a work order to view")
                ElseIf SetCurrentWorkOrder() Then
                    ' SetCurrentWorkOrder has just resolved the order from an item or deeper row,
                    ' so the sub pane always receives the WorkOrderEntity.
                    OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderReadOnlyAddEditPane", False, _CurrentWorkOrder)

                End If
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_GroupBy
                Me.DataGridWorkOrders.GroupByBoxVisible = Not Me.DataGridWorkOrders.GroupByBoxVisible
            Case COMMAND_Search
                SearchFunction()
        End Select
    End Sub

    ''' <summary>
    ''' Handles the report command bar. Each report command disables its own button, runs the same
    ''' selection checks as WorkOrderReportView, and generates the report only if they pass. It then
    ''' starts a 3000 ms timer whose Tick is handled by EnabledTimer_Tick.
    ''' </summary>
    Private Sub PrintTOCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PrintTOCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Print
                ' A new timer is created on each click, and it is started whether or not the
                ' checks pass, so the disabled button is always followed by a Tick.
                _PrintTimer = New Timer
                CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.False
                If IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                     TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "There are no work orders to " & _ActionDescription)

                ElseIf IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                             TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                                        TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                Else
                    GenerateReportByDeliveryState(REPORT_WorkOrder, WorkOrderType.OrderStatus.Posted)

                End If

                _PrintTimer.Interval = 3000
                _PrintTimer.Start()
                ' The Tag names the timer, so the shared EnabledTimer_Tick handler can tell which
                ' command's timer fired.
                _PrintTimer.Tag = "_PrintTimer"
                AddHandler _PrintTimer.Tick, AddressOf EnabledTimer_Tick
            Case COMMAND_BillOfLading
                _BillOfLadingTimer = New Timer
                CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False
                If IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                     TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Bill of Lading", "There are no work orders to " & _ActionDescription)

                ElseIf IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                             TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                             TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                Else
                    GenerateReportByDeliveryState(REPORT_BillOfLading, WorkOrderType.OrderStatus.Posted)


                End If

                _BillOfLadingTimer.Interval = 3000
                _BillOfLadingTimer.Start()
                _BillOfLadingTimer.Tag = "_BillOfLadingTimer"
                AddHandler _BillOfLadingTimer.Tick, AddressOf EnabledTimer_Tick
            Case COMMAND_PrintGrid
                ' Prints the grid itself under the title "Work Orders", without selection checks
                ' or a timer.
                PrintGrid(DataGridWorkOrders, "Work Orders")
            Case COMMAND_PackingList
                _PackingListTimer = New Timer
                CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False
                If IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                     TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Packing List", "There are no work orders to " & _ActionDescription)

                ElseIf IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                             TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                    MessageForm.ShowMessage(Me.ParentForm, _
                             TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", "Please select a work order to " & _ActionDescription)
                Else
                    GenerateReportByDeliveryState(REPORT_PackingList, WorkOrderType.OrderStatus.Posted)
                End If

                ' Of the three report commands, only the packing list records the clicked command
                ' before starting its timer.
                _CurrClickedCommand = Me.CommandPackingList
                _PackingListTimer.Interval = 3000
                _PackingListTimer.Start()
                _PackingListTimer.Tag = "_PackingListTimer"
                AddHandler _PackingListTimer.Tick, AddressOf EnabledTimer_Tick
            Case COMMAND_DeliverOptions
                ' Changes only the delivery settings used by later report commands; no report is
                ' produced here.
                OpenDeliverOptionsPane()



        End Select

    End Sub

#End Region

End Class
End Namespace
