' Turns the work order selected in the transfer order grid into a Crystal report and delivers it
' as a preview, a direct print or an email, following the pane's shared _DeliveryOptions. It also
' routes the pane's command bars, grid mouse events and broadcast messages. Report commands go
' through GenerateReportByDeliveryState, which confirms the delivery with the user and then calls
' RetrieveDataForReport. WorkOrderReportView fills the report parameters from _CurrentWorkOrder,
' then either hands off to the viewer's ReportLoaded event or prints or emails straight away.
' _IsBeingPosted, _DeliveryOptions, _ActionDescription and _AttachmentReportName are class state
' shared by these methods, and in this file only WorkOrderReportView sets _AttachmentReportName,
' which SendReportByEmail uses to name the file.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports System.Text
Imports Obtavo.Common.Console

Namespace Forms.Panes
Partial Public Class TransferOrderViewPane
    Inherits GenericPane

#Region " Private Members "

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Checks that a usable work order row is selected, makes it current, rejects inbound orders,
    ''' fills the report parameters and then picks a delivery path. Each early exit leaves the
    ''' viewer untouched, so no report data is retrieved.
    ''' </summary>
    Private Sub WorkOrderReportView(ByVal reportId As String, ByVal reportName As String, ByVal viewer As ReportViewer, _
                                    ByVal _reportTypeEntity As ReportTypeEntity)

        ' The three guards below share one pattern: show a warning that ends with
        ' _ActionDescription, which OpenDeliverOptionsPane sets (for example "print"), and exit
        ' before any report state changes.
        If Common.Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                 MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, reportName, _
                                "There are no work orders to " + _ActionDescription)

            Exit Sub

        ElseIf Common.Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                 MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                 "Please select a work order to " + _ActionDescription)
            Exit Sub

        ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                "Please select a work order to " + _ActionDescription)

            Exit Sub

        End If

        ' Holds the value for the report's Direction parameter. It stays Nothing for any reportId
        ' not matched by the Select Case below.
        Dim _WOwnerID As Object = Nothing

        ' SetCurrentWorkOrder fills _CurrentWorkOrder from the selected row; when it returns False
        ' nothing can be reported on.
        If Not SetCurrentWorkOrder(WorkOrderType.OrderStatus.Pending) Then

            Exit Sub

        End If

        Dim filter As String = Nothing

        ' Inbound transfers get an error message naming the report; only the non-inbound branch
        ' records reportName for later use as the attachment file name.
        If _CurrentWorkOrder.WorkOrderTypeId = WorkOrderEntity.TransferType.Inbound Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Print " + reportName, _
                           "A " + reportName.ToLower + " cannot be produced for this work order", _
                          "The selected work order is inbound.", "A " + reportName.ToLower + _
                          " can only be produced for outbound work orders.")

            Exit Sub

        Else

            ' SendReportByEmail builds the exported file name from this field, so it must be set
            ' before any email path runs.
            _AttachmentReportName = reportName

        End If

        Dim _OrderType As String = Nothing

        ' Bill of lading and packing list reports pass the outbound type as an Integer. The
        ' transfer order report passes a comma-joined string of the outbound and inbound values,
        ' so that report covers both directions.
        Select Case reportId

            Case REPORT_BillOfLading

                _WOwnerID = CInt(WorkOrderType.TransferType.Outbound)

                _OrderType = "Bill of Transfer"

            Case REPORT_PackingList

                _WOwnerID = CInt(WorkOrderType.TransferType.Outbound)

                _OrderType = "Transfer Packing List"

            Case REPORT_TransferOrderReport

                _WOwnerID = WorkOrderType.TransferType.Outbound & "," & WorkOrderType.TransferType.Inbound

        End Select

        ' The entity is loaded for reportId before any parameter is set, so each SetParameterValue
        ' call targets the report just loaded.
        _reportTypeEntity.Load(reportId)

        ' ToString("D") writes the Pending status as its numeric value rather than its enum name.
        _reportTypeEntity.SetParameterValue("PostType", WorkOrderType.OrderStatus.Pending.ToString("D"))
        _reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
        _reportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id.ToString)
        _reportTypeEntity.SetParameterValue("WorkOrderFilter", _CurrentWorkOrder.CounterText.ToString)
        _reportTypeEntity.SetParameterValue("ItemId", filter)
        _reportTypeEntity.SetParameterValue("Direction", _WOwnerID)
        ' The parameter name "AlternativeTitie" is used exactly as written here; renaming it on
        ' either side breaks the match between the code and the report.
        _reportTypeEntity.SetParameterValue("AlternativeTitie", _OrderType)

        ' The viewer's answer decides every branch below. When it is False, control falls through
        ' to the final Else and only the progress bar is suspended.
        _IsViewReport = viewer(_reportTypeEntity)

        If _IsViewReport Then

            ' Previews and posting need the loaded report before anything else can happen. The
            ' ReportLoaded handler is attached before RetrieveReportData, so the load event is
            ' caught, and the method exits so the immediate print or email paths below never run
            ' as well.
            If (_IsBeingPosted OrElse ((_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview) Or _
                              (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview))) Then

                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded

                viewer.RetrieveReportData(_DeliveryOptions)

                Exit Sub

            End If

        End If

        ' Email without preview: the data is retrieved first because SendReportByEmail exports
        ' whatever the viewer's ReportDocument holds at that moment.
        If _IsViewReport AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then

            viewer.RetrieveReportData(_DeliveryOptions)

            Me.SendReportByEmail(viewer)

        ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then

            viewer.RetrieveReportData(_DeliveryOptions)

            viewer.PrintReport(False)

        Else

            ' Reached when there is no view or no immediate action applies, so the progress bar
            ' started for the request is suspended instead of being left running.
            AppForm.SuspendProgressBar()

        End If

    End Sub


    ''' <summary>
    ''' Exports the viewer's report to a file in the TEMP folder in the chosen format, then passes
    ''' that file path to the main form's email routine with an empty body.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

        ' The new ExportOptions is replaced two lines later by the document's own ExportOptions.
        ' Changing reportFormat therefore configures the document, and that is what the
        ' argument-less Export() call uses.
        Dim reportFormat As ExportOptions = New ExportOptions
        Dim _reportDoc As ReportClass = viewer.ReportDocument
        Dim diskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions

        Dim fileExt As String

        ' The date suffix starts with a space and its slashes are swapped for dashes, since a
        ' slash in a file name would be read as a folder separator. A packing list therefore
        ' becomes something like "Packing List 1-2-2003.pdf" in TEMP.
        Dim _dateBuilder As StringBuilder = New StringBuilder(" " & DateTime.Now.ToShortDateString)

        _dateBuilder.Replace("/", "-")

        reportFormat = _reportDoc.ExportOptions

        ' Pdf maps to .pdf and MsWord to .doc; any other SendedFormat value falls back to Excel
        ' with .xls.
        If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Pdf Then

            reportFormat.ExportFormatType = ExportFormatType.PortableDocFormat

            fileExt = ".pdf"

        ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.MsWord Then

            reportFormat.ExportFormatType = ExportFormatType.WordForWindows

            fileExt = ".doc"

        Else

            reportFormat.ExportFormatType = ExportFormatType.Excel

            fileExt = ".xls"

        End If

        reportFormat.ExportDestinationType = ExportDestinationType.DiskFile

        ' The path is built by plain concatenation onto the TEMP variable, so exporting the same
        ' report twice on the same day writes to the same file name.
        diskOpts.DiskFileName = Environment.GetEnvironmentVariable("TEMP") + "\" + _AttachmentReportName + _
                                _dateBuilder.ToString + fileExt

        reportFormat.DestinationOptions = diskOpts

        _reportDoc.Export()

        ' The exported file's full path is passed as the attachment, together with the address and
        ' subject held in _DeliveryOptions.
        MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, String.Empty, diskOpts.DiskFileName)

    End Sub

    ''' <summary>
    ''' Shows the delivery options pane modally. Only on OK does it update the wording used in
    ''' warnings, the status label and the stored email address.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()

        Dim displayPane As DeliveryOptionPane = GenericPane.CreatePane(GetType(DeliveryOptionPane).FullName, ParentPane)

        ' _DeliveryOptions is passed into the modal pane; of its fields, only EmailAddress is
        ' copied back here explicitly.
        Dim modalResult As System.Windows.Forms.DialogResult = Me.OpenModalPane(displayPane, _
            ReportViewStatus.CrystalReport, _DeliveryOptions)

        If modalResult = System.Windows.Forms.DialogResult.OK Then

            ' Lower-casing the button tooltip lets it be appended straight into messages such as
            ' "Please select a work order to ...".
            _ActionDescription = displayPane.ToolTipButton.ToLower

            Me.CommandDeliveryStatus.Text = displayPane.ToolTipButton + ":"

            _DeliveryOptions.EmailAddress = displayPane.EmailEditBox.Text

        End If

    End Sub

    ''' <summary>
    ''' Finishes a delivery once the report is in the viewer. When not posting, it emails
    ''' immediately if mail is chosen without preview, or asks before printing if print is chosen
    ''' without preview. Preview choices need no further action here.
    ''' </summary>
    Private Sub ViewReportByDeliverySelected(ByVal menuReportViewerForm As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)

        If Not _IsBeingPosted Then

            If Not _DeliveryOptions.IsSendByMailPreview And _DeliveryOptions.IsSendByMail Then

                Me.SendReportByEmail(menuReportViewerForm)

            ElseIf Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then


                ' Button2 is passed as the default, unlike the email prompt, matching the
                ' No-by-default print confirmation in GenerateReportByDeliveryState.
                Dim result As System.Windows.Forms.DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.PromptQuestion, _
                                                                                        MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                                                                        MessageBoxDefaultButton.Button2, False, _
                                                                                        0, "Work Order Report", "Work Order report printing", _
                                                                                        "Would you like to print the report?")

                If result = System.Windows.Forms.DialogResult.Yes Then

                    menuReportViewerForm.PrintReport(False)

                End If

            End If

        Else

            ' During a post this method does nothing except clear the flag, so the next report
            ' follows the normal delivery choice again.
            _IsBeingPosted = False

        End If

    End Sub

    ''' <summary>
    ''' Creates a fresh viewer and report entity for each request and confirms the delivery with the
    ''' user before retrieving data. Declining either prompt leaves both objects unused and
    ''' retrieves nothing.
    ''' </summary>
    Private Sub GenerateReportByDeliveryState(ByVal woType As String, ByVal woStatus As Integer)

        Dim menuReportViewerForm As New ReportViewer

        Dim _reportTypeEntity As New ReportTypeEntity

        ' Email without preview asks for confirmation with Yes as the default and then shows a
        ' timed notice that delivery may be slow.
        If _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then

            Dim result As System.Windows.Forms.DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.PromptQuestion, _
                                                                                    MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                                                                    MessageBoxDefaultButton.Button1, False, _
                                                                                    0, "Work Order Report", "Send work order report", _
                                                                                    "Would you like to send the report by email?")

            If result = System.Windows.Forms.DialogResult.Yes Then

                Me.RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType, woStatus)

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", _
                "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")

            End If

        ElseIf Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then

            ' Printing without preview asks with No as the default, so pressing Enter does not
            ' print by accident. After a Yes, a timed notice confirms the print job.
            Dim result As System.Windows.Forms.DialogResult = MessageForm.ShowMessage(Me.ParentForm, _
                                                                                        TaskBroadcaster.MessageType.PromptQuestion, _
                                                                                        MessageBoxButtons.YesNo, _
                                                                                        MessageBoxDefaultButton.Button1, _
                                                                                        MessageBoxDefaultButton.Button2, _
                                                                                        False, _
                                                                                        0, _
                                                                                        "Work Order Report", _
                                                                                        "Work order report printing", _
                                                                                        "Would you like to print the report?")

            If result = System.Windows.Forms.DialogResult.Yes Then

                Me.RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType, woStatus)

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.PromptQuestion, MessageBoxButtons.OK, _
                          MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, _
                          "Print Report", "The report has been sent to the printer")

            End If

        Else

            ' Every remaining combination involves a preview, so the data is retrieved without a
            ' prompt and the viewer is shown for the user to act on.
            Me.RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, woType, woStatus)

        End If

    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Dispatches the main command bar by command key. Add, Close, Refresh, Edit, Post, post mode,
    ''' grid printing and search each go to their own pane method.
    ''' </summary>
    Private Sub TransferOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
            Handles TransferOrderCommandBar.CommandClick

        Select Case e.Command.Key

            Case TransferOrderViewPane.COMMAND_Add

                ' The "AddOrder" license check decides whether the add/edit pane opens; otherwise
                ' a warning explains that a license upgrade is needed.
                If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then

                    Me.OpenPane(GetType(Forms.Panes.TransferOrderAddEditPane).FullName, Me.ParentPane, Nothing, True, -1, 3)

                Else

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Adding Transfer Order", _
                                             "You are not premitted to add another transfer order", _
                                             "to add another transfer order you will have to upgrade your license.")

                End If

            Case COMMAND_Close

                Me.ClosePane()

            Case TransferOrderViewPane.COMMAND_Refresh

                Me.PerformManualRefresh()

            Case COMMAND_Edit

                Me.EditWorkOrder()

            Case COMMAND_Post

                Me.DoPost()

            Case COMMAND_Post_NoPrint

                ' Both post-mode commands pass their own key to SwitchPost, so the post behaviour
                ' chosen can be read from that key.
                Me.SwitchPost(COMMAND_Post_NoPrint)

            Case COMMAND_Post_WithPrint

                Me.SwitchPost(COMMAND_Post_WithPrint)

            Case COMMAND_PrintGrid

                Me.PrintGrid(DataGridWorkOrders, "Work Orders")

            Case COMMAND_Search

                Me.SearchFunction()

                ' Groups are collapsed after each search run from the command bar. A search
                ' started by typing, through CommandLookForTxt_ControlValueChanged, leaves
                ' grouping as it is.
                Me.DataGridWorkOrders.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed

        End Select

    End Sub

    ''' <summary>
    ''' Handles the print command bar. Each report command repeats the selection guards and then
    ''' runs GenerateReportByDeliveryState with a report id and the Pending status.
    ''' </summary>
    Private Sub PrintTOCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PrintTOCommandBar.CommandClick

        Select Case e.Command.Key

            Case TransferOrderViewPane.COMMAND_Print

                If Common.Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                        "There are no work orders to " + _ActionDescription)
                    Exit Sub

                ElseIf Common.Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                         "Please select a work order to " + _ActionDescription)

                    Exit Sub

                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                        "Please select a work order to " + _ActionDescription)

                    Exit Sub

                End If

                ' Runs only after all three guards pass, since each of them exits the handler.
                Me.PrintWorkOrder()

            Case TransferOrderViewPane.COMMAND_BillOfLading

                ' Each click creates a new timer and disables the command, which blocks repeated
                ' clicks while the report is generated.
                Me._BillOfLadingTimer = New System.Windows.Forms.Timer

                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False

                ' Unlike the Print case, these guards do not exit. The timer setup below runs
                ' whether or not a report was generated, so the command is always re-armed.
                If Common.Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Bill of Lading", _
                                        "There are no work orders to " + _ActionDescription)

                ElseIf Common.Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                         "Please select a work order to " + _ActionDescription)

                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                             MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                             "Please select a work order to " + _ActionDescription)

                Else

                    Me.GenerateReportByDeliveryState(REPORT_BillOfLading, WorkOrderType.OrderStatus.Pending)

                End If

                ' After 3000 ms the shared EnabledTimer_Tick handler runs. The Tag string names
                ' this timer so that one handler can serve all three report commands.
                Me._BillOfLadingTimer.Interval = 3000

                Me._BillOfLadingTimer.Start()

                Me._BillOfLadingTimer.Tag = "_BillOfLadingTimer"

                ' The handler is attached after Start; this is enough because a Windows Forms
                ' timer raises Tick through the message loop only after this code returns.
                AddHandler Me._BillOfLadingTimer.Tick, AddressOf Me.EnabledTimer_Tick

            Case COMMAND_PrintGrid

                Me.PrintGrid(DataGridWorkOrders, "Work Orders")

            Case TransferOrderViewPane.COMMAND_PackingList

                ' Same disable-then-timer pattern as the bill of lading, tied to
                ' CommandPackingList and REPORT_PackingList.
                Me._PackingListTimer = New System.Windows.Forms.Timer

                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False

                If Common.Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Packing List", _
                                       "There are no work orders to " + _ActionDescription)

                ElseIf Common.Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                       MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                       "Please select a work order to " + _ActionDescription)

                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                        "Please select a work order to " + _ActionDescription)

                Else

                    GenerateReportByDeliveryState(REPORT_PackingList, WorkOrderType.OrderStatus.Pending)

                End If

                Me._PackingListTimer.Interval = 3000

                Me._PackingListTimer.Start()

                Me._PackingListTimer.Tag = "_PackingListTimer"

                AddHandler Me._PackingListTimer.Tick, AddressOf Me.EnabledTimer_Tick

            Case COMMAND_PendingWorkOrder

                ' Same pattern again for the pending work order report, here disabling
                ' CommandPrintWorkOrder and generating REPORT_WorkOrder.
                Me._PendingWorkOrderTimer = New System.Windows.Forms.Timer

                Me.CommandPrintWorkOrder.Enabled = Janus.Windows.UI.InheritableBoolean.False

                If Common.Basic.IsEmpty(Me.DataGridWorkOrders.RowCount = 0) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                        "There are no work orders to " + _ActionDescription)

                ElseIf Common.Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                         "Please select a work order to " + _ActionDescription)

                ElseIf Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order", _
                                         "Please select a work order to " + _ActionDescription)

                Else

                    Me.GenerateReportByDeliveryState(REPORT_WorkOrder, WorkOrderType.OrderStatus.Pending)

                End If

                _PendingWorkOrderTimer.Interval = 3000

                _PendingWorkOrderTimer.Start()

                _PendingWorkOrderTimer.Tag = "_PendingWorkOrderTimer"

                AddHandler _PendingWorkOrderTimer.Tick, AddressOf EnabledTimer_Tick

            Case COMMAND_DeliverOptions

                ' Changes to delivery options take effect on the next report command, because
                ' every report path reads _DeliveryOptions when it runs.
                Me.OpenDeliverOptionsPane()

        End Select

    End Sub

    ''' <summary>
    ''' Toggles the group-by box and collapses or expands all grid records.
    ''' </summary>
    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

        Select Case e.Command.Key

            Case COMMAND_GroupBy

                Me.DataGridWorkOrders.GroupByBoxVisible = Not Me.DataGridWorkOrders.GroupByBoxVisible

            Case COMMAND_Collapse_All

                Me.DataGridWorkOrders.CollapseRecords()

            Case COMMAND_Expand_All

                Me.DataGridWorkOrders.ExpandRecords()

        End Select

    End Sub

    ''' <summary>
    ''' Every change to the search text reruns the search, so results follow the typing.
    ''' </summary>
    Private Sub CommandLookForTxt_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandLookForTxt.ControlValueChanged

        Me.SearchFunction()

    End Sub

    ''' <summary>
    ''' Records a genuine left double-click on a record row in _IsRowSelected. RowDoubleClick reads
    ''' that flag before it opens the editor.
    ''' </summary>
    Private Sub DataGridWorkOrders_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridWorkOrders.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            ' The row check prevents DirectCast(sender, DataGrid).GetRow from being dereferenced
            ' when no row is current.
            If e.Clicks = 2 AndAlso Not DirectCast(sender, DataGrid).GetRow Is Nothing Then

                ' Group headers and other non-record rows leave the handler early, and the flag
                ' keeps whatever value it had before.
                If DirectCast(sender, DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then

                    Exit Sub

                End If

                ' Only double-clicks more than 24 pixels down and 6 pixels across from the grid's
                ' top-left corner set the flag.
                If e.Clicks = 2 AndAlso _
                e.Y > 24 AndAlso e.X > 6 Then

                    Me._IsRowSelected = True

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the editor for the double-clicked row only if MouseDown flagged the click and the
    ''' current row is a record. The current work order is set first because EditWorkOrder works on
    ''' _CurrentWorkOrder.
    ''' </summary>
    Private Sub DataGridWorkOrders_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridWorkOrders.RowDoubleClick

        If Me._IsRowSelected Then

            Dim row As Janus.Windows.GridEX.GridEXRow = Me.DataGridWorkOrders.GetRow

            If Not Common.Basic.IsEmpty(row) AndAlso row.RowType = Janus.Windows.GridEX.RowType.Record Then

                ' The Boolean result of SetCurrentWorkOrder is not checked here, unlike in
                ' WorkOrderReportView.
                Me.SetCurrentWorkOrder(WorkOrderType.OrderStatus.Pending)

                Me.EditWorkOrder()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reloads the grid only for DataChanged broadcasts whose MessageName is exactly
    ''' "PostTranferOrder". Any other name, including a differently spelled one, leaves the data as
    ''' it is.
    ''' </summary>
    Public Sub Broadcaster_BroadcastHandler(ByVal sender As Object, ByVal e As TaskBroadcastEventArgs)

        If e.TaskState = TaskBroadcaster.TaskState.DataChanged AndAlso e.MessageName = "PostTranferOrder" Then
            Me.RefreshData()
        End If

    End Sub

#End Region

End Class
End Namespace
