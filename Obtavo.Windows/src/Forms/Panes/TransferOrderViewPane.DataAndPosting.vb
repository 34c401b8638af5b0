' Shows the current owner's unposted transfer orders in a hierarchical Janus grid and lets the
' user select, edit, search, print and post them. The retrieve methods read the owner's
' UnPostedTransferOrders and an optional work order, and the matching bind methods put that
' collection into DataGridWorkOrders and expand the row of that work order. SetCurrentWorkOrder
' turns the selected grid row into its owning order in _CurrentWorkOrder, which the print, post,
' edit and close paths all read. Posting runs through the report pipeline: DoPost validates the
' order, sets _IsBeingPosted and requests the REPORT_WorkOrder report with Complete status.
' RetrieveReportDataInternal then sends that request to PostWorkOrder, and BindReportData
' refreshes the grid and clears the flag afterwards.
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Messaging
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Extension


Namespace Forms.Panes

    Partial Public Class TransferOrderViewPane

        Inherits GenericPane


#Region " Controls "

#End Region

#Region " Private Fields "

#End Region

#Region " Post Type Fields "

#End Region

#Region " Constant "
        ''' <summary>
        ''' Passed to the delivery options when the pane loads.
        ''' </summary>
        Private Const REPORT_NAME As String = "Transfer Order Report"
        ''' <summary>
        ''' This value and COLUMN_TO_SORT below are handed to the grid's sort settings in
        ''' LoadPaneInternal.
        ''' </summary>
        Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
        Private Const COLUMN_TO_SORT As String = "CounterText"
#End Region

#Region " Synchronous Event Handlers "

#Region " LoadPane "

        ''' <summary>
        ''' Resets the pane state for each load. _PostPrint starts False, so posting does not print
        ''' until SwitchPost flips it. The loading message stays in the grid until BindDataInternal
        ''' replaces it.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True
            _Owner = AppUser.CurrentOwner
            _PostPrint = False
            _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            Me.DataGridWorkOrders.EmptyMessage = GRID_LOADING_MESSAGE
            Me.DataGridWorkOrders.ColumnToSort = COLUMN_TO_SORT
            Me.DataGridWorkOrders.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
        End Sub

#End Region

#Region " RetrieveData "

        ''' <summary>
        ''' Runs before BindDataInternal and only gathers data. The first argument is used only when
        ''' it is a WorkOrderEntity; otherwise _CurrentWorkOrder keeps whatever value it already
        ''' had.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            _UnPostedTransferOrders = AppUser.CurrentOwner.UnPostedTransferOrders
            If args.Length > 0 Then	'_CurrentWorkOrder, if the pane viewed in conjunction with _CurrentWorkOrderEntity
                If TypeOf args(0) Is WorkOrderEntity Then
                    _CurrentWorkOrder = DirectCast(args(0), WorkOrderEntity)
                End If

            End If
        End Sub

#End Region

#Region " BindData "

        ''' <summary>
        ''' Binds the collection gathered by RetrieveDataInternal and, when that pass supplied a
        ''' work order, expands its row.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Me.DataGridWorkOrders.DataSource = _UnPostedTransferOrders
            ' The empty message replaces the loading message only when no rows were bound.
            If Me.DataGridWorkOrders.RowCount <= 0 Then
                Me.DataGridWorkOrders.EmptyMessage = GRID_EMPTY_MESSAGE
            End If
            ' Reads the target order into a local before Refresh, so the expansion below uses the
            ' order that was current when binding started.
            Dim woForExpand As WorkOrderEntity = _CurrentWorkOrder
            Me.DataGridWorkOrders.Refresh()

            If Not Basic.IsEmpty(woForExpand) Then
                ' Expansion happens only when the order belongs to the bound unposted collection;
                ' an order missing from it leaves the grouping as it was.
                If _UnPostedTransferOrders.Contains(woForExpand) Then
                    Me.DataGridWorkOrders.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
                    If Me.DataGridWorkOrders.RowCount > 0 Then
                        Dim id As Janus.Windows.GridEX.GridEXColumn
                        id = Me.DataGridWorkOrders.Tables(0).Columns("Id")
                        ' Searches the Id column for the order's Id; GetRow below reads the row
                        ' that Find positioned on, and nothing is expanded when no row is current.
                        Me.DataGridWorkOrders.Find(id, Janus.Windows.GridEX.ConditionOperator.Equal, woForExpand.Id, -1, 1)
                        If Not Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                            Me.DataGridWorkOrders.GetRow.Expanded = True
                        End If
                    End If
                End If
            End If
            ' Binding resets the selection, so the flag is cleared before the grid refetches its
            ' rows.
            _IsRowSelected = False
            Me.DataGridWorkOrders.Refetch()
        End Sub

#End Region

#Region " RetrieveDataForEdit "

        ''' <summary>
        ''' Unlike RetrieveDataInternal, this sets _CurrentWorkOrder and the expanded group mode
        ''' only when the passed order is in the unposted collection.
        ''' </summary>
        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
            _UnPostedTransferOrders = AppUser.CurrentOwner.UnPostedTransferOrders
            If args.Length > 0 Then
                If TypeOf args(0) Is WorkOrderEntity AndAlso _UnPostedTransferOrders.Contains(DirectCast(args(0), WorkOrderEntity)) Then
                    Me.DataGridWorkOrders.GroupMode = Janus.Windows.GridEX.GroupMode.Expanded
                    _CurrentWorkOrder = DirectCast(args(0), WorkOrderEntity)
                End If

            End If
        End Sub

#End Region

#Region " BindDataForEdit "

        ''' <summary>
        ''' Companion to RetrieveDataForEditInternal. It binds without swapping in the empty message
        ''' and expands the row of _CurrentWorkOrder when Find lands on it.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)
            Me.DataGridWorkOrders.DataSource = _UnPostedTransferOrders
            Me.DataGridWorkOrders.Refresh()

            If Not Basic.IsEmpty(_CurrentWorkOrder) Then

                Dim id As Janus.Windows.GridEX.GridEXColumn
                id = Me.DataGridWorkOrders.Tables(0).Columns("Id")
                Me.DataGridWorkOrders.Find(id, Janus.Windows.GridEX.ConditionOperator.Equal, _CurrentWorkOrder.Id, -1, 1)

                If Not Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    Me.DataGridWorkOrders.GetRow.Expanded = True
                End If

            End If
            _IsRowSelected = False
            Me.DataGridWorkOrders.Refetch()
        End Sub

#End Region

#Region " RetrieveReportData "

        ''' <summary>
        ''' Expects args as (viewer, ReportTypeEntity, report key, status). DoPost builds exactly
        ''' that list: a new viewer, a new entity, REPORT_WorkOrder and OrderStatus.Complete.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)

            Dim viewer As ReportViewer = args(0)
            Dim _reportTypeEntity As ReportTypeEntity = args(1)
            Dim status As Integer = args(3)
            ' A Disposed handler is attached on every call, so ReportResultView runs when each
            ' viewer is disposed.
            AddHandler viewer.Disposed, AddressOf ReportResultView

            Select Case Basic.AsString(args(2))

                Case REPORT_WorkOrder

                    ' The same report key either prints or posts; _IsBeingPosted is set only after
                    ' the user confirms in DoPost.
                    If Not _IsBeingPosted Then
                        PrintWorkOrder(status, viewer, _reportTypeEntity)
                    Else
                        PostWorkOrder(status, viewer, _reportTypeEntity)
                    End If

                ' The other two keys share WorkOrderReportView and differ only in the title text.
                ' Any other key falls through with no action.
                Case REPORT_BillOfLading
                    WorkOrderReportView(REPORT_BillOfLading, "Bill of Lading", viewer, _reportTypeEntity)
                Case REPORT_PackingList
                    WorkOrderReportView(REPORT_PackingList, "Packing List", viewer, _reportTypeEntity)
            End Select

        End Sub

#End Region

#Region " BindReportData "

        ''' <summary>
        ''' Completes the report request. Element 3 of the async state holds the same args array
        ''' that RetrieveReportDataInternal received, so index 0 is the viewer and index 1 the
        ''' report entity.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As IAsyncResult)
            _IAsyncResult = i
            AppForm.SuspendProgressBar()
            Dim state As Object = i.AsyncState
            Dim args() As Object
            Dim _reportTypeEntity As ReportTypeEntity
            Dim viewer As ReportViewer
            args = state(3)
            viewer = args(0)
            _reportTypeEntity = args(1)
            viewer.SetReportDataSource()

            ' After a post, the order has been moved out of the unposted collection, so the grid
            ' is refreshed. The flag is then cleared so that later report requests print instead
            ' of posting again.
            If _IsBeingPosted Then
                RefreshData()
                _IsBeingPosted = False
            End If
            ' Re-enables the pane that DoPost disabled before posting began.
            Me.Enabled = True
        End Sub

#End Region

#End Region

#Region " Task Identifier "

        ''' <summary>
        ''' A fixed key, so every load of this pane reports the same task identifier whatever its
        ''' arguments.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "TRANSFER_ORDER_VIEW_PANE"
        End Function

#End Region

#Region " Synchronous Methods "

        ''' <summary>
        ''' Only the viewer in the first argument is used.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim viewer As ReportViewer = args(0)
            SendReportByEmail(viewer)
        End Sub

        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)

        End Sub

        ''' <summary>
        ''' clickedStr is the key of the Post sub-command the user clicked. Clicking the item that
        ''' is already checked changes nothing. Any other click flips _PostPrint and swaps the two
        ''' check marks. Example: NoPrint checked and WithPrint clicked gives isPostItem False, so
        ''' _PostPrint becomes True, WithPrint takes NoPrint's old True and NoPrint becomes False.
        ''' </summary>
        Private Sub SwitchPost(ByVal clickedStr As String)
            Dim isPostItem As Boolean = False
            For Each commandItem As Janus.Windows.UI.CommandBars.UICommand In MainCommandManager.Commands(COMMAND_Post).Commands
                If commandItem.Checked = Janus.Windows.UI.InheritableBoolean.True And commandItem.Key = clickedStr Then
                    isPostItem = True
                    Exit For
                End If
            Next
            If Not isPostItem Then
                _PostPrint = Not _PostPrint
                ' WithPrint copies NoPrint's state before NoPrint is inverted, which keeps the two
                ' items opposite.
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_WithPrint).Checked = MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked
                If MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Janus.Windows.UI.InheritableBoolean.False
                Else
                    MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Janus.Windows.UI.InheritableBoolean.True
                End If
            End If

        End Sub

        ''' <summary>
        ''' Resolves the selected grid row to its work order in _CurrentWorkOrder and reports
        ''' whether one was found. With status Complete it returns True at once and leaves
        ''' _CurrentWorkOrder untouched. The posting report path relies on this, because it passes
        ''' Complete and keeps the order that DoPost already chose.
        ''' </summary>
        Private Function SetCurrentWorkOrder(ByVal postStatus As WorkOrderType.OrderStatus) As Boolean
            Dim IsValid As Boolean = True
            If postStatus <> WorkOrderType.OrderStatus.Complete Then
                IsValid = False
                ' Returns False with no current row, leaving _CurrentWorkOrder unchanged.
                If Basic.IsEmpty(Me.DataGridWorkOrders.GetRow) Then
                    Return False
                End If

                Dim _data As Object = Me.DataGridWorkOrders.GetRow.DataRow
                If Not Basic.IsEmpty(_data) Then
                    ' A current row with RowIndex -1 clears the selection instead of resolving it.
                    If Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                        _CurrentWorkOrder = Nothing
                        IsValid = False
                    ElseIf TypeOf _data Is WorkOrderEntity Then
                        _CurrentWorkOrder = DirectCast(_data, WorkOrderEntity)
                        IsValid = True
                    ElseIf TypeOf _data Is WorkOrderItemEntity Then
                        _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.DataRow, WorkOrderEntity)
                        IsValid = True
                    Else
                        _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                        IsValid = True
                    End If
                Else
                    _CurrentWorkOrder = Nothing
                    IsValid = False
                End If

            End If
            Return IsValid
        End Function

        ''' <summary>
        ''' Opens the transfer order report modally for the selected order. If no order can be
        ''' resolved, it shows the error message instead.
        ''' </summary>
        Private Sub PrintReport()
            If SetCurrentWorkOrder(WorkOrderType.OrderStatus.Incomplete) Then
                Dim transferReport As New ReportTypeEntity
                Dim itemId As String
                Dim viewer As ReportViewer

                viewer = New ReportViewer
                itemId = Nothing

                transferReport.Load(REPORT_TransferOrderReport)

                transferReport.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
                ' Enum.Format with "D" passes Complete as its decimal value in text form, not as
                ' its name.
                transferReport.SetParameterValue("PostType", [Enum].Format(WorkOrderType.OrderStatus.Complete.GetType, WorkOrderType.OrderStatus.Complete, "D"))
                transferReport.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)


                transferReport.SetParameterValue("WorkOrderFilter", Nothing)
                ' In VB, & turns each enum into its numeric text, so the report receives a
                ' comma-separated pair of the incoming and outgoing direction values.
                transferReport.SetParameterValue("Direction", WorkOrderEntryEntity.Direction.DirectionIn & "," & WorkOrderEntryEntity.Direction.DirectionOut)
                transferReport.SetParameterValue("ItemId", itemId)


                viewer.OpenModal(AppForm, Nothing, transferReport)

            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Transfer Work Order", "The work order cannot be printed", New String() {"An error occurred while trying to print the work order.", "Please check your printer settings and then try again."})
            End If
        End Sub

        ''' <summary>
        ''' Flattens an ArrayList of ArrayLists into one string array. The first pass sizes the
        ''' array and the second fills it. Example: {{"a","b"},{"c"}} gives a size of 3 and
        ''' {"a","b","c"}. An empty list gives New String(-1) {}, a zero-length array rather than
        ''' Nothing, so callers can test Length. An element that is not an ArrayList throws
        ''' InvalidCastException.
        ''' </summary>
        Private Function CreateErrorParamArray(ByVal errorArray As ArrayList) As String()
            Dim arraySize As Integer = 0
            For Each _array As Object In errorArray
                arraySize += DirectCast(_array, ArrayList).Count
            Next
            Dim errorParamArray As String() = New String(arraySize - 1) {}
            If errorArray.Count > 0 Then
                Dim index As Integer = 0
                For Each arrayOfStrings As Object In errorArray
                    Dim currentArr As ArrayList = DirectCast((arrayOfStrings), ArrayList)
                    For Each str As Object In currentArr
                        errorParamArray(index) = str
                        index += 1
                    Next
                Next
            End If
            Return errorParamArray
        End Function

        ''' <summary>
        ''' Fills the caller's report entity for the resolved order, using the passed status as
        ''' PostType, and then delivers the report according to _DeliveryOptions. When no order
        ''' resolves, nothing happens.
        ''' </summary>
        Private Sub PrintWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            If SetCurrentWorkOrder(status) Then

                Dim workorder As WorkOrderEntity = _CurrentWorkOrder
                _AttachmentReportName = "Transfer Order"

                Dim itemId As String

                _reportTypeEntity.Load(REPORT_TransferOrderReport)

                _reportTypeEntity.SetParameterValue("WorkOrderId", workorder.Id)
                _reportTypeEntity.SetParameterValue("PostType", status)
                _reportTypeEntity.SetParameterValue("WorkOrderTypeId", workorder.WorkOrderTypeId)

                _reportTypeEntity.SetParameterValue("WorkOrderFilter", Nothing)
                _reportTypeEntity.SetParameterValue("Direction", WorkOrderEntryEntity.Direction.DirectionIn & "," & WorkOrderEntryEntity.Direction.DirectionOut)
                _reportTypeEntity.SetParameterValue("ItemId", itemId)

                ' The viewer's default member is called with the entity, and its Boolean result
                ' gates every delivery branch below.
                _IsViewReport = viewer(_reportTypeEntity)
                ' And binds tighter than Or, so this reads (mail And mail preview) Or (no mail And
                ' print preview). Both preview cases wait for the ReportLoaded event.
                If _IsViewReport AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview)) Then
                    AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                    viewer.RetrieveReportData(_DeliveryOptions)
                ElseIf _IsViewReport AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    SendReportByEmail(viewer)
                ElseIf _IsViewReport AndAlso Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
                    viewer.RetrieveReportData(_DeliveryOptions)
                    viewer.PrintReport(False)
                Else
                    ' Reached when the viewer returned False, or when no delivery branch applies;
                    ' the progress bar is suspended because no report will follow.
                    AppForm.SuspendProgressBar()
                End If

            End If

        End Sub

        ''' <summary>
        ''' Posts the order that SetCurrentWorkOrder resolves. With the Complete status DoPost
        ''' passes, that is the order DoPost already validated. It uses _Owner captured at load
        ''' rather than reading AppUser again.
        ''' </summary>
        Private Sub PostWorkOrder(ByVal status As Integer, ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            If SetCurrentWorkOrder(status) Then
                Dim workOrderToPost As WorkOrderEntity = _CurrentWorkOrder
                Dim currentOwner As OwnerEntity = _Owner
                Dim postedWorkOrders As WorkOrderEntityCollection = currentOwner.UnPostedTransferOrders
                ' Adding the order first makes sure that the Remove after PostTransferOrder finds
                ' it.
                If Not postedWorkOrders.Contains(workOrderToPost) Then
                    postedWorkOrders.Add(workOrderToPost)
                End If
                workOrderToPost.PostDash += 1
                ' PostTransferOrder runs while the order is still in the unposted collection. The
                ' order moves to PostedTransferOrders only after Remove and Update.
                workOrderToPost.PostTransferOrder()
                postedWorkOrders.Remove(workOrderToPost)
                workOrderToPost.Update()
                currentOwner.PostedTransferOrders.Add(workOrderToPost)

                ' Printing after a post depends on the SwitchPost toggle and reuses the same
                ' viewer and entity.
                If _PostPrint Then
                    PrintWorkOrder(status, viewer, _reportTypeEntity)
                End If

            End If
        End Sub

#Region " Add events to Parent Pane "
#End Region

#Region " Pane Grid --> Parent Pane Grid "
#End Region

#Region " Parent Pane Grid --> Pane Grid "
#End Region

#End Region

#Region " Method for Work Order Pane "
        ''' <summary>
        ''' Always returns True, so closing is never blocked. When a parent pane exists, the
        ''' selected order is reloaded by Id. Under a WorkOrderViewPane, an order with Id &lt;= 0 is
        ''' removed from its Parent instead. Without a parent pane, nothing is touched.
        ''' </summary>
        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            If SetCurrentWorkOrder(WorkOrderType.OrderStatus.Incomplete) Then
                With _CurrentWorkOrder
                    If Not Me.ParentPane Is Nothing Then
                        If TypeOf Me.ParentPane Is WorkOrderViewPane Then
                            If .Id <= 0 Then
                                .Parent.Remove(.Id)
                            Else
                                .Load(.Id)
                            End If
                        Else
                            .Load(.Id)
                        End If
                    End If
                End With
            End If
            Return True
        End Function

        ''' <summary>
        ''' Validates in stages and stops at the first stage that finds problems. Basic checks are
        ''' shown together, then blocking discrepancies from TestPostTransferOrder(False), then
        ''' warnings from TestPostTransferOrder(True) inside the Yes/No confirmation. On Yes,
        ''' posting continues asynchronously through the report pipeline.
        ''' </summary>
        Private Sub DoPost()
            If SetCurrentWorkOrder(WorkOrderType.OrderStatus.Incomplete) Then
                Dim CurrentWorkorder As WorkOrderEntity = _CurrentWorkOrder
                Dim CurrentOwer As OwnerEntity = AppUser.CurrentOwner
                Dim errorArray As New ArrayList
                Dim errorSubArray As ArrayList

                If Basic.IsEmpty(CurrentWorkorder.WOType) Then
                    errorArray.Add("The type of the transfer order must be specified.")
                End If

                If CurrentWorkorder.UnPostedTransferOrderItems.Count = 0 Then
                    errorArray.Add("The transfer order must contain at least one item.")
                End If

                If CurrentOwer.Warehouses.Count = 0 Then
                    errorArray.Add("No storage locations have been associated with this account. Please add at least one storage location to the account.")
                End If

                ' Posting is refused while any transfer order pane is open in the edit stack. The
                ' loop stops at the first match, so the message is added once.
                If Broadcaster.EditStack.Count > 0 Then

                    For Each panetypes As Object In Broadcaster.EditStack.ToArray
                        If TypeOf panetypes Is TransferOrderPane _
                            OrElse TypeOf panetypes Is TransferOrderPane _
                            OrElse TypeOf panetypes Is TransferOrderAddEditPane Then

                            errorArray.Add("Please close all windows associated with this transfer orders before trying to post.")
                            Exit For
                        End If
                    Next


                End If

                If errorArray.Count > 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Transfer Order", "The transfer order cannot be posted", Basic.ListToStringArray(errorArray))
                    Exit Sub
                End If

                ' The result must be an ArrayList of ArrayLists, because CreateErrorParamArray
                ' casts each element to ArrayList.
                errorSubArray = CurrentWorkorder.TestPostTransferOrder(False)



                Dim errorParamArr As String() = CreateErrorParamArray(errorSubArray)

                If errorParamArr.Length > 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Transfer Order", "Please correct the following discrepancies", errorParamArr)
                    Exit Sub
                End If

                errorSubArray = CurrentWorkorder.TestPostTransferOrder(True)
                errorParamArr = CreateErrorParamArray(errorSubArray)

                Dim errorList As New ArrayList(errorParamArr)
                If errorList.Count > 0 Then
                    ' The header line is added only when there are warnings, so a clean order gets
                    ' no detail list.
                    errorList.Insert(0, "Please review the following warnings before posting this order:")
                End If

                errorParamArr = DirectCast(errorList.ToArray(GetType(String)), String())

                ' With no warnings, Nothing is passed so the confirmation shows no detail text.
                If errorParamArr.Length <= 0 Then
                    errorParamArr = Nothing
                End If

                Dim reponse As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Post Transfer Order", "Are you sure you want to perform this action?", errorParamArr)

                If reponse = DialogResult.Yes Then
                    ' Disabled here and re-enabled in BindReportData once the posting report
                    ' completes.
                    Me.ShouldBeEnabled = False
                    _IsBeingPosted = True
                    Dim viewer As New ReportViewer
                    Dim _reportTypeEntity As New ReportTypeEntity
                    ' The argument order matches the indices read in RetrieveReportDataInternal.
                    ' Because _IsBeingPosted is now True, REPORT_WorkOrder goes to PostWorkOrder.
                    Me.RetrieveDataForReport(viewer, _reportTypeEntity, REPORT_WorkOrder, WorkOrderType.OrderStatus.Complete)

                    Dim postBroadcaster As New TaskBroadcaster(MessageInterpreter.Interperter)
                    Broadcaster.Request(Me, Nothing, "PostWorkOrder", TaskBroadcaster.TaskState.Post)
                    If Me.IsModified Then
                        Me.IsModified = False
                    End If

                End If

            End If
        End Sub

        ''' <summary>
        ''' Opens the add/edit pane for the order owning the selected row. The second argument is
        ''' True only when the order row itself is selected and False for item or entry rows.
        ''' </summary>
        Private Sub EditWorkOrder()

            If SetCurrentWorkOrder(WorkOrderType.OrderStatus.Incomplete) Then

                If Me.DataGridWorkOrders.GetRow.RowIndex = -1 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "View Work Order", "Please select a work order to view", New String() {})
                Else
                    If TypeOf (Me.DataGridWorkOrders.GetRow.DataRow) Is WorkOrderEntity Then
                        _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow.DataRow, WorkOrderEntity)
                        OpenSubPane("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", True, _CurrentWorkOrder.Id)

                    ElseIf TypeOf (Me.DataGridWorkOrders.GetRow.Parent.DataRow) Is WorkOrderEntity Then
                        _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.DataRow, WorkOrderEntity)
                        OpenSubPane("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", False, _CurrentWorkOrder.Id)


                    Else

                        _CurrentWorkOrder = DirectCast(Me.DataGridWorkOrders.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                        OpenSubPane("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", False, _CurrentWorkOrder.Id)

                    End If
                End If
            Else
                ' Shown when no order could be resolved from the grid selection.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Work Order", "Please select a work order to edit", New String() {})
            End If

        End Sub

        ''' <summary>
        ''' Filters on the ProductName column of the child item table, matching rows whose name
        ''' contains the search text.
        ''' </summary>
        Private Sub SearchFunction()
            DataGridWorkOrders.PerformSearch("UnPostedTransferOrderItems", "ProductName", Janus.Windows.GridEX.ConditionOperator.Contains, CommandLookForTxt.ControlValue)
        End Sub

        ''' <summary>
        ''' Parameterless version used outside the posting path. Load runs only for orders whose
        ''' WorkOrderTypeId is Transfer. When the viewer rejects the entity, the error message
        ''' includes _ActionDescription; otherwise delivery follows the selected options.
        ''' </summary>
        Private Sub PrintWorkOrder()
            If SetCurrentWorkOrder(WorkOrderType.OrderStatus.Incomplete) Then
                Dim transferReport As New ReportTypeEntity
                Dim itemId As String
                Dim viewer As ReportViewer

                viewer = New ReportViewer
                itemId = Nothing
                If _CurrentWorkOrder.WorkOrderTypeId = WorkOrderType.OrderType.Transfer Then
                    transferReport.Load(REPORT_TransferOrderReport)
                End If
                _AttachmentReportName = "Transfer Order"
                transferReport.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
                transferReport.SetParameterValue("PostType", [Enum].Format(WorkOrderType.OrderStatus.Complete.GetType, WorkOrderType.OrderStatus.Complete, "D"))
                transferReport.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)


                transferReport.SetParameterValue("WorkOrderFilter", Nothing)
                transferReport.SetParameterValue("Direction", WorkOrderEntryEntity.Direction.DirectionIn & "," & WorkOrderEntryEntity.Direction.DirectionOut)

                transferReport.SetParameterValue("ItemId", itemId)

                If Not viewer(transferReport) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Transfer Work Order Report Failed", "Unable to " & _ActionDescription & " the work order report", New String() {""})
                Else
                    ViewReportByDeliverySelected(viewer, transferReport)
                End If


            End If

        End Sub

#End Region

#Region " Added to Check View Report "
        ''' <summary>
        ''' Returns False at the first entry that fails any of four tests. The tests are: expected
        ''' 0; actual over expected; a partial quantity posted as TYPE_Complete; and, for
        ''' TYPE_InComplete, either nothing received or exactly the expected amount. Example:
        ''' expected 10, actual 4, TYPE_Complete fails, while 10 and 4 with TYPE_InComplete passes.
        ''' An item with no entries returns True.
        ''' </summary>
        Private Function IsItemReadyToView(ByVal item As WorkOrderItemEntity) As Boolean
            For Each entry As WorkOrderEntryEntity In item.Entries
                If entry.ExpectedQuantity = 0 Or entry.ActualQuantity > entry.ExpectedQuantity Or (entry.ExpectedQuantity > entry.ActualQuantity And entry.ActualQuantity > 0 And entry.PostTypeId = TYPE_Complete) Or (entry.ExpectedQuantity > 0 And (entry.ActualQuantity = 0 Or entry.ExpectedQuantity = entry.ActualQuantity) And entry.PostTypeId = TYPE_InComplete) Then
                    Return False
                End If
            Next
            Return True
        End Function
        ''' <summary>
        ''' Uses And rather than AndAlso, so every item is evaluated even after one fails. It needs
        ''' _CurrentWorkOrder to be set, and an order with no items returns True.
        ''' </summary>
        Private Function IsWorkOrderReadyToView() As Boolean
            Dim result As Boolean = True
            For Each item As WorkOrderItemEntity In _CurrentWorkOrder.WorkOrderItems
                result = result And IsItemReadyToView(item)
            Next
            Return result
        End Function
#End Region

    End Class

End Namespace
