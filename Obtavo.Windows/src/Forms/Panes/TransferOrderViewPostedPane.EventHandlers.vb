' Event handlers for a pane that lists posted transfer orders in a grid. Typing in the toolbar
' search box reruns the search, and the toolbar buttons group, collapse or expand the grid. A
' double-click on a record row opens a read-only work order sub-pane. _IsRowSelected carries the
' result of MouseDown over to RowDoubleClick, so the two events must fire in that order. When a
' report viewer closes, the user may be offered an emailed copy sent on a worker thread, and timer
' ticks re-enable the report commands.
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.ThreadBroadcastMessage
Imports Obtavo.Windows.ValidationServices
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class TransferOrderViewPostedPane
        Inherits GenericPane

#Region "Variables"

        '' Report Handling

#End Region

#Region "UI Event Handlers"

#Region "Toolbar"

        ''' <summary>
        ''' Each change to the look-for text runs the search straight away; no button press is
        ''' needed.
        ''' </summary>
        Private Sub CommandLookForTxt_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandLookForTxt.ControlValueChanged
            SearchFunction() ''Search work order
        End Sub

        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            ' Keys other than the three command constants fall through and do nothing.
            Select Case e.Command.Key
                Case COMMAND_GroupBy
                    DataGridWorkOrders.GroupByBoxVisible = Not DataGridWorkOrders.GroupByBoxVisible
                Case COMMAND_Collapse_All
                    DataGridWorkOrders.CollapseRecords()
                Case COMMAND_Expand_All
                    DataGridWorkOrders.ExpandRecords()
            End Select
        End Sub
#End Region

#Region "DataGrid"

        Private Sub DataGridWorkOrders_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridWorkOrders.MouseDown
            ' The flag is cleared on every mouse press first, so a true value from an earlier
            ' double-click cannot open a pane on a later, unrelated double-click.
            _IsRowSelected = False
            If e.Button = MouseButtons.Left Then
                If e.Clicks = 2 Then
                    ' The flag stays False when GetRow gives Nothing or a row that is not a
                    ' record, such as a group header.
                    If DirectCast(sender, DataGrid).GetRow Is Nothing Then
                        Return
                    Else
                        If DirectCast(sender, DataGrid).GetRow.RowType <> RowType.Record Then
                            Return
                        End If
                    End If
                    If e.Clicks = 2 Then
                        ' Only a double-click more than 24 px down and more than 6 px right of the
                        ' grid's top-left corner sets the flag; any other click clears it.
                        If e.Y > 24 AndAlso e.X > 6 Then
                            _IsRowSelected = True
                        End If
                    End If
                End If
            End If
        End Sub


        Private Sub DataGridWorkOrders_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridWorkOrders.RowDoubleClick

            ' The flag is set only by MouseDown for this same double-click; when it is False, the
            ' double-click is ignored.
            If _IsRowSelected Then
                ' SetCurrentWorkOrder runs first, so the sub-pane receives _CurrentWorkOrder as it
                ' stands after that call.
                SetCurrentWorkOrder()
                Me.OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderReadOnlyAddEditPane", False, _CurrentWorkOrder)

            End If
        End Sub

#End Region

#End Region

        Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
            ' The fourth element of AsyncState is an object array: index 0 holds the viewer and
            ' index 1 the report type.
            Dim args() As Object = DirectCast(_IAsyncResult.AsyncState(3), Object())
            Dim frmReport As ReportViewer = DirectCast(args(0), ReportViewer)
            Dim reportTypeObject As ReportTypeEntity = DirectCast(args(1), ReportTypeEntity)
            ' The handler detaches itself, so it runs once for this viewer.
            RemoveHandler frmReport.Closed, AddressOf ReportResultView
            '' Attach report with email : if user click send to mail report will be send
            If _DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview Then
                ' The prompt appears only when both the send-by-mail and preview options are set;
                ' otherwise closing the viewer ends here.
                Dim sendByMailResult As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Work Order Report", "Send work order report", "Would you like to send the report by email?")
                If sendByMailResult = DialogResult.Yes Then
                    Dim asynState As New ThreadManager.WorkHandler(AddressOf Me.RetriveDataBySendEmail)
                    Dim asynCallBack As New System.AsyncCallback(AddressOf Me.BindDataBySendEmail)
                    ' RetriveDataBySendEmail runs through ThreadManager with the viewer as its
                    ' state, and BindDataBySendEmail is the completion callback.
                    ThreadManager.ThreadStart(Me, Me.AppForm, asynState, asynCallBack, New Object() {frmReport})
                    ' This notice is shown right after the background work starts, not when the
                    ' email has been sent, and it closes after MESSAGE_SHOW_Timeout.
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                End If
            End If
        End Sub

#Region "Enabled Report Command"

        ''' <summary>
        ''' The three report timers share this handler and are told apart by their Tag string. The
        ''' matching timer is stopped and disposed, then its command is enabled, so each command
        ''' stays disabled until its timer's first tick. A timer with any other Tag changes nothing.
        ''' </summary>
        Private Sub EnabledTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim _timer As Timer = CType(sender, Timer)

            If _timer.Tag = "_BillOfLadingTimer" Then
                ''Disable
                _BillOfLadingTimer.Stop()
                _BillOfLadingTimer.Dispose()
                ''Active Bill Of lading
                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf _timer.Tag = "_PackingListTimer" Then
                _PackingListTimer.Stop()
                _PackingListTimer.Dispose()
                ''Active Packing List Report
                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf _timer.Tag = "_PrintTimer" Then
                _PrintTimer.Stop()
                _PrintTimer.Dispose()
                ''Active Print Report
                Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Rows keep the grid's default formatting, because this handler does nothing.
        ''' </summary>
        Private Sub DataGridWorkOrders_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridWorkOrders.FormattingRow

        End Sub

    End Class

End Namespace
