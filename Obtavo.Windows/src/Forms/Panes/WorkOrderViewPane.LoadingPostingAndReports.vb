' Shows an owner's unposted work orders in two grids, one for inbound and one for outbound, and
' drives printing, e-mailing and posting of the selected order. LoadPaneInternal captures the
' owner and resets options first. RetrieveDataInternal stores the owner's unposted collection, and
' BindDataInternal binds both grids to it, so retrieval must come before binding. Report requests
' go through RetrieveReportDataInternal, which sends work-order reports to PrintWorkOrder or
' PostWorkOrder, and BindReportData finishes afterwards. These methods share _CurrentWorkOrder,
' which SetCurrentWorkOrder resolves from the grid selection, _IsBeingPosted, which DoPost sets,
' and _PostPrint, which SwitchPost toggles.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Namespace Forms.Panes

    Partial Public Class WorkOrderViewPane
        Inherits GenericPane


#Region " Manage Invoking and Asynchronous Methods "

#Region " Load Pane "

        ''' <summary>
        ''' Stores the current owner in _Owner because RetrieveDataInternal reads _Owner, not
        ''' AppUser. Clearing _PostPrint makes every new load start with posting that does not
        ''' print. Both grids show the loading message until BindDataInternal either binds rows or
        ''' swaps in the empty message.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            IsAsyncMethod = True
            ' Assignment of values needed while retrieving data asynchronously
            _Owner = AppUser.CurrentOwner
            _PostPrint = False

            ' Call this so that appropriate viewing options are reset
            _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)

            ' Set appropriate text for grids
            WorkOrdersOutDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
            WorkOrdersInDataGrid.EmptyMessage = GRID_LOADING_MESSAGE

            ' Set fields to sort columns by
            WorkOrdersInDataGrid.ColumnToSort = COLUMN_TO_SORT
            ' Both grids get the same sort settings, so switching tabs keeps the same row order.
            WorkOrdersInDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
            WorkOrdersOutDataGrid.ColumnToSort = COLUMN_TO_SORT
            WorkOrdersOutDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT

        End Sub

#End Region

#Region " Retrieve Data "

        ''' <summary>
        ''' Keeps the owner's unposted collection for BindDataInternal to use. A WorkOrderEntity
        ''' passed as the first argument becomes the order to reselect. With no arguments, or a
        ''' first argument of another type, _CurrentWorkOrder keeps its previous value.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            ' Retrieve the data
            _OwnerUnPostedWorkOrders = _Owner.UnPostedWorkOrders
            If args.Length > 0 AndAlso TypeOf args(0) Is WorkOrderEntity Then
                _CurrentWorkOrder = args(0)
            End If
            _IsRowSelected = False

        End Sub

#End Region

#Region " Bind Data "

        ''' <summary>
        ''' Both grids are bound to the same collection, and the search on WorkOrderTypeId is what
        ''' splits it into inbound and outbound rows. After binding, the pane chooses a grid and tab
        ''' for the current work order and expands that order's row.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)

            ' Bind the data to the controls
            WorkOrdersInDataGrid.DataSource = _OwnerUnPostedWorkOrders
            ' The filter value is WORK_ORDER_IN here and WORK_ORDER_OUT for the second grid below,
            ' so each order appears in just one of the two grids.
            WorkOrdersInDataGrid.PerformSearch("WorkOrderIn", "WorkOrderTypeId", ConditionOperator.Equal, WORK_ORDER_IN)

            ' In case no work orders are returned
            If Me.WorkOrdersInDataGrid.RowCount <= 0 Then
                Me.WorkOrdersInDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            WorkOrdersOutDataGrid.DataSource = _OwnerUnPostedWorkOrders
            WorkOrdersOutDataGrid.PerformSearch("WorkOrderOut", "WorkOrderTypeId", ConditionOperator.Equal, WORK_ORDER_OUT)

            ' In case no work orders are returned
            If Me.WorkOrdersOutDataGrid.RowCount <= 0 Then
                Me.WorkOrdersOutDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            ' Handle in case there's a current work order
            Dim workOrderGrid As DataGrid
            ' With no current order, the inbound grid is used. .WOType is only read in the Else
            ' branch, so a Nothing order is never dereferenced here.
            With _CurrentWorkOrder
                If IsNull(_CurrentWorkOrder) Then
                    workOrderGrid = WorkOrdersInDataGrid
                Else
                    If .WOType.Id = WORK_ORDER_IN Then
                        workOrderGrid = WorkOrdersInDataGrid
                    Else
                        workOrderGrid = WorkOrdersOutDataGrid
                    End If
                End If

            End With

            ' The tab is chosen from WorkOrderTypeId, while the grid above was chosen from
            ' WOType.Id. A type id equal to neither constant leaves the selected tab unchanged,
            ' but the chosen grid still gets focus.
            If Not IsEmpty(_CurrentWorkOrder) Then

                If _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_IN Then
                    WorkOrderInTabPage.Selected = True
                ElseIf _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_OUT Then
                    WorkOrderOutTabPage.Selected = True
                End If
                workOrderGrid.Focus()
                With workOrderGrid
                    With .Tables(0)
                        ' Looks in the root table's Id column for the current order. When it is
                        ' found, the row that becomes current is expanded so its child rows show.
                        ' When it is not found, no row is expanded.
                        If workOrderGrid.Find(.Columns("Id"), ConditionOperator.Equal, _CurrentWorkOrder.Id, -1, 1) Then
                            workOrderGrid.GetRow.Expanded = True
                        End If
                    End With
                End With

            End If

        End Sub

#End Region

#Region " Retrieve Data For Edit "

        ''' <summary>
        ''' Only updates _CurrentWorkOrder and does not reload the collection.
        ''' BindDataForEditInternal therefore works on the rows that are already bound.
        ''' </summary>
        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

            If args.Length > 0 AndAlso TypeOf args(0) Is WorkOrderEntity Then
                _CurrentWorkOrder = args(0)
            End If

        End Sub

#End Region

#Region " Bind Data For Edit "

        ''' <summary>
        ''' Selects the tab and expands the current order's row much as BindDataInternal does, but
        ''' here the tab follows WOType.Id. With no current order, it only refreshes the inbound
        ''' grid. Turning on dynamic filtering and then calling Refetch reloads the chosen grid from
        ''' the bound entities, so edits made elsewhere show up.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)

            Dim workOrderGrid As DataGrid

            With _CurrentWorkOrder
                If IsNull(_CurrentWorkOrder) Then
                    workOrderGrid = WorkOrdersInDataGrid
                Else
                    If .WOType.Id = WORK_ORDER_IN Then
                        WorkOrderInTabPage.Selected = True
                        workOrderGrid = WorkOrdersInDataGrid
                    Else
                        WorkOrderOutTabPage.Selected = True
                        workOrderGrid = WorkOrdersOutDataGrid
                    End If
                    With workOrderGrid
                        With .Tables(0)
                            If workOrderGrid.Find(.Columns("Id"), ConditionOperator.Equal, _CurrentWorkOrder.Id, -1, 1) Then
                                workOrderGrid.GetRow.Expanded = True
                            End If
                        End With
                    End With
                End If
            End With

            workOrderGrid.DynamicFiltering = True
            workOrderGrid.Refetch()
            workOrderGrid.Focus()

        End Sub

#End Region

        ''' <summary>
        ''' The same identifier is returned whatever the load arguments are, so every instance of
        ''' this pane reports one task key.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            Return "WORK_ORDER_VIEW"

        End Function

#Region " Retrieve Report Data "

        ''' <summary>
        ''' Expects the argument array as viewer, report type entity, report key, then status, by
        ''' position. A REPORT_WorkOrder request posts when DoPost has set _IsBeingPosted and only
        ''' prints otherwise. A bill of lading or packing list goes to WorkOrderReportView with its
        ''' display title.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)

            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)
            Dim status As Integer = CInt(args(3))
            ' ReportResultView runs when this viewer is disposed.
            AddHandler viewer.Disposed, AddressOf ReportResultView

            ' No Case Else, so any other report key only registers the dispose handler above.
            Select Case args(2)

                Case REPORT_WorkOrder

                    If Not _IsBeingPosted Then
                        PrintWorkOrder(status, viewer, _reportTypeEntity)
                    Else
                        PostWorkOrder(status, viewer, _reportTypeEntity)
                    End If

                Case REPORT_BillOfLading

                    WorkOrderReportView(REPORT_BillOfLading, "Bill of Lading", viewer, _reportTypeEntity)

                Case REPORT_PackingList

                    WorkOrderReportView(REPORT_PackingList, "Packing List", viewer, _reportTypeEntity)

            End Select

        End Sub

#End Region

#Region " Bind Report Data "

        ''' <summary>
        ''' Runs when report retrieval completes. The original argument array is the fourth element
        ''' of the async state, so args(2) is the report key passed to RetrieveReportDataInternal.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As IAsyncResult)

            _IAsyncResult = i

            AppForm.SuspendProgressBar()

            Dim args As Object() = CType(i.AsyncState(3), Object())
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            Dim _reportTypeEntity As ReportTypeEntity = CType(args(1), ReportTypeEntity)
            viewer.SetReportDataSource()

            ' A bill of lading opens the consolidated pane for editing unless the saved status is
            ' generate-immediately. That status comes from _BillOfLadingReportStatus, not from the
            ' argument array.
            If args(2) = REPORT_BillOfLading And _BillOfLadingReportStatus <> BillOfLadingReportStatus.COMMAND_GenerateImmediately Then

                OpenSubPane("Obtavo.Windows.Forms.Panes.ConsolidatedWorkOrderPane", False, Me._CurrentWorkOrder, Nothing, WorkOrderType.OrderStatus.Unknown, Me._BillOfLadingReportStatus)

            End If

            ' After a post without printing, the pane reloads its data and clears _IsBeingPosted.
            ' When print-after-post is checked, this step leaves _IsBeingPosted set.
            If _IsBeingPosted AndAlso _
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_WithPrint).Checked <> Janus.Windows.UI.InheritableBoolean.True Then

                RefreshData()
                _IsBeingPosted = False

            End If

            ' Only the inbound grid is refetched, but both grids get the empty message when they
            ' have no rows.
            Me.Enabled = True
            WorkOrdersInDataGrid.Refetch()

            ' In case no work orders are returned
            If Me.WorkOrdersOutDataGrid.RowCount <= 0 Then
                Me.WorkOrdersOutDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

            ' In case no work orders are returned
            If Me.WorkOrdersInDataGrid.RowCount <= 0 Then
                Me.WorkOrdersInDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

        End Sub

#End Region

#End Region

        ''' <summary>
        ''' Uses only the viewer in args(0) and hands it to SendReportByEmail.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)

            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            SendReportByEmail(viewer)

        End Sub

        ''' <summary>
        ''' Empty body, so nothing is rebound after an e-mail send.
        ''' </summary>
        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)

        End Sub


        ''' <summary>
        ''' Clears the stored order before calling SetCurrentWorkOrder, so the refresh starts from
        ''' whatever row is selected now. If no row is selected, the order stays Nothing.
        ''' </summary>
        Private Sub RefreshWorkOrderViewPane()

            _CurrentWorkOrder = Nothing
            SetCurrentWorkOrder()
            PerformManualRefresh()

        End Sub

#Region " Methods Supporting Command Handling "


        ''' <summary>
        ''' Returns False when the selected row belongs to an inbound order at any depth. An order
        ''' row is checked directly, an item row through its parent, and an entry row through its
        ''' grandparent. Every other selected row returns True. When the grid has no current row, no
        ''' Return runs, and the function yields the Boolean default, False.
        ''' </summary>
        Private Function GetSelectedDataRow() As Boolean

            Dim grid As New DataGrid
            If Me.WorkOrderInTabPage.Selected Then
                grid = WorkOrdersInDataGrid
            ElseIf Me.WorkOrderOutTabPage.Selected Then
                grid = WorkOrdersOutDataGrid
            Else
                grid = WorkOrdersInDataGrid
            End If

            If Not grid.GetRow Is Nothing Then
                If TypeOf grid.GetRow.DataRow Is WorkOrderEntity _
                        AndAlso CType(CType(grid.GetRow.DataRow, WorkOrderEntity), WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then
                    Return False
                ElseIf TypeOf grid.GetRow.DataRow Is WorkOrderItemEntity _
                        AndAlso CType(CType(grid.GetRow.Parent.DataRow, WorkOrderEntity), WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then
                    Return False
                ElseIf TypeOf grid.GetRow.DataRow Is WorkOrderEntryEntity _
                        AndAlso CType(CType(grid.GetRow.Parent.Parent.DataRow, WorkOrderEntity), WorkOrderEntity).WorkOrderTypeId = WORK_ORDER_IN Then

                    Return False
                Else
                    Return True

                End If

            End If

        End Function

        ''' <summary>
        ''' Keeps With-print and No-print acting as a two-option switch. Clicking the option that is
        ''' already checked changes nothing. Otherwise _PostPrint flips, With-print takes No-print's
        ''' old state, and No-print becomes its opposite. For example, if No-print is checked and
        ''' With-print is clicked, _PostPrint goes from False to True, With-print becomes checked
        ''' and No-print becomes unchecked.
        ''' </summary>
        Private Sub SwitchPost(ByVal clickedStr As String)

            ' if command that was clicked was already checked
            ' don't do anything just exit sub
            Dim isClicked As Boolean = False
            For Each actual_commmand As UICommand In MainCommandManager.Commands(COMMAND_Post).Commands
                If actual_commmand.Checked = Janus.Windows.UI.InheritableBoolean.True And _
                actual_commmand.Key = clickedStr Then
                    isClicked = True
                    Exit For
                End If
            Next
            If Not isClicked Then
                ' If command that was clicked was not already checked
                ' set _post print to its opposite - otherwise set it to false
                _PostPrint = Not _PostPrint

                ' switch checked state on both floating and main commands
                ' reflecting the current checked state of _PostPrint
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_WithPrint).Checked = MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked
                If MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_WithPrint).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Janus.Windows.UI.InheritableBoolean.False
                Else
                    MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Janus.Windows.UI.InheritableBoolean.True
                End If

            End If

        End Sub

        ''' <summary>
        ''' Same two-option switch as SwitchPost, but for generate-immediately versus
        ''' edit-before-generating, and it flips _BillOfLadingEdit instead.
        ''' </summary>
        Private Sub SwitchBillOfLadingPrint(ByVal clickedStr As String)

            ' if command that was clicked was already checked
            ' don't do anything just exit sub
            Dim isClicked As Boolean = False
            For Each actual_commmand As UICommand In MainCommandManager.Commands(COMMAND_BillOfLading).Commands
                If actual_commmand.Checked = Janus.Windows.UI.InheritableBoolean.True And _
                actual_commmand.Key = clickedStr Then
                    isClicked = True
                    Exit For
                End If
            Next

            If Not isClicked Then
                ' If command that was clicked was not already checked
                ' set _BillOfLadingEdit to its opposite - otherwise set it to false
                _BillOfLadingEdit = Not _BillOfLadingEdit

                ' switch checked state on both floating and main commands
                ' reflecting the current checked state of _Billofladingedit
                MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked
                If MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.False
                Else
                    MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_EditBeforeGenerating).Checked = Janus.Windows.UI.InheritableBoolean.True
                End If

            End If

        End Sub


#End Region


#Region " Command Handlers "


        ''' <summary>
        ''' Returns whether a work order is available, and sets _CurrentWorkOrder from the grid on
        ''' the selected tab. An order row gives itself and an item row gives its parent. Any other
        ''' row type is assumed to be two levels deep and gives its grandparent. For example, an
        ''' entry under an outbound order resolves to that order and returns True. A status of 1
        ''' skips the grid and returns True with _CurrentWorkOrder unchanged, even if it is Nothing.
        ''' </summary>
        Private Function SetCurrentWorkOrder(Optional ByVal postStatus As WorkOrderType.OrderStatus = WorkOrderType.OrderStatus.Unknown) As Boolean

            Dim canContinue As Boolean = True
            Dim selectedItem As Object
            ' post status 1 means post without printing, which only gets called through save
            If postStatus <> 1 Then

                canContinue = False
                Dim grid As New DataGrid
                If Me.WorkOrderInTabPage.Selected Then
                    grid = WorkOrdersInDataGrid
                ElseIf Me.WorkOrderOutTabPage.Selected Then
                    grid = WorkOrdersOutDataGrid
                Else
                    grid = WorkOrdersInDataGrid
                End If
                ' get the current work order
                If Not IsEmpty(grid.GetRow) Then

                    selectedItem = grid.GetRow.DataRow

                    If Not IsEmpty(selectedItem) Then
                        ' only assign a variable if it was actually selected
                        ' or if it never gets selected variable will be assigned empty
                        If grid.GetRow.RowIndex = -1 Then
                            _CurrentWorkOrder = Nothing
                            canContinue = False
                        Else
                            If TypeOf selectedItem Is WorkOrderEntity Then
                                _CurrentWorkOrder = CType(selectedItem, WorkOrderEntity)
                                canContinue = True
                            ElseIf TypeOf selectedItem Is WorkOrderItemEntity Then
                                _CurrentWorkOrder = CType(grid.GetRow.Parent.DataRow, WorkOrderEntity)
                                canContinue = True
                            Else
                                _CurrentWorkOrder = CType(grid.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                                canContinue = True
                            End If
                        End If
                    Else
                        _CurrentWorkOrder = Nothing
                        canContinue = False
                    End If
                End If
            End If

            Return canContinue

        End Function

        Private Sub PrintReport()

            ' A False result means nothing is selected, so the message branch runs.
            If SetCurrentWorkOrder() Then
                Dim direction As Integer
                ' create new instance of report type entity
                Dim _workOrderReportTypeEntity As New ReportTypeEntity
                ' A type id of "1" loads the inbound layout with direction 1. Any other id loads
                ' the outbound layout with direction 2. PrintWorkOrder makes the same choice.
                If _CurrentWorkOrder.WorkOrderTypeId = "1" Then
                    _workOrderReportTypeEntity.Load(REPORT_InboundWorkOrder)
                    direction = 1
                Else
                    _workOrderReportTypeEntity.Load(REPORT_OutboundWorkOrder)
                    direction = 2
                End If

                _workOrderReportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
                ' The "D" format gives the enum's numeric value as text, so PostType receives a
                ' number in string form rather than the member name.
                _workOrderReportTypeEntity.SetParameterValue("PostType", WorkOrderType.OrderStatus.printwork_order.ToString("D"))
                _workOrderReportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
                _workOrderReportTypeEntity.SetParameterValue("ItemId", Nothing)
                _workOrderReportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
                _workOrderReportTypeEntity.SetParameterValue("Direction", direction)

                Dim viewer As New ReportViewer
                ' The report opens modally over AppForm, so this call does not return until the
                ' viewer closes.
                viewer.OpenModal(AppForm, Nothing, _workOrderReportTypeEntity)

            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Print Work Order", "The work order cannot be printed", "An error occurred while trying to print the work order.", "Please check your printer settings and then try again.")

            End If

        End Sub

        ' Used by WorkOrderViewPane
        Private Function CreateErrorParamArray(ByVal errorArray As ArrayList) As String()

            ' Error strings can be nested one level deep (only up to 2 levels)
            ' So if 1 string, just add to ParamArray
            ' If 2, loop through the 2nd level
            ' & add each string separately to ParamArray.

            ' So, pre-calculate the size of the array by counting up how many children
            ' we have.

            Dim paramCount As Integer = 0
            ' For counting of parameters
            Dim child As Object
            ' Flattens a list of lists into one string array. Every element of errorArray must be
            ' an ArrayList, and every child must cast to String. For example, [["a","b"],["c"]]
            ' gives paramCount 3 and returns a, b, c in that order.
            For Each child In errorArray
                paramCount = paramCount + CType(child, ArrayList).Count
            Next
            ' For creating ParamArray
            Dim Index As Integer

            ' With paramCount 0 this declares a zero-length array, not Nothing, so callers can
            ' test Length > 0.
            Dim [paramArray]((paramCount - 1)) As String
            Dim errorArrayList As ArrayList

            Dim nestedObject As Object
            Dim childItem As Object
            ' children in nested arraylist
            If errorArray.Count > 0 Then
                Index = 0
                For Each nestedObject In errorArray
                    errorArrayList = CType(nestedObject, ArrayList)
                    For Each childItem In errorArrayList
                        [paramArray](Index) = CType(childItem, String)
                        Index += 1
                    Next
                Next
            End If
            Return [paramArray]
        End Function

        Private Sub PrintWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            ' The status is passed through, so a status of 1 uses the stored order without reading
            ' the grid.
            If SetCurrentWorkOrder(status) Then
                With _CurrentWorkOrder
                    ' determine whether it's inbound or outbound
                    Dim direction As Integer
                    If .WorkOrderTypeId = "1" Then
                        _reportTypeEntity.Load(REPORT_InboundWorkOrder)
                        direction = 1
                    Else
                        _reportTypeEntity.Load(REPORT_OutboundWorkOrder)
                        direction = 2
                    End If

                    ' update _attachmentReportName
                    _AttachmentReportName = "Work Order"

                    ' set param values
                    _reportTypeEntity.SetParameterValue("WorkOrderId", .Id)
                    _reportTypeEntity.SetParameterValue("PostType", status)
                    _reportTypeEntity.SetParameterValue("WorkOrderTypeId", .WorkOrderTypeId)
                    _reportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
                    _reportTypeEntity.SetParameterValue("Direction", direction)
                    _reportTypeEntity.SetParameterValue("ItemId", Nothing)

                    ' show report viewer and view report according to the preset options in the ow panel
                    _IsViewReport = viewer(_reportTypeEntity)
                    If _IsViewReport Then
                        ' The three branches are tried in order and each ends with Exit Sub, so
                        ' the first match wins. A post always matches here. For example, mail with
                        ' preview shows the preview, while mail without preview fails this test
                        ' and falls to the next one.
                        If _IsBeingPosted OrElse (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview) _
                                Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then

                            AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                            viewer.RetrieveReportData(_DeliveryOptions)
                            Exit Sub
                        End If
                    End If


                    If _IsViewReport Then
                        ' Mail without preview loads the report data and then sends it without
                        ' showing a preview.
                        If _IsBeingPosted OrElse (_DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsSendByMailPreview) Then

                            viewer.RetrieveReportData(_DeliveryOptions)
                            SendReportByEmail(viewer)
                            Exit Sub
                        End If
                    End If

                    If _IsViewReport Then
                        ' Printing without mail and without preview loads the data and prints
                        ' directly.
                        If _IsBeingPosted OrElse (Not (_DeliveryOptions.IsSendByMail) And Not _DeliveryOptions.IsPrintReportPreview) Then
                            viewer.RetrieveReportData(_DeliveryOptions)
                            viewer.PrintReport(False)
                            Exit Sub
                        End If
                    End If
                    Me.AppForm.SuspendProgressBar()

                End With

            Else

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Print Work Order", "Unable to print the work order", "Please select a work order to print")

            End If
        End Sub

        ''' <summary>
        ''' Moves the selected order through posting. It increments PostDash, posts the order and
        ''' saves it. The processed order is then added to the posted collection. The order leaves
        ''' the unposted collection once it is complete or has no unposted items left. The Contains
        ''' checks keep either collection from gaining a duplicate when an order is posted more than
        ''' once.
        ''' </summary>
        Private Sub PostWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            If SetCurrentWorkOrder(status) Then
                With _Owner

                    ' add to unposted work order collection
                    ' if necessary so new work orders can be committed to the database
                    With _CurrentWorkOrder

                        Dim unposted As WorkOrderEntityCollection = _Owner.UnPostedWorkOrders

                        Dim posted As WorkOrderEntityCollection = _Owner.PostedWorkOrders

                        If Not unposted.Contains(_CurrentWorkOrder) Then
                            unposted.Add(_CurrentWorkOrder)
                        End If

                        ' increment the post_dash count of WorkOrderEntity
                        .PostDash += 1

                        ' commit
                        .PostWorkOrder()
                        _CurrentWorkOrder.Update()

                        ' move any now complete items to _Owner.PostedWorkOrderItems
                        Dim workOrder As WorkOrderEntity = _CurrentWorkOrder.ProcessPendingWorkOrder1
                        If Not posted.Contains(workOrder) Then
                            posted.Add(workOrder)
                        End If

                        If Not _CurrentWorkOrder.IsIncomplete Then
                            ' if work order is complete remove it from the unposted collection
                            unposted = _Owner.UnPostedWorkOrders
                            unposted.Remove(_CurrentWorkOrder)
                        Else
                            ' Item in a work order are not fully completedl 
                            ' but actually complete
                            If (_CurrentWorkOrder.UnPostedWorkOrderItems.Count = 0) Then
                                unposted = _Owner.UnPostedWorkOrders
                                unposted.Remove(_CurrentWorkOrder)
                            End If

                        End If

                        ' Printing after a post reuses the same viewer and entity. Because
                        ' _IsBeingPosted is still True, PrintWorkOrder takes its preview branch.
                        If _PostPrint Then
                            ' print the report 
                            PrintWorkOrder(status, viewer, _reportTypeEntity)
                        End If


                    End With

                End With
            Else

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "Unable to post the work order", "Please select a work order to post")

            End If
        End Sub

        ''' <summary>
        ''' Always returns True, so closing this pane is never blocked. The selected order is only
        ''' touched when this pane has a parent pane, and whichever order is selected in the grid at
        ''' close time is the one removed or reloaded.
        ''' </summary>
        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean


            ' do not prompt to save workorder
            ' removes	 WorkOrderEntity
            If SetCurrentWorkOrder() Then
                With _CurrentWorkOrder
                    If Me.ParentPane Is Nothing Then
                        ' if this pane has no parent pane
                        ' return True so it can close
                    Else
                        ' but if this has one..if parent pane is a WorkOrderViewPane
                        If TypeOf Me.ParentPane Is WorkOrderViewPane Then

                            If .Id <= 0 Then
                                ' remove from collection if it's not committed to the database yet
                                .Parent.Remove(.Id)

                            Else
                                ' load work order so it gets disposed if needed
                                ' if it's still committed to the database
                                .Load(.Id)

                            End If
                        Else
                            ' if work order is also open on other panes
                            ' e.g. picking pane
                            ' then reload work order so it gets disposed if needed
                            .Load(.Id)
                        End If

                    End If
                End With
            End If

            ' always return true
            Return True

        End Function


        ''' <summary>
        ''' Validates before posting in three stages. Structural problems are collected and shown
        ''' together. Discrepancies from TestPostWorkOrder(False) block the post. Warnings from
        ''' TestPostWorkOrder(True) are shown in the Yes/No confirmation. Only a Yes starts the post
        ''' through a REPORT_WorkOrder report request.
        ''' </summary>
        Private Sub DoPost()

            If SetCurrentWorkOrder() Then
                Dim workOrder As WorkOrderEntity
                Dim errorStrings As String()
                Dim errors As ArrayList
                Dim owner As OwnerEntity = _Owner
                workOrder = _CurrentWorkOrder

                ' collect the reasons why the work order cannot be posted
                errors = New ArrayList
                If IsEmpty(workOrder.WOType) Then
                    errors.Add("The type of the work order must be specified.")
                End If
                If workOrder.UnPostedWorkOrderItems.Count = 0 Then
                    errors.Add("The work order must contain at least one item.")
                End If
                If owner.Warehouses.Count = 0 Then
                    errors.Add("No warehouses have been associated with this account. Please add at least one warehouse to the account.")
                End If

                ' work order windows that are still open must be closed first
                If Broadcaster.EditStack.Count > 0 Then
                    ' Checks a snapshot of the edit stack. Exit For ensures one message is added
                    ' however many work-order panes are open.
                    Dim openPanes As Object() = Broadcaster.EditStack.ToArray()
                    For Each openPane As Object In openPanes
                        If TypeOf openPane Is WorkOrderInPane OrElse TypeOf openPane Is WorkOrderOutPane OrElse TypeOf openPane Is WorkOrderAddEditPane Then
                            errors.Add("Please close all windows associated with work orders before trying to post.")
                            Exit For
                        End If
                    Next
                End If

                If errors.Count > 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "The work order cannot be posted", ListToStringArray(errors))
                    Exit Sub
                End If

                ' discrepancies stop the posting
                errorStrings = CreateErrorParamArray(workOrder.TestPostWorkOrder(False))
                If errorStrings.Length > 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "Please correct the following discrepancies", errorStrings)
                    Exit Sub
                End If

                ' warnings are shown along with the confirmation
                errorStrings = CreateErrorParamArray(workOrder.TestPostWorkOrder(True))
                ' Puts a heading in front of the warnings. For example, two warnings become a
                ' three-line list with the heading first. With no warnings the array would be
                ' empty, so Nothing is passed to the confirmation instead.
                Dim warnings As New ArrayList(errorStrings)
                If warnings.Count > 0 Then
                    warnings.Insert(0, "Please review the following warnings before posting this order:")
                End If
                errorStrings = CType(Array.CreateInstance(GetType(String), warnings.Count), String())
                warnings.CopyTo(errorStrings)
                If errorStrings.Length <= 0 Then
                    errorStrings = Nothing
                End If

                Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Post Work Order", "Are you sure you want to perform this action?", errorStrings)

                If result = DialogResult.Yes Then
                    ShouldBeEnabled = False
                    ' _IsBeingPosted is set before the report request. RetrieveReportDataInternal
                    ' reads it to send the request to PostWorkOrder instead of PrintWorkOrder, and
                    ' BindReportData clears it after a post without printing.
                    _IsBeingPosted = True
                    Dim viewer As New ReportViewer
                    Dim reportTypeEntity As New ReportTypeEntity
                    Me.RetrieveDataForReport(viewer, reportTypeEntity, REPORT_WorkOrder, WorkOrderType.OrderStatus.printwork_order)
                    Dim postBroadcaster As New TaskBroadcaster(MessageInterpreter.Interperter)
                    Broadcaster.Request(Me, Nothing, "PostWorkOrder", TaskBroadcaster.TaskState.Post)
                    If IsModified Then
                        IsModified = False
                    End If
                End If

            Else

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "Unable to post the work order", "Please select a work order to post")

            End If
        End Sub

#End Region

    End Class

End Namespace
