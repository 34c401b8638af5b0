' Handles the user actions of the posted work order pane: report and print commands on the command
' bar, bill of lading mode options, tab switching, grid filtering, row double-click, and the step
' after a report viewer closes. The report commands use the grid of the visible tab and check that
' it has a usable selected record. They then call GenerateReportByDeliveryState, and each
' command's button is disabled while a three-second timer runs, after which EnabledTimer_Tick
' re-enables it. Opening a row depends on event order: MouseDown sets _IsRowSelected, and
' RowDoubleClick reads it before opening the read-only work order pane. Both grids are bound to
' the shared _PostedWorkOrders and are narrowed by work order type when a filter is applied.
Option Explicit On

Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Imports Janus.Windows.UI.CommandBars

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Namespace Forms.Panes

    Partial Public Class WorkOrderViewPostedPane
        Inherits GenericPane

#Region " Declarations "

        ''' <summary>
        ''' Dispatches every command of the reports command bar by its key. Print, Bill of Lading
        ''' and Packing List follow one pattern: disable the command, validate the selection,
        ''' produce the report, then arm a timer. That timer re-enables the command three seconds
        ''' later whether or not a report was produced, so the button stays unavailable for that
        ''' interval even after an error message.
        ''' </summary>
        Private Sub WorkOrdderReportsCommandBar_CommandClick(ByVal sender As Object, _
                       ByVal e As CommandEventArgs) Handles WorkOrdderReportsCommandBar.CommandClick

            ' The grid of the selected tab decides which work orders the commands act on: the In
            ' grid when its tab page is selected, otherwise the Out grid.
            Dim _SelectedGridRow As New DataGrid
            If Me.WorkOrderInTabPage.Selected Then
                _SelectedGridRow = WorkOrdersInDataGrid
            Else
                _SelectedGridRow = WorkOrdersOutDataGrid
            End If
            Select Case e.Command.Key

                Case COMMAND_Print
                    ' A fresh timer is created on each click and stored in the field, where
                    ' EnabledTimer_Tick finds it by its Tag.
                    _PostedWorkOrderTimer = New System.Windows.Forms.Timer

                    Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    ' Three checks run in turn, each ending in its own error message: the grid has
                    ' rows, a current row exists, and that row's RowIndex is not -1, which is
                    ' treated as no selection. The report is only generated when all three pass.
                    If IsEmpty(_SelectedGridRow.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, _
                                                TaskBroadcaster.MessageType.ErrorMessage, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, _
                                                0, _
                                                "Work Order", _
                                                 "Unable to " + _ActionDescription + " the work order", _
                                                 "There are no work orders to " + _ActionDescription)
                    Else
                        If IsEmpty(_SelectedGridRow.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, _
                                                    TaskBroadcaster.MessageType.ErrorMessage, _
                                                    MessageBoxButtons.OK, _
                                                    MessageBoxDefaultButton.Button1, _
                                                    MessageBoxDefaultButton.Button1, _
                                                    False, _
                                                    0, _
                                                    "Work Order", _
                                                "Unable to " + _ActionDescription + " the work order", _
                                                "Please select a work order to " + _ActionDescription)
                        Else
                            If _SelectedGridRow.GetRow.RowIndex = -1 Then
                                MessageForm.ShowMessage(Me.ParentForm, _
                                                         TaskBroadcaster.MessageType.ErrorMessage, _
                                                         MessageBoxButtons.OK, _
                                                         MessageBoxDefaultButton.Button1, _
                                                         MessageBoxDefaultButton.Button1, _
                                                         False, _
                                                         0, _
                                                         "Work Order", _
                                                         "Unable to " + _ActionDescription + " the work order", _
                                                         "Please select a work order to " + _ActionDescription)
                            Else
                                ' Hands REPORT_WorkOrder to GenerateReportByDeliveryState, which
                                ' produces the report for the selected row.
                                GenerateReportByDeliveryState(REPORT_WorkOrder)
                            End If

                        End If

                    End If

                    ' Example: a click at time 0 disables CommandPrint1; at about 3000 ms the
                    ' first Tick re-enables it and stops and disposes the timer, so it fires once.
                    ' The handler is attached after Start, but a Windows Forms timer raises Tick
                    ' on this UI thread only after this handler has returned, so no tick is
                    ' missed.
                    _PostedWorkOrderTimer.Interval = 3000
                    _PostedWorkOrderTimer.Start()
                    _PostedWorkOrderTimer.Tag = "_PostedWorkOrderTimer"
                    AddHandler _PostedWorkOrderTimer.Tick, AddressOf EnabledTimer_Tick


                ' Same sequence as Print, but with the CommandBillOfLading button, its own timer
                ' field, and a fourth check before the report.
                Case COMMAND_BillOfLading
                    _BillOfLadingTimer = New System.Windows.Forms.Timer
                    Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    If IsEmpty(_SelectedGridRow.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, _
                                                TaskBroadcaster.MessageType.ErrorMessage, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, _
                                                0, _
                                                "Print Bill of Lading", _
                                                "There are no work orders to print")
                    Else
                        If IsEmpty(_SelectedGridRow.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, _
                                               TaskBroadcaster.MessageType.ErrorMessage, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, _
                                               0, _
                                               "Print Work Order", _
                                               "Please select a work order to print")
                        Else
                            If _SelectedGridRow.GetRow.RowIndex = -1 Then
                                MessageForm.ShowMessage(Me.ParentForm, _
                                               TaskBroadcaster.MessageType.ErrorMessage, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, _
                                               0, _
                                               "Print Work Order", _
                                               "Please select a work order to print")
                            Else
                                ' Fourth check for this report: GetSelectedDataRow must return
                                ' True for the selection. Otherwise the user is told this work
                                ' order cannot produce a bill of lading, and no report is
                                ' generated.
                                If Not GetSelectedDataRow() Then
                                    MessageForm.ShowMessage(Me.ParentForm, _
                                                            TaskBroadcaster.MessageType.ErrorMessage, _
                                                            MessageBoxButtons.OK, _
                                                            MessageBoxDefaultButton.Button1, _
                                                            MessageBoxDefaultButton.Button1, _
                                                            False, _
                                                            0, _
                                                            "Print Bill of Lading", _
                                                            "A " + "Bill of Lading".ToLower + " cannot be produced for this work order", _
                                                            "")
                                Else

                                    GenerateReportByDeliveryState(REPORT_BillOfLading)
                                End If

                            End If
                        End If
                    End If

                    ' The Tag set below must equal the literal that EnabledTimer_Tick tests, or
                    ' the button is never re-enabled.
                    _BillOfLadingTimer.Interval = 3000
                    _BillOfLadingTimer.Start()
                    _BillOfLadingTimer.Tag = "_BillOfLadingTimer"
                    AddHandler _BillOfLadingTimer.Tick, AddressOf EnabledTimer_Tick

                ' Prints the grid of the visible tab as shown; there is no selection check and no
                ' timer, so this command stays enabled.
                Case COMMAND_PrintGrid
                    PrintGrid(_SelectedGridRow, "Work Orders")

                Case COMMAND_PackingList
                    ' Mirrors the bill of lading branch, with CommandPackingList,
                    ' _PackingListTimer, REPORT_PackingList and the same four checks.
                    _PackingListTimer = New System.Windows.Forms.Timer
                    Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    If IsEmpty(_SelectedGridRow.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, _
                                                TaskBroadcaster.MessageType.ErrorMessage, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, _
                                                0, _
                                                "Print Packing List", _
                                                "There are no work orders to print")
                    Else
                        If IsEmpty(_SelectedGridRow.GetRow) Then
                            MessageForm.ShowMessage(Me.ParentForm, _
                                               TaskBroadcaster.MessageType.ErrorMessage, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, _
                                               0, _
                                               "Print Work Order", _
                                               "Please select a work order to print")
                        Else
                            If _SelectedGridRow.GetRow.RowIndex = -1 Then
                                MessageForm.ShowMessage(Me.ParentForm, _
                                               TaskBroadcaster.MessageType.ErrorMessage, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, _
                                               0, _
                                               "Print Work Order", _
                                               "Please select a work order to print")
                            Else
                                If Not GetSelectedDataRow() Then

                                    MessageForm.ShowMessage(Me.ParentForm, _
                                                            TaskBroadcaster.MessageType.ErrorMessage, _
                                                            MessageBoxButtons.OK, _
                                                            MessageBoxDefaultButton.Button1, _
                                                            MessageBoxDefaultButton.Button1, _
                                                            False, _
                                                            0, _
                                                            "Print Packing List", _
                                                            "A " + "Packing List".ToLower + " cannot be produced for this work order", _
                                                            "")
                                Else

                                    GenerateReportByDeliveryState(REPORT_PackingList)
                                End If
                            End If
                        End If
                    End If

                    ' Re-enables CommandPackingList after 3000 ms through EnabledTimer_Tick, which
                    ' recognises this timer only by the Tag string set here.
                    _PackingListTimer.Interval = 3000
                    _PackingListTimer.Start()
                    _PackingListTimer.Tag = "_PackingListTimer"
                    AddHandler _PackingListTimer.Tick, AddressOf EnabledTimer_Tick

                ' Opens the delivery options pane; no grid selection is needed for this command.
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()

            End Select

        End Sub

        Private Sub CommandLookForTxt_ControlValueChanged(ByVal sender As Object, _
                        ByVal e As CommandEventArgs) Handles CommandLookForTxt.ControlValueChanged

            ' Reruns the search on every change of the look-for text.
            SearchFunction()

        End Sub

        ''' <summary>
        ''' The three bill of lading mode handlers act as a radio group. Each stores its mode in
        ''' _BillOfLadingReportStatus, checks its own sub-command under COMMAND_BillOfLading and
        ''' unchecks the other two, so the checked item matches the stored mode. Adding a mode means
        ''' updating all three handlers.
        ''' </summary>
        Private Sub CommandEditBeforeGeneratingReport_Click(ByVal sender As Object, _
                       ByVal e As CommandEventArgs) Handles CommandEditBeforeGeneratingReport.Click

            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_EditBeforeGenerating

            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.False
        End Sub

        Private Sub CommandGenerateImmediately_Click(ByVal sender As Object, _
                       ByVal e As CommandEventArgs) Handles CommandGenerateImmediately.Click

            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_GenerateImmediately
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.False

        End Sub

        Private Sub CommandConsolidateWorkOrders_Click(ByVal sender As Object, _
                         ByVal e As CommandEventArgs) Handles CommandConsolidateWorkOrders.Click

            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_ConsolidateWorkOrders
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.True

        End Sub

        ''' <summary>
        ''' Bill of lading and packing list are enabled on the Out tab and disabled on the In tab;
        ''' switching in either direction also clears the search text. Pages are matched by control
        ''' name, so renaming a tab page makes both branches skip.
        ''' </summary>
        Private Sub WorkOrdersTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles WorkOrdersTab.SelectedTabChanged
            Select Case e.Page.Name
                Case "WorkOrderOutTabPage"
                    Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.CommandLookForTxt.ControlValue = String.Empty

                Case "WorkOrderInTabPage"
                    Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    Me.CommandLookForTxt.ControlValue = String.Empty
            End Select
        End Sub

        ''' <summary>
        ''' Runs after a filter is applied, when the filter row is not the selected row. The grid is
        ''' rebound to the shared _PostedWorkOrders and searched for WorkOrderTypeId equal to
        ''' WORK_ORDER_IN, so it keeps showing only orders of that type.
        ''' </summary>
        Private Sub WorkOrdersInDataGrid_FilterApplied(ByVal sender As Object, ByVal e As System.EventArgs) Handles WorkOrdersInDataGrid.FilterApplied

            If Not Me.WorkOrdersInDataGrid.FilterRow.Selected Then
                Me.WorkOrdersInDataGrid.DataSource = _PostedWorkOrders
                WorkOrdersInDataGrid.PerformSearch("WorkOrderIn", "WorkOrderTypeId", Global.Janus.Windows.GridEX.ConditionOperator.Equal, WORK_ORDER_IN)
            End If

        End Sub

        ''' <summary>
        ''' Same as the In grid but limited to WORK_ORDER_OUT; because both grids share one data
        ''' source, this type search is what separates their contents.
        ''' </summary>
        Private Sub WorkOrdersOutDataGrid_FilterApplied(ByVal sender As Object, ByVal e As System.EventArgs) Handles WorkOrdersOutDataGrid.FilterApplied

            If Not Me.WorkOrdersOutDataGrid.FilterRow.Selected Then
                Me.WorkOrdersOutDataGrid.DataSource = _PostedWorkOrders
                WorkOrdersOutDataGrid.PerformSearch("WorkOrderOut", "WorkOrderTypeId", Global.Janus.Windows.GridEX.ConditionOperator.Equal, WORK_ORDER_OUT)
            End If

        End Sub

        ''' <summary>
        ''' Shared by both grids; it sets the flag that RowDoubleClick needs. The flag is cleared on
        ''' every press and set only for a left-button double click on a Record row more than 24
        ''' pixels below and 6 pixels right of the grid's top-left corner. For example, a double
        ''' click at X=10, Y=30 on a record sets it, and one at Y=20 does not.
        ''' </summary>
        Private Sub DataGridWorkOrders_MouseDown(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.MouseEventArgs) _
                            Handles WorkOrdersOutDataGrid.MouseDown, WorkOrdersInDataGrid.MouseDown
            _IsRowSelected = False
            If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso _
                        e.Clicks = 2 AndAlso Not CType(sender, DataGrid).GetRow Is Nothing Then
                If CType(sender, DataGrid).GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then

                    If e.Clicks = 2 AndAlso e.Y > 24 AndAlso e.X > 6 Then
                        _IsRowSelected = True
                    End If

                End If
            End If

        End Sub

        ''' <summary>
        ''' Opens the selected work order only if MouseDown set _IsRowSelected, so double clicks
        ''' that failed those checks open nothing.
        ''' </summary>
        Private Sub DataGridWorkOrders_RowDoubleClick(ByVal sender As Object, _
                                      ByVal e As Janus.Windows.GridEX.RowActionEventArgs) _
                                   Handles WorkOrdersOutDataGrid.RowDoubleClick, WorkOrdersInDataGrid.RowDoubleClick


            If _IsRowSelected Then
                Dim _SelectedRow As Janus.Windows.GridEX.GridEXRow = CType(sender, DataGrid).GetRow
                ' SetCurrentWorkOrder runs first because OpenSubPane receives _CurrentWorkOrder,
                ' whatever that call leaves in the field. The pane is opened by its full type
                ' name, so renaming that class means updating this string.
                SetCurrentWorkOrder()

                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderReadOnlyAddEditPane", False, _CurrentWorkOrder)

            End If

        End Sub

        ''' <summary>
        ''' Enables or disables bill of lading and packing list together, based on
        ''' GetSelectedDataRow. It handles both grids, so a selection change on either grid sets
        ''' these commands regardless of which tab is shown.
        ''' </summary>
        Private Sub DataGridWorkOrders_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles WorkOrdersOutDataGrid.SelectionChanged, WorkOrdersInDataGrid.SelectionChanged


            If GetSelectedDataRow() Then
                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else

                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False
                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False
            End If

        End Sub

        ''' <summary>
        ''' Runs when a report viewer closes and detaches itself from that viewer's Closed event, so
        ''' it runs once per viewer. It reads its data from _IAsyncResult, not from sender. Element
        ''' 3 of that state is an array whose element 0 is the viewer and element 1 the report type,
        ''' so any change in that layout breaks the casts here.
        ''' </summary>
        Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)


            Dim _StateObject As Object = _IAsyncResult.AsyncState
            Dim _ReturnResult() As Object = _StateObject(3)

            Dim _ReportViewer As ReportViewer = CType(_ReturnResult(0), ReportViewer)
            Dim _ReportType As ReportTypeEntity = CType(_ReturnResult(1), ReportTypeEntity)

            RemoveHandler _ReportViewer.Closed, AddressOf ReportResultView

            Dim _Result As DialogResult
            ' The user is asked whether to email the viewed report only when delivery options
            ' request both mail and a mail preview. Otherwise closing the viewer does nothing
            ' more.
            If _DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview Then

                _Result = MessageForm.ShowMessage(Me, _
                       TaskBroadcaster.MessageType.Question, _
                       MessageBoxButtons.YesNo, _
                       MessageBoxDefaultButton.Button1, _
                       MessageBoxDefaultButton.Button1, _
                       False, _
                       0, _
                       REPORT_NAME, _
                       "Send work order report", _
                       "Would you like to send the report by email?")

                If _Result = System.Windows.Forms.DialogResult.Yes Then

                    ' Sending runs through ThreadManager: RetriveDataBySendEmail does the work and
                    ' BindDataBySendEmail is the callback, with the viewer as the only state
                    ' element. The wait notice is shown after that work has been started.
                    Dim _Worker As New Common.ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                    Dim _CallBack As New AsyncCallback(AddressOf BindDataBySendEmail)

                    Common.ThreadManager.ThreadStart(Me, AppForm, _Worker, _CallBack, New Object() {_ReportViewer})
                    MessageForm.ShowMessage(Me.ParentForm, _
                                                TaskBroadcaster.MessageType.WaitNotification, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, _
                                                MESSAGE_SHOW_Timeout, _
                                                "Email Report", _
                                                "The report is being sent.", _
                                                "It may take up to a few minutes for the report to reach its destination.")
                End If

            End If

        End Sub

        ''' <summary>
        ''' Shared Tick handler for the three command timers; the Tag string picks which button to
        ''' re-enable. Bill of lading and packing list timers are stopped and disposed through
        ''' sender, the print timer through its field. A Tag that matches none of the three leaves
        ''' the timer running.
        ''' </summary>
        Private Sub EnabledTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
            If CType(sender, Timer).Tag = "_BillOfLadingTimer" Then
                CType(sender, Timer).Stop()
                CType(sender, Timer).Dispose()
                Me.CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf CType(sender, Timer).Tag = "_PackingListTimer" Then
                CType(sender, Timer).Stop()
                CType(sender, Timer).Dispose()
                Me.CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
            ElseIf CType(sender, Timer).Tag = "_PostedWorkOrderTimer" Then
                _PostedWorkOrderTimer.Stop()
                _PostedWorkOrderTimer.Dispose()
                Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If

        End Sub

#End Region

    End Class

End Namespace
