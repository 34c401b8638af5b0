' Keeps a snapshot of a work order being edited so the edit can be rolled back, and posts the
' order. LoadInAndOut shows the shared controls and calls LoadIn or LoadOut, which record the
' attention descriptions as flags. It then calls LoadCloseData, which stores the order's fields
' and each entry's fields as flags and fills _OriginalItems and _OriginalEntries. When
' ClosePaneInternal gets True as its second argument, it uses those lists and flags to put back
' the items, entries and fields. It relies on that snapshot already being taken. DoPost checks the
' order, shows errors and then warnings, and on confirmation asks Broadcaster to run the
' "PostWorkOrder" task.
Imports System.Collections.Generic
Imports System.Data
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Common.Configurations
Imports Obtavo.Windows.Forms.Config
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.Forms
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.WinControls.Controls

Namespace Forms.Panes
    Partial Public Class WorkOrderAddEditPane
        Inherits GenericPane

#Region "Pane Access"

#Region "Close Pane Internal"
        ''' <summary>
        ''' The rollback runs only when exactly two arguments are passed and the second is the
        ''' Boolean True. In every case the function returns True, so closing the pane is never
        ''' refused here.
        ''' </summary>
        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            If args.Length = 2 Then
                If TypeOf (args(1)) Is Boolean AndAlso CBool(args(1)) Then

                    Dim WorkOrder As WorkOrderEntity = Me._WorkOrder
                    Dim OriginalEntries As ArrayList = Me._OriginalEntries
                    Dim OriginalItems As ArrayList = Me._OriginalItems
                    Dim ItemCollection As WorkOrderItemEntityCollection = Me._WorkOrder.UnPostedWorkOrderItems
                    Dim CollectionIndex As Integer = 0
                    Dim ItemEntity As WorkOrderItemEntity
                    Dim EntryEntity As WorkOrderEntryEntity

                    'Iterate through work order
                    If OriginalItems IsNot Nothing Then
                        ' Items are walked from the last index down because items are removed
                        ' inside the loop; removing at index v leaves the lower indices that are
                        ' still to be visited unchanged.
                        For v As Integer = ItemCollection.Count - 1 To 0 Step -1
                            ItemEntity = ItemCollection(v)

                            ' An unposted item that is not in the snapshot list was added during
                            ' the edit, so it is taken out of the order.
                            If Not OriginalItems.Contains(ItemEntity) Then
                                ItemCollection.Remove(ItemEntity)
                            Else
                                ' Entries are walked backward for the same reason as items: an
                                ' entry may be removed at the current index.
                                CollectionIndex = ItemEntity.UnPostedEntries.Count - 1
                                While CollectionIndex >= 0
                                    EntryEntity = ItemEntity.UnPostedEntries(CollectionIndex)
                                    If OriginalEntries.Contains(EntryEntity) Then
                                        ' The instance kept in the snapshot list is found through
                                        ' IndexOf, and its fields are restored from its AE flags.
                                        ' This first pass restores every snapshotted field except
                                        ' ConditionType; the loop over _OriginalItems below visits
                                        ' the same entries again and restores that one too.
                                        EntryEntity = CType(OriginalEntries(OriginalEntries.IndexOf(EntryEntity)), WorkOrderEntryEntity)
                                        EntryEntity.MasterCarton = CType(AsObject(EntryEntity.GetFlag("AEMasterCarton")), RatioEntity)
                                        EntryEntity.ExpectedQuantity = AsInteger(EntryEntity.GetFlag("AEExpectedQuantity"), 0)
                                        EntryEntity.ActualQuantity = AsInteger(EntryEntity.GetFlag("AEActualQuantity"), 0)
                                        EntryEntity.Location = CType(AsObject(EntryEntity.GetFlag("AELocation")), LocationEntity)
                                        EntryEntity.ExpectedItemQuantity = AsInteger(EntryEntity.GetFlag("AEExpectedItemQuantity"), 0)
                                        EntryEntity.ActualItemQuantity = AsInteger(EntryEntity.GetFlag("AEActualItemQuantity"), 0)
                                        EntryEntity.Remarks = AsString(EntryEntity.GetFlag("AERemarks"))
                                        EntryEntity.Configuration = CType(AsObject(EntryEntity.GetFlag("AEConfiguration")), ConfigurationEntity)
                                        EntryEntity.ExpectedArrivalDate = AsDate(EntryEntity.GetFlag("AEExpectedArrivalDate"))
                                    Else
                                        ' An entry that was not in the snapshot was added during
                                        ' the edit and is dropped from its item.
                                        ItemEntity.UnPostedEntries.Remove(EntryEntity)
                                    End If
                                    CollectionIndex -= 1
                                End While
                            End If
                        Next
                    End If

                    ' Snapshot items that were removed during the edit are added back to the
                    ' order. The entry pass is then repeated for every original item, now
                    ' including ConditionType.
                    For Each ItemEntity In Me._OriginalItems
                        If Not WorkOrder.UnPostedWorkOrderItems.Contains(ItemEntity) Then
                            WorkOrder.UnPostedWorkOrderItems.Add(ItemEntity)
                        End If
                        CollectionIndex = ItemEntity.UnPostedEntries.Count - 1

                        'Iterate through item collection
                        While CollectionIndex >= 0
                            EntryEntity = ItemEntity.UnPostedEntries(CollectionIndex)
                            If OriginalEntries.Contains(EntryEntity) Then

                                EntryEntity = CType(OriginalEntries(OriginalEntries.IndexOf(EntryEntity)), WorkOrderEntryEntity)
                                EntryEntity.MasterCarton = CType(AsObject(EntryEntity.GetFlag("AEMasterCarton")), RatioEntity)
                                EntryEntity.ExpectedQuantity = AsInteger(EntryEntity.GetFlag("AEExpectedQuantity"), 0)
                                EntryEntity.ActualQuantity = AsInteger(EntryEntity.GetFlag("AEActualQuantity"), 0)
                                EntryEntity.Location = CType(AsObject(EntryEntity.GetFlag("AELocation")), LocationEntity)
                                EntryEntity.ExpectedItemQuantity = AsInteger(EntryEntity.GetFlag("AEExpectedItemQuantity"), 0)
                                EntryEntity.ActualItemQuantity = AsInteger(EntryEntity.GetFlag("AEActualItemQuantity"), 0)
                                EntryEntity.Remarks = AsString(EntryEntity.GetFlag("AERemarks"))
                                EntryEntity.Configuration = CType(AsObject(EntryEntity.GetFlag("AEConfiguration")), ConfigurationEntity)
                                EntryEntity.ExpectedArrivalDate = AsDate(EntryEntity.GetFlag("AEExpectedArrivalDate"))
                                ' ConditionType is assigned the raw flag value with no conversion
                                ' helper, unlike the other fields.
                                EntryEntity.ConditionType = EntryEntity.GetFlag("AEConditionType")

                            Else
                                ItemEntity.UnPostedEntries.Remove(EntryEntity)
                            End If
                            CollectionIndex -= 1
                        End While
                    Next

                    ' Entries that were removed from their item are put back by matching the
                    ' AEParentEntityId flag to an item Id. For example, an entry whose flag holds
                    ' 42 is added to every original item with Id 42, and that item is added to the
                    ' order if it is missing. An entry with no matching item is not re-attached.
                    For Each EntryEntity In Me._OriginalEntries
                        Dim EntryItemId As Integer = AsInteger(EntryEntity.GetFlag("AEParentEntityId"), 0)
                        For Each ItemEntity In Me._OriginalItems
                            If ItemEntity.Id = EntryItemId Then
                                If Not ItemEntity.UnPostedEntries.Contains(EntryEntity) Then
                                    ItemEntity.UnPostedEntries.Add(EntryEntity)
                                End If
                                If Not WorkOrder.UnPostedWorkOrderItems.Contains(ItemEntity) Then
                                    WorkOrder.UnPostedWorkOrderItems.Add(ItemEntity)
                                End If
                            End If
                        Next
                    Next

                    ' Only the descriptions that LoadIn or LoadOut stored are restored. An In
                    ' order keeps no mailing description, so only shipping and billing are reset
                    ' for it.
                    If WorkOrder.WOType.Id = WORK_ORDER_IN Then
                        WorkOrder.ShippingAttention.Description = AsString(WorkOrder.ShippingAttention.GetFlag("Description"))
                        WorkOrder.BillingAttention.Description = AsString(WorkOrder.BillingAttention.GetFlag("Description"))
                    Else
                        WorkOrder.MailingAttention.Description = AsString(WorkOrder.MailingAttention.GetFlag("Description"))
                        WorkOrder.ShippingAttention.Description = AsString(WorkOrder.ShippingAttention.GetFlag("Description"))
                        WorkOrder.BillingAttention.Description = AsString(WorkOrder.BillingAttention.GetFlag("Description"))
                    End If

                    ' These order-level values come from the flags that LoadCloseData set just
                    ' after resetting the order's flags.
                    WorkOrder.CustomPostDate = AsDate(WorkOrder.GetFlag("CustomPostDate"))
                    WorkOrder.CreationDate = AsDate(WorkOrder.GetFlag("CreationDate"))
                    WorkOrder.NumberOfPallets = AsInteger(WorkOrder.GetFlag("NumberOfPallets"))
                    WorkOrder.CustomBroker = CType(AsObject(WorkOrder.GetFlag("CustomBroker")), ContactEntity)

                    WorkOrder.BillToContact = CType(AsObject(WorkOrder.GetFlag("BillToContact")), ContactEntity)
                    WorkOrder.ShipFromContact = CType(AsObject(WorkOrder.GetFlag("ShipFromContact")), ContactEntity)
                    WorkOrder.ShipToContact = CType(AsObject(WorkOrder.GetFlag("ShipToContact")), ContactEntity)
                End If
            End If
            Return True
        End Function
#End Region

#End Region

#Region "Load Base"
        ''' <summary>
        ''' Shows the controls that both order types share, runs the type-specific setup and then
        ''' takes the snapshot. The setup has to run first so that the attention description flags
        ''' exist when ClosePaneInternal reads them.
        ''' </summary>
        Private Sub LoadInAndOut()
            Dim WorkOrder As WorkOrderEntity = Me._WorkOrder
            Me.LabelOrderNumber.Visible = True
            Me.LabelOwner.Visible = True
            Me.LabelWorkOrderdate.Visible = True
            Me.LabelEnteredBy.Visible = True
            Me.EditBoxOrderNumber.Visible = True
            Me.EditBoxOwner.Visible = True
            Me.EditBoxEnteredBy.Visible = True
            Me.EditBoxRemarks.Visible = True
            Me.EditBoxShipFrom.Visible = True
            Me.EditBoxBillTo.Visible = True

            Me.SetTabs(True)
            Me.UiGroupBoxWorkOrderData.Visible = True
            Me.WorkOrderTypeUiGroupBox.Visible = False
            Me.CalendarComboWorkOrderDate.Visible = True

            ' The completed-date calendar displays the order's CustomPostDate.
            Me.CalendarComboCompletedDate.Value = WorkOrder.CustomPostDate
            Me.UiComboBoxBillTo.Visible = True
            Me.UiComboBoxShipFrom.Visible = True
            If _WorkOrder.WOType.Id = WORK_ORDER_IN Then
                Me.LoadIn()
            Else
                Me.LoadOut()
            End If

            Me.LoadCloseData()
            ' The post date is recorded as a flag so that ClosePaneInternal can restore it when
            ' the edit is cancelled; after the snapshot, whose ResetFlags clears the order's flags.
            WorkOrder.SetFlag("CustomPostDate", WorkOrder.CustomPostDate)
        End Sub
#End Region

#Region "Load Close Data"
        ''' <summary>
        ''' Both snapshot lists are created anew on each call, so a second call discards the earlier
        ''' snapshot instead of adding to it.
        ''' </summary>
        Private Sub LoadCloseData()

            Dim wo As WorkOrderEntity = Me._WorkOrder

            Me._OriginalEntries = New ArrayList
            Me._OriginalItems = New ArrayList

            ' Clearing the flags first means values left from an earlier edit cannot be restored
            ' by mistake.
            wo.ResetFlags()
            wo.SetFlag("CustomPostDate", wo.CustomPostDate)
            wo.SetFlag("CreationDate", wo.CreationDate)
            wo.SetFlag("NumberOfPallets", wo.NumberOfPallets)
            wo.SetFlag("CustomBroker", wo.CustomBroker)
            wo.SetFlag("BillToContact", wo.BillToContact)
            wo.SetFlag("ShipFromContact", wo.ShipFromContact)
            wo.SetFlag("ShipToContact", wo.ShipToContact)

            For Each woItem As WorkOrderItemEntity In wo.UnPostedWorkOrderItems
                ' Item flags are cleared but no item values are stored, so items are restored only
                ' by membership in _OriginalItems and not by field values.
                woItem.ResetFlags()

                For Each woEntry As WorkOrderEntryEntity In woItem.UnPostedEntries
                    ' An entry reached through a second item is skipped. Its flags, including
                    ' AEParentEntityId, therefore come from the first item that holds it.
                    If Not Me._OriginalEntries.Contains(woEntry) Then
                        woEntry.ResetFlags()
                        woEntry.SetFlag("AEExpectedQuantity", woEntry.ExpectedQuantity)
                        woEntry.SetFlag("AEActualQuantity", woEntry.ActualQuantity)
                        woEntry.SetFlag("AELocation", woEntry.Location)
                        woEntry.SetFlag("AEExpectedItemQuantity", woEntry.ExpectedItemQuantity)
                        woEntry.SetFlag("AEActualItemQuantity", woEntry.ActualItemQuantity)
                        woEntry.SetFlag("AERemarks", woEntry.Remarks)
                        woEntry.SetFlag("AEConfiguration", woEntry.Configuration)
                        woEntry.SetFlag("AEMasterCarton", woEntry.MasterCarton)
                        woEntry.SetFlag("AEExpectedArrivalDate", woEntry.ExpectedArrivalDate)
                        ' The parent item Id lets ClosePaneInternal re-attach this entry to the
                        ' right item if the user removed it during the edit.
                        woEntry.SetFlag("AEParentEntityId", woItem.Id)
                        ' AEPreLoaded marks the entry as present when the pane loaded; nothing in
                        ' this code reads it.
                        woEntry.SetFlag("AEPreLoaded", True)
                        woEntry.SetFlag("AEConditionType", woEntry.ConditionType)
                        Me._OriginalEntries.Add(woEntry)
                    End If
                Next


                ' The Contains check keeps each item in the snapshot once, even if the unposted
                ' collection holds it more than once.
                If Not Me._OriginalItems.Contains(woItem) Then
                    Me._OriginalItems.Add(woItem)
                End If
            Next
        End Sub
#End Region

#Region "Load In/Out"


#Region "Load In"
        ''' <summary>
        ''' Sets up an incoming order: it selects the "WorkOrderItems" grid layout, hides the
        ''' ship-to panel and moves the remaining panels up into its place.
        ''' </summary>
        Private Sub LoadIn()
            Dim WorkOrder As WorkOrderEntity = Me._WorkOrder
            Dim SourceLayout As GridEXLayout = Me.DataGridWorkOrderItems.Layouts("WorkOrderItems")
            SourceLayout.IsCurrentLayout = True
            Me.ShipToPanel.Visible = False
            ' Order matters here: the billing panel takes the ship-from panel's old location
            ' before the ship-from panel moves into the ship-to slot. Swapping the two lines would
            ' put both panels at the ship-to location.
            Me.BillingInfoPanel.Location = Me.ShippFromPanel.Location
            Me.ShippFromPanel.Location = Me.ShipToPanel.Location
            Dim strDescription As String = String.Empty

            strDescription = WorkOrder.ShippingAttention.Description
            Me.AttentionShippedFromEditBox.Text = strDescription
            ' The description shown is also stored as a flag so that ClosePaneInternal can put it
            ' back if the edit is cancelled.
            WorkOrder.ShippingAttention.SetFlag("Description", strDescription)

            strDescription = WorkOrder.BillingAttention.Description
            Me.AttentionBillingInfoEditBox.Text = strDescription
            Me.AttentionBillingInfoEditBox.Text = WorkOrder.BillingAttention.Description
            WorkOrder.BillingAttention.SetFlag("Description", strDescription)

        End Sub
#End Region

#Region "Load Out"

        ''' <summary>
        ''' Sets up an outgoing order with the "WorkOrderItemsOut" layout and snapshots three
        ''' attention descriptions. The mailing attention is the one shown in the ship-to box.
        ''' </summary>
        Private Sub LoadOut()
            Dim SourceLayout As GridEXLayout = Me.DataGridWorkOrderItems.Layouts("WorkOrderItemsOut")
            SourceLayout.IsCurrentLayout = True

            Dim WorkOrder As WorkOrderEntity = Me._WorkOrder
            Dim strDescription As String = String.Empty

            ' Each description is both shown in its edit box and stored as a "Description" flag
            ' for rollback.
            strDescription = WorkOrder.ShippingAttention.Description
            Me.AttentionShippedFromEditBox.Text = strDescription
            WorkOrder.ShippingAttention.SetFlag("Description", strDescription)

            strDescription = WorkOrder.MailingAttention.Description
            Me.AttentionShipToEditBox.Text = strDescription
            WorkOrder.MailingAttention.SetFlag("Description", strDescription)

            strDescription = WorkOrder.BillingAttention.Description
            Me.AttentionBillingInfoEditBox.Text = strDescription
            WorkOrder.BillingAttention.SetFlag("Description", strDescription)
        End Sub
#End Region

#End Region

#Region "Posting"

#Region "Do Post"

        ''' <summary>
        ''' Posts in stages: basic checks, then blocking discrepancies, then warnings with a Yes/No
        ''' confirmation. Each stage stops the post when it finds a problem.
        ''' </summary>
        Private Sub DoPost()
            Dim Owner As OwnerEntity = AppUser.CurrentOwner
            Dim ErrorList As New ArrayList
            Dim wo As WorkOrderEntity = Me._WorkOrder

            ' The basic checks are all gathered first, so the user sees every problem in one
            ' message.
            If IsEmpty(wo.WOType) Then
                ErrorList.Add("The type of the work order must be specified.")
            End If

            If wo.UnPostedWorkOrderItems.Count = 0 Then
                ErrorList.Add("The work order must contain at least one item.")
            End If

            If Owner.Warehouses.Count = 0 Then
                ErrorList.Add("No storage locations have been associated with this account. Please add at least one storage location to the account.")
            End If

            ' Each open item edit pane on the edit stack adds its own message, so two open panes
            ' produce the same line twice.
            If Broadcaster.EditStack.Count > 0 Then
                For Each obj As Object In Broadcaster.EditStack.ToArray
                    If TypeOf obj Is WorkOrderInItemsAddEditPane Or TypeOf obj Is WorkOrderOutItemsAddEditPane Then
                        ErrorList.Add("This work order is still being edited in an open window. Please close all windows associated with this work order.")
                    End If
                Next
            End If

            If ErrorList.Count > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Stop, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "The work order cannot be posted", ListToStringArray(ErrorList))
                Return
            End If

            ' Passing False to TestPostWorkOrder gives the blocking discrepancies;
            ' CreateErrorParamArray turns them into the string array the message form shows.
            Dim errors() As String = Me.CreateErrorParamArray(wo.TestPostWorkOrder(False))
            Dim errorCol As GridEXColumn = Me.DataGridWorkOrderItems.Tables(0).Columns(COLUMN_KEY_HasErrors)

            If errors.Length > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Stop, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Post Work Order", "Please correct the following discrepancies", errors)
                ' The grid moves to the first row whose HasErrors column is True. The item bound
                ' to that row is then opened in the items pane for the order's type so the user
                ' can correct it.
                DataGridWorkOrderItems.Find(errorCol, ConditionOperator.Equal, True, -1, 1)
                Dim woi As WorkOrderItemEntity = _WorkOrder.UnPostedWorkOrderItems.FindObject(CType(DataGridWorkOrderItems.GetRow.DataRow, WorkOrderItemEntity))

                If wo.WOType.Id = WORK_ORDER_IN Then
                    Me.OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderInItemsAddEditPane", True, woi, wo.UnPostedWorkOrderItems)
                Else
                    Me.OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderOutItemsAddEditPane", True, woi, wo.UnPostedWorkOrderItems)
                End If
            Else
                ' Passing True gives warnings, which do not block the post but are shown with the
                ' confirmation.
                errors = Me.CreateErrorParamArray(wo.TestPostWorkOrder(True))
                Dim errorList2 As New ArrayList(errors)

                If errorList2.Count > 0 Then
                    ' The heading is added only when there are warnings; two warnings become an
                    ' array of three strings with the heading first.
                    errorList2.Insert(0, "Please review the following warnings before posting this order:")
                End If

                ' The ArrayList, heading included, is copied back into a typed String array for
                ' the message form.
                errors = CType(Array.CreateInstance(GetType(String), errorList2.Count), String())
                errorList2.CopyTo(errors)

                ' When there are no warnings, Nothing is passed instead of an empty array.
                If errors.Length <= 0 Then errors = Nothing

                Select Case MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Post Work Order", "Are you sure you want to perform this action?", errors)
                    Case DialogResult.Yes
                        ' The pane is disabled and the order is kept in _CurrentWorkOrder before
                        ' the report data is gathered and the "PostWorkOrder" task is requested in
                        ' the Executing state.
                        Me.ShouldBeEnabled = False
                        Me.Enabled = False
                        _CurrentWorkOrder = wo
                        Dim reportViewer As New Windows.ReportViewer
                        Me.RetrieveDataForReport(reportViewer)
                        Dim transactionschedule As New TaskBroadcaster(MessageInterpreter.Interperter)
                        Broadcaster.Request(Me, Nothing, "PostWorkOrder", TaskBroadcaster.TaskState.Executing)
                        ' Check if this entity has been modified and processed. Set IsModified back to false so it is not saved again
                        If IsModified Then IsModified = 0

                    Case DialogResult.No
                        ' When the user declines, the first row that still has errors is expanded
                        ' so it can be reviewed.
                        If DataGridWorkOrderItems.Find(errorCol, ConditionOperator.Equal, True, -1, 1) Then
                            DataGridWorkOrderItems.GetRow.Expanded = True
                            DataGridWorkOrderItems.Refresh()
                        End If
                End Select
            End If
        End Sub
#End Region

#Region "Manage Post Collections"

        ''' <summary>
        ''' Moves a work order from the owner's unposted collection to its posted one, and moves
        ''' each item and entry the same way. Membership is tested by Id, but Remove and Add take
        ''' the entity itself. Update is called on each collection after it changes.
        ''' </summary>
        Private Sub ManagePostCollections(ByVal wo As WorkOrderEntity, ByVal owner As OwnerEntity)


            If owner.UnPostedWorkOrders.Contains(wo.Id) Then
                owner.UnPostedWorkOrders.Remove(wo)
                owner.UnPostedWorkOrders.Update()
            End If


            If Not owner.PostedWorkOrders.Contains(wo.Id) Then
                owner.PostedWorkOrders.Add(wo)
                owner.PostedWorkOrders.Update()
            End If

            'Create a new Item in the Unposted and Posted entries Collection then remove the old dto from the UnPostedEntries and then add it to the PostedEntries
            Dim PostedEntry As WorkOrderEntryEntity
            Dim counter As Integer = 0
            Dim counter2 As Integer = 0

            Dim UnpostedItems As WorkOrderItemEntityCollection = wo.UnPostedWorkOrderItems
            Dim PostedItems As WorkOrderItemEntityCollection = wo.PostedWorkOrderItems
            Dim unpostedItem As WorkOrderItemEntity
            ' Both loops run backward because items and entries are removed from the collections
            ' being walked. For example, two items with three entries each end with
            ' UnPostedWorkOrderItems empty, each item's UnPostedEntries empty, and three entries
            ' added to each item's PostedEntries.
            For counter = UnpostedItems.Count - 1 To 0 Step -1

                unpostedItem = UnpostedItems.Item(counter)

                For counter2 = unpostedItem.UnPostedEntries.Count - 1 To 0 Step -1

                    PostedEntry = unpostedItem.UnPostedEntries.Item(counter2)
                    unpostedItem.UnPostedEntries.Remove(PostedEntry)
                    ' The Contains guards stop an entry or item from being added twice if it is
                    ' already in the posted collection.
                    If Not unpostedItem.PostedEntries.Contains(PostedEntry) Then
                        unpostedItem.PostedEntries.Add(PostedEntry)
                    End If
                Next
                unpostedItem.UnPostedEntries.Update()
                UnpostedItems.Remove(unpostedItem)
                If Not PostedItems.Contains(unpostedItem) Then
                    PostedItems.Add(unpostedItem)
                End If
            Next
            UnpostedItems.Update()
            PostedItems.Update()


        End Sub
#End Region

#Region "Switch Post"
        ''' <summary>
        ''' Switches between posting with and without print. Nothing happens when the clicked
        ''' command is already checked; otherwise _PostPrint is inverted and the two checks swap.
        ''' </summary>
        Private Sub SwitchPost(ByVal clickedStr As String)
            Dim foundSubstring As Boolean = False
            'find the substring in the clicked commands
            For Each c As UICommand In MainCommandManager.Commands(COMMAND_Post).Commands
                If c.Checked = 1 And c.Key = clickedStr Then
                    foundSubstring = True
                    Exit For
                End If
            Next
            If Not foundSubstring Then
                'uncheck previous check
                _PostPrint = Not _PostPrint
                ' WithPrint takes NoPrint's current state before NoPrint is inverted, so the two
                ' end up opposite. For example, NoPrint checked and WithPrint unchecked become
                ' WithPrint checked and NoPrint unchecked. This keeps them exclusive only if they
                ' were opposite beforehand.
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_WithPrint).Checked = _
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked = Not _
                MainCommandManager.Commands(COMMAND_Post).Commands(COMMAND_Post_NoPrint).Checked
            End If


        End Sub

#End Region


#End Region

#Region "State Controls"

#Region "Update State Controls"
        Private Sub UpdateStateControls()
            For Each item As WorkOrderItemEntity In Me._WorkOrder.UnPostedWorkOrderItems
                ' HasErrors is cleared only when both the error test and the warning test return
                ' nothing; this loop never sets it. Because of AndAlso, the tests run only for
                ' items that are already flagged.
                If item.HasErrors AndAlso item.TestPostWorkOrderItem(True).Count = 0 AndAlso item.TestPostWorkOrderItem(False).Count = 0 Then item.HasErrors = False
            Next

            ' After the error flags are updated, the reference, shipping reference and item
            ' buttons are reset.
            Me.SetReferenceButtons()
            Me.SetShippingReferenceButtons()
            Me.SetItemButtons()
        End Sub
#End Region

#Region "Open Deliver Options Pane"

        Private Sub OpenDeliverOptionsPane()
            ' The delivery options pane is created under this pane's ParentPane and opened modally
            ' with _DeliveryOptions passed as its argument.
            Dim pane As DeliveryOptionPane = DirectCast(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", Me.ParentPane), DeliveryOptionPane)
            Dim Result As DialogResult = Me.OpenModalPane(pane, GenericPane.ReportViewStatus.JanusReport, Me._DeliveryOptions)
            If Result = DialogResult.OK Then
            End If
        End Sub

#End Region

#End Region

    End Class
End Namespace
