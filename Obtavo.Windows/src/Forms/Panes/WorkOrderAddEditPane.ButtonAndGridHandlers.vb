' Handles the button, grid and combo events of the work order add/edit pane. It adds, edits and
' removes the references, shipping references and shipment classes attached to the edited work
' order, picks an inbound or outbound work order type, and collapses or expands sections of the
' general info tab. Add and edit actions build a child pane with GenericPane.CreatePane, open it
' through OpenModalPane with the entity and some context, and act on the result only when the
' dialog returns OK; removals first ask for Yes/No confirmation. The collections on _WorkOrder and
' ShippingReferences are shared state that the grids are rebound or refreshed against after each
' change. MouseDown records _IsRowSelected, which most of the RowDoubleClick handlers check before
' acting, and Option Strict Off lets the price grid do late-bound arithmetic on Object cell
' values.
Option Strict Off 
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class WorkOrderAddEditPane
        Inherits GenericPane

        ''' <summary>
        ''' Removes the current row of DataGridReferences from _WorkOrder.References after
        ''' confirmation; the pane is flagged modified as soon as the button is clicked, before the
        ''' selection check or the answer.
        ''' </summary>
        Private Sub DeleteReference_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonDeleteReference.Click
            Me.IsModified = True

            ' With no current row, only an information message is shown and SetReferenceButtons is
            ' not reached.
            If (Basic.IsEmpty(Me.DataGridReferences.GetRow)) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Reference", "Please select a reference to remove.")
            Else
                Dim result As DialogResult
                ' Button2 (No) is passed as the default, and the extra detail text warns that
                ' removal cannot be undone.
                result = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Reference", "Are you sure you want to perform this action?", "This action cannot be undone.")
                If result = DialogResult.Yes Then
                    Dim refeference As GenericEntity
                    ' The grid row's DataRow is the bound entity object itself, so the same
                    ' instance can be handed to References.Remove.
                    refeference = CType(Me.DataGridReferences.GetRow.DataRow, GenericEntity)
                    refeference = CType(refeference, ReferenceEntity)
                    If Not Basic.IsEmpty(refeference) Then
                        _WorkOrder.References.Remove(refeference)
                        ' Refresh redraws the grid against the same References collection; the
                        ' DataSource is not reassigned here.
                        Me.DataGridReferences.Refresh()
                    End If
                End If
                ' Runs after the confirmation whatever the answer was, so button state is
                ' recomputed even when nothing was removed.
                Me.SetReferenceButtons()
            End If
        End Sub

        ''' <summary>
        ''' Creates a new shipping reference for the current owner, lets the user fill it in a modal
        ''' ShippingReferencePane, and on OK updates it and adds it to ShippingReferences before
        ''' rebinding the grid.
        ''' </summary>
        Private Sub AddShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShippingReferenceButton.Click
            Me.IsModified = True

            Dim shippingReference As New ShippingReferenceEntity(AppUser.CurrentOwner)

            ' Every new shipping reference starts with this fixed Name and an Active system status
            ' before the pane sees it.
            shippingReference.Name = "ShippingReference"
            shippingReference.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            Dim pane As ShippingReferencePane
            Dim paneName As String

            paneName = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"
            ' The pane is created from its fully qualified type name with ParentPane as parent;
            ' CType throws if the created object is not a ShippingReferencePane.
            pane = CType(GenericPane.CreatePane(paneName, ParentPane), ShippingReferencePane)
            ' The work order is passed as context next to the entity being edited; the returned
            ' DialogResult decides whether anything is kept.
            Dim isOk As DialogResult = Me.OpenModalPane(pane, shippingReference, Me._WorkOrder)

            If isOk = DialogResult.OK Then
                ' The entity is read back from the pane rather than relying on the local instance
                ' that was passed in.
                shippingReference = pane.ShippingReference
                ' Update is called on the entity as soon as the dialog returns OK, before it joins
                ' the list.
                shippingReference.Update()

                ' The Contains check keeps the same entity from being listed twice if the pane
                ' hands back an instance already in ShippingReferences.
                If Not ShippingReferences.Contains(shippingReference) Then
                    ShippingReferences.Add(shippingReference)
                End If

                Me.DataGridShippingReferences.DataSource = Me.ShippingReferences
                Me.Refetch()
            End If

            ' Called on both OK and cancel.
            Me.SetShippingReferenceButtons()
        End Sub

        ''' <summary>
        ''' Checks for a current row and then delegates to EditShippingReference, which the shipping
        ''' reference double-click handler also calls.
        ''' </summary>
        Private Sub EditShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditShippingReferenceButton.Click
            Me.IsModified = True

            If Basic.IsEmpty(Me.DataGridShippingReferences.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Shipping Reference", "Please select a shipping reference to edit", Nothing)
            Else
                Me.EditShippingReference()
            End If
        End Sub

        ''' <summary>
        ''' Removes the selected shipping reference from ShippingReferences after confirmation, then
        ''' reassigns DataSource and calls Refetch so the grid reloads its rows from the shortened
        ''' list.
        ''' </summary>
        Private Sub RemoveShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveShippingReferenceButton.Click
            Me.IsModified = True

            If Basic.IsEmpty(Me.DataGridShippingReferences.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Shipping Reference", "Please select a shipping reference to remove", Nothing)
            Else
                Dim result As DialogResult
                result = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Shipping Reference", "Are you sure you want to perform this action?", "This action cannot be undone.")
                If result = DialogResult.Yes Then
                    Dim shippingReference As GenericEntity

                    shippingReference = CType(Me.DataGridShippingReferences.GetRow.DataRow, GenericEntity)
                    shippingReference = CType(shippingReference, ShippingReferenceEntity)
                    If Not Basic.IsEmpty(shippingReference) Then
                        Me.ShippingReferences.Remove(shippingReference)
                        Me.DataGridShippingReferences.DataSource = Me.ShippingReferences
                        Me.DataGridShippingReferences.Refetch()
                    End If
                End If

                Me.SetShippingReferenceButtons()
            End If
        End Sub

        Private Sub EditService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditServiceButton.Click
            Me.IsModified = True

            ' OrElse short-circuits, so DataRow is not read when GetRow is Nothing; either case
            ' produces the information message.
            If GridServicePrice.GetRow Is Nothing OrElse GridServicePrice.GetRow.DataRow Is Nothing Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Service", "Please select a service to edit")
            Else
                Dim service As ServiceEntity = CType(GridServicePrice.GetRow.DataRow, ServiceEntity)
                Dim pane As OwnerServicePane
                Dim paneName As String

                paneName = "Obtavo.Windows.Forms.Panes.OwnerServicePane"
                pane = CType(GenericPane.CreatePane(paneName, ParentPane), OwnerServicePane)
                ' Unlike the other panes here, OwnerServicePane receives the work order type's Id
                ' as context rather than the work order, so WorkOrder.WOType must already be set.
                Dim isOk As DialogResult = Me.OpenModalPane(pane, service, Me.WorkOrder.WOType.Id)
            End If
        End Sub

        ''' <summary>
        ''' Turns the pane into an inbound work order: sets the WorkIn type, switches the item grid
        ''' to the "WorkOrderItems" layout, binds the unposted items, runs LoadInAndOut then LoadIn,
        ''' stamps the current time, enables tabs, hides the type chooser and appends the type name
        ''' to Title (a Title "Work Order" with type Name "In" becomes "Work Order In").
        ''' </summary>
        Private Sub AddWorkOrderInUiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWorkOrderInUiButton.Click
            _WorkOrder.WOType = WorkOrderType.GetWorkOrderType(CInt(WorkOrderType.Type.WorkIn))
            ' The layout is looked up by key; this key and LoadIn versus LoadOut are what separate
            ' the In handler from the Out handler.
            Dim wLayout As GridEXLayout = Me.DataGridWorkOrderItems.Layouts("WorkOrderItems")
            wLayout.IsCurrentLayout = True
            ' The item grid is bound to the unposted items only, so posted items are not listed.
            Me.DataGridWorkOrderItems.DataSource = _WorkOrder.UnPostedWorkOrderItems
            Me.LoadInAndOut()
            LoadIn()

            ' The calendar and CreationDate each read DateTime.Now separately, so the two values
            ' can differ by a few ticks.
            Me.CalendarComboWorkOrderDate.Value = DateTime.Now
            _WorkOrder.CreationDate = DateTime.Now
            Me.SetTabs(True)
            'Remove WorkOrderType
            Me.WorkOrderTypeUiGroupBox.Visible = False
            'Change Title
            Title = Title & " " & _WorkOrder.WOType.Name

            Refresh()
        End Sub

        ''' <summary>
        ''' Outbound counterpart of AddWorkOrderInUiButton_Click, using the WorkOut type, the
        ''' "WorkOrderItemsOut" layout and LoadOut instead of LoadIn; the rest of the sequence is
        ''' the same.
        ''' </summary>
        Private Sub AddWorkOrderOutUiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWorkOrderOutUiButton.Click
            _WorkOrder.WOType = WorkOrderType.GetWorkOrderType(CInt(WorkOrderType.Type.WorkOut))
            Dim wLayout As GridEXLayout = Me.DataGridWorkOrderItems.Layouts("WorkOrderItemsOut")
            wLayout.IsCurrentLayout = True
            Me.DataGridWorkOrderItems.DataSource = _WorkOrder.UnPostedWorkOrderItems
            Me.LoadInAndOut()
            Me.LoadOut()
            Me.CalendarComboWorkOrderDate.Value = DateTime.Now

            _WorkOrder.CreationDate = DateTime.Now
            Me.SetTabs(True)
            'Remove WorkOrderType
            Me.WorkOrderTypeUiGroupBox.Visible = False
            'Change Title
            Title = Title & " " & _WorkOrder.WOType.Name

            Refresh()
        End Sub

        ''' <summary>
        ''' Double-clicking a service row goes through EditServiceButton.PerformClick, so the same
        ''' selection check and pane opening in EditService_Click run.
        ''' </summary>
        Private Sub GridServicePrice_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles GridServicePrice.RowDoubleClick
            Me.EditServiceButton.PerformClick()
        End Sub

        ''' <summary>
        ''' Creates an active shipment class for the current owner and edits it in
        ''' ShippingClassPane; on OK the pane's ShippingClass is added to
        ''' _WorkOrder.ShippingClasses, with no Update call and no duplicate check, unlike shipping
        ''' references.
        ''' </summary>
        Private Sub AddClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddClassButton.Click
            Me.IsModified = True

            Dim pane As ShippingClassPane
            Dim paneName As String

            Dim shipmentClass As New ShipmentClassEntity(AppUser.CurrentOwner)
            shipmentClass.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            paneName = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
            pane = CType(GenericPane.CreatePane(paneName, ParentPane), ShippingClassPane)
            Dim isOk As DialogResult = Me.OpenModalPane(pane, shipmentClass, Me._WorkOrder)

            If isOk = DialogResult.OK Then
                Me._WorkOrder.ShippingClasses.Add(pane.ShippingClass)
            End If

            ' Reached on both OK and cancel; reassigning DataSource rebinds the classes grid to
            ' the work order's collection.
            Me.SetShippingClassesButtons()
            Me.ClassesDataGrid.DataSource = Me._WorkOrder.ShippingClasses
        End Sub

        ''' <summary>
        ''' Edits the selected shipment class in ShippingClassPane, capturing its Id first so a
        ''' change of Id after Update can be detected.
        ''' </summary>
        Private Sub EditClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClassButton.Click
            Me.IsModified = True

            If Basic.IsEmpty(Me.ClassesDataGrid.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Class", "Please select a class to edit", Nothing)
                Exit Sub
            End If

            Dim shippingClass As ShipmentClassEntity = CType(ClassesDataGrid.GetRow.DataRow, ShipmentClassEntity)
            Dim pane As ShippingClassPane
            Dim paneName As String
            Dim classId As Integer = shippingClass.Id

            paneName = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
            pane = CType(GenericPane.CreatePane(paneName, ParentPane), ShippingClassPane)
            Dim isOk As DialogResult = Me.OpenModalPane(pane, shippingClass, Me._WorkOrder)

            If isOk = DialogResult.OK Then
                ' On OK the class is updated; if its Id then differs from the captured one, the
                ' old entry is removed by Id and a new entity built from the new Id takes its
                ' place. For example, a class with Id 12 that comes back as 30 leads to Remove(12)
                ' and Add of ShipmentClassEntity(30), and the work order is marked modified.
                pane.ShippingClass.Update()

                ' If is a new object then Remove and add back again
                If pane.ShippingClass.Id <> classId Then
                    Me._WorkOrder.ShippingClasses.Remove(classId)
                    Dim shipmentClass As New ShipmentClassEntity(pane.ShippingClass.Id)
                    Me._WorkOrder.ShippingClasses.Add(shipmentClass)
                    Me._WorkOrder.MarkModified(True)
                End If
            Else
                ' On cancel, Load is called with the entity's current Id instead of leaving the
                ' object as the pane left it.
                pane.ShippingClass.Load(pane.ShippingClass.Id)
            End If

            Me.SetShippingClassesButtons()
            Me.ClassesDataGrid.DataSource = Me._WorkOrder.ShippingClasses
        End Sub

        ''' <summary>
        ''' Removes the selected shipment class from _WorkOrder.ShippingClasses after confirmation;
        ''' with no selection a warning, not an information message, is shown.
        ''' </summary>
        Private Sub RemoveClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveClassButton.Click
            Me.IsModified = True

            If Basic.IsEmpty(Me.ClassesDataGrid.GetRow) Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Shipment Class", "Please select a Shipping Class to remove", "")
            Else
                Dim result As DialogResult
                result = MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove Shipment Class", "Are you sure you want to perform this action?", "This action cannot be undone.")
                If result = DialogResult.Yes Then
                    Dim shipmentClass As GenericEntity

                    shipmentClass = CType(Me.ClassesDataGrid.GetRow.DataRow, GenericEntity)
                    shipmentClass = CType(shipmentClass, ShipmentClassEntity)
                    If Not Basic.IsEmpty(shipmentClass) Then
                        Me._WorkOrder.ShippingClasses.Remove(shipmentClass)
                    End If
                End If

                Me.SetShippingClassesButtons()
                Me.ClassesDataGrid.DataSource = Me._WorkOrder.ShippingClasses
            End If
        End Sub

        ''' <summary>
        ''' Each collapse/expand pair shrinks a section to HEIGHT_COLLAPSE and lowers the tab page's
        ''' AutoScrollMinSize height by the difference, or restores both. With a 200 section height,
        ''' a 30 collapsed height and a 900 minimum, collapsing gives 730 and expanding returns 900.
        ''' Disabling the clicked button and bringing its partner to the front keeps the adjustment
        ''' from being applied twice in a row.
        ''' </summary>
        Private Sub CollapseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click
            'move everything below up
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + HEIGHT_COLLAPSE)

            'change size of panel
            Me.GeneralInfoGroupBox.Height = HEIGHT_COLLAPSE
            Me.CollapseButton1.Enabled = False
            Me.ExpandButton1.Enabled = True
            Me.ExpandButton1.BringToFront()

        End Sub

        ''' <summary>
        ''' Reverses CollapseButton1_Click by adding back HEIGHT_GENERAL_INFO minus HEIGHT_COLLAPSE
        ''' to the scroll height.
        ''' </summary>
        Private Sub ExpandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click
            'move everything below down
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - HEIGHT_COLLAPSE)

            'change size of panel
            Me.GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO
            Me.ExpandButton1.Enabled = False
            Me.CollapseButton1.Enabled = True
            Me.CollapseButton1.BringToFront()

        End Sub

        ''' <summary>
        ''' Same pattern for WOandClassPanel, using HEIGHT_WO_REF_AND_CLASS as its full height.
        ''' </summary>
        Private Sub CollapseButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click
            'move everything below up
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_REF_AND_CLASS + HEIGHT_COLLAPSE)

            'change size of panel
            Me.WOandClassPanel.Height = HEIGHT_COLLAPSE
            Me.CollapseButton2.Enabled = False
            Me.ExpandButton2.Enabled = True
            Me.ExpandButton2.BringToFront()

        End Sub

        ''' <summary>
        ''' Reverses CollapseButton2_Click for WOandClassPanel.
        ''' </summary>
        Private Sub ExpandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
            'move everything below down
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_REF_AND_CLASS - HEIGHT_COLLAPSE)

            'change size of panel
            Me.WOandClassPanel.Height = HEIGHT_WO_REF_AND_CLASS
            Me.ExpandButton2.Enabled = False
            Me.CollapseButton2.Enabled = True
            Me.CollapseButton2.BringToFront()

        End Sub

        ''' <summary>
        ''' Same pattern for ClassPanel with HEIGHT_WO_CARRIER; it also hides the three shipping
        ''' reference buttons, which ExpandButton3_Click shows again.
        ''' </summary>
        Private Sub CollapseButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton3.Click
            'move everything below up
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_CARRIER + HEIGHT_COLLAPSE)

            'change size of panel
            Me.ClassPanel.Height = HEIGHT_COLLAPSE
            Me.CollapseButton3.Enabled = False
            Me.ExpandButton3.Enabled = True
            Me.ExpandButton3.BringToFront()

            ' Add, Edit and Remove Reference buttons are to be hidden
            Me.AddShippingReferenceButton.Visible = False
            Me.EditShippingReferenceButton.Visible = False
            Me.RemoveShippingReferenceButton.Visible = False

        End Sub

        ''' <summary>
        ''' Restores ClassPanel and the scroll height, and makes the shipping reference buttons
        ''' visible again.
        ''' </summary>
        Private Sub ExpandButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click
            'move everything below down
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_CARRIER - HEIGHT_COLLAPSE)

            'change size of panel
            Me.ClassPanel.Height = HEIGHT_WO_CARRIER
            Me.ExpandButton3.Enabled = False
            Me.CollapseButton3.Enabled = True
            Me.CollapseButton3.BringToFront()

            ' Add, Edit and Remove Reference must be visible if the Shipping Class Panel is expanded
            Me.AddShippingReferenceButton.Visible = True
            Me.EditShippingReferenceButton.Visible = True
            Me.RemoveShippingReferenceButton.Visible = True

        End Sub

        ''' <summary>
        ''' Same pattern for ShippingInfoGroupBox with HEIGHT_SHIPPING_INFO.
        ''' </summary>
        Private Sub CollapseButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton4.Click
            'move everything below up
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_SHIPPING_INFO + HEIGHT_COLLAPSE)

            'change size of panel
            Me.ShippingInfoGroupBox.Height = HEIGHT_COLLAPSE
            Me.CollapseButton4.Enabled = False
            Me.ExpandButton4.Enabled = True
            Me.ExpandButton4.BringToFront()

        End Sub

        ''' <summary>
        ''' Reverses CollapseButton4_Click for ShippingInfoGroupBox.
        ''' </summary>
        Private Sub ExpandButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton4.Click
            'move everything below down
            Me.GeneralInfoTabPage.AutoScrollMinSize = New Drawing.Size(Me.GeneralInfoTabPage.AutoScrollMinSize.Width, Me.GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_SHIPPING_INFO - HEIGHT_COLLAPSE)

            'change size of panel
            Me.ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO
            Me.ExpandButton4.Enabled = False
            Me.CollapseButton4.Enabled = True
            Me.CollapseButton4.BringToFront()

        End Sub

        ''' <summary>
        ''' As each record row bound to a WorkOrderItemEntity loads, an item flagged HasErrors is
        ''' tested again with TestPostWorkOrderItem(False), and an empty result clears the flag;
        ''' group, header and other non-record rows are skipped.
        ''' </summary>
        Private Sub DataGridWorkOrderItems_LoadingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridWorkOrderItems.LoadingRow
            If (e.Row.RowType = Janus.Windows.GridEX.RowType.Record) AndAlso _
               (TypeOf e.Row.DataRow Is WorkOrderItemEntity) Then

                Dim workOrderItem As WorkOrderItemEntity = CType(e.Row.DataRow, WorkOrderItemEntity)

                'If the item is one of the items with errors
                If (workOrderItem.HasErrors AndAlso _
                   workOrderItem.TestPostWorkOrderItem(False).Count = 0) Then

                    workOrderItem.HasErrors = False
                End If

            End If
        End Sub

        ''' <summary>
        ''' Shared by three grids; on a left single or double click over a record row, it sets
        ''' _IsRowSelected only when the pointer is more than 24 pixels down and 6 across. The
        ''' RowDoubleClick handlers for items, references and shipping references read this flag.
        ''' </summary>
        Private Sub DataGridWorkOrderItems_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridReferences.MouseDown, DataGridWorkOrderItems.MouseDown, DataGridShippingReferences.MouseDown
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                Select Case e.Clicks
                    Case 1
                        ' The sender is cast to DataGrid, so every grid listed in Handles must be
                        ' of that type or the cast throws.
                        If Not CType(sender, DataGrid).GetRow Is Nothing Then
                            If CType(sender, DataGrid).GetRow.RowType = RowType.Record Then
                                If e.Clicks = 1 AndAlso _
                                   e.Y > 24 AndAlso _
                                   e.X > 6 Then
                                    Me._IsRowSelected = True
                                End If
                            Else : Exit Sub
                            End If
                        End If
                    ' A double-click raises MouseDown with Clicks equal to 2, which this branch
                    ' handles with the same checks as a single click.
                    Case 2
                        If Not CType(sender, DataGrid).GetRow Is Nothing Then
                            If CType(sender, DataGrid).GetRow.RowType = RowType.Record Then
                                If e.Clicks = 2 AndAlso _
                                   e.Y > 24 AndAlso _
                                   e.X > 6 Then
                                    Me._IsRowSelected = True
                                End If
                            Else : Exit Sub
                            End If
                        End If
                End Select
            End If
        End Sub

        ' for the addition or edit of the item quantity
        Private Sub DataGridWorkOrderItems_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridWorkOrderItems.RowDoubleClick
            ' Reuses EditItemButton's click handling for the double-clicked item.
            If Me._IsRowSelected Then
                Me.EditItemButton.PerformClick()
            End If
        End Sub

        ' Show the carrier, shipping method and payment method names
        Private Sub DataGridShippingReferences_LoadingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridShippingReferences.LoadingRow
            ' Grid rows are matched to ShippingReferences by RowIndex, so the grid's row order
            ' must match the list's order for the right names to appear.
            If (e.Row.RowType = Janus.Windows.GridEX.RowType.Record) Then

                Dim shippingReference As ShippingReferenceEntity = Me.ShippingReferences(e.Row.RowIndex)
                If (Not Basic.IsNull(shippingReference)) Then

                    ' Each name cell is filled only when its related entity is not empty;
                    ' otherwise the cell keeps its bound value.
                    If (Not Basic.IsEmpty(shippingReference.Carrier)) Then
                        e.Row.Cells("Carrier").Value = shippingReference.Carrier.Name
                    End If
                    If (Not Basic.IsEmpty(shippingReference.ShippingMethod)) Then
                        e.Row.Cells("ShippingMethod").Value = shippingReference.ShippingMethod.Name
                    End If
                    If (Not Basic.IsEmpty(shippingReference.PaymentMethod)) Then
                        e.Row.Cells("PaymentMethod").Value = shippingReference.PaymentMethod.Name
                    End If
                End If
            End If
        End Sub

        ' for the edit of shipping reference values when doubleclicking on the list
        Private Sub DataGridShippingReferences_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridShippingReferences.RowDoubleClick
            ' Gated on _IsRowSelected like the other double-click handlers, then calls
            ' EditShippingReference directly instead of clicking the edit button.
            If Me._IsRowSelected Then
                Me.EditShippingReference()
            End If
        End Sub

        ' for the edit of references when doubleclicking on the list
        Private Sub DataGridReferences_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridReferences.RowDoubleClick
            If Me._IsRowSelected Then
                Me.UiButtonEditReference.PerformClick()
            End If
        End Sub

        ' for the edit of a shipment class when doubleclicking on the list
        Private Sub ClassesDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ClassesDataGrid.RowDoubleClick
            ' Gated on Me.ShippingClasses having entries rather than on _IsRowSelected, then
            ' reuses EditClassButton's handler.
            If Me.ShippingClasses.Count > 0 Then
                Me.EditClassButton.PerformClick()
            End If
        End Sub

        Private Sub DataGridPricesList_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs)

        End Sub

        ''' <summary>
        ''' Fills PriceAfterDiscount from cell 1 as the price and cell 2 as a percentage: price -
        ''' price * percent / 100. A price of 80 with 25 gives 80 - 20 = 60. The arithmetic runs
        ''' late-bound on Object values under Option Strict Off before CDec converts the result.
        ''' </summary>
        Private Sub DataGridPricesList_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridServicePrice.LoadingRow
            If Me.GridServicePrice.RowCount = 0 Then
            End If

            If (e.Row.RowType = Janus.Windows.GridEX.RowType.Record) Then
                Dim discount As Decimal = CDec(e.Row.Cells.Item(1).Value - ((e.Row.Cells.Item(1).Value * e.Row.Cells.Item(2).Value) / 100))
                e.Row.Cells.Item("PriceAfterDiscount").Value = discount
            End If
        End Sub


        ' Set the Initials when selected from list. 
        Private Sub OnComboLoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
            ' Initials come from AppUser.CurrentOwner.CarriersContacts at the same RowIndex, so
            ' the combo's rows must follow that list's order.
            If (e.Row.RowType = Janus.Windows.GridEX.RowType.Record) Then
                e.Row.Cells("Initials").Value = AppUser.CurrentOwner.CarriersContacts(e.Row.RowIndex).RealIdentity.InitialsName
            End If
        End Sub

        ''' <summary>
        ''' The selected item is stored on the work order as a ContactEntity, while the combo's
        ''' Value, read as an IdentityEntity, supplies the shipping address formatted by
        ''' SetAddressString.
        ''' </summary>
        Private Sub UiComboBoxShipFrom_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipFrom.ValueSelected
            Me._WorkOrder.ShipFromContact = CType(Me.UiComboBoxShipFrom.SelectedItem, ContactEntity)
            Dim contact As IdentityEntity = CType(Me.UiComboBoxShipFrom.Value, IdentityEntity)
            Me.EditBoxShipFrom.Text = Me.SetAddressString(contact.ShippingAddress)
            Me.IsModified = True
        End Sub

        ''' <summary>
        ''' Same as ShipFrom, but the text box shows the contact's BillingAddress instead of its
        ''' shipping address.
        ''' </summary>
        Private Sub UiComboBoxBillTo_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxBillTo.ValueSelected
            Me._WorkOrder.BillToContact = CType(Me.UiComboBoxBillTo.SelectedItem, ContactEntity)
            Dim contact As IdentityEntity = CType(Me.UiComboBoxBillTo.Value, IdentityEntity)
            Me.EditBoxBillTo.Text = Me.SetAddressString(contact.BillingAddress)
            Me.IsModified = True
        End Sub

        ''' <summary>
        ''' Same as ShipFrom, writing ShipToContact and showing the shipping address in
        ''' EditBoxShipTo.
        ''' </summary>
        Private Sub UiComboBoxShipTo_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxShipTo.ValueSelected
            Me._WorkOrder.ShipToContact = CType(Me.UiComboBoxShipTo.SelectedItem, ContactEntity)

            Dim contact As IdentityEntity = CType(Me.UiComboBoxShipTo.Value, IdentityEntity)
            Me.EditBoxShipTo.Text = Me.SetAddressString(contact.ShippingAddress)
            Me.IsModified = True
        End Sub

        Private Sub CalendarComboCompletedDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Copies the calendar value to the work order's CustomPostDate on every change,
            ' without setting IsModified.
            Me._WorkOrder.CustomPostDate = Me.CalendarComboCompletedDate.Value
        End Sub

    End Class

End Namespace
