' Handles the consolidated work order pane's buttons and its pending/posted choice, and fills two
' report tables from the pane's current state. The three add handlers share one pattern: seed a
' new active entity, open a modal child pane with that entity and a work order, save the returned
' entity, then append it to an in-memory list unless a duplicate test matches. The remove handlers
' confirm first, then take the selected grid row's object out of the matching list and refresh
' that grid. Each collapse/expand pair resizes one section and moves the scroll minimum height by
' the same difference.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.EditControls
Imports Obtavo.Windows.Controls
Imports Obtavo.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Janus.Windows.ButtonBar
Imports System.ComponentModel
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Web.Services.Protocols

Namespace Forms.Panes
Partial Public Class ConsolidatedWorkOrderPane
    Inherits GenericPane

#Region "Constant"

#End Region

#Region "Private Variables"


#End Region

#Region "Private methods"

    ''' <summary>
    ''' Rebuilds Table11 of the report dataset with one row per entry in _WOShippingClasses, copying
    ''' only the name and description. Clearing first means repeated calls never leave stale or
    ''' doubled rows, and an empty class list leaves the table empty. dt is typed Object, so Rows
    ''' and NewRow are resolved late-bound at run time.
    ''' </summary>
    Private Sub FillWorkOrderClassInfoTable(ByVal reportTypeEntity As ReportTypeEntity)
        Dim dt As Object
        Dim dr As DataRow
        dt = reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table11")
        dt.Rows.Clear()
        ' Rows follow the list's order, so the report shows classes in the order they were added.
        For Each entItem As ShipmentClassEntity In _WOShippingClasses
            dr = dt.NewRow

            dr("ClassName") = entItem.Name
            dr("Description") = entItem.Description

            dt.Rows.Add(dr)
        Next


    End Sub
    ''' <summary>
    ''' Writes exactly one row into Table5 holding up to four formatted address blocks taken from
    ''' the ship-to, ship-from, bill-to and importer/exporter combos. A column is set only when its
    ''' combo has a value; otherwise it keeps the new row's default. When an identity is chosen but
    ''' has no matching address, the column gets an empty string instead.
    ''' </summary>
    Private Sub FillContactDataTable(ByVal reportTypeEntity As ReportTypeEntity)
        Dim dt As Object
        Dim dr As DataRow
        Dim value As Object
        Dim identity As IdentityEntity
        Dim strValue As String
        Dim address As AddressEntity

        'fill contact datatable
        dt = reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table5")

        ' clear all rows
        dt.Rows.Clear()

        ' A single row carries all four contacts, so the report reads every contact from the same
        ' record.
        dr = dt.NewRow

        ' Ship-to and ship-from use the identity's ShippingAddress and test the combo with IsNull.
        value = UiComboBoxShipTo.Value
        If Not IsNull(value) Then
            identity = CType(value, IdentityEntity)
            strValue = String.Empty
            address = identity.ShippingAddress
            If Not IsNull(address) Then
                ' The identity name and the attention box text go into the formatted address
                ' block, so editing the attention box changes the report text.
                strValue = address.GetCompleteAddress(identity.Name, AttentionShipToEditBox.Text)
            End If
            dr.Item("ShipToBusinessName") = strValue
        End If

        value = UiComboBoxShipFrom.Value
        If Not IsNull(value) Then
            identity = CType(value, IdentityEntity)
            strValue = String.Empty
            address = identity.ShippingAddress
            If Not IsNull(address) Then
                strValue = address.GetCompleteAddress(identity.Name, AttentionShippedFromEditBox.Text)
            End If
            dr.Item("ShipFromBusinessName") = strValue
        End If

        ' Bill-to tests the combo with IsEmpty rather than IsNull and takes the BillingAddress,
        ' not the shipping one.
        value = UiComboBoxBillTo.Value
        If Not IsEmpty(value) Then
            identity = CType(value, IdentityEntity)
            strValue = String.Empty
            address = identity.BillingAddress
            If Not IsNull(address) Then
                strValue = address.GetCompleteAddress(identity.Name, AttentionBillingInfoEditBox.Text)
            End If
            dr.Item("BillToBusinessName") = strValue
        End If

        ' The importer/exporter goes into the CustomBroker column, built from its billing address
        ' with a blank attention line.
        value = ImporterExporterComboBox.Value
        If Not IsEmpty(value) Then
            identity = CType(value, IdentityEntity)
            strValue = String.Empty
            address = identity.BillingAddress
            If Not IsNull(address) Then
                strValue = address.GetCompleteAddress(identity.Name, "")
            End If
            dr.Item("CustomBroker") = strValue
        End If

        ' The row is added even when all four combos are empty, so Table5 always ends with exactly
        ' one row.
        dt.Rows.Add(dr)
    End Sub

#Region "Shipping references setting"

    ''' <summary>
    ''' Opens the reference pane for a new reference. The entity starts with the placeholder name
    ''' "Name" and an active system status, so the pane opens with those values already filled in.
    ''' </summary>
    Private Sub UiButtonAddReference_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonAddReference.Click

        'create pane
        Dim x As ReferencePane
        Dim entItem As New ReferenceEntity(AppUser.CurrentOwner)
        entItem.Name = "Name"
        entItem.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

        'initialize pane
        Dim paneName As String = "Obtavo.Windows.Forms.Panes.ReferencePane"
        ' The pane is created from its full type name and placed under this pane's ParentPane.
        x = GenericPane.CreatePane(paneName, ParentPane)

        Dim panearg() As Object
        ' ReDim with upper bound 1 gives two slots, so the pane gets the new entity at index 0 and
        ' the current work order at index 1.
        ReDim panearg(1)
        panearg(0) = entItem
        panearg(1) = _CurrentWorkOrder

        Dim result As DialogResult = OpenModalPane(x, panearg)

        If result = System.Windows.Forms.DialogResult.OK Then
            ' The result is read back from the pane's Reference property, which may be a different
            ' object from the one passed in.
            entItem = x.Reference
            ' Update runs before the duplicate test, so a reference rejected as a duplicate has
            ' still been updated.
            entItem.Update()

            If Not ContainReference(entItem) Then

                Me._WOReference.Add(entItem)
                ' Refresh redraws the grid so it shows the list after the append.
                Me.DataGridReferences.Refresh()
            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         False, 0, _
                                         "Add Work Order Reference", _
                                         "Unable to add the work order reference", _
                                        "The selected work order reference has already been added to the list.")
            End If

        End If
    End Sub

    Private Sub UiButtonEditReference_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonEditReference.Click
        EditWorkOrderReference()
    End Sub

    ''' <summary>
    ''' Removes the selected reference after a Yes/No confirmation whose default is No. An empty
    ''' GetRow counts as no selection and only produces a warning.
    ''' </summary>
    Private Sub UiButtonDeleteReference_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonDeleteReference.Click

        If IsEmpty(DataGridReferences.GetRow) Then

            ' No reference selected
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     False, 0, _
                                     "Remove Reference", _
                                     "Unable to remove the reference", _
                                    "Please select a reference to remove.")

        Else

            If MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 False, 0, _
                                 "Remove Reference", _
                                 "Are you sure you want to perform this action?", _
                                 "This action cannot be undone.") _
                                 = System.Windows.Forms.DialogResult.Yes _
            Then

                ' The grid row's DataRow is the object removed from _WOReference. Only the
                ' in-memory list changes here; this handler does not delete the entity itself.
                Me._WOReference.Remove(DataGridReferences.GetRow.DataRow)

                Me.DataGridReferences.Refresh()

            End If

        End If

    End Sub

#Region "Shipping Reference"

    ''' <summary>
    ''' Same add flow as references, but the shipping reference pane gets a fresh outbound work
    ''' order instead of _CurrentWorkOrder.
    ''' </summary>
    Private Sub AddShippingReferenceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShippingReferenceButton.Click

        'create pane

        Dim entItem As New ShippingReferenceEntity(AppUser.CurrentOwner)
        entItem.Name = "ShippingReference"
        entItem.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

        Dim _WOType As WorkOrderType
        Dim _WO As WorkOrderEntity
        ' A new WorkOrderEntity typed WorkOrderOut is built only to pass as the pane's second
        ' argument; it is not stored on this pane.
        _WOType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.WorkOrderOut)
        _WO = New WorkOrderEntity(AppUser.CurrentOwner)
        _WO.WOType = _WOType
        'initialize pane

        Dim x As ShippingReferencePane
        Dim paneName As String = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"
        x = GenericPane.CreatePane(paneName, ParentPane)

        Dim panearg() As Object
        ReDim panearg(1)
        panearg(0) = entItem
        panearg(1) = _WO

        Dim result As DialogResult = OpenModalPane(x, panearg)

        If result = System.Windows.Forms.DialogResult.OK Then
            ' The returned entity comes from ShippingReference and is saved before the duplicate
            ' test, as in the reference add.
            entItem = x.ShippingReference
            entItem.Update()

            ' If the duplicate test matches, the list and grid stay unchanged and a warning is
            ' shown instead.
            If Not ContainShippingReference(entItem) Then

                Me._WOShippingReference.Add(entItem)
                Me.DataGridShippingReferences.Refresh()

            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         False, 0, _
                                         "Add Shipping Reference", _
                                         "Unable to add the shipping reference", _
                                        "The selected shipping reference has already been added to the list.")
            End If

        End If
    End Sub

    Private Sub UiButtonEditShippingReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditShippingReferenceButton.Click
        EditShippingReference()
    End Sub

    Private Sub UiButtonRemoveShippingReference_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveShippingReferenceButton.Click
        ' Same guard as the reference remove: with no selected row, a warning is shown and nothing
        ' is removed.
        If IsEmpty(DataGridShippingReferences.GetRow) Then

            ' No shipping reference selected
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     False, 0, _
                                     "Remove Shipping Reference", _
                                     "Unable to remove the shipping reference", _
                                    "Please select a shipping reference to remove")

        Else

            If MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 False, 0, _
                                 "Remove Shipping Reference", _
                                 "Are you sure you want to perform this action?", _
                                 "This action cannot be undone.") _
                                 = System.Windows.Forms.DialogResult.Yes _
            Then

                ' Removes the selected row's object from _WOShippingReference, which is also the
                ' list FillWorkOrderClassInfoTable does not read.
                Me._WOShippingReference.Remove(DataGridShippingReferences.GetRow.DataRow)

                Me.DataGridShippingReferences.Refresh()

            End If

        End If
    End Sub

#End Region

#Region "Class setting"
    ''' <summary>
    ''' Adds a shipment class. Unlike the reference adds, no placeholder name is set; only the
    ''' active status is preset before the pane opens with the current work order.
    ''' </summary>
    Private Sub AddClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddClassButton.Click

        Dim entItem As New ShipmentClassEntity(AppUser.CurrentOwner)
        entItem.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)


        'initialize pane
        Dim paneName As String = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
        Dim x As ShippingClassPane = GenericPane.CreatePane(paneName, ParentPane)

        Dim panearg() As Object
        ReDim panearg(1)
        panearg(0) = entItem
        panearg(1) = _CurrentWorkOrder

        Dim result As DialogResult = OpenModalPane(x, panearg)

        If result = System.Windows.Forms.DialogResult.OK Then
            'get all information
            entItem = x.ShippingClass
            ' The class is saved through Update before the duplicate test, so a rejected duplicate
            ' has still been updated.
            entItem.Update()

            If Not ContainShippmentClass(entItem) Then

                ' Classes appended here are what FillWorkOrderClassInfoTable later copies into
                ' Table11.
                Me._WOShippingClasses.Add(entItem)
                Me.ClassesDataGrid.Refresh()
            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                         False, 0, _
                                         "Add Class Info", _
                                         "Unable to add the class info", _
                                        "The selected class info has already been added to the list.")
            End If

        End If

    End Sub
    Private Sub EditClassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClassButton.Click
        EditClassInfo()
    End Sub
    Private Sub RemoveClassButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveClassButton.Click
        ' Same select-then-confirm flow as the other removes, acting on ClassesDataGrid and
        ' _WOShippingClasses.
        If IsEmpty(ClassesDataGrid.GetRow) Then

            ' No class info selected
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                     False, 0, _
                                     "Remove Class Info", _
                                     "Unable to remove the class info", _
                                    "Please select a class info to remove")

        Else

            If MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 System.Windows.Forms.MessageBoxDefaultButton.Button2, _
                                 False, 0, _
                                 "Remove Class Info", _
                                 "Are you sure you want to perform this action?", _
                                 "This action cannot be undone.") _
                                 = System.Windows.Forms.DialogResult.Yes _
            Then

                ' Removing here also drops the class from Table11 the next time that table is
                ' filled.
                Me._WOShippingClasses.Remove(ClassesDataGrid.GetRow.DataRow)

                Me.ClassesDataGrid.Refresh()

            End If

        End If
    End Sub
#End Region

#End Region

#Region "Collapse and Expand buttons"

    ''' <summary>
    ''' Shrinks the general info box to the collapsed height and lowers the scroll minimum height by
    ''' the difference. For example, with a full height of 200, a collapsed height of 25 and a
    ''' minimum height of 900, the minimum becomes 725. Disabling this button stops a second click
    ''' from subtracting the difference again.
    ''' </summary>
    Private Sub CollapseButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                                  SubContentPanel.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + HEIGHT_COLLAPSE)

        GeneralInfoGroupBox.Height = HEIGHT_COLLAPSE
        CollapseButton1.Enabled = False
        ExpandButton1.Enabled = True

        ' The expand button is brought to the front of the z-order so it is drawn above
        ' overlapping controls.
        ExpandButton1.BringToFront()
    End Sub
    ''' <summary>
    ''' Exact inverse of CollapseButton1: it adds back the same difference, so a collapse followed
    ''' by an expand restores the original minimum height (725 back to 900 in the example).
    ''' </summary>
    Private Sub ExpandButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                              SubContentPanel.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - HEIGHT_COLLAPSE)

        GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO

        ExpandButton1.Enabled = False
        CollapseButton1.Enabled = True

        CollapseButton1.BringToFront()

    End Sub
    ''' <summary>
    ''' Same collapse arithmetic for the work order reference and class panel, using
    ''' HEIGHT_WO_REF_AND_CLASS as the full height.
    ''' </summary>
    Private Sub CollapseButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                                 SubContentPanel.AutoScrollMinSize.Height - HEIGHT_WO_REF_AND_CLASS + HEIGHT_COLLAPSE)

        WOandClassPanel.Height = HEIGHT_COLLAPSE

        CollapseButton2.Enabled = False
        ExpandButton2.Enabled = True

        ExpandButton2.BringToFront()

    End Sub
    ''' <summary>
    ''' Restores the panel's height and adds back what CollapseButton2 subtracted.
    ''' </summary>
    Private Sub ExpandButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                                  SubContentPanel.AutoScrollMinSize.Height + HEIGHT_WO_REF_AND_CLASS - HEIGHT_COLLAPSE)

        WOandClassPanel.Height = HEIGHT_WO_REF_AND_CLASS
        ExpandButton2.Enabled = False
        CollapseButton2.Enabled = True

        CollapseButton2.BringToFront()

    End Sub

    ''' <summary>
    ''' Collapses ClassPanel using HEIGHT_WO_CARRIER as its full height. It also hides the three
    ''' shipping reference buttons, so they cannot be clicked while the section is collapsed.
    ''' </summary>
    Private Sub CollapseButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton3.Click

        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                           SubContentPanel.AutoScrollMinSize.Height - HEIGHT_WO_CARRIER + HEIGHT_COLLAPSE)

        ClassPanel.Height = HEIGHT_COLLAPSE
        CollapseButton3.Enabled = False
        ExpandButton3.Enabled = True
        ExpandButton3.BringToFront()

        AddShippingReferenceButton.Visible = False
        EditShippingReferenceButton.Visible = False
        RemoveShippingReferenceButton.Visible = False

    End Sub
    ''' <summary>
    ''' Restores ClassPanel's height and the scroll minimum, then shows the shipping reference
    ''' buttons again.
    ''' </summary>
    Private Sub ExpandButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                           SubContentPanel.AutoScrollMinSize.Height + HEIGHT_WO_CARRIER - HEIGHT_COLLAPSE)

        ClassPanel.Height = HEIGHT_WO_CARRIER
        ExpandButton3.Enabled = False
        CollapseButton3.Enabled = True
        CollapseButton3.BringToFront()

        AddShippingReferenceButton.Visible = True
        EditShippingReferenceButton.Visible = True
        RemoveShippingReferenceButton.Visible = True


    End Sub

    ''' <summary>
    ''' Same collapse arithmetic for the shipping info group box, using HEIGHT_SHIPPING_INFO.
    ''' </summary>
    Private Sub CollapseButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseButton4.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                           SubContentPanel.AutoScrollMinSize.Height - HEIGHT_SHIPPING_INFO + HEIGHT_COLLAPSE)

        ShippingInfoGroupBox.Height = HEIGHT_COLLAPSE

        CollapseButton4.Enabled = False
        ExpandButton4.Enabled = True

        ExpandButton4.BringToFront()

    End Sub
    ''' <summary>
    ''' Undoes CollapseButton4, keeping the scroll minimum consistent with the box's height.
    ''' </summary>
    Private Sub ExpandButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton4.Click
        SubContentPanel.AutoScrollMinSize = New Size(SubContentPanel.AutoScrollMinSize.Width, _
                                          SubContentPanel.AutoScrollMinSize.Height + HEIGHT_SHIPPING_INFO - HEIGHT_COLLAPSE)

        ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO

        ExpandButton4.Enabled = False
        CollapseButton4.Enabled = True

        CollapseButton4.BringToFront()
    End Sub
#End Region

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the reload runs only when the box becomes
    ''' checked. Nothing runs while _Owner is empty.
    ''' </summary>
    Private Sub PendingWO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendingWO.CheckedChanged
        If Not IsEmpty(_Owner) Then
            If Me.PendingWO.Checked Then
                ' _PostType records which set is shown: 0 for pending here and 1 for posted in
                ' PostedWO_CheckedChanged.
                _PostType = 0
                ' Pending outbound work orders are fetched again for _Owner on every check, so the
                ' list is not reused from an earlier load.
                _UnPostedWorkOrders = WorkOrderEntity.GetPendingOutWorkOrders(_Owner)

                FillWorkOrderData(_UnPostedWorkOrders)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the pending handler: it loads posted outbound work orders into _PostedWorkOrders
    ''' and shows them through the same FillWorkOrderData call.
    ''' </summary>
    Private Sub PostedWO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostedWO.CheckedChanged
        If Not IsEmpty(_Owner) Then
            If Me.PostedWO.Checked Then
                _PostType = 1
                _PostedWorkOrders = WorkOrderEntity.GetPostedOutWorkOrders(_Owner)

                FillWorkOrderData(_PostedWorkOrders)
            End If
        End If

    End Sub

#End Region

#Region "Designer code"

#Region "Content area"

#Region "Software Editable"

#End Region

#End Region

#End Region

End Class
End Namespace
