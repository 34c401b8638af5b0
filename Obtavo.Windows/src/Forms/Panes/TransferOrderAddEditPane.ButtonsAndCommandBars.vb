' Handles the command bars, tab switching and buttons of a pane that adds or edits the transfer
' order held in _TransferOrder. Command clicks are dispatched on the command key, and many actions
' depend on which tab of UiTabGeneral is selected, matched by tab name or page index. The item,
' reference and shipping-reference buttons open a sub pane or a modal pane on a new or selected
' entity, mark the pane modified, then refresh the grid. Each of them then calls its Set...Buttons
' helper, so that button enablement follows the size of the matching collection. CreateAttentions
' builds four attention records from the order's contacts and the attention edit boxes, then saves
' each one with Update.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.GridEX
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls

Namespace Forms.Panes

    Partial Public Class TransferOrderAddEditPane
        Inherits GenericPane

#Region "Methods"

        ''' <summary>
        ''' Adds a format condition that shows a row in bold red when its COLUMN_KEY_HasErrors cell
        ''' equals True. The table must contain a column with that key. Each call appends a new
        ''' condition to the table's FormatConditions rather than replacing an existing one.
        ''' </summary>
        Private Sub SetErrorCondition(ByVal table As GridEXTable)
            Dim col As GridEXColumn = table.Columns(COLUMN_KEY_HasErrors)
            Dim fc As New GridEXFormatCondition(col, ConditionOperator.Equal, True)
            fc.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            fc.FormatStyle.ForeColor = Color.Red
            table.FormatConditions.Add(fc)
        End Sub

        ''' <summary>
        ''' Returns -1 for an empty entity without touching the collection. Otherwise the position
        ''' is looked up by the entity's Id rather than by object reference.
        ''' </summary>
        Private Function GetIndexOf(ByVal collection As GenericCollection, ByVal entity As GenericEntity) As Integer
            If Basic.IsEmpty(entity) Then Return -1
            Return collection.IndexOf(entity.Id)
        End Function
        ''' <summary>
        ''' Opens ShippingReferencePane modally on the shipping reference in the selected
        ''' CarrierInfoDataGrid row. On OK, the pane's data is refetched. On any other result, the
        ''' entity is reloaded from its Id so that the edits made in the dialog do not remain on the
        ''' bound object.
        ''' </summary>
        Private Sub EditShippingReference()

            ' Assumes that a row is selected and that the rows of CarrierInfoDataGrid are bound to
            ' ShippingReferenceEntity objects. EditShippingReference_Click checks for an empty row
            ' before calling this method.
            Dim ShippingReference As ShippingReferenceEntity = CType(CarrierInfoDataGrid.GetRow().DataRow, ShippingReferenceEntity)
            Dim carrier As ContactEntity
            Dim PaneName As String = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"

            Dim ShippingReferencePane As ShippingReferencePane = CType( _
                GenericPane.CreatePane(PaneName, ParentPane), ShippingReferencePane)
            Dim Result As DialogResult = OpenModalPane(ShippingReferencePane, ShippingReference, _TransferOrder)

            If Result = DialogResult.OK Then

                Refetch()

            Else

                ' The carrier's Id is captured before Load and reattached afterwards as a new
                ' ContactEntity. After reloading, the reference therefore still points to the same
                ' carrier, or to Nothing if it had none.
                carrier = Nothing
                If Not IsNull(ShippingReference.Carrier) Then
                    carrier = New ContactEntity(ShippingReference.Carrier.Id)
                End If
                ShippingReference.Load(ShippingReference.Id)
                ShippingReference.Carrier = carrier

            End If

        End Sub
        Private Function SetAddressString(ByVal address As Obtavo.BusinessLogic.AddressEntity) As String
            Return address.GetCompleteAddress()
        End Function

        ''' <summary>
        ''' Shows or hides the general tab control and the reference and shipping info page
        ''' together. The pricing page's tab is hidden whatever the value of enable is.
        ''' </summary>
        Private Sub SetTabs(ByVal enable As Boolean)
            UiTabGeneral.Visible = enable
            UiTabPageReferenceAndShippingInfo.Visible = enable
            UiTabPagePricing.TabVisible = False
        End Sub

        ''' <summary>
        ''' Remove and Edit are enabled only while ShippingClasses holds at least one entry. The add
        ''' button is not touched here.
        ''' </summary>
        Private Sub SetShippingClassesButtons()
            RemoveClassButton.Enabled = ShippingClasses.Count > 0
            EditClassButton.Enabled = ShippingClasses.Count > 0
        End Sub

        ''' <summary>
        ''' Enables editing and deleting only while the order has at least one reference. For
        ''' example, after the last reference is removed, both buttons turn off.
        ''' </summary>
        Private Sub SetReferenceButtons()
            If _TransferOrder.References.Count <> 0 Then
                UiButtonEditReference.Enabled = True
                UiButtonDeleteReference.Enabled = True
            Else
                UiButtonEditReference.Enabled = False
                UiButtonDeleteReference.Enabled = False
            End If
        End Sub
        ''' <summary>
        ''' Add is enabled only when there are no unposted items, and Remove and Edit only when
        ''' there are some. For example, a count of 0 gives Add on and Remove/Edit off, and a count
        ''' of 1 gives the reverse. As a result, this pane can hold at most one unposted item before
        ''' Add is turned off.
        ''' </summary>
        Private Sub SetItemButtons()
            If _TransferOrder.UnPostedTransferOrderItems.Count = 0 Then
                RemoveItemButton.Enabled = False
                EditItemButton.Enabled = False
                AddItemButton.Enabled = True
            Else
                RemoveItemButton.Enabled = True
                EditItemButton.Enabled = True
                AddItemButton.Enabled = False
            End If
        End Sub
        ''' <summary>
        ''' Enabled only while ShippingReferences is non-empty. It is called after each add so that
        ''' a first entry turns the buttons on.
        ''' </summary>
        Private Sub SetShippingReferenceButtons()
            RemoveShippingReferenceButton.Enabled = ShippingReferences.Count > 0
            EditShippingReferenceButton.Enabled = ShippingReferences.Count > 0
        End Sub

        ''' <summary>
        ''' Flattens an ArrayList of ArrayLists of strings into one array, keeping the outer order
        ''' and then the inner order. For example, {{"a","b"},{"c"}} gives a total of 3 and the
        ''' result ["a","b","c"]. Every outer element must be an ArrayList and every inner element a
        ''' String, or the CType calls throw.
        ''' </summary>
        Private Function CreateErrorParamArray(ByVal errorArray As ArrayList) As String()
            Dim total As Integer = 0
            For Each item As Object In errorArray
                total += (CType(item, ArrayList)).Count
            Next
            ' The upper bound is total - 1. When there are no strings, this declares a zero-length
            ' array, so an empty input returns an empty array rather than Nothing.
            Dim [paramArray](total - 1) As String
            If errorArray.Count > 0 Then
                Dim index As Integer = 0
                Dim list As ArrayList
                For Each item As Object In errorArray
                    list = CType(item, ArrayList)
                    For Each errorString As Object In list
                        [paramArray](index) = CType(errorString, String)
                        index += 1
                    Next
                Next
            End If
            Return [paramArray]
        End Function

        ''' <summary>
        ''' Creates four new attention entities on every call and saves each one with Update. The
        ''' ship-from contact supplies the identity for both the shipping and the contact attention.
        ''' The ship-to contact supplies the mailing attention and the bill-to contact the billing
        ''' attention. An empty contact leaves that IdentityId unset.
        ''' </summary>
        Private Function CreateAttentions() As Boolean
            _ShippingAttention = New AddressAttentionEntity
            _MailingAttention = New AddressAttentionEntity
            _BillingAttention = New AddressAttentionEntity
            _ContactAttention = New AddressAttentionEntity

            _ShippingAttention.Name = "ShippingAttention"
            _MailingAttention.Name = "MailingAttention"
            _BillingAttention.Name = "BillingAttention"
            _ContactAttention.Name = "ContactAttention"

            If Not IsEmpty(_TransferOrder.ShipFromContact) Then
                _ShippingAttention.IdentityId = _TransferOrder.ShipFromContact.RealIdentity.Id
                _ContactAttention.IdentityId = _TransferOrder.ShipFromContact.RealIdentity.Id
            End If

            If Not IsEmpty(_TransferOrder.ShipToContact) Then
                _MailingAttention.IdentityId = _TransferOrder.ShipToContact.RealIdentity.Id
            End If

            If Not IsEmpty(_TransferOrder.BillToContact) Then
                _BillingAttention.IdentityId = _TransferOrder.BillToContact.RealIdentity.Id
            End If

            ' Only three of the four attentions take a description from an edit box. The contact
            ' attention is saved with its name and identity alone.
            _ShippingAttention.Description = AttentionShippedFromEditBox.Text
            _MailingAttention.Description = AttentionShipToEditBox.Text
            _BillingAttention.Description = AttentionBillingInfoEditBox.Text

            _ShippingAttention.Update()
            _MailingAttention.Update()
            _BillingAttention.Update()
            _ContactAttention.Update()
            Return True
        End Function

#End Region

#Region "CommandBar Releted Code"

        ''' <summary>
        ''' Dispatches the clicks of the main command bar by command key. Keys that match no case
        ''' are ignored.
        ''' </summary>
        Private Sub TransferOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles TransferOrderCommandBar.CommandClick
            Select Case e.Command.Key

                ' The view pane is opened and this pane closed only when SaveData reports success.
                ' On failure the pane stays open with its edits.
                Case COMMAND_Save_and_Close
                    If SaveData() Then
                        OpenPane("Obtavo.Windows.Forms.Panes.TransferOrderViewPane", Nothing, Nothing, False, _TransferOrder)
                        ClosePane()
                    End If

                Case COMMAND_Clear

                Case COMMAND_Close
                    ClosePane(_TransferOrder, True)

                ' The plain post command runs DoPost. The two variants pass their own key to
                ' SwitchPost, which chooses between posting with and without printing.
                Case COMMAND_Post
                    DoPost()
                Case COMMAND_Post_NoPrint
                    SwitchPost(COMMAND_Post_NoPrint)
                Case COMMAND_Post_WithPrint
                    SwitchPost(COMMAND_Post_WithPrint)

                ' What gets printed depends on the selected tab's name. Tabs not listed here print
                ' nothing.
                Case COMMAND_PrintGrid
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            PrintGrid(DataGridWorkOrderItems, "Transfer Order Items")
                        Case "UiTabPagePricing"
                            PrintGrid(GridServicePrice, "Services")
                        Case Else

                    End Select

                ' These cases match literal command keys, so the strings must equal the keys given
                ' to the commands exactly. Both print only while the general info tab is selected.
                Case "CommandPreintWOReference"
                    Select Case UiTabGeneral.SelectedTab.Name

                        Case "UiTabPageGeneralInfo"
                            PrintGrid(DataGridReferences, "Transfer Order References")
                        Case Else

                    End Select
                Case "CommandPrintSipingReference"
                    Select Case UiTabGeneral.SelectedTab.Name

                        Case "UiTabPageGeneralInfo"
                            PrintGrid(CarrierInfoDataGrid, "Shipping References")
                        Case Else

                    End Select

                Case COMMAND_Refresh
                    PerformManualRefresh()

                Case COMMAND_Print

                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()

            End Select
        End Sub

        ''' <summary>
        ''' Switches by page index, so the behaviour depends on the order of the tab pages. Index 0
        ''' shows all four reference commands. Index 1 hides all of them. Index 2 shows only
        ''' CommandShippingReference. Any other index leaves visibility and focus unchanged.
        ''' </summary>
        Private Sub UiTabGeneral_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabGeneral.SelectedTabChanged

            Select Case e.Page.Index
                Case 0
                    CalendarComboCompletedDate.Focus()
                    CommandPreintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintSipingReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                Case 1
                    AddItemButton.Focus()
                    CommandPreintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintSipingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                Case 2
                    AddServiceButton.Focus()
                    CommandPreintWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintSipingReference.Visible = Janus.Windows.UI.InheritableBoolean.False
                    CommandShippingReference.Visible = Janus.Windows.UI.InheritableBoolean.True
                    CommandWOReference.Visible = Janus.Windows.UI.InheritableBoolean.False
            End Select

        End Sub

        ''' <summary>
        ''' Toggles the group-by box or collapses and expands records on the grid of the selected
        ''' tab. Only the items and pricing tabs respond to collapse and expand.
        ''' </summary>
        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Select Case e.Command.Key
                Case COMMAND_GroupBy
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.GroupByBoxVisible = Not DataGridWorkOrderItems.GroupByBoxVisible
                        Case "UiTabPagePricing"
                            GridServicePrice.GroupByBoxVisible = Not GridServicePrice.GroupByBoxVisible
                        Case Else
                    End Select
                ' The reference and shipping reference grids live on the general info tab, so
                ' their grouping toggles act only while that tab is selected.
                Case "CommandWOReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageGeneralInfo"
                            DataGridReferences.GroupByBoxVisible = Not DataGridReferences.GroupByBoxVisible
                        Case Else
                    End Select
                Case "CommandShippingReference"
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageGeneralInfo"
                            CarrierInfoDataGrid.GroupByBoxVisible = Not CarrierInfoDataGrid.GroupByBoxVisible

                    End Select

                Case COMMAND_Collapse_All
                    Select Case UiTabGeneral.SelectedTab.Name

                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.CollapseRecords()
                        Case "UiTabPagePricing"
                            GridServicePrice.CollapseRecords()
                        Case Else
                    End Select
                Case COMMAND_Expand_All
                    Select Case UiTabGeneral.SelectedTab.Name
                        Case "UiTabPageWorkOrdersItem"
                            DataGridWorkOrderItems.ExpandRecords()
                        Case "UiTabPagePricing"
                            GridServicePrice.ExpandRecords()
                        Case Else
                    End Select
            End Select
        End Sub

#End Region

#Region "Button Releted Code"

        ''' <summary>
        ''' Refuses to remove anything while any TransferOrderPane is open on the edit stack.
        ''' Otherwise it confirms with the user and removes the work order item behind the selected
        ''' row from its parent collection, unless that item is among the posted items.
        ''' </summary>
        Private Sub RemoveItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemButton.Click

            Dim pause As Boolean = True
            ' Works on an array copy of the edit stack, so the scan does not iterate the live
            ' stack itself.
            Dim stackItems() As Object = Broadcaster.EditStack.ToArray
            For Each item As Object In stackItems
                If TypeOf (item) Is TransferOrderPane Then
                    pause = False
                End If
            Next
            If pause = True Then
                ' The pane is marked modified before the selection check and the confirmation. It
                ' therefore stays modified even when nothing ends up being removed.
                IsModified = True

                Dim entity As GenericEntity
                If IsEmpty(DataGridWorkOrderItems.GetRow()) OrElse DataGridWorkOrderItems.GetRow().RowIndex = -1 Then
                    MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Transfer Order Item", "Please select a transfer order item to remove")
                    Exit Sub
                End If
                entity = CType(DataGridWorkOrderItems.GetRow.DataRow, GenericEntity)

                Dim result As DialogResult = MessageForm.ShowMessage(ParentForm, _
                        TaskBroadcaster.MessageType.Question, _
                        MessageBoxButtons.YesNo, _
                        MessageBoxDefaultButton.Button2, _
                        MessageBoxDefaultButton.Button2, _
                        False, _
                        0, _
                        "Remove Transfer Order Item", _
                        "Are you sure you want to perform this action?", _
                        "Removing this item from the transfer order will also remove all of the item's entries.", _
                        "This action cannot be undone.")
                If result = DialogResult.Yes Then

                    ' The selected row may be an item or a child row under it. For a child row,
                    ' the item is taken two Parent levels up from the bound entity.
                    Dim item As WorkOrderItemEntity = Nothing
                    If TypeOf (entity) Is WorkOrderItemEntity Then
                        item = CType(entity, WorkOrderItemEntity)
                    Else
                        item = CType(entity.Parent.Parent, WorkOrderItemEntity)
                    End If

                    If Not IsEmpty(item) Then
                        ' An item whose Id is in PostedWorkOrderItems is left in place, and the
                        ' method exits before the grid refresh and button update below.
                        If _TransferOrder.PostedWorkOrderItems.Contains(item.Id) Then
                            MessageForm.ShowMessage(ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.OK, 0, 0, False, 0, _
                                    "Remove Transfer Order", _
                                    "You cannot remove this  item ", _
                                    "This item is a part of an incomplete transfer order")
                            Exit Sub
                        Else
                            For Each entry As WorkOrderEntryEntity In item.Entries
                                If entry.IsPosted = False Then
                                    Continue For
                                End If
                            Next
                            ' Removal goes through the item's own Parent collection by Id, so it
                            ' affects whichever collection the item belongs to.
                            item.Parent.Remove(item.Id)
                            DataGridWorkOrderItems.Refresh()
                        End If
                    End If
                End If
                ' This runs for both a Yes and a No answer, so the grid and the item buttons are
                ' refreshed either way.
                DataGridWorkOrderItems.Refresh()
                SetItemButtons()
            Else
                Dim message As String = "This transfer order is still being edited in an open window. Please close all windows associated with this transfer order."

                MessageForm.ShowMessage(ParentForm, _
                     TaskBroadcaster.MessageType.Error, _
                     MessageBoxButtons.OK, 0, 0, False, 0, _
                     "Post Transfer Order", _
                     "Please correct the following discrepancies", _
                     message)
            End If
        End Sub

        ''' <summary>
        ''' Builds a new transfer-order work order item for the current owner, with the placeholder
        ''' name "Name" and Active status. It then opens TransferOrderPane as a sub pane targeting
        ''' UnPostedTransferOrderItems, so the new item is kept with the unposted items.
        ''' </summary>
        Private Sub AddItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemButton.Click
            IsModified = True

            Dim wo As New WorkOrderItemEntity(AppUser.CurrentOwner, WorkOrderType.GetWorkOrderType(WorkOrderType.WorkOrderTypeIdentifier.TransferOrder))
            wo.Name = "Name"
            wo.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            OpenSubPane("Obtavo.Windows.Forms.Panes.TransferOrderPane", True, wo, _TransferOrder.UnPostedTransferOrderItems, Nothing)

            SetItemButtons()

        End Sub

        ''' <summary>
        ''' Edits the item behind the selected row. Like removal, it rejects an empty row and a row
        ''' with RowIndex -1, such as a group or new-row line.
        ''' </summary>
        Private Sub EditItemButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItemButton.Click
            IsModified = True
            If IsEmpty(DataGridWorkOrderItems.GetRow) OrElse DataGridWorkOrderItems.GetRow().RowIndex = -1 Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Select An Item", "Please select an item to edit", Nothing)
                Exit Sub
            End If

            Dim wo As WorkOrderItemEntity
            If TypeOf DataGridWorkOrderItems.GetRow.DataRow Is WorkOrderItemEntity Then
                wo = CType(DataGridWorkOrderItems.GetRow.DataRow, WorkOrderItemEntity)
            Else
                ' For a child row, the item comes from the parent grid row's DataRow rather than
                ' from the entity's own Parent chain.
                wo = CType(DataGridWorkOrderItems.GetRow.Parent.DataRow, WorkOrderItemEntity)
            End If

            OpenSubPane("Obtavo.Windows.Forms.Panes.TransferOrderPane", True, wo, _TransferOrder.UnPostedTransferOrderItems, Nothing)
            ' The item is flagged as modified once OpenSubPane has been called, whatever the sub
            ' pane did with it.
            wo.MarkModified(True)
        End Sub

        ''' <summary>
        ''' Creates a new active reference for the current owner and edits it in a modal
        ''' ReferencePane.
        ''' </summary>
        Private Sub AddReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAddReference.Click
            IsModified = True

            Dim reference As New ReferenceEntity(AppUser.CurrentOwner)
            reference.Name = "Name"
            reference.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            Dim PaneName As String = "Obtavo.Windows.Forms.Panes.ReferencePane"

            Dim refPane As ReferencePane = CType( _
                GenericPane.CreatePane(PaneName, ParentPane), ReferencePane)
            Dim res As DialogResult = OpenModalPane(refPane, reference, _TransferOrder)

            If res = DialogResult.OK Then
                ' The pane's Reference replaces the local object, since the saved entity may not
                ' be the one passed in. It is added only if its Id is not already in the order's
                ' references, which avoids duplicates.
                reference = refPane.Reference

                If Not _TransferOrder.References.Contains(reference.Id) Then
                    _TransferOrder.References.Add(reference)
                    ' The data source is reassigned only after a new entry is added, so the grid
                    ' shows the updated collection.
                    DataGridReferences.DataSource = _TransferOrder.References
                End If

                Refetch()
            End If

            SetReferenceButtons()
        End Sub

        ''' <summary>
        ''' Asks for confirmation and then removes the selected reference object from the order's
        ''' References. Answering No leaves the collection as it is.
        ''' </summary>
        Private Sub DeleteReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonDeleteReference.Click
            IsModified = True
            If IsEmpty(DataGridReferences.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Reference", "Please select a reference to remove.")
                Exit Sub
            End If

            Dim result As DialogResult = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Reference", "Are you sure you want to perform this action?", "This action cannot be undone.")
            If result = DialogResult.Yes Then

                Dim reference As GenericEntity = CType(DataGridReferences.GetRow().DataRow, GenericEntity)
                reference = CType(reference, ReferenceEntity)
                If Not IsEmpty(reference) Then
                    _TransferOrder.References.Remove(reference)
                End If

            End If

            SetReferenceButtons()
        End Sub

        ''' <summary>
        ''' Creates a new active shipping reference for the current owner and edits it in a modal
        ''' ShippingReferencePane.
        ''' </summary>
        Private Sub AddShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShippingReferenceButton.Click
            IsModified = True

            Dim ShippingReference As New ShippingReferenceEntity(AppUser.CurrentOwner)
            ShippingReference.Name = "ShippingReference"
            ShippingReference.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            Dim PaneName As String = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"

            Dim ShippingReferencePane As ShippingReferencePane = CType( _
                GenericPane.CreatePane(PaneName, ParentPane), ShippingReferencePane)
            Dim Result As DialogResult = OpenModalPane(ShippingReferencePane, ShippingReference, _TransferOrder)

            If Result = DialogResult.OK Then
                ' On OK, the pane's entity is saved with Update before it joins
                ' ShippingReferences. The grid is then rebound and refreshed so that the new row
                ' appears.
                ShippingReference = ShippingReferencePane.ShippingReference
                ShippingReference.Update()
                ShippingReferences.Add(ShippingReference)
                CarrierInfoDataGrid.DataSource = ShippingReferences
                CarrierInfoDataGrid.Refresh()

                Refetch()
            End If

            SetShippingReferenceButtons()
        End Sub

        ''' <summary>
        ''' Only checks that a row exists before handing over to EditShippingReference, which does
        ''' the modal edit and the reload on cancel.
        ''' </summary>
        Private Sub EditShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditShippingReferenceButton.Click
            IsModified = True
            If IsEmpty(CarrierInfoDataGrid.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Shipping Reference", "Please select a shipping reference to edit", Nothing)
                Exit Sub
            End If
            EditShippingReference()
        End Sub
#End Region

    End Class

End Namespace
