' Loads the current owner's posted work orders into two grids, one filtered to inbound and one to
' outbound work orders, and reselects a work order passed in as a load argument. It also builds
' the work order, bill of lading and packing list reports for the selected row. The pane runs
' LoadPaneInternal, RetrieveDataInternal and BindDataInternal in that order. Report requests go
' through RetrieveReportDataInternal and BindReportData, which dispatch on the report key carried
' in the argument array. SetCurrentWorkOrder turns the grid's current row, whether a work order,
' item or entry row, into its owning work order in _CurrentWorkOrder, which every report builder
' reads. The delivery options then decide whether a report is previewed, printed directly, or
' exported to a temporary file and emailed.
Imports Obtavo.WinControls
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.UI.CommandBars
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

Namespace Forms.Panes
    Partial Public Class WorkOrderViewPostedPane
        Inherits GenericPane

#Region " Load Pane, Retrieve Data, Bind Data "

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' Marks the pane for the base class's asynchronous path, which is why the bind methods
            ' below receive an IAsyncResult.
            IsAsyncMethod = True

            ' The owner must be captured here because RetrieveDataInternal reads its
            ' PostedWorkOrders without checking it.
            _Owner = AppUser.CurrentOwner()

            ' Delivery options are set up under the report name before any report is built, since
            ' every delivery branch below reads their mail and preview flags.
            Me._DeliveryOptions.InitDeliveryOptions(REPORT_NAME)

            ' The loading text stays until BindDataInternal runs, which switches it to the empty
            ' text only for a grid that ends up with no rows.
            WorkOrdersOutDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
            WorkOrdersInDataGrid.EmptyMessage = GRID_LOADING_MESSAGE

            'Sort the work orders by work order number
            WorkOrdersInDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
            ' Both grids get identical sort settings, so switching tabs keeps the same ordering.
            WorkOrdersInDataGrid.ColumnToSort = COLUMN_TO_SORT

            'Sort the work orders by work order number
            WorkOrdersOutDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
            WorkOrdersOutDataGrid.ColumnToSort = COLUMN_TO_SORT
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' One collection feeds both grids; the split into inbound and outbound happens only
            ' when binding.
            _PostedWorkOrders = _Owner.PostedWorkOrders
            ' An optional first argument is used only when it is a WorkOrderEntity, and it becomes
            ' the row to reselect after binding. Any other argument, or none, leaves the previous
            ' _CurrentWorkOrder in place.
            If args.Length > 0 Then
                If TypeOf (args(0)) Is WorkOrderEntity Then
                    _CurrentWorkOrder = args(0)
                End If
            End If
            _IsRowSelected = False
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            WorkOrdersInDataGrid.DataSource = _PostedWorkOrders
            ' Filters the shared collection to rows whose WorkOrderTypeId equals WORK_ORDER_IN.
            ' The outbound grid below uses WORK_ORDER_OUT, so a work order of any other type
            ' appears in neither grid.
            WorkOrdersInDataGrid.PerformSearch("WorkOrderIn", "WorkOrderTypeId", ConditionOperator.Equal, WORK_ORDER_IN)

            'If the grid is empty, display the empty message
            If WorkOrdersInDataGrid.RowCount <= 0 Then
                WorkOrdersInDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            WorkOrdersOutDataGrid.DataSource = _PostedWorkOrders
            WorkOrdersOutDataGrid.PerformSearch("WorkOrderOut", "WorkOrderTypeId", ConditionOperator.Equal, WORK_ORDER_OUT)

            'If the grid is empty, display the empty message
            If WorkOrdersOutDataGrid.RowCount <= 0 Then
                WorkOrdersOutDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            Dim curGrid As New DataGrid
            ' The inbound grid is the default target, so the final Refresh always has a grid even
            ' when no work order is to be reselected.
            With _CurrentWorkOrder
                curGrid = WorkOrdersInDataGrid
                If Not IsEmpty(_CurrentWorkOrder) Then
                    ' A type matching neither constant keeps the inbound grid as target and leaves
                    ' the selected tab unchanged.
                    If .WorkOrderTypeId = WORK_ORDER_IN Then
                        WorkOrderInTabPage.Selected = True
                        curGrid = WorkOrdersInDataGrid
                    ElseIf .WorkOrderTypeId = WORK_ORDER_OUT Then
                        WorkOrderOutTabPage.Selected = True
                        curGrid = WorkOrdersOutDataGrid
                    End If
                    curGrid.Focus()
                    Dim woIdColumn As Janus.Windows.GridEX.GridEXColumn = curGrid.Tables(0).Columns("Id")
                    ' Searches the first table's Id column for the work order's Id and moves the
                    ' current row there. When a row is found it is expanded so its child rows are
                    ' visible.
                    curGrid.Find(woIdColumn, ConditionOperator.Equal, _CurrentWorkOrder.Id, -1, 1)
                    If Not IsEmpty(curGrid.GetRow()) Then
                        curGrid.GetRow.Expanded = True
                    End If
                End If
            End With
            curGrid.Refresh()
        End Sub

        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' Returns the same identifier whatever the load arguments are.
            Return "WORK_ORDERS_VIEW_POSTED"
        End Function


#End Region

#Region " Retrieve Report Data "

        Protected Overloads Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            ' Argument layout is 0 = viewer, 1 = report type entity, 2 = report key.
            ' BindReportData unpacks the same layout from the async state.
            Dim _reportViewer As ReportViewer = CType(args(0), ReportViewer)
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)
            AddHandler _reportViewer.Disposed, AddressOf ReportResultView

            ' A key other than the three report constants produces no report.
            Select Case AsString(args(2))
                Case REPORT_WorkOrder
                    PrintWorkOrder(WorkOrderType.OrderStatus.POSTED, _reportViewer, _reportTypeEntity)
                Case REPORT_BillOfLading
                    WorkOrderReportView(REPORT_BillOfLading, "Bill of Lading", _reportViewer, _reportTypeEntity)
                Case REPORT_PackingList
                    WorkOrderReportView(REPORT_PackingList, "Packing List", _reportViewer, _reportTypeEntity)
            End Select
        End Sub

        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)
            _IAsyncResult = i
            AppForm.SuspendProgressBar()
            ' The original argument array sits at index 3 of the async state and keeps the viewer,
            ' report type and key order.
            Dim args() As Object = CType(i.AsyncState(3), Object())
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)
            Dim woStatus As String = CType(args(2), String)
            Dim _reportViewer As ReportViewer = CType(args(0), ReportViewer)
            _reportViewer.SetReportDataSource()
            ' A bill of lading that is not set to generate immediately is never built by
            ' WorkOrderReportView. Instead, the consolidated pane opens here with the current work
            ' order, posted status and bill of lading status so the user can edit before
            ' generating.
            If args(2) = REPORT_BillOfLading And _BillOfLadingReportStatus <> BillOfLadingReportStatus.COMMAND_GenerateImmediately Then
                OpenSubPane("Obtavo.Windows.Forms.Panes.ConsolidatedWorkOrderPane", False, _CurrentWorkOrder, Nothing, WorkOrderType.OrderStatus.POSTED, _BillOfLadingReportStatus)
            End If

        End Sub

        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim _reportViewer As ReportViewer = CType(args(0), ReportViewer)
            SendReportByEmail(_reportViewer)
        End Sub

        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)

        End Sub

        ''' <summary>
        ''' Keeps exactly one of the two bill of lading choices checked. Clicking the
        ''' already-checked choice changes nothing. Otherwise the two check states swap and
        ''' _BillOfLadingEdit flips. Example: with GenerateImmediately checked, clicking
        ''' EditBeforeGenerating gives GenerateImmediately the old false and then makes
        ''' EditBeforeGenerating true.
        ''' </summary>
        Private Sub SwitchBillOfLadingPrint(ByVal clickedStr As String)
            Dim isClicked As Boolean = False
            For Each c As UICommand In MainCommandManager.Commands(COMMAND_BillOfLading).Commands
                If c.Checked = Janus.Windows.UI.InheritableBoolean.True And c.Key = clickedStr Then
                    isClicked = True
                    Exit For
                End If
            Next
            If isClicked = False Then
                _BillOfLadingEdit = Not _BillOfLadingEdit
                ' The copy must happen before the negation on the next line, or both commands
                ' would end up with the same state.
                MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked
                MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Not MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked
            End If
        End Sub

        ''' <summary>
        ''' Returns False when the current row belongs to an inbound work order: directly for a work
        ''' order row, one Parent up for an item row, two Parents up for an entry row. It also
        ''' returns False for a group header on the inbound tab. With no current row it falls
        ''' through and returns the Boolean default, False.
        ''' </summary>
        Private Function GetSelectedDataRow() As Boolean
            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            Else
                curDataGrid = WorkOrdersOutDataGrid
            End If

            If Not IsEmpty(curDataGrid.GetRow) Then
                If TypeOf (curDataGrid.GetRow.DataRow) Is WorkOrderEntity Then
                    If CType(curDataGrid.GetRow.DataRow, WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then
                        Return False
                    End If
                End If
                If TypeOf (curDataGrid.GetRow.DataRow) Is WorkOrderItemEntity Then
                    If CType(curDataGrid.GetRow.Parent.DataRow, WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then
                        Return False
                    End If
                End If
                If TypeOf (curDataGrid.GetRow.DataRow) Is WorkOrderEntryEntity Then
                    If CType(curDataGrid.GetRow.Parent.Parent.DataRow, WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then
                        Return False
                    End If
                End If
                If curDataGrid.GetRow.RowType = RowType.GroupHeader AndAlso WorkOrdersTab.SelectedTab Is WorkOrderInTabPage Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Function

        ''' <summary>
        ''' Picks the grid of the selected tab, falling back to the inbound grid, and resolves its
        ''' current row to the owning work order. An item row maps to its parent, and any other
        ''' record type is treated as an entry two levels below the work order. A row with RowIndex
        ''' -1 or empty data clears _CurrentWorkOrder and returns False. With no current row at all,
        ''' _CurrentWorkOrder keeps its old value and the result is False.
        ''' </summary>
        Private Function SetCurrentWorkOrder() As Boolean
            Dim IsWorkOrderSelected As Boolean = False
            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            ElseIf WorkOrderOutTabPage.Selected Then
                curDataGrid = WorkOrdersOutDataGrid
            Else
                curDataGrid = WorkOrdersInDataGrid
            End If
            If Not IsEmpty(curDataGrid.GetRow) Then
                Dim data As Object = curDataGrid.GetRow().DataRow
                If Not IsEmpty(data) Then
                    If curDataGrid.GetRow.RowIndex = -1 Then
                        _CurrentWorkOrder = Nothing
                        IsWorkOrderSelected = False
                    ElseIf TypeOf (data) Is WorkOrderEntity Then
                        _CurrentWorkOrder = data
                        IsWorkOrderSelected = True
                    ElseIf TypeOf (data) Is WorkOrderItemEntity Then
                        _CurrentWorkOrder = CType(curDataGrid.GetRow().Parent.DataRow, WorkOrderEntity)
                        IsWorkOrderSelected = True
                    Else
                        _CurrentWorkOrder = CType(curDataGrid.GetRow().Parent.Parent.DataRow, WorkOrderEntity)
                        IsWorkOrderSelected = True
                    End If
                Else
                    _CurrentWorkOrder = Nothing
                    IsWorkOrderSelected = False
                End If
            End If
            Return IsWorkOrderSelected
        End Function

        Private Sub PrintWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            If SetCurrentWorkOrder() Then
                Dim Direction As Integer
                Dim _ItemId As String = Nothing

                ' Inbound work orders use the inbound report with Direction 1. Every other type
                ' uses the outbound report with Direction 2.
                If _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_IN Then
                    _reportTypeEntity.Load(REPORT_InboundWorkOrder)
                    Direction = 1
                Else
                    _reportTypeEntity.Load(REPORT_OutboundWorkOrder)
                    Direction = 2
                End If

                ' SendReportByEmail uses this name as the start of the exported file name.
                _AttachmentReportName = "Work Order"

                _reportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
                ' PostType is passed as the decimal string of the POSTED enum value, which is what
                ' format "D" produces.
                _reportTypeEntity.SetParameterValue("PostType", [Enum].Format(GetType(WorkOrderType.OrderStatus), WorkOrderType.OrderStatus.POSTED, "D"))
                _reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
                _reportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
                _reportTypeEntity.SetParameterValue("Direction", Direction)
                _reportTypeEntity.SetParameterValue("ItemId", _ItemId)


                ' The viewer's default member is called with the configured report type, and its
                ' Boolean result gates every delivery branch below.
                _IsViewReport = viewer(_reportTypeEntity)

                ' There are three delivery paths. Preview, for mail or for print, hooks
                ' ReportLoaded and loads the report. Mail without preview loads it and exports it
                ' for email at once. Print without preview loads it and prints it directly. If the
                ' viewer result is False, only the progress bar is suspended.
                If (_IsViewReport AndAlso _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview) Or (_IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then
                    AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                    viewer.RetrieveReportData(_DeliveryOptions)

                ElseIf _IsViewReport AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    SendReportByEmail(viewer)

                ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    viewer.PrintReport()
                Else
                    AppForm.SuspendProgressBar()
                    Exit Sub
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds a report only for an outbound work order. The packing list is always built, and
        ''' the bill of lading only when set to generate immediately; the deferred bill of lading is
        ''' handled in BindReportData.
        ''' </summary>
        Private Sub WorkOrderReportView(ByVal reportId As String, ByVal reportName As String, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)

            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            Else
                curDataGrid = WorkOrdersOutDataGrid
            End If

            ' Requires rows, a current row, and a row bound to a record (RowIndex not -1) before
            ' resolving the work order.
            If curDataGrid.RowCount > 0 AndAlso Not IsEmpty(curDataGrid.GetRow) AndAlso Not curDataGrid.GetRow.RowIndex = -1 Then
                If SetCurrentWorkOrder() Then
                    If _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_OUT Then
                        _AttachmentReportName = reportName
                        'check condition to print pallet tag list:
                        ' - Print bill of lading immediately
                        If reportId = REPORT_PackingList Or (reportId = REPORT_BillOfLading And _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_GenerateImmediately) Then
                            _reportTypeEntity.Load(reportId)
                            _reportTypeEntity.SetParameterValue("PostType", [Enum].Format(GetType(WorkOrderType.OrderStatus), WorkOrderType.OrderStatus.POSTED, "D"))
                            _reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
                            _reportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id.ToString)
                            ' Unlike the work order report, which passes Nothing, this report gets
                            ' the work order's CounterText as its filter.
                            _reportTypeEntity.SetParameterValue("WorkOrderFilter", _CurrentWorkOrder.CounterText)
                            ' Direction is fixed at 2 because only outbound work orders reach this
                            ' point.
                            _reportTypeEntity.SetParameterValue("Direction", 2)
                            Dim _ItemId As String = Nothing
                            _reportTypeEntity.SetParameterValue("ItemId", _ItemId)

                            _IsViewReport = viewer(_reportTypeEntity)

                            If (_IsViewReport AndAlso _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview) Or (_IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then
                                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                                viewer.RetrieveReportData(_DeliveryOptions)

                            ElseIf _IsViewReport AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                                viewer.RetrieveReportData(_DeliveryOptions)
                                SendReportByEmail(viewer)

                            ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                                viewer.RetrieveReportData(_DeliveryOptions)
                                viewer.PrintReport()

                            Else
                                AppForm.SuspendProgressBar()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If

        End Sub

#End Region

        ''' <summary>
        ''' Filters the Item rows of the visible tab's grid to those whose ProductName contains the
        ''' text in the lookup box.
        ''' </summary>
        Private Sub SearchFunction()
            'Check whether the current data grid is being searched
            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            Else
                curDataGrid = WorkOrdersOutDataGrid
            End If
            curDataGrid.PerformSearch("Item", "ProductName", ConditionOperator.Contains, CommandLookForTxt.ControlValue)
        End Sub


        ''' <summary>
        ''' Exports the viewer's loaded report to a file in the TEMP folder, then hands the address,
        ''' subject, an empty body and the file path to the main form for sending. The file is named
        ''' from the attachment name, a space, the current short date and an extension chosen by
        ''' format: PDF gives .pdf, Word gives .doc, and any other format gives Excel .xls.
        ''' </summary>
        Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

            Dim _reportDocument As ReportClass = viewer.ReportDocument()
            Dim _exportOptions As New ExportOptions
            Dim _diskFileDestinationOptions As New DiskFileDestinationOptions
            Dim _strFileExtension As String
            Dim dtTimeString As StringBuilder = New StringBuilder(" " + DateTime.Now.ToShortDateString())

            ' Slashes are not allowed in Windows file names, so the date separators become dashes.
            dtTimeString.Replace("/", "-")
            ' The document's own export options replace the new instance, so the format and
            ' destination settings below apply to this document's export.
            _exportOptions = _reportDocument.ExportOptions
            If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PDF Then
                _exportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                _strFileExtension = ".pdf"
            ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WORD Then
                _exportOptions.ExportFormatType = ExportFormatType.WordForWindows
                _strFileExtension = ".doc"
            Else
                _exportOptions.ExportFormatType = ExportFormatType.Excel
                _strFileExtension = ".xls"
            End If

            _exportOptions.ExportDestinationType = ExportDestinationType.DiskFile
            _diskFileDestinationOptions.DiskFileName = Environment.GetEnvironmentVariable("TEMP") + "\" + _AttachmentReportName + dtTimeString.ToString + _strFileExtension

            _exportOptions.DestinationOptions = _diskFileDestinationOptions
            _reportDocument.Export()

            MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, String.Empty, _diskFileDestinationOptions.DiskFileName)
        End Sub

#Region "Open Delivery Option Pane"

        ''' <summary>
        ''' Opens the delivery options modally. Only on OK does it copy the chosen button caption
        ''' into the action text, the status label and the GenerateImmediately command caption, and
        ''' store the entered email address. Cancel leaves all of these unchanged.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim deliveryOptionsPane As DeliveryOptionPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", Me.ParentPane), DeliveryOptionPane)
            Dim dlgResult As DialogResult = OpenModalPane(deliveryOptionsPane, ReportViewStatus.CrystalReport, _DeliveryOptions)
            If dlgResult = DialogResult.OK Then
                _ActionDescription = deliveryOptionsPane.ToolTipButton.ToLower()
                CommandStatusView1.Text = deliveryOptionsPane.ToolTipButton & ":"
                MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Text = deliveryOptionsPane.ToolTipButton & " Immediately"
                _DeliveryOptions.EmailAddress = deliveryOptionsPane.EmailEditBox.Text
            End If
        End Sub

#End Region

        ''' <summary>
        ''' A deferred bill of lading skips every prompt, since it only opens the editing pane. Mail
        ''' or print without preview first asks Yes/No; No ends without a report, and Yes runs the
        ''' report and shows a timed confirmation. The preview paths run the report directly.
        ''' </summary>
        Private Sub GenerateReportByDeliveryState(ByVal woType As String)
            Dim _viewer As New ReportViewer
            Dim _reportType As New ReportTypeEntity
            If woType = REPORT_BillOfLading AndAlso _BillOfLadingReportStatus <> BillOfLadingReportStatus.COMMAND_GenerateImmediately Then
                RetrieveDataForReport(_viewer, _reportType, woType)
            Else
                If _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                    Dim dlgResult As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, REPORT_NAME, "Send work order report", "Would you like to send the report by email?")
                    If dlgResult = DialogResult.Yes Then
                        RetrieveDataForReport(_viewer, _reportType, woType)
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.MessageToUser, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                    Else : Exit Sub
                    End If

                ElseIf Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                    Dim dlgResult As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, REPORT_NAME, "Work order report printing", "Would you like to print the report?")
                    If dlgResult = DialogResult.Yes Then
                        RetrieveDataForReport(_viewer, _reportType, woType)
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                    Else : Exit Sub
                    End If

                Else : RetrieveDataForReport(_viewer, _reportType, woType)
                End If
            End If
        End Sub

        Private Sub PostedWOCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PostedWOCommandBar.CommandClick
            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            Else
                curDataGrid = WorkOrdersOutDataGrid
            End If
            Select Case e.Command.Key
                Case COMMAND_View
                    ' Shows a message instead of opening a pane when the grid is empty or has no
                    ' current row.
                    If curDataGrid.RowCount = 0 Or IsEmpty(curDataGrid.GetRow) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, , , , False, 0, "View Work Order", "Unable to view the work order", "Please select a work order to view")
                        Exit Sub
                    Else
                        ' A row with no owning work order, such as RowIndex -1, makes
                        ' SetCurrentWorkOrder return False, so nothing opens and no message
                        ' appears.
                        If SetCurrentWorkOrder() Then
                            OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderReadOnlyAddEditPane", False, _CurrentWorkOrder)
                        End If
                    End If
                Case COMMAND_Refresh
                    PerformManualRefresh()
                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_Search
                    SearchFunction()
            End Select
        End Sub


        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Dim curDataGrid As New DataGrid
            If WorkOrderInTabPage.Selected Then
                curDataGrid = WorkOrdersInDataGrid
            Else
                curDataGrid = WorkOrdersOutDataGrid
            End If
            Select Case e.Command.Key
                Case COMMAND_GroupBy ' Enable the Group By Box
                    ' Toggling the group-by box also collapses all records, so grouping changes
                    ' always start from a collapsed grid.
                    curDataGrid.GroupByBoxVisible = Not curDataGrid.GroupByBoxVisible
                    curDataGrid.CollapseRecords()
                Case COMMAND_Expand_All
                    curDataGrid.ExpandRecords()
                Case COMMAND_Collapse_All
                    curDataGrid.CollapseRecords()
            End Select

        End Sub

    End Class
End Namespace
