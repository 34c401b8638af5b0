' Runs when a report viewer closes and handles what follows the report. It reads the viewer and
' report type back from the stored async state and delivers the report by the selected delivery
' option. When the pane is not posting and mail preview is on, it offers to email the report on a
' worker started through ThreadManager. A separate tick handler uses each timer's Tag to decide
' which of three print commands to re-enable.
Option Explicit On
Imports Obtavo.BusinessLogic

Namespace Forms.Panes

    Partial Public Class TransferOrderViewPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

#End Region

#Region "Private Variables"

#End Region


#Region "Methods"

        ''' ======================================================
        ''' <summary>
        ''' It will call post print dialog
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        ''' =====================================================
        Public Sub ReportResultView(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The async state is read by index: element 3 holds an array whose element 0 is the
            ' viewer and element 1 is the report type.
            Dim stateInfo As Object = _IAsyncResult.AsyncState
            Dim viewReportState As Object() = CType(stateInfo(3), Object())
            Dim reportViewer As ReportViewer = CType(viewReportState(0), ReportViewer)
            Dim selectedReportType As ReportTypeEntity = CType(viewReportState(1), ReportTypeEntity)

            ' Detaching here means this handler does not run again if the same viewer raises
            ' Closed a second time.
            RemoveHandler reportViewer.Closed, AddressOf ReportResultView

            If (_PostPrint AndAlso _IsBeingPosted = True) Then
                _IsBeingPosted = True
                MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Information, _
                     MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                     MessageBoxDefaultButton.Button2, False, 0, "Post Work Order", _
                     "The work order was posted successfully")
            End If

            ' Delivery runs after any posting notice, so the user sees the notice before the
            ' report is sent on.
            ViewReportByDeliverySelected(reportViewer, selectedReportType)

            ' The email offer appears only when nothing is being posted and both the mail and mail
            ' preview options are set.
            If Not _IsBeingPosted AndAlso _DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview Then

                Dim result As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Notification, _
                  MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                  MessageBoxDefaultButton.Button1, False, 0, "Work Order Report", _
                  "Send work order report", "Would you like to send the report by email?")

                If result = System.Windows.Forms.DialogResult.Yes Then

                    Dim _WorkHandler As Common.ThreadManager.WorkHandler = AddressOf RetriveDataBySendEmail
                    Dim _IAsyncHandler As System.AsyncCallback = AddressOf BindDataBySendEmail
                    ' RetriveDataBySendEmail is passed as the work and BindDataBySendEmail as the
                    ' callback, with the viewer as their only state element.
                    Common.ThreadManager.ThreadStart(Me, AppForm, _WorkHandler, _IAsyncHandler, New Object() {reportViewer})

                    ' This notice appears once ThreadStart returns, and it passes
                    ' MESSAGE_SHOW_Timeout where the other messages pass 0.
                    MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Information, _
                     MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                     MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", _
                     "The report is being sent.", _
                      "It may take up to a few minutes for the report to reach its destination.")
                End If
            End If
        End Sub

        ''' ======================================================
        ''' <summary>
        ''' Re-enables the print command that belongs to the timer that ticked
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        ''' =====================================================
        Private Sub EnabledTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Tag is compared with fixed strings, so a timer whose Tag matches none of the three
            ' leaves every command unchanged.
            If CType(sender, System.Windows.Forms.Timer).Tag = "_BillOfLadingTimer" Then
                _BillOfLadingTimer.Stop()
                ' The timer is stopped and disposed before its command is enabled, so this tick is
                ' the last one it raises.
                _BillOfLadingTimer.Dispose()
                CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf CType(sender, System.Windows.Forms.Timer).Tag = "_PackingListTimer" Then
                _PackingListTimer.Stop()
                _PackingListTimer.Dispose()
                CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf CType(sender, System.Windows.Forms.Timer).Tag = "_PendingWorkOrderTimer" Then
                _PendingWorkOrderTimer.Stop()
                _PendingWorkOrderTimer.Dispose()
                CommandPrintWorkOrder.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If
        End Sub

#End Region


    End Class

End Namespace
