' Keeps the work order's ship-from, ship-to and bill-to contacts in step with their combo boxes,
' and closes the pane once a posted work order's report viewer is closed. Clearing a combo's text
' drops that contact and blanks its address box.
Imports Obtavo
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Imports Janus.Windows.GridEX
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports System
Imports System.Windows.Forms

Namespace Forms.Panes
Partial Public Class WorkOrderAddEditPane
    Inherits GenericPane

    Private Sub ShipFrom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiComboBoxShipFrom.TextChanged
        ' Only a fully empty text clears the contact; partly edited text leaves the current
        ' contact and address in place.
        If UiComboBoxShipFrom.Text = String.Empty Then
            _WorkOrder.ShipFromContact = Nothing
            EditBoxShipFrom.Text = String.Empty
        End If
    End Sub

    Private Sub ShipTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiComboBoxShipTo.TextChanged
        If UiComboBoxShipTo.Text = String.Empty Then
            _WorkOrder.ShipToContact = Nothing
            EditBoxShipTo.Text = String.Empty
        End If
    End Sub

    Private Sub BillTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiComboBoxBillTo.TextChanged
        If UiComboBoxBillTo.Text = String.Empty Then
            _WorkOrder.BillToContact = Nothing
            EditBoxBillTo.Text = String.Empty
        End If
    End Sub

#Region " Crystal Report "

    Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
        ' The fourth element of the async state is an array whose element 0 must be the
        ' ReportViewer whose Closed event calls this method.
        Dim result As Object() = _IAsyncResult.AsyncState(3)
        If _PostPrint Then
            Dim reportViewer As ReportViewer = CType(result(0), ReportViewer)
            ' Detaching here keeps the confirmation and pane close from running again if this
            ' viewer raises Closed a second time.
            RemoveHandler reportViewer.Closed, AddressOf ReportResultView
            If _PostPrint Then
                MessageForm.ShowMessage(Me.ParentForm, _
                        TaskBroadcaster.MessageType.Confirmation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, _
                        False, 0, "Post Work Order", "The work order was posted successfully", _
                        New String() {})
                ' Runs only after the user dismisses the OK confirmation.
                Me.ClosePane(_CurrentWorkOrder)
            End If
        End If
    End Sub


#End Region

    Private Sub ImporterExporterComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImporterExporterComboBox.ValueChanged
    End Sub

End Class
End Namespace
