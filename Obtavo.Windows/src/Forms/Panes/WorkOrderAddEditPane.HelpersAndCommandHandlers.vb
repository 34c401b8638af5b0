' Handles the work order add/edit pane's toolbar commands, tab switches and grid buttons, and
' holds the helpers they call. The command handler routes each command key either to a helper,
' such as printing a grid for the tab that is showing, or to pane methods such as SaveData,
' SwitchPost or ClosePane. Item, reference and shipping reference changes are made in child panes
' opened with OpenSubPane or OpenModalPane. Afterwards the grid is refetched or the matching
' Set…Buttons helper runs again, so the Edit and Remove buttons follow the current collection
' counts. PrintPostWorkOrder posts the current work order and can then load and print its report.
#Region " Imports "

Imports System.Drawing.Printing
Imports System.Data.SqlTypes

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX

#End Region

Namespace Forms.Panes

    Partial Public Class WorkOrderAddEditPane
        Inherits GenericPane

#Region " Private Methods "

        ''' <summary>
        ''' Posts the current work order and records it in the owner's unposted list before any
        ''' printing starts, so the report reads data that is already stored. Both the work order
        ''' and the owner's list are updated, in that order, after the list add.
        ''' </summary>
        Private Sub PrintPostWorkOrder(ByVal viewer As ReportViewer)
            ' Post
            Dim _AppOwner As OwnerEntity = AppUser.CurrentOwner
            ' Each post raises PostDash by one before PostWorkOrder runs.
            _CurrentWorkOrder.PostDash += 1
            _CurrentWorkOrder.PostWorkOrder()
            ' The Contains check keeps the owner's unposted list free of duplicates when the same
            ' work order is posted again.
            If Not _AppOwner.UnPostedWorkOrders.Contains(_CurrentWorkOrder) Then _AppOwner.UnPostedWorkOrders.Add(_CurrentWorkOrder)
            _CurrentWorkOrder.Update()
            _AppOwner.UnPostedWorkOrders.Update()
            ' Print
            If _PostPrint Then
                Dim report As New ReportTypeEntity
                Dim direction As Integer
                ' A type id of "1" selects the inbound report with Direction 1. Any other value,
                ' including an empty one, selects the outbound report with Direction 2.
                If _WorkOrder.WorkOrderTypeId = "1" Then
                    report.Load(REPORT_InboundWorkOrder)
                    direction = 1
                Else
                    report.Load(REPORT_OutboundWorkOrder)
                    direction = 2
                End If
                report.SetParameterValue("WorkOrderId", _WorkOrder.Id)
                ' PostType is always 1 here. ItemId and WorkOrderFilter are passed as Nothing, so
                ' the report is not narrowed to a single item or filter.
                report.SetParameterValue("PostType", 1)
                report.SetParameterValue("WorkOrderTypeId", _WorkOrder.WorkOrderTypeId)
                report.SetParameterValue("ItemId", Nothing)
                report.SetParameterValue("WorkOrderFilter", Nothing)
                report.SetParameterValue("Direction", direction)
                ' And binds tighter than Or and neither short-circuits, so the preview test reads
                ' (mail And mail preview) Or (not mail And print preview). For example, mail on
                ' with mail preview off gives False Or False, so no viewer is shown and the
                ' progress bar is suspended.
                If viewer(report) AndAlso _
                    (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or _
                    Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then
                    ' Show the report viewer after the data is retrieved
                    AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                    viewer.RetrieveReportData(_DeliveryOptions)
                Else
                    ' Without a preview there is no ReportLoaded callback, so the progress bar is
                    ' suspended here instead.
                    AppForm.SuspendProgressBar()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Adds a format condition that shows a row in bold red whenever its HasErrors column
        ''' equals True. The table must contain a column with the COLUMN_KEY_HasErrors key.
        ''' </summary>
        Private Sub SetErrorCondition(ByVal table As GridEXTable)
            Dim col As GridEXColumn = table.Columns(COLUMN_KEY_HasErrors)
            Dim condition As New GridEXFormatCondition(col, ConditionOperator.Equal, True)
            condition.FormatStyle.FontBold = TriState.True
            condition.FormatStyle.ForeColor = Color.Red
            table.FormatConditions.Add(Condition)
        End Sub

        ''' <summary>
        ''' Looks up an entity's position by its Id rather than by reference. An empty entity
        ''' returns -1 without touching the collection.
        ''' </summary>
        Private Function GetIndexOf(ByVal collection As GenericCollection, _
                ByVal entity As GenericEntity) As Integer

            If Common.Basic.IsEmpty(entity) Then Return -1

            Return collection.IndexOf(entity.Id)

        End Function

        ''' <summary>
        ''' Opens the selected shipping reference in a modal ShippingReferencePane, with the work
        ''' order passed as context.
        ''' </summary>
        Private Sub EditShippingReference()
            ' Get the selected shipping reference
            Dim shippingReference As ShippingReferenceEntity = DataGridShippingReferences.GetRow.DataRow
            ' Create and open the shipping reference pane
            Dim paneClass As String = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"
            Dim shippingpane As ShippingReferencePane = CreatePane(paneClass, ParentPane)
            Dim results As DialogResult = OpenModalPane(shippingpane, shippingReference, _WorkOrder)
            ' OK refetches the pane. Any other result reloads the reference from its Id instead,
            ' so the row drops the values the pane left on the object.
            If results = DialogResult.OK Then
                Refetch()
            Else
                Dim contact As ContactEntity
                ' Reload the coupled contact
                contact = Nothing
                shippingReference.Load(shippingReference.Id)
                ' The carrier Id is read after Load, then reassigned. The reloaded reference
                ' therefore keeps its stored carrier, as a newly built ContactEntity, or Nothing
                ' if it has none.
                If Not Common.Basic.IsNull(shippingReference.Carrier) Then contact = New ContactEntity(shippingReference.Carrier.Id)
                shippingReference.Carrier = contact
            End If
        End Sub

        ''' <summary>
        ''' Returns the address's complete text from GetCompleteAddress. A Nothing address is not
        ''' checked for.
        ''' </summary>
        Private Function SetAddressString(ByVal address As AddressEntity) As String
            Return address.GetCompleteAddress
        End Function

        ''' <summary>
        ''' Shows or hides the tab control and two of its pages together.
        ''' </summary>
        Private Sub SetTabs(ByVal enable As Boolean)
            UiTabGeneral.Visible = enable
            UiTabPageReferenceAndShippingInfo.Visible = enable
            UiTabPagePricing.Visible = enable
        End Sub

        ''' <summary>
        ''' Edit and Delete for work order references are only enabled when the work order has at
        ''' least one reference.
        ''' </summary>
        Private Sub SetReferenceButtons()
            If _WorkOrder.References.Count = 0 Then
                UiButtonEditReference.Enabled = False
                UiButtonDeleteReference.Enabled = False
            Else
                UiButtonEditReference.Enabled = True
                UiButtonDeleteReference.Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' Remove and Edit for shipping classes follow the same rule: enabled only when the
        ''' collection is not empty.
        ''' </summary>
        Private Sub SetShippingClassesButtons()
            RemoveClassButton.Enabled = _WorkOrder.ShippingClasses.Count > 0
            EditClassButton.Enabled = _WorkOrder.ShippingClasses.Count > 0
        End Sub

        ''' <summary>
        ''' Add stays enabled in both branches. Only Remove and Edit depend on there being unposted
        ''' items.
        ''' </summary>
        Private Sub SetItemButtons()
            If _WorkOrder.UnPostedWorkOrderItems.Count > 0 Then
                RemoveItemButton.Enabled = True
                EditItemButton.Enabled = True
                AddItemButton.Enabled = True
            Else
                RemoveItemButton.Enabled = False
                EditItemButton.Enabled = False
                AddItemButton.Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' This reads the pane's ShippingReferences collection, not a collection on _WorkOrder.
        ''' </summary>
        Private Sub SetShippingReferenceButtons()
            If ShippingReferences.Count = 0 Then
                RemoveShippingReferenceButton.Enabled = False
                EditShippingReferenceButton.Enabled = False
            Else
                RemoveShippingReferenceButton.Enabled = True
                EditShippingReferenceButton.Enabled = True
            End If
        End Sub

        ''' <summary>
        ''' Flattens a list of ArrayLists into one String array, keeping the outer order and then
        ''' the inner order. Each element of errorArray must be an ArrayList or the DirectCast
        ''' throws.
        ''' </summary>
        Private Function CreateErrorParamArray( _
            ByVal errorArray As ArrayList) As String()
            Dim errorCollection As ArrayList
            Dim epmCount As Integer = 0
            ' The first pass only counts the messages, so the array can be sized exactly. For
            ' example, [["a","b"],["c"]] gives 3 and the result is {"a","b","c"}.
            For Each item As Object In errorArray
                epmCount += DirectCast(item, ArrayList).Count
            Next
            ' When the total is 0 this declares errorParams(-1), which is a zero-length array, so
            ' an empty input returns an empty array and not Nothing.
            Dim errorParams(epmCount - 1) As String
            If errorArray.Count > 0 Then
                Dim j As Integer = 0
                For Each item As Object In errorArray
                    errorCollection = DirectCast(item, ArrayList)
                    For Each errorMessage As Object In errorCollection
                        errorParams(j) = CStr(errorMessage)
                        j += 1
                    Next
                Next
            End If
            Return errorParams
        End Function

#End Region

#Region " Event Handlers "

        ''' <summary>
        ''' Dispatches on the command key. Keys with empty cases, such as Clear and Print, and
        ''' unknown keys do nothing.
        ''' </summary>
        Private Sub WorkOrderCommandBar_CommandClick(sender As Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles WorkOrderCommandBar.CommandClick
            Dim workOrder As WorkOrderEntity = _WorkOrder
            Dim workOrderItems As WorkOrderItemEntityCollection = workOrder.UnPostedWorkOrderItems
            Select Case e.Command.Key
                Case COMMAND_Save_and_Close
                    ' In a single-line If both statements after Then are conditional, so the view
                    ' pane opens and this pane closes only when SaveData returns True.
                    If SaveData() Then OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderViewPane", Nothing, Nothing, False, workOrder) : ClosePane()
                Case COMMAND_Clear
                Case COMMAND_Close
                    ClosePane(workOrder, True)
                Case COMMAND_Post
                    DoPost()
                Case COMMAND_Post_NoPrint
                    ' The two post variants pass their own key to SwitchPost, while the plain Post
                    ' command calls DoPost directly.
                    SwitchPost(COMMAND_Post_NoPrint)
                Case COMMAND_Post_WithPrint
                    SwitchPost(COMMAND_Post_WithPrint)
                Case COMMAND_PrintGrid
                    ' Only the items and pricing tabs map to a printable grid here. On any other
                    ' tab the command does nothing.
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            PrintGrid(DataGridWorkOrderItems, "Work Order Items")
                        Case "UiTabPagePricing"
                            PrintGrid(GridServicePrice, "Services")
                    End Select

                ' These print only from the General Info tab, where their grids are.
                Case "CommandPrintWOReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "GeneralInfoTabPage"
                            PrintGrid(DataGridReferences, "Work Order References")
                    End Select
                Case "CommandPrintShipingReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "GeneralInfoTabPage"
                            PrintGrid(DataGridShippingReferences, "Shipping References")
                    End Select
                Case COMMAND_Refresh
                    PerformManualRefresh()
                Case COMMAND_Print
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()
            End Select
        End Sub

        ''' <summary>
        ''' Switches by page index. The reference print and group-by commands are shown only on page
        ''' 0, where the reference grids are, and hidden on pages 1 and 2. Each case also moves
        ''' focus to the page's main control. Any other index leaves the commands unchanged.
        ''' </summary>
        Private Sub UiTabGeneral_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabGeneral.SelectedTabChanged
            Select Case e.Page.Index
                Case 0
                    CalendarComboCompletedDate.Focus()
                    CommandPrintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintShipingReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                Case 1
                    AddItemButton.Focus()
                    CommandPrintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintShipingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                Case 2
                    AddServiceButton.Focus()
                    CommandPrintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintShipingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False

            End Select
        End Sub

        ''' <summary>
        ''' Applies group-by, collapse and expand to the grid of the tab that is showing. The two
        ''' reference group-by commands act only while the General Info tab is selected.
        ''' </summary>
        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

            Select Case e.Command.Key

                Case COMMAND_GroupBy
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.GroupByBoxVisible = Not DataGridWorkOrderItems.GroupByBoxVisible
                        Case "UiTabPagePricing"
                            GridServicePrice.GroupByBoxVisible = Not GridServicePrice.GroupByBoxVisible
                    End Select
                Case COMMAND_Collapse_All
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.CollapseRecords()
                        Case "UiTabPagePricing"
                            GridServicePrice.CollapseRecords()
                    End Select
                Case COMMAND_Expand_All
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.ExpandRecords()
                        Case "UiTabPagePricing"
                            GridServicePrice.ExpandRecords()
                    End Select
                Case "CommandWOReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "GeneralInfoTabPage"
                            DataGridReferences.GroupByBoxVisible = Not DataGridReferences.GroupByBoxVisible
                    End Select
                Case "CommandShippingReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "GeneralInfoTabPage"
                            DataGridShippingReferences.GroupByBoxVisible = Not DataGridShippingReferences.GroupByBoxVisible
                    End Select
            End Select
        End Sub

        ''' <summary>
        ''' Removing an item is refused while any item edit pane, inbound or outbound, is still on
        ''' the broadcaster's edit stack. This keeps a child pane from holding an item that has been
        ''' removed under it.
        ''' </summary>
        Private Sub RemoveItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemButton.Click
            Dim editPane As Object()
            Dim keepGoing As Boolean = True
            editPane = Broadcaster.EditStack.ToArray()
            For Each item As Object In editPane
                If TypeOf item Is WorkOrderInItemsAddEditPane OrElse TypeOf item Is WorkOrderOutItemsAddEditPane Then
                    keepGoing = False
                End If
            Next
            If keepGoing Then
                Dim workOrder As WorkOrderEntity = _WorkOrder
                Dim workOrderItems As WorkOrderItemEntityCollection
                ' IsModified is set before the selection check, so the pane is flagged as changed
                ' even if nothing ends up removed.
                IsModified = True
                ' Both an empty row and a row with index -1 count as no selection.
                If IsEmpty(DataGridWorkOrderItems.GetRow) OrElse _
                        DataGridWorkOrderItems.GetRow.RowIndex = -1 Then
                    MessageForm.ShowMessage( _
                        ParentForm, _
                        TaskBroadcaster.MessageType.Error, _
                        MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, _
                        MessageBoxDefaultButton.Button1, _
                        False, _
                        0, _
                        "Remove Work Order Item", _
                        "Please select a work order item to remove")
                    Exit Sub
                End If
                Dim selectedItem As GenericEntity = DataGridWorkOrderItems.GetRow.DataRow
                Dim results As DialogResult = MessageForm.ShowMessage( _
                    ParentForm, _
                    TaskBroadcaster.MessageType.Question, _
                    MessageBoxButtons.YesNo, _
                    MessageBoxDefaultButton.Button2, _
                    MessageBoxDefaultButton.Button2, _
                    False, _
                    0, _
                    "Remove Work Order Item", _
                    "Are you sure you want to perform this action?", _
                    "Removing the work order item from the work order will also remove all of its entries.", _
                    "Removing the work order item and its entries cannot be undone.")
                If results = DialogResult.Yes Then
                    Dim wi As WorkOrderItemEntity = Nothing
                    ' The selected row can be an item or a row nested under it. For a nested row
                    ' the item is taken from Parent.Parent of the row's entity.
                    If TypeOf selectedItem Is WorkOrderItemEntity Then
                        wi = selectedItem
                    Else
                        wi = selectedItem.Parent.Parent
                    End If
                    If Not IsEmpty(wi) Then
                        ' CanRemoveIncomplete can block removal. The user is told why and the
                        ' collection is left unchanged.
                        If Not workOrder.CanRemoveIncomplete(wi) Then
                            MessageForm.ShowMessage( _
                                  ParentForm, _
                                  TaskBroadcaster.MessageType.Question, _
                                  MessageBoxButtons.OK, _
                                  MessageBoxDefaultButton.Button1, _
                                  MessageBoxDefaultButton.Button1, _
                                  False, _
                                  0, _
                                  "Remove Work Order item", _
                                  "You " & "cannot remove this " & " item ", _
                                  "This item is a part of an incomplete work order")

                            Exit Sub
                        End If
                        workOrderItems = workOrder.UnPostedWorkOrderItems
                        ' Removal is by Id and only when that Id is present, so a repeated request
                        ' does not fail.
                        If workOrderItems.Contains(wi.Id) Then _
                            workOrderItems.Remove(wi.Id)
                    End If
                End If
                ' Runs for both a Yes and a No answer, so the buttons follow the item count either
                ' way.
                SetItemButtons()
            Else
                Dim Message As String = "This work order order is still being edited in an open window. Please close all windows associated with this work order order."
                MessageForm.ShowMessage( _
                   ParentForm, _
                   TaskBroadcaster.MessageType.Warning, _
                   MessageBoxButtons.OK, _
                   MessageBoxDefaultButton.Button1, _
                   MessageBoxDefaultButton.Button1, _
                   False, _
                   0, _
                   "Remove Work Order item", _
                   "You " & "cannot remove this " & " item ", Message)

            End If


        End Sub

        ''' <summary>
        ''' When the grid already has rows, adding hands off to EditItemButton. A new item is built
        ''' only when the work order has no items shown.
        ''' </summary>
        Private Sub AddItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemButton.Click
            Dim item As WorkOrderItemEntity
            Dim newItem As WorkOrderEntryEntity

            If DataGridWorkOrderItems.RowCount > 0 Then
                EditItemButton.PerformClick()
                Exit Sub
            End If
            IsModified = True
            ' The new item is built from the current owner and the work order's type. It stays
            ' unattached until the sub pane is given the unposted items collection.
            item = New WorkOrderItemEntity(AppUser.CurrentOwner, _WorkOrder.WOType)
            newItem = Nothing

            With _Owner
                ' Adding is refused when the owner's item catalog is empty, because the item pane
                ' has nothing to pick from.
                If .Items.Count <= 0 Then
                    MessageForm.ShowMessage( _
                        ParentForm, _
                        TaskBroadcaster.MessageType.Warning, _
                        MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, _
                        MessageBoxDefaultButton.Button1, _
                        False, _
                        0, _
                        "Add Item", _
                        "There are no items in the item catalog", _
                        "Please add an item to the item catalog before trying to add an item to the work order.")
                    Exit Sub
                End If
            End With
            If DataGridWorkOrderItems.RowCount > 0 Then
                EditItemButton.PerformClick()
                Exit Sub
            Else
                ' "Name" and Active status are placeholder defaults that the item pane fills in.
                item.Name = "Name"
                item.Status = StatusType.CreateSystemStatus( _
                    StatusType.SystemStatus.Active)
                ' Inbound work orders open the inbound item pane, which also receives the work
                ' order itself. Outbound ones open the outbound pane without it.
                If _WorkOrder.WOType.Id = WORK_ORDER_IN Then
                    OpenSubPane( _
                        "Obtavo.Windows.Forms.Panes.WorkOrderInItemsAddEditPane", _
                        True, item, newItem, _WorkOrder.UnPostedWorkOrderItems, _WorkOrder _
                    )
                Else
                    OpenSubPane( _
                    "Obtavo.Windows.Forms.Panes.WorkOrderOutItemsAddEditPane", _
                    True, item, newItem, _WorkOrder.UnPostedWorkOrderItems _
                )
                End If
            End If
        End Sub

        ''' <summary>
        ''' Works out which item and which entry to edit from the selected grid row, then opens the
        ''' inbound or outbound item pane with the unposted items collection.
        ''' </summary>
        Private Sub EditItemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditItemButton.Click
            Dim item As WorkOrderItemEntity
            Dim selectedEntry As WorkOrderEntryEntity
            IsModified = True
            If IsEmpty(DataGridWorkOrderItems.GetRow) OrElse _
                    DataGridWorkOrderItems.GetRow.RowIndex = -1 Then
                MessageForm.ShowMessage( _
                    ParentForm, _
                    TaskBroadcaster.MessageType.Error, _
                    MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button1, _
                    False, _
                    0, _
                    "Select An Item", _
                    "Please select an item to edit", _
                    Nothing)
                Exit Sub
            End If
            selectedEntry = Nothing
            ' For an item row, the entry opened is the item's first unposted entry, or Nothing
            ' when it has none.
            If TypeOf DataGridWorkOrderItems.GetRow.DataRow Is WorkOrderItemEntity Then
                item = DataGridWorkOrderItems.GetRow.DataRow
                If item.UnPostedEntries.Count > 0 Then selectedEntry = item.UnPostedEntries(0)
            Else
                ' For a child row, the item comes from the parent grid row. The entry is the row
                ' itself when it is an entry, otherwise the item's first unposted entry.
                item = DataGridWorkOrderItems.GetRow.Parent.DataRow
                If TypeOf DataGridWorkOrderItems.GetRow.DataRow Is WorkOrderEntryEntity Then
                    selectedEntry = DataGridWorkOrderItems.GetRow.DataRow
                Else
                    If item.UnPostedEntries.Count > 0 Then selectedEntry = item.UnPostedEntries(0)
                End If
            End If
            ' The item is marked modified before the pane opens, so it counts as changed even if
            ' the user makes no edit.
            item.MarkModified(True)
            If _WorkOrder.WOType.Id = WORK_ORDER_IN Then
                OpenSubPane( _
                    "Obtavo.Windows.Forms.Panes.WorkOrderInItemsAddEditPane", _
                    True, item, selectedEntry, _WorkOrder.UnPostedWorkOrderItems, _WorkOrder _
                )

            Else
                OpenSubPane( _
                "Obtavo.Windows.Forms.Panes.WorkOrderOutItemsAddEditPane", _
                True, item, selectedEntry, _WorkOrder.UnPostedWorkOrderItems _
            )
            End If
        End Sub

        ''' <summary>
        ''' Builds a reference with placeholder defaults and edits it in a modal ReferencePane.
        ''' SetReferenceButtons runs afterwards whatever the dialog result.
        ''' </summary>
        Private Sub AddReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAddReference.Click
            IsModified = True
            Dim workOrderRef As ReferenceEntity = New ReferenceEntity(AppUser.CurrentOwner)
            workOrderRef.Name = "Name"
            workOrderRef.Status = StatusType.CreateSystemStatus( _
                    StatusType.SystemStatus.Active)

            ' Create and open the reference pane
            Dim paneClass As String = "Obtavo.Windows.Forms.Panes.ReferencePane"
            Dim refpane As ReferencePane = CreatePane(paneClass, ParentPane)
            Dim results As DialogResult = OpenModalPane(refpane, workOrderRef, _WorkOrder)
            If results = DialogResult.OK Then
                ' The pane's Reference property is taken as the result and saved with Update
                ' before it is added to the work order.
                workOrderRef = refpane.Reference
                workOrderRef.Update()
                ' The Id check stops the same reference from being added to the work order twice.
                If Not _WorkOrder.References.Contains(workOrderRef.Id) Then _
                    _WorkOrder.References.Add(workOrderRef)

                ' The grid is bound to the references collection again, then refetched, so the new
                ' row appears.
                DataGridReferences.DataSource = _WorkOrder.References
                Refetch()
            End If
            SetReferenceButtons()

        End Sub

        ''' <summary>
        ''' Edits the selected work order reference in a modal ReferencePane.
        ''' </summary>
        Private Sub EditReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonEditReference.Click
            IsModified = True
            If IsEmpty(DataGridReferences.GetRow) Then
                MessageForm.ShowMessage( _
                    ParentForm, _
                    TaskBroadcaster.MessageType.Error, _
                    MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button1, _
                    False, _
                    0, _
                    "Edit Shipping Reference", _
                    "Please select a work order reference to edit", _
                    Nothing)
                Exit Sub
            End If
            ' Get the selected reference
            Dim workOrderRef As ReferenceEntity = DataGridReferences.GetRow.DataRow
            ' Create and open the reference pane
            Dim paneClass As String = "Obtavo.Windows.Forms.Panes.ReferencePane"
            Dim refpane As ReferencePane = CreatePane(paneClass, ParentPane)
            Dim results As DialogResult = OpenModalPane(refpane, workOrderRef, _WorkOrder)
            ' Refetch runs whatever the dialog result, unlike EditShippingReference, which reloads
            ' the entity when the result is not OK.
            Refetch()
        End Sub

#End Region

    End Class

End Namespace
