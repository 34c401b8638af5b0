' Event handlers for the transfer order edit pane: they edit the order's shipping references,
' references, services and shipping classes through modal panes, fold and unfold the general-info
' sections, fill display-only grid cells as rows load, and push combo and date choices into the
' order. Most handlers work on the shared _TransferOrder and set IsModified, usually before any
' selection check or confirmation, so a cancelled action still marks the pane dirty. The MouseDown
' handler sets _IsRowSelected, and the row double-click handlers of the item and carrier grids
' read it to decide whether to open an editor. Section heights and the tab page's
' AutoScrollMinSize are changed together so the page keeps scrolling over the right total height.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Tab

Namespace Forms.Panes

	Partial Public Class TransferOrderAddEditPane
		Inherits GenericPane

#Region "Shipping Reference Methods"
		''' <summary>
		''' Asks for confirmation with No as the default button, then takes the selected grid row's
		''' bound entity out of ShippingReferences. Nothing is written back here, unlike class
		''' removal. The buttons are refreshed on every path that passes the selection check.
		''' </summary>
		Private Sub RemoveShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveShippingReferenceButton.Click
			Me.IsModified = True

			' With no current row there is nothing to remove, so the handler shows a notice and
			' leaves before the confirmation dialog.
			If IsEmpty(Me.CarrierInfoDataGrid.GetRow) Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Shipping Reference", "Please select a shipping reference to remove", Nothing)
				Exit Sub
			End If

			Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Shipping Reference", "Are you sure you want to perform this action?", New String() {"This action cannot be undone."})
			If result = DialogResult.Yes Then
				Dim entity As GenericEntity = DirectCast(Me.CarrierInfoDataGrid.GetRow.DataRow, GenericEntity)
				entity = DirectCast(entity, ShippingReferenceEntity)
				If Not IsEmpty(entity) Then
					ShippingReferences.Remove(entity)
				End If
			End If
			Me.SetShippingReferenceButtons()
		End Sub

		''' <summary>
		''' Opens a ReferencePane modally on the selected reference together with the order. OK
		''' saves the reference; any other result reloads it by Id, which drops unsaved edits. Both
		''' paths end with a refetch so the grid shows the stored values.
		''' </summary>
		Private Sub EditReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonEditReference.Click
			Me.IsModified = True

			If IsEmpty(Me.DataGridReferences.GetRow) Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Shipping Reference", "Please select a shipping reference to edit", Nothing)
				Exit Sub
			End If

			' The grid row's DataRow is the ReferenceEntity itself, so the pane edits the same
			' object the grid displays.
			Dim objReference As ReferenceEntity = DirectCast(Me.DataGridReferences.GetRow.DataRow, ReferenceEntity)
			Dim PaneType As String = "Obtavo.Windows.Forms.Panes.ReferencePane"
			Dim ReferencePane As ReferencePane = DirectCast(CreatePane(PaneType, Me.ParentPane), ReferencePane)

			Dim result As DialogResult = Me.OpenModalPane(ReferencePane, New Object() {objReference, Me._TransferOrder})
			If result = DialogResult.OK Then
				objReference.Update()
			Else
				ReferencePane.Reference.Load(ReferencePane.Reference.Id) ' Force a refetch so that other changes made by other users should also take effect.
			End If

			Me.Refetch()

		End Sub

#End Region

		''' <summary>
		''' Builds a service pane and a new ServiceEntity, and reads the service types for the
		''' current manager. The pane is never opened and nothing is added to the order.
		''' </summary>
		Private Sub AddService_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddServiceButton.Click

			Me.IsModified = True
			Dim PaneType As String = "Obtavo.Windows.Forms.Panes.OwnerServicePane"
			Dim collection As ArrayList
			Dim ServicePane As OwnerServicePane = DirectCast(CreatePane(PaneType, Me.ParentPane), OwnerServicePane)
			Dim objservice As New ServiceEntity
			collection = ServiceType.GetServiceTypes(ManagerEntity.CurrentManager)
		End Sub

#Region "Shipping Class Methods"
		''' <summary>
		''' Removal from the order's ShippingClasses is followed by Update and a rebind of the grid,
		''' so the change is stored and shown at once. Cancelling still refetches the grid and
		''' refreshes the buttons.
		''' </summary>
		Private Sub RemoveClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveClassButton.Click
			Me.IsModified = True

			If IsEmpty(Me.ClassesDataGrid.GetRow) Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Class", "Please select a Class to remove.", New String() {})
				Exit Sub
			End If

			Dim result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Class", "Are you sure you want to perform this action?", New String() {"This action cannot be undone."})
			If result = DialogResult.Yes Then
				Dim entity As GenericEntity = DirectCast(Me.ClassesDataGrid.GetRow.DataRow, GenericEntity)
				entity = DirectCast(entity, ShipmentClassEntity)
				If Not IsEmpty(entity) Then
					_TransferOrder.ShippingClasses.Remove(entity)
					_TransferOrder.ShippingClasses.Update()
					ClassesDataGrid.DataSource = _TransferOrder.ShippingClasses
				End If
			End If
			ClassesDataGrid.Refetch()
			Me.SetShippingClassesButtons()
		End Sub

#End Region

		''' <summary>
		''' Guards against both a missing current row and a row with no bound object (for example a
		''' non-record row) before casting DataRow to ServiceEntity. The dialog result is kept but
		''' not acted on.
		''' </summary>
		Private Sub EditService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditServiceButton.Click
			Me.IsModified = True

			If Me.GridServicePrice.GetRow Is Nothing OrElse Me.GridServicePrice.GetRow.DataRow Is Nothing Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Service", "Please select a service to edit", New String() {})
				Exit Sub
			End If
			Dim objService As ServiceEntity = DirectCast(Me.GridServicePrice.GetRow.DataRow, ServiceEntity)
			Dim PaneType As String = "Obtavo.Windows.Forms.Panes.OwnerServicePane"
			Dim ServicePane As GenericPane = GenericPane.CreatePane(PaneType, Me.ParentPane)
			Dim result As DialogResult = Me.OpenModalPane(ServicePane, New Object() {objService})
		End Sub

		''' <summary>
		''' Double-clicking a price row goes through the Edit button, so it follows the same
		''' selection check as a button click.
		''' </summary>
		Private Sub GridServicePrice_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles GridServicePrice.RowDoubleClick
			EditServiceButton.PerformClick()
		End Sub

#Region "Shipping Class Methods"
		''' <summary>
		''' Starts from a new Active class owned by the current owner and hands it, with the order,
		''' to a ShippingClassPane. On OK the pane's class is added only if its Id is not already in
		''' the order and it is no longer new. A class the pane never saved is therefore skipped,
		''' and so is a repeat of one already listed.
		''' </summary>
		Private Sub AddClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddClassButton.Click
			Me.IsModified = True

			'cos class of shipment is still not yet added.
			Dim newClass As New ShipmentClassEntity(AppUser.CurrentOwner)
			newClass.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

			Dim PaneType As String = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
			Dim ShippingClassPane As ShippingClassPane = DirectCast(CreatePane(PaneType, Me.ParentPane), ShippingClassPane)

			Dim result As DialogResult = Me.OpenModalPane(ShippingClassPane, New Object() {newClass, _TransferOrder})
			If result = DialogResult.OK Then
				If Not _TransferOrder.ShippingClasses.Contains(ShippingClassPane.ShippingClass.Id) Then
					If Not ShippingClassPane.ShippingClass.IsNew Then
						_TransferOrder.ShippingClasses.Add(ShippingClassPane.ShippingClass)
					End If
				End If
			End If

			' RowCount is read before the grid is rebound, so it reflects the old rows.
			' SetShippingClassesButtons, called after the rebind, sets the buttons again from the
			' refreshed list.
			Dim isButtonEnabled = (Me.ClassesDataGrid.RowCount <> 0)
			EditClassButton.Enabled = isButtonEnabled
			RemoveClassButton.Enabled = isButtonEnabled

			Me.ClassesDataGrid.DataSource = _TransferOrder.ShippingClasses
			ClassesDataGrid.Refetch()
			Me.SetShippingClassesButtons()
		End Sub

		''' <summary>
		''' The selected class's Id is kept in oldId before the dialog opens, because the pane may
		''' change which class the entity refers to.
		''' </summary>
		Private Sub EditClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClassButton.Click
			Me.IsModified = True

			If IsEmpty(Me.ClassesDataGrid.GetRow) Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Class", "Please select a class to edit", Nothing)
				Exit Sub
			End If

			Dim tmpEntity As ShipmentClassEntity = DirectCast(Me.ClassesDataGrid.GetRow.DataRow, ShipmentClassEntity)
			Dim oldId As Integer = tmpEntity.Id
			Dim PaneType As String = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
			Dim ShippingClassPane As ShippingClassPane = DirectCast(CreatePane(PaneType, Me.ParentPane), ShippingClassPane)

			Dim result As DialogResult = Me.OpenModalPane(ShippingClassPane, New Object() {tmpEntity, _TransferOrder})
			If result = DialogResult.OK Then
				ShippingClassPane.ShippingClass.Update()
				' A different Id after OK means another class was chosen. The old entry is removed
				' by Id, a fresh entity built from the new Id is added, and the order is marked
				' modified so the swap is saved with it.
				If ShippingClassPane.ShippingClass.Id <> oldId Then 'means there is a change in ShippingClass
					_TransferOrder.ShippingClasses.Remove(oldId)
					Dim newClass As New ShipmentClassEntity(ShippingClassPane.ShippingClass.Id)
					_TransferOrder.ShippingClasses.Add(newClass)
					_TransferOrder.MarkModified(True)
				End If
			Else
				' On cancel the pane's class is reloaded from oldId, which discards whatever the
				' dialog changed in memory.
				ShippingClassPane.ShippingClass.Load(oldId)
			End If
			Me.SetShippingClassesButtons()
			ClassesDataGrid.DataSource = _TransferOrder.ShippingClasses

		End Sub


#End Region

#Region "Expand|Collapse General Info"
		''' <summary>
		''' Collapsing shrinks the group box to a 16-pixel strip and lowers the page's scroll height
		''' by the difference. With a scroll height of 1000 and HEIGHT_GENERAL_INFO of 300, it
		''' becomes 1000 - 300 + 16 = 716. The button that was just enabled is brought to the front
		''' so it is the one the user sees.
		''' </summary>
		Private Sub CollapseButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + 16)
			Me.GeneralInfoGroupBox.Height = 16
			Me.CollapseButton1.Enabled = False
			Me.ExpandButton1.Enabled = True
			Me.ExpandButton1.BringToFront()
		End Sub

		''' <summary>
		''' Exact inverse of the collapse: 716 + 300 - 16 gives back 1000. Each pair stays balanced
		''' only while it is entered in alternating order, and the Enabled flags enforce that order.
		''' </summary>
		Private Sub ExpandButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - 16)
			Me.GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO
			Me.ExpandButton1.Enabled = False
			Me.CollapseButton1.Enabled = True
			Me.CollapseButton1.BringToFront()
		End Sub
#End Region

#Region "Expand|Collapse General Info"
		''' <summary>
		''' Same arithmetic as the first section, applied to WOandClassPanel with
		''' HEIGHT_WO_REF_AND_CLASS.
		''' </summary>
		Private Sub CollapseButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_REF_AND_CLASS + 16)
			Me.WOandClassPanel.Height = 16
			Me.CollapseButton2.Enabled = False
			Me.ExpandButton2.Enabled = True
			Me.ExpandButton2.BringToFront()
		End Sub

		Private Sub ExpandButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_REF_AND_CLASS - 16)
			Me.WOandClassPanel.Height = HEIGHT_WO_REF_AND_CLASS
			Me.ExpandButton2.Enabled = False
			Me.CollapseButton2.Enabled = True
			Me.CollapseButton2.BringToFront()
		End Sub
#End Region

#Region "Expand|Collapse General Info"
		''' <summary>
		''' Collapsing this panel also hides the three shipping reference buttons, so none of them
		''' stays visible while the panel is reduced to a 16-pixel strip.
		''' </summary>
		Private Sub CollapseButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton3.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_CARRIER + 16)
			Me.ClassPanel.Height = 16
			Me.CollapseButton3.Enabled = False
			Me.ExpandButton3.Enabled = True
			Me.ExpandButton3.BringToFront()
			Me.AddShippingReferenceButton.Visible = False
			Me.EditShippingReferenceButton.Visible = False
			Me.RemoveShippingReferenceButton.Visible = False
		End Sub

		''' <summary>
		''' Restores the ClassPanel height and scroll height and shows the shipping reference
		''' buttons again.
		''' </summary>
		Private Sub ExpandButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_CARRIER - 16)
			Me.ClassPanel.Height = HEIGHT_WO_CARRIER
			Me.ExpandButton3.Enabled = False
			Me.CollapseButton3.Enabled = True
			Me.CollapseButton3.BringToFront()
			Me.AddShippingReferenceButton.Visible = True
			Me.EditShippingReferenceButton.Visible = True
			Me.RemoveShippingReferenceButton.Visible = True
		End Sub
#End Region

#Region "Expand|Collapse General Info"
		''' <summary>
		''' Same collapse arithmetic, applied to the shipping info group box with
		''' HEIGHT_SHIPPING_INFO.
		''' </summary>
		Private Sub CollapseButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton4.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_SHIPPING_INFO + 16)
			Me.ShippingInfoGroupBox.Height = 16
			Me.CollapseButton4.Enabled = False
			Me.ExpandButton4.Enabled = True
			Me.ExpandButton4.BringToFront()
		End Sub

		Private Sub ExpandButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton4.Click
			GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, _
															GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_SHIPPING_INFO - 16)
			Me.ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO
			Me.ExpandButton4.Enabled = False
			Me.CollapseButton4.Enabled = True
			Me.CollapseButton4.BringToFront()
		End Sub
#End Region

		''' <summary>
		''' Fills the Carrier, Class, ShippingMethod and PaymentMethod display cells with the names
		''' of the related entities. RowIndex is used to index ShippingReferences directly, so it
		''' relies on grid rows being in collection order. Empty relations leave their cell
		''' untouched.
		''' </summary>
		Private Sub CarrierInfoDataGrid_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
				If Not IsEmpty(Me.ShippingReferences(e.Row.RowIndex).Carrier) Then
					e.Row.Cells("Carrier").Value = Me.ShippingReferences(e.Row.RowIndex).Carrier.Name
				End If
				If Not IsEmpty(Me.ShippingReferences(e.Row.RowIndex).ShipmentClass) Then
					e.Row.Cells("Class").Value = Me.ShippingReferences(e.Row.RowIndex).ShipmentClass.Name
				End If
				If Not IsEmpty(Me.ShippingReferences(e.Row.RowIndex).ShippingMethod) Then
					e.Row.Cells("ShippingMethod").Value = Me.ShippingReferences(e.Row.RowIndex).ShippingMethod.Name
				End If
				If Not IsEmpty(Me.ShippingReferences(e.Row.RowIndex).PaymentMethod) Then
					e.Row.Cells("PaymentMethod").Value = Me.ShippingReferences(e.Row.RowIndex).PaymentMethod.Name
				End If

			End If
		End Sub

		''' <summary>
		''' Numbers rows from 1 (RowIndex 0 shows Entry # 1) and shows the reference type's name.
		''' The reference is read from _TransferOrder.References by the same row index.
		''' </summary>
		Private Sub DataGridReferences_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
				e.Row.Cells("Entry #").Value = e.Row.RowIndex + 1
				e.Row.Cells("ReferenceType").Value = Me._TransferOrder.References(e.Row.RowIndex).ReferenceType.Name
			End If
		End Sub

		Private Sub DataGridPricesList_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs)
		End Sub

		''' <summary>
		''' Computes the price after the percentage discount from the second and third cells. A
		''' value of 200 with 15 gives 200 - (200 * 15 / 100) = 170. The arithmetic runs late-bound
		''' on the cells' Object values and is converted to Decimal only at the end.
		''' </summary>
		Private Sub DataGridPricesList_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridServicePrice.LoadingRow
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then

				Dim discountAmount As Decimal = CDec(e.Row.Cells(1).Value - ((e.Row.Cells(1).Value * e.Row.Cells(2).Value) / 100))
				e.Row.Cells("PriceAfterDiscount").Value = discountAmount

			End If
		End Sub

		''' <summary>
		''' Re-checks items flagged with errors each time their row loads. When
		''' TestPostWorkOrderItem(False) returns no problems, the flag is cleared, so an item fixed
		''' elsewhere stops showing as faulty on its next redraw.
		''' </summary>
		Private Sub DataGridWorkOrderItems_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridWorkOrderItems.LoadingRow
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
				If TypeOf e.Row.DataRow Is WorkOrderItemEntity Then
					Dim workOrderItem As WorkOrderItemEntity = DirectCast(e.Row.DataRow, WorkOrderItemEntity)
					If workOrderItem.HasErrors Then
						If workOrderItem.TestPostWorkOrderItem(False).Count = 0 Then
							workOrderItem.HasErrors = False
						End If
					End If
				End If
			End If
		End Sub

		''' <summary>
		''' Shared by the item grid and the carrier grid, so the sender is cast to DataGrid to reach
		''' whichever grid was clicked. Only a left double-click on a record row lower than 24
		''' pixels sets _IsRowSelected, which the row double-click handlers below require.
		''' </summary>
		Private Sub CarrierInfoDataGrid_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridWorkOrderItems.MouseDown, CarrierInfoDataGrid.MouseDown
			If e.Button = System.Windows.Forms.MouseButtons.Left Then
				If DirectCast(sender, DataGrid).GetRow Is Nothing Then
					Exit Sub
				End If

				If DirectCast(sender, DataGrid).GetRow.RowType <> RowType.Record Then
					Exit Sub
				End If

				'Condition Added bot to edit if row is selected but outside the row
				If e.Clicks = 2 And e.Y > 24 Then
					_IsRowSelected = True
				End If
			End If
		End Sub

		''' <summary>
		''' Opens the item editor through its button only when the preceding MouseDown accepted the
		''' click.
		''' </summary>
		Private Sub DataGridWorkOrderItems_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridWorkOrderItems.RowDoubleClick
			If _IsRowSelected Then
				EditItemButton.PerformClick()
			End If
		End Sub

		''' <summary>
		''' Same gate as the item grid, but edits the shipping reference directly instead of
		''' pressing a button.
		''' </summary>
		Private Sub CarrierInfoDataGrid_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles CarrierInfoDataGrid.RowDoubleClick
			If _IsRowSelected Then
				Me.EditShippingReference()
			End If
		End Sub

		Private Sub DataGridReferences_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridReferences.RowDoubleClick
			Me.UiButtonEditReference.PerformClick()
		End Sub

		''' <summary>
		''' Like the loader above but without the Class column. The collection is read once into a
		''' local and indexed by RowIndex, which again assumes grid order matches collection order.
		''' </summary>
		Private Sub DataGridShippingReferences_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles CarrierInfoDataGrid.LoadingRow
			Dim refEntity As ShippingReferenceEntityCollection = Me.ShippingReferences
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
				If Not IsEmpty(refEntity(e.Row.RowIndex).Carrier) Then
					e.Row.Cells("Carrier").Value = refEntity(e.Row.RowIndex).Carrier.Name
				End If

				If Not IsEmpty(refEntity(e.Row.RowIndex).ShippingMethod) Then
					e.Row.Cells("ShippingMethod").Value = refEntity(e.Row.RowIndex).ShippingMethod.Name
				End If

				If Not IsEmpty(refEntity(e.Row.RowIndex).PaymentMethod) Then
					e.Row.Cells("PaymentMethod").Value = refEntity(e.Row.RowIndex).PaymentMethod.Name
				End If

			End If
		End Sub


		''' <summary>
		''' Opens the editor only when the pane's ShippingClasses list has entries.
		''' </summary>
		Private Sub ClassesDataGrid_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ClassesDataGrid.RowDoubleClick
			If Me.ShippingClasses.Count > 0 Then
				Me.EditClassButton.PerformClick()
			End If
		End Sub

		''' <summary>
		''' Shows the real identity's initials for each carrier contact, matching combo rows to the
		''' current owner's CarriersContacts by position.
		''' </summary>
		Private Sub OnComboLoadingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
			If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
				e.Row.Cells("Initials").Value = AppUser.CurrentOwner.CarriersContacts.Item(e.Row.RowIndex).RealIdentity.InitialsName
			End If
		End Sub

		''' <summary>
		''' The combo's SelectedItem becomes the order's ship-to contact, while its Value is read as
		''' an IdentityEntity whose shipping address fills the text box.
		''' </summary>
		Private Sub UiComboBoxShipTo_SelectedValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipTo.ValueSelected
			Me.IsModified = True
			Me._TransferOrder.ShipToContact = DirectCast(Me.UiComboBoxShipTo.SelectedItem, ContactEntity)
			Dim identity As IdentityEntity = DirectCast(Me.UiComboBoxShipTo.Value, IdentityEntity)
			EditBoxShipTo.Text = SetAddressString(identity.ShippingAddress)
		End Sub

		''' <summary>
		''' Same pattern as ship-to, but the address shown is the identity's billing address.
		''' </summary>
		Private Sub UiComboBoxBillTo_SelectedValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxBillTo.ValueSelected
			Me.IsModified = True
			Me._TransferOrder.BillToContact = DirectCast(Me.UiComboBoxBillTo.SelectedItem, ContactEntity)
			Dim identity As IdentityEntity = DirectCast(Me.UiComboBoxBillTo.Value, IdentityEntity)
			EditBoxBillTo.Text = SetAddressString(identity.BillingAddress)
		End Sub

		''' <summary>
		''' Uses the shipping address, as the ship-to handler does.
		''' </summary>
		Private Sub UiComboBoxShipFrom_SelectedValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipFrom.ValueSelected
			Me.IsModified = True
			Me._TransferOrder.ShipFromContact = DirectCast(Me.UiComboBoxShipFrom.SelectedItem, ContactEntity)
			Dim identity As IdentityEntity = DirectCast(Me.UiComboBoxShipFrom.Value, IdentityEntity)
			EditBoxShipFrom.Text = SetAddressString(identity.ShippingAddress)
		End Sub

		''' <summary>
		''' Each calendar change is copied straight into the order's CustomPostDate.
		''' </summary>
		Private Sub CalendarComboCompletedDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalendarComboCompletedDate.ValueChanged
			Me._TransferOrder.CustomPostDate = Me.CalendarComboCompletedDate.Value
		End Sub

		''' <summary>
		''' Runs when a report viewer closes. The viewer is the first element of the Object array
		''' stored at index 3 of the async call's state. The handler removes itself from that
		''' viewer's Closed event, so it fires once for each time it was attached. When _PostPrint
		''' is set, it confirms the posting and closes the pane with _CurrentWorkOrder.
		''' </summary>
		Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)

			Dim dostuffresult() As Object = DirectCast(_IAsyncResult.AsyncState(3), Object())
			Dim rv As ReportViewer = DirectCast(dostuffresult(0), ReportViewer)
			RemoveHandler rv.Closed, AddressOf ReportResultView
			If _PostPrint Then
				MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Post Transfer Order", "The transfer order was posted  successfully", New String() {})
				Me.ClosePane(_CurrentWorkOrder)
			End If

		End Sub

	End Class

End Namespace
