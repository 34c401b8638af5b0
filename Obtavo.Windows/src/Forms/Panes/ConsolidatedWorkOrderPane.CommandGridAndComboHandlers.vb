' Handles the consolidated work order pane's toolbar commands, grid double-clicks, grid row
' loading, address combo selections and the report viewer's close. The report command disables its
' button and starts FocusTimer, whose tick re-enables the stored command. It then checks the
' selection and readiness before calling GenerateReportByDeliveryState. Row-loading handlers fill
' display cells by looking up _WOShippingReference and _WOReference at the grid row index.
' ReportResultView reads the viewer from _IAsyncResult.AsyncState, detaches itself and may start
' an email send through ThreadManager.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Panes.CachingDataManager

#End Region

Namespace Forms.Panes


#Region "<Consolidated Work Order Pane>"

Partial Public Class ConsolidatedWorkOrderPane
    Inherits GenericPane

#Region "<Declaration>"

#End Region

#Region "<Command Bars>"
    ''' <summary>
    ''' Routes each toolbar command by its key; a key matching none of the four cases does nothing.
    ''' </summary>
    Private Sub UiCommandBarEditUser_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarEditUser.CommandClick
        Select Case e.Command.Key
            Case COMMAND_ConsalidatedReport
                ' Focus Timer fixes the invalid button enabled state
                CommandConsalidatedReport.Enabled = Janus.Windows.UI.InheritableBoolean.False
                ' The clicked command is kept so FocusTimer_Tick knows which one to re-enable. The
                ' timer starts before any check, so the button comes back enabled even when a
                ' check below returns early.
                _CurrClickedCommand = CommandConsalidatedReport
                FocusTimer.Start()
                ' This test catches an empty target collection per Basic.IsEmpty, and the Count
                ' test below catches a collection with no items. Either way the user is told to
                ' select a work order and no report is produced.
                If (Basic.IsEmpty(WorkOrderBoundListboxes.TargetCollection)) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Consolidated Work Orders", "Unable to " & CommandConsalidatedReport1.ToolTipText & " the work order", "Please select work order to " & CommandConsalidatedReport1.ToolTipText)
                    Return
                End If

                If (WorkOrderBoundListboxes.TargetCollection.Count = 0) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Consolidated Work Orders", "Unable to " & CommandConsalidatedReport1.ToolTipText & " the work order", "Please select a work order to " & CommandConsalidatedReport1.ToolTipText)
                    Return
                End If

                ' A non-empty result names the selected work orders that cannot be produced, and
                ' the report is blocked. An empty result lets the report go ahead.
                Dim strWorkOrders As String = IsWorkOrdersReadyToView()

                If (Not Basic.IsEmpty(strWorkOrders)) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Consolidated Work Orders", CommandConsalidatedReport1.ToolTipText & "Consolidated Work Orders", "The selected work orders: " & strWorkOrders & "cannot be produced")
                    Return
                Else
                    ' Preview ready
                    GenerateReportByDeliveryState()
                End If

            Case COMMAND_Close
                ' Close
                ClosePane()

            Case COMMAND_Refresh
                ' Synchronize Work Order Data
                PerformManualRefresh()

            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

#End Region

    Private Sub DataGridShippingReferences_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridShippingReferences.DoubleClick
        'DoubleClick event is raised when double clicking on the border or the header of the row.
        Me.EditShippingReference()
    End Sub

    ''' <summary>
    ''' Double-clicking the references grid opens the editor for the current work order reference.
    ''' </summary>
    Private Sub DataGridReferences_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridReferences.DoubleClick
        Me.EditWorkOrderReference()
    End Sub

    ''' <summary>
    ''' Only record rows are filled; header and other row types are left alone. RowIndex is used
    ''' directly as the index into _WOShippingReference, so the grid's row order must match that
    ''' collection's order.
    ''' </summary>
    Private Sub DataGridShippingReferences_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridShippingReferences.LoadingRow
        If (e.Row.RowType = Janus.Windows.GridEX.RowType.Record) Then
            'Do not move the 3 first assignation placed here. They evaluate to Nothing when the row is
            'not properly loaded. 
            Dim objCarrier As ContactEntity = _WOShippingReference(e.Row.RowIndex).Carrier
            Dim objShippingMethod As ShippingMethodEntity = _WOShippingReference(e.Row.RowIndex).ShippingMethod
            Dim objPaymentMethod As PaymentMethodEntity = _WOShippingReference(e.Row.RowIndex).PaymentMethod

            ' Each name cell is set only when its related entity is present. A reference with no
            ' carrier, for example, keeps whatever the Carrier cell already held.
            If (Not Basic.IsEmpty(objCarrier)) Then
                e.Row.Cells("Carrier").Value = objCarrier.Name
            End If
            If (Not Basic.IsEmpty(objPaymentMethod)) Then
                e.Row.Cells("PaymentMethod").Value = objPaymentMethod.Name
            End If
            If (Not Basic.IsEmpty(objShippingMethod)) Then
                e.Row.Cells("ShippingMethod").Value = objShippingMethod.Name
            End If
        End If
    End Sub

    Private Sub DataGridReferences_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridReferences.LoadingRow
        Dim row As Janus.Windows.GridEX.GridEXRow = e.Row
        If row.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' Entry numbers start at 1, so the row at index 0 shows 1 and the row at index 4 shows
            ' 5.
            row.Cells("Entry #").Value = row.RowIndex + 1
            ' The reference type is read without an emptiness check, unlike the shipping grid, so
            ' each item in _WOReference is expected to have one.
            row.Cells("ReferenceType").Value = _WOReference(row.RowIndex).ReferenceType.Name
        End If
    End Sub

    ''' <summary>
    ''' While data for the newly chosen work order is retrieved, the list, the reference, class and
    ''' carrier groups, and the report command are disabled. This stops the selection or editors
    ''' from changing mid-load.
    ''' </summary>
    Private Sub WorkOrderBoundListboxes_ChangeGridData(ByVal currentWorkOrder As BusinessLogic.WorkOrderEntity, ByVal changedStatus As String) Handles WorkOrderBoundListboxes.ChangeReferencesData
        WorkOrderBoundListboxes.Enabled = False
        WorkOrderReferenceDataGroupBox.Enabled = False
        ClassInfoGroupBox.Enabled = False
        CarrierInfoGroupBox.Enabled = False
        MainCommandManager.CommandBars(0).Commands(COMMAND_ConsalidatedReport).Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.RetrieveDataForReport(currentWorkOrder, changedStatus, 0)
    End Sub

    Private Sub ClassesDataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClassesDataGrid.DoubleClick
        'DoubleClick event is raised when double clicking on the border or header of the row.
        Me.EditClassInfo()
    End Sub

    Private Sub UiComboBoxShipTo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipTo.ValueSelected
        ' While _IsPostBack is set, a selection updates neither the work order's contact nor the
        ' address box.
        If (Not _IsPostBack) Then
            _CurrentWorkOrder.ShipToContact = UiComboBoxShipTo.SelectedItem
            Dim shipToIEntity As IdentityEntity = UiComboBoxShipTo.Value
            ' Ship-to and ship-from both show the contact's shipping address, while bill-to shows
            ' the billing address.
            EditBoxShipTo.Text = SetAddressString(shipToIEntity.ShippingAddress)
        End If
    End Sub

    Private Sub UiComboBoxBillTo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxBillTo.ValueSelected
        If (Not _IsPostBack) Then
            _CurrentWorkOrder.BillToContact = UiComboBoxBillTo.SelectedItem
            Dim billToIEntity As IdentityEntity = UiComboBoxBillTo.Value
            EditBoxBillTo.Text = SetAddressString(billToIEntity.BillingAddress)
        End If
    End Sub

    Private Sub UiComboBoxShipFrom_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipFrom.ValueSelected
        If (Not _IsPostBack) Then
            _CurrentWorkOrder.ShipFromContact = UiComboBoxShipFrom.SelectedItem
            Dim shipFromIEntity As IdentityEntity = UiComboBoxShipFrom.Value
            EditBoxShipFrom.Text = SetAddressString(shipFromIEntity.ShippingAddress)
        End If
    End Sub

    ''' <summary>
    ''' Handler used to view the report by previewing it
    ''' </summary>
    ''' <remarks>
    ''' Useful in the PrepareDataForReport function as the ReportViewer must be opened before the data is 
    ''' assigned
    ''' </remarks>
    Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
        'Get the report type
        Dim args As Object = CType(_IAsyncResult.AsyncState, Object)(3)
        ' AsyncState is indexed as an array whose fourth element is itself an object array. That
        ' inner array holds the viewer at index 0 and the report type at index 1.
        Dim params As Object() = CType(args, Object())
        Dim viewer As ReportViewer = CType(params(0), ReportViewer)
        Dim reportType As ReportTypeEntity = CType(params(1), ReportTypeEntity)

        ' Detaching here means a later Closed event from this same viewer no longer calls this
        ' handler.
        RemoveHandler viewer.Closed, AddressOf ReportResultView

        'Check if sendMail is true
        If (_DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview) Then
            ' The email prompt appears only when both send-by-mail and send-by-mail preview are
            ' set; otherwise closing the viewer ends here.
            Dim result As System.Windows.Forms.DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Work Order Report", "Send work order report", "Would you like to send the report by email?")

            'After the report has been shown, check if the user wants to send it by email
            If (result = System.Windows.Forms.DialogResult.Yes) Then
                'Create the handlers
                Dim workHandler As ThreadManager.WorkHandler = AddressOf RetriveDataBySendEmail
                ' RetriveDataBySendEmail is the work to run and BindDataBySendEmail is the
                ' completion callback, with the viewer passed to ThreadStart as its state.
                Dim completionHandler As AsyncCallback = AddressOf BindDataBySendEmail

                'Retrieve the report data by sendEmail
                ThreadManager.ThreadStart(Me, Me.AppForm, workHandler, completionHandler, viewer)

                ' This notice is shown right after the send is started and uses
                ' MESSAGE_SHOW_Timeout, so it does not report whether delivery succeeded.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, Nothing, Nothing, Nothing, False, Me.MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
            End If
        End If
    End Sub

    ' Focus Timer fixes the invalid button enabled state
    Private Sub FocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
        ' Enable Current Clicked Command
        _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True

        ' Stopping the timer on its first tick makes the re-enable happen once per click, one
        ' interval after the command was disabled.
        FocusTimer.Stop()
    End Sub

End Class

#End Region


End Namespace
