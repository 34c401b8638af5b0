' Handles mouse and row events on the work order grid, reacts to a report viewer closing, and
' re-enables print commands when their delay timers fire. A left double click on a record row sets
' _IsRowSelected, and double clicking a group header or record expands it. When the viewer closes
' with email delivery and preview both on, the user is asked whether to send the report, and the
' sending runs through ThreadManager.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Partial Public Class RepackageOrderViewPane
    Inherits GenericPane

    ''' <summary>
    ''' Sets _IsRowSelected only for a left double click on a record row with the pointer more than
    ''' 24 pixels down the grid.
    ''' </summary>
    Private Sub DataGridWorkOrders_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridWorkOrders.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow IsNot Nothing Then
                ' Rows that are not records return early, so the flag keeps its previous value.
                If CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then Return
                If e.Clicks = 2 And e.Y > 24 Then
                    _IsRowSelected = True
                End If
            End If
        End If
    End Sub

    Private Sub DataGridWorkOrders_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridWorkOrders.RowDoubleClick
        Dim gridRow As Janus.Windows.GridEX.GridEXRow = DataGridWorkOrders.GetRow
        ' Group headers and records are both expanded on double click, and any other row type is
        ' left as it is.
        If gridRow.RowType = Janus.Windows.GridEX.RowType.GroupHeader Then
            gridRow.Expanded = True
        ElseIf gridRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            gridRow.Expanded = True
        End If
    End Sub

    ''' <summary>
    ''' Reads its inputs from the state of the stored _IAsyncResult rather than from its own
    ''' arguments.
    ''' </summary>
    Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
        Dim userState As Object = _IAsyncResult.AsyncState
        Dim args() As Object
        ' The async state is indexed as a collection whose fourth item is an array holding the
        ' report viewer first and the report type second.
        args = userState(3)
        Dim parameters As ReportViewer = CType(args(0), ReportViewer)
        Dim reportType As ReportTypeEntity = args(1)
        ' Detaching itself from Closed means this handler runs once for each time it was
        ' subscribed.
        RemoveHandler parameters.Closed, AddressOf ReportResultView
        If (_DeliveryOptions.IsSendByMail = True) AndAlso (_DeliveryOptions.IsSendByMailPreview = True) Then
            Dim _Result As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question _
                                                                            , System.Windows.Forms.MessageBoxButtons.YesNo _
                                                                            , System.Windows.Forms.MessageBoxDefaultButton.Button1 _
                                                                            , System.Windows.Forms.MessageBoxDefaultButton.Button1 _
                                                                            , False _
                                                                            , 0 _
                                                                            , REPORT_NAME _
                                                                            , "Send repackage order report" _
                                                                            , "Would you like to send the report by email?")
            If _Result = DialogResult.Yes Then
                ' RetriveDataBySendEmail does the work and BindDataBySendEmail is the completion
                ' callback, with the viewer passed as the work argument.
                Dim handler As New ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                Dim handlerCallback As New AsyncCallback(AddressOf BindDataBySendEmail)
                ThreadManager.ThreadStart(Me, AppForm, handler, handlerCallback, parameters)
                ' This message appears as soon as the work starts, not when sending finishes, and
                ' closes after MESSAGE_SHOW_Timeout.
                MessageForm.ShowMessage(Me.ParentForm, Obtavo.Windows.Forms.TaskBroadcaster.MessageType.Info _
                                        , System.Windows.Forms.MessageBoxButtons.OK _
                                        , System.Windows.Forms.MessageBoxDefaultButton.Button1 _
                                        , System.Windows.Forms.MessageBoxDefaultButton.Button1 _
                                        , False _
                                        , MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both timers: the Tag string picks which timer to stop and dispose and
    ''' which command to re-enable. A Tag matching neither leaves everything unchanged.
    ''' </summary>
    Private Sub EnabledTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, System.Windows.Forms.Timer).Tag = "_PrintRepackageOrderTimer" Then
            _PrintRepackageOrderTimer.Stop()
            _PrintRepackageOrderTimer.Dispose()
            CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        ElseIf CType(sender, System.Windows.Forms.Timer).Tag = "_BillOfLadingTimer" Then
            _BillOfLadingTimer.Stop()
            _BillOfLadingTimer.Dispose()
            CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub

    Private Sub DataGridWorkOrders_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridWorkOrders.FormattingRow

    End Sub
End Class
End Namespace
