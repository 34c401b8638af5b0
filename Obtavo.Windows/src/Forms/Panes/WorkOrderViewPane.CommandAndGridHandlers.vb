' Handles the work-order view pane's command bars, tab switching, grid filtering and grid mouse
' events across two grids: one filtered to WORK_ORDER_IN and the other to WORK_ORDER_OUT. Most
' handlers pick the grid of the selected tab and check that a record row is current before they
' open a pane or generate a report. Each report command disables its button and starts a
' three-second timer tagged with the timer field's name, all feeding EnabledTimer_Tick.
' Double-click editing needs MouseDown to set _IsRowSelected before RowDoubleClick reads it. The
' three bill-of-lading mode handlers keep _BillOfLadingReportStatus and the submenu check marks in
' step.
Imports Obtavo.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls

Namespace Forms.Panes

    Partial Public Class WorkOrderViewPane
        Inherits GenericPane

#Region "Timer"

#End Region

#Region "COMMANDS"

        Private Sub WorkOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles WorkOrderCommandBar.CommandClick

            ' Captured once so that printing and searching act on the grid of the visible tab; any
            ' tab other than the In page counts as the Out grid.
            Dim IsInTabSelected As Boolean = WorkOrderInTabPage.Selected
            Select Case e.Command.Key

                Case COMMAND_Add
                    ' The Add command only drops down its submenu; work orders are added through
                    ' the AddIn and AddOut items below.
                    WorkOrderCommandBar.Commands.Item(COMMAND_Add).Expand()

                Case COMMAND_AddIn
                    ' Adding needs the "AddOrder" license right. The same add/edit pane opens for
                    ' both directions, and only the last argument differs: WORK_ORDER_IN here and
                    ' WORK_ORDER_OUT in the next case.
                    If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                        OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", ParentPane, Nothing, True, -1, WORK_ORDER_IN)
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Adding Work Order", "You are not premitted to add another work order", "to add another work order you will have to upgrade your license.")
                    End If

                Case COMMAND_AddOut
                    If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                        OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", ParentPane, Nothing, True, -1, WORK_ORDER_OUT)
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Adding Work Order", "You are not premitted to add another work order", "to add another work order you will have to upgrade your license.")
                    End If

                ' In VB a Case with no statements does not fall through, so Clear does nothing
                ' while Close closes the pane.
                Case COMMAND_Clear
                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_Refresh
                    RefreshWorkOrderViewPane()

                Case COMMAND_Edit
                    EditWorkOrder()
                Case COMMAND_Post
                    DoPost()
                Case COMMAND_Post_NoPrint
                    ' Both post variants go through SwitchPost, which receives the clicked command
                    ' key so it can tell the no-print and with-print choices apart.
                    SwitchPost(COMMAND_Post_NoPrint)

                Case COMMAND_Post_WithPrint
                    SwitchPost(COMMAND_Post_WithPrint)
                Case COMMAND_PrintGrid
                    If IsInTabSelected Then
                        PrintGrid(WorkOrdersInDataGrid, "Work Orders")
                    Else
                        PrintGrid(WorkOrdersOutDataGrid, "Work Orders")
                    End If
                Case COMMAND_Search
                    ' The search runs first, then the active grid's grouping is expanded so the
                    ' rows it finds are not hidden inside collapsed groups.
                    SearchFunction()
                    If IsInTabSelected Then
                        WorkOrdersInDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
                    Else
                        WorkOrdersOutDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
                    End If

            End Select

        End Sub

        Private Sub PrintWOCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PrintWOCommandBar.CommandClick
            Dim Output As New Obtavo.Windows.ReportViewer
            Dim rpt As New Obtavo.BusinessLogic.ReportTypeEntity
            ' Same tab rule as the main command bar: the In grid only when the In page is
            ' selected, otherwise the Out grid.
            Dim dg As DataGrid
            If WorkOrderInTabPage.Selected Then
                dg = WorkOrdersInDataGrid
            Else
                dg = WorkOrdersOutDataGrid
            End If


            Select Case e.Command.Key
                ' Three checks run in order, and each shows a message and leaves the handler: an
                ' empty grid, no current row, and a current row whose RowIndex is -1, which is not
                ' accepted as a selected work order.
                Case COMMAND_Print
                    If IsEmpty(dg.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "There are no work orders to " & _ActionDescription)
                        Exit Sub
                    ElseIf IsEmpty(dg.GetRow()) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                        Exit Sub
                    ElseIf CType(dg.GetRow, Janus.Windows.GridEX.GridEXRow).RowIndex = -1 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                        Exit Sub
                    End If

                ' Prints the whole active grid and returns at once, skipping the per-row checks
                ' the other commands need.
                Case COMMAND_PrintGrid
                    PrintGrid(dg, "Work Orders")
                    Exit Sub

                ' A new timer is made on each click, and the button is disabled before any check
                ' runs. The button therefore stays disabled until the timer fires, whether the
                ' report was produced or a message was shown.
                Case COMMAND_BillOfLading
                    _BillOfLadingTimer = New Timer()
                    CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    If IsEmpty(dg.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Bill of Lading", "There are no work orders to " & _ActionDescription)
                    ElseIf IsEmpty(dg.GetRow()) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    ElseIf CType(dg.GetRow, Janus.Windows.GridEX.GridEXRow).RowIndex = -1 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    ElseIf GetSelectedDataRow() = False Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Print Bill of Lading", "A " & ("Bill of Lading").ToLower & " cannot be produced for this work order", "")
                    Else
                        ' Runs only after every check passes, passing the report constant for this
                        ' command and 0 as the second argument.
                        GenerateReportByDeliveryState(REPORT_BillOfLading, 0)
                    End If

                    ' 3000 ms gives a three-second delay. The Tag holds the field's name so that
                    ' the Tick handler, which all three report timers share, can tell which timer
                    ' fired.
                    _BillOfLadingTimer.Interval = 3000
                    _BillOfLadingTimer.Start()
                    _BillOfLadingTimer.Tag = "_BillOfLadingTimer"
                    ' Attaching after Start is harmless, because a Forms timer's Tick comes
                    ' through the UI message loop and cannot run until this handler returns.
                    AddHandler _BillOfLadingTimer.Tick, AddressOf EnabledTimer_Tick
                Case COMMAND_PackingList
                    ' Same pattern as the bill of lading: disable the button, validate the row,
                    ' generate the report, then start a tagged three-second timer.
                    _PackingListTimer = New Timer()
                    CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    If IsEmpty(dg.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Packing List", "There are no work orders to " & _ActionDescription)
                    ElseIf IsEmpty(dg.GetRow()) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    ElseIf CType(dg.GetRow, Janus.Windows.GridEX.GridEXRow).RowIndex = -1 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    ElseIf GetSelectedDataRow() = False Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Print Packing List", "A " & ("Packing List").ToLower & " cannot be produced for this work order", "")
                    Else
                        GenerateReportByDeliveryState(REPORT_PackingList, 0)
                    End If

                    _PackingListTimer.Interval = 3000
                    _PackingListTimer.Start()
                    _PackingListTimer.Tag = "_PackingListTimer"
                    AddHandler _PackingListTimer.Tick, AddressOf EnabledTimer_Tick

                Case COMMAND_PendingWorkOrder
                    ' Same timer pattern, disabling CommandPrintWorkOrder3; the pending work order
                    ' print needs only the three grid checks.
                    _PrintWorkOrderTimer = New Timer()
                    CommandPrintWorkOrder3.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    If IsEmpty(dg.RowCount = 0) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "There are no work orders to " & _ActionDescription)
                    ElseIf IsEmpty(dg.GetRow()) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    ElseIf CType(dg.GetRow, Janus.Windows.GridEX.GridEXRow).RowIndex = -1 Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, , , , , , "Work Order", "Unable to " & _ActionDescription & " the work order", "Please select a work order to " & _ActionDescription)
                    Else
                        GenerateReportByDeliveryState(REPORT_WorkOrder, 0)
                    End If

                    _PrintWorkOrderTimer.Interval = 3000
                    _PrintWorkOrderTimer.Start()
                    _PrintWorkOrderTimer.Tag = "_PrintWorkOrderTimer"
                    AddHandler _PrintWorkOrderTimer.Tick, AddressOf EnabledTimer_Tick
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()

            End Select

        End Sub
        ''' <summary>
        ''' Repeats the AddIn and AddOut branches of the main handler for clicks delivered through
        ''' the Add command's own Click event, with the same license check and pane arguments.
        ''' </summary>
        Private Sub COMMAND_Add_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandAdd.Click
            Select Case e.Command.Key
                Case COMMAND_AddIn
                    If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                        OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", ParentPane, Nothing, True, -1, WORK_ORDER_IN)
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Adding Work Order", "You are not premitted to add another work order", "to add another work order you will have to upgrade your license.")
                    End If

                Case COMMAND_AddOut
                    If LicenseManager.CurrentLicense.IsLegal("AddOrder") Then
                        OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", ParentPane, Nothing, True, -1, WORK_ORDER_OUT)
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, , , , , , , "Adding Work Order", "You are not premitted to add another work order", "to add another work order you will have to upgrade your license.")
                    End If
            End Select
        End Sub
        ''' <summary>
        ''' Each change to the look-for text runs the search at once; unlike the Search command, it
        ''' leaves the grid's grouping as it is.
        ''' </summary>
        Private Sub CommandLookForTxt_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandLookForTxt.ControlValueChanged
            SearchFunction()
        End Sub

        ''' <summary>
        ''' This handler and the next two act like a radio group: each stores its mode in
        ''' _BillOfLadingReportStatus, checks its own submenu item under COMMAND_BillOfLading and
        ''' clears the other two, so exactly one mode shows as checked.
        ''' </summary>
        Private Sub CommandEditBeforeGeneratingReport_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandEditBeforeGenerating.Click
            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_EditBeforeGenerating
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.True
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.False
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.False
        End Sub

        Private Sub CommandGenerateImmediately_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandGenerateImmediately.Click

            ' Selects immediate generation and moves the single check mark to GenerateImmediately.
            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_GenerateImmediately
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.False
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.True
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.False
        End Sub

        Private Sub CommandConsolidateWorkOrders_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandConsolidateWorkOrders.Click
            ' Selects consolidation and moves the single check mark to ConsolidateWorkOrders.
            _BillOfLadingReportStatus = BillOfLadingReportStatus.COMMAND_ConsolidateWorkOrders
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.False
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.False
            MainCommandManager.Commands.Item(COMMAND_BillOfLading).Commands.Item(COMMAND_ConsolidateWorkOrders).Checked = Janus.Windows.UI.InheritableBoolean.True
        End Sub

#End Region

        Private Sub WorkOrdersTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles WorkOrdersTab.SelectedTabChanged
            ' Pages are matched by control name, so renaming a tab page silently stops this switch
            ' from matching it.
            Select Case e.Page.Name

                Case "WorkOrderOutTabPage"
                    ' Bill of lading and packing list are enabled only on the Out tab and disabled
                    ' on the In tab; both branches clear the search text so a filter typed on one
                    ' tab does not carry over.
                    CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandLookForTxt.ControlValue = String.Empty

                Case "WorkOrderInTabPage"
                    CommandPackingList.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandBillOfLading.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandLookForTxt.ControlValue = String.Empty
            End Select

        End Sub

        Private Sub WorkOrdersInDataGrid_FilterApplied(ByVal sender As Object, ByVal e As System.EventArgs) Handles WorkOrdersInDataGrid.FilterApplied
            ' Once a filter is applied and the filter row is no longer selected, the grid is bound
            ' again to _OwnerUnPostedWorkOrders and searched on WorkOrderTypeId equal to
            ' WORK_ORDER_IN, so it keeps showing only incoming orders.
            If Not Me.WorkOrdersInDataGrid.FilterRow.Selected Then
                Me.WorkOrdersInDataGrid.DataSource = Me._OwnerUnPostedWorkOrders
                Me.WorkOrdersInDataGrid.PerformSearch("WorkOrderIn", "WorkOrderTypeId", Janus.Windows.GridEX.ConditionOperator.Equal, WORK_ORDER_IN)
            End If

        End Sub
        Private Sub WorkOrdersOutDataGrid_FilterApplied(ByVal sender As Object, ByVal e As System.EventArgs) Handles WorkOrdersOutDataGrid.FilterApplied
            ' Mirror of the In grid handler: it binds the same _OwnerUnPostedWorkOrders list and
            ' narrows it to WORK_ORDER_OUT, so the type search is what separates the two grids.
            If Not Me.WorkOrdersOutDataGrid.FilterRow.Selected Then
                Me.WorkOrdersOutDataGrid.DataSource = Me._OwnerUnPostedWorkOrders
                Me.WorkOrdersOutDataGrid.PerformSearch("WorkOrderOut", "WorkOrderTypeId", Janus.Windows.GridEX.ConditionOperator.Equal, WORK_ORDER_OUT)

            End If
        End Sub

        Private Sub WorkOrdersDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WorkOrdersInDataGrid.MouseDown, WorkOrdersOutDataGrid.MouseDown
            ' Only a left-button double click counts, and only on a Record row; group headers and
            ' other row types leave the flag unchanged.
            If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Clicks = 2 Then
                If CType(sender, DataGrid).GetRow IsNot Nothing Then
                    If (CType(sender, DataGrid).GetRow).RowType <> Janus.Windows.GridEX.RowType.Record Then
                        Exit Sub
                    Else
                        ' The pixel limits ignore double clicks within 24 pixels of the grid's top
                        ' edge or 6 pixels of its left edge, so only clicks further into the grid
                        ' set _IsRowSelected.
                        If e.Clicks = 2 AndAlso e.Y > 24 AndAlso e.X > 6 Then
                            _IsRowSelected = True
                        End If
                    End If
                End If
            End If

        End Sub

        Private Sub WorkOrdersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles WorkOrdersInDataGrid.RowDoubleClick, WorkOrdersOutDataGrid.RowDoubleClick
            ' Relies on MouseDown having set _IsRowSelected; without the flag a double click does
            ' not open the editor.
            If _IsRowSelected Then
                Dim RowWasSelected As Janus.Windows.GridEX.GridEXRow = CType(sender, DataGrid).GetRow
                If Not IsEmpty(RowWasSelected) Then
                    If RowWasSelected.RowType = Janus.Windows.GridEX.RowType.Record Then
                        ' The current work order is set as Pending before EditWorkOrder runs, so
                        ' the editor works on the row that was double-clicked.
                        SetCurrentWorkOrder(WorkOrderType.OrderStatus.Pending)
                        EditWorkOrder()
                    End If
                End If
            End If

        End Sub
        ''' <summary>
        ''' Public so it can be attached to the task broadcaster; the pane reloads only when a task
        ''' named "PostWorkOrder" reports the Closed state, and other broadcasts are ignored.
        ''' </summary>
        Public Sub Broadcaster_BroadcastHandler(ByVal sender As Object, ByVal e As Obtavo.Windows.Forms.TaskBroadcastEventArgs)
            If e.TaskState = TaskBroadcaster.TaskState.Closed AndAlso e.MessageName = "PostWorkOrder" Then
                RefreshData()
            End If
        End Sub

    End Class

End Namespace
