' Re-enables report commands when their delay timers fire, and handles the closing of a report
' viewer. Each timer is told apart by its Tag string, and on its tick it is stopped and disposed
' so it fires once before its command is enabled again. When a viewer closes, the handler reads it
' from the stored asynchronous result and unhooks itself. It then confirms a finished post or
' offers to email the report on a background thread.
#Region " Imports Statements "

Imports Obtavo.Common
Imports Obtavo.BusinessLogic.Reports
Imports Obtavo.BusinessLogic.Reports.ReportAction
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.BusinessObject
Imports Obtavo.BusinessLogic.Services
Imports System.Drawing.Printing

#End Region

Namespace Forms.Panes
    Partial Public Class WorkOrderViewPane
        Inherits GenericPane

#Region "Variables"
#End Region

#Region "Button, Label, Text, Combo, List and Other Control Declaration"

#End Region

#Region " Ribbon, CommandBar And other UI Control"
#End Region

#Region "Constant"

#End Region

#Region "Event Handlers"

        Private Sub EnabledTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The Tag is compared as a string, so a timer whose Tag matches none of the three
            ' names keeps running and no command changes.
            If DirectCast(sender, System.Windows.Forms.Timer).Tag = "_BillOfLadingTimer" Then
                DirectCast(sender, System.Windows.Forms.Timer).Stop()
                DirectCast(sender, System.Windows.Forms.Timer).Dispose()
                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf DirectCast(sender, System.Windows.Forms.Timer).Tag = "_PackingListTimer" Then
                DirectCast(sender, System.Windows.Forms.Timer).Stop()
                DirectCast(sender, System.Windows.Forms.Timer).Dispose()
                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf DirectCast(sender, System.Windows.Forms.Timer).Tag = "_PrintWorkOrderTimer" Then
                _PrintWorkOrderTimer.Stop()
                _PrintWorkOrderTimer.Dispose()
                Me.CommandPrintWorkOrder3.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If

        End Sub

        Public Sub ReportResultView(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The stored state must be indexable, with index 3 holding an Object array whose first
            ' item is the ReportViewer and whose second is its ReportTypeEntity; any other shape
            ' fails the casts.
            Dim _AsyncState As Object = _IAsyncResult.AsyncState
            Dim _Args As Object() = CType(_AsyncState(3), Object())

            Dim report As ReportViewer = CType(_Args(0), ReportViewer)
            Dim _ReportTypeEntity As ReportTypeEntity = CType(_Args(1), ReportTypeEntity)

            ' Unhooking from Closed makes the handler run once per viewer, even if that viewer
            ' raises Closed again.
            RemoveHandler report.Closed, AddressOf ReportResultView

            If _PostPrint AndAlso _IsBeingPosted Then
                MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Post Work Order", "The work order was posted successfully")
            End If
            ' The email offer is made only outside a post, and only when the delivery options ask
            ' both to send by mail and to preview first.
            If Not _IsBeingPosted Then
                If _DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview Then
                    If MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, REPORT_NAME, "Send work order report", "Would you like to send the report by email?") = DialogResult.Yes Then
                        Dim _WorkHandler As ThreadManager.WorkHandler = AddressOf RetriveDataBySendEmail
                        Dim _CallBack As AsyncCallback = AddressOf BindDataBySendEmail

                        ' The viewer goes to the background work, and the message below appears at
                        ' once without waiting for the send to finish.
                        ThreadManager.ThreadStart(Me, AppForm, _WorkHandler, _CallBack, report)
                        MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                    End If
                End If
            End If
            ' The post ends with its report, so the next report printed does not post the selected order.
            _IsBeingPosted = False
        End Sub

#End Region

    End Class
End Namespace
