' Shows one posted work order in a read-only pane: its references, shipping references, classes
' and items go into grids, and its dates, owner, contacts, broker and remarks go into edit boxes.
' LoadPaneInternal fills the shared fields _WorkOrder, _Owner, _Manager and _DeliveryOptions, and
' every later method reads them, so it must run before refresh, save, close or any toolbar
' command. RefreshDataInternal picks the transfer layout or the in/out layout by work order type
' id 3. Saving writes back only the completed date. The toolbar and collapse/expand handlers act
' on the grid or panel that belongs to the selected tab.
Option Explicit On

Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports System.Drawing.Printing
Imports Obtavo.Windows.Forms
Imports Obtavo.Common
Imports Obtavo.Common.Obtavo_BusinessLogic
Imports Obtavo.Common.Obtavo_Windows
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes

Partial Public Class WorkOrderReadOnlyAddEditPane
    Inherits GenericPane

#Region "Methods"

    ''' <summary>
    ''' loadArgs(0) must hold a WorkOrderEntity, because DirectCast throws on any other type. A new
    ''' order goes through LoadNew and returns early, so it skips LoadIn and the title change. An
    ''' existing order gets its counter text and " Read Only " appended to the title when it is not
    ''' empty, and then goes through LoadIn.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' Loads synchronously, which matches the empty RetrieveDataInternal and BindDataInternal
        ' overrides further down.
        IsAsyncMethod = False

        _DeliveryOptions.InitDeliveryOptions(String.Empty)
        _Owner = AppUser.CurrentOwner
        _Manager = ManagerEntity.CurrentManager()
        ' Adds red highlighting for rows with errors to the root table and to the first child
        ' table, so the item grid's layout needs at least one child table.
        SetErrorCondition(DataGridWorkOrderItems.RootTable)
        SetErrorCondition(DataGridWorkOrderItems.RootTable.ChildTables(0))

        Dim wo As WorkOrderEntity = DirectCast(loadArgs(0), WorkOrderEntity)
        _WorkOrder = wo

        CalendarComboCompletedDate.Value = wo.CustomPostDate

        DataGridReferences.DataSource = wo.References
        CarrierInfoDataGrid.DataSource = wo.ShippingReferences
        ClassesDataGrid.DataSource = wo.ShippingClasses

        If (wo.IsNew) Then
            LoadNew()
            Exit Sub
        Else
            'This condition checks whether a Work Order item is Transfer Type 
            If (wo.WOType.Id = 3) Then
                If Not IsEmpty(wo) Then
                    Title += wo.CounterText
                    Title += " Read Only "
                End If
            Else
                If Not IsEmpty(wo) Then
                    Title += wo.CounterText
                    Title += " Read Only "
                End If
            End If
        End If
        ' Runs for every existing order whatever its type: it hides ship-to and moves bill-to and
        ' ship-from into the freed positions.
        LoadIn()
        ' Opens the gate in UiComboBoxInorOut_SelectedValueChanged, so that date resets only
        ' happen after loading is done.
        _IsLoad = True
    End Sub

    Public Overrides Function PerformClosePane() As Boolean
        ' Closes with the current work order as the argument, the same call the Close toolbar
        ' command makes.
        Return ClosePane(_WorkOrder)
    End Function

    Private Sub OpenDeliverOptionsPane()
        Dim deliveryPane As DeliveryOptionPane

        ' The pane is created from its fully qualified type name as a string, so renaming or
        ' moving DeliveryOptionPane breaks this lookup. The modal pane receives the same
        ' _DeliveryOptions object that was set up at load.
        deliveryPane = DirectCast(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", _
                ParentPane), DeliveryOptionPane)
        Dim result As DialogResult = OpenModalPane(deliveryPane, GenericPane.ReportViewStatus.JanusReport, _
                _DeliveryOptions)
        If result = System.Windows.Forms.DialogResult.OK Then
        End If
    End Sub


    ''' <summary>
    ''' Only the completed date is copied from the form before Update. Other fields are not written
    ''' back, and the method returns True whatever happens.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        _WorkOrder.CustomPostDate = CalendarComboCompletedDate.Value
        _WorkOrder.Update()
        Return True
    End Function
    ''' <summary>
    ''' Type id 3 selects the transfer layout, which does not refresh the pricing grid. Every other
    ''' type uses the in/out layout and then refreshes GridServicePrice.
    ''' </summary>
    Protected Overrides Sub RefreshDataInternal(ByVal ParamArray args() As Object)
        If _WorkOrder.IsNew Then
            LoadNew()
        Else
            If (_WorkOrder.WOType.Id = 3) Then
                LoadTransfer()
            Else
                LoadInAndOut()
                GridServicePrice.Refresh()
            End If
        End If

        DataGridReferences.Refresh()
        CarrierInfoDataGrid.Refresh()
        DataGridWorkOrderItems.Refresh()

        Me.Refresh()
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
    End Sub

    ''' <summary>
    ''' The identifier carries the order id, so each order gets its own task. For example, id 42
    ''' gives "EDIT_READONLY_ORDER_42". With no arguments the bare prefix is returned.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        If Not (IsEmpty(loadArgs)) Then

            Dim workOrder As WorkOrderEntity = DirectCast(loadArgs(0), WorkOrderEntity)
            Return "EDIT_READONLY_ORDER_" & workOrder.Id


        Else
            Return "EDIT_READONLY_ORDER_"
        End If
    End Function

    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

        ' With no parent pane, the order is removed from its parent collection by entity.
        If ParentPane Is Nothing Then

            _WorkOrder.Parent.Remove(_WorkOrder)

        ElseIf TypeOf ParentPane Is WorkOrderViewPane Then

            ' Under a WorkOrderViewPane, an order with an id of zero or less is removed from its
            ' parent collection by id. Otherwise it is reloaded by id. The parent pane then
            ' refetches in both cases.
            If _WorkOrder.Id <= 0 Then
                _WorkOrder.Parent.Remove(_WorkOrder.Id)
            Else
                _WorkOrder.Load(_WorkOrder.Id)
            End If

            ParentPane.Refetch()

        Else
            ' Under any other parent, the order is only reloaded by its id.
            _WorkOrder.Load(_WorkOrder.Id)
        End If
        Return True
    End Function

    Private Sub LoadTransfer()
        ' The grid must define a layout with the key "TransferOrderItems". Making it current
        ' switches the columns before the posted transfer items are bound.
        Dim transferOrderLayout As GridEXLayout = DataGridWorkOrderItems.Layouts("TransferOrderItems")

        transferOrderLayout.IsCurrentLayout = True
        DataGridWorkOrderItems.DataSource = _WorkOrder.PostedTransferOrderItems

        UiTabPagePricing.TabVisible = False
        UiGroupBoxWorkOrderData.Text = "Transfer Order References"

        ' Renames the tab by position, which assumes the items tab is at index 1.
        UiTabGeneral.TabPages(1).Text = "Transfer Order Items"
    End Sub

    Private Sub LoadInAndOut()

        Dim WOLayout As GridEXLayout

        ' Selects the "WorkOrderItems" layout before binding, so the columns match the posted work
        ' order items.
        WOLayout = DataGridWorkOrderItems.Layouts("WorkOrderItems")
        WOLayout.IsCurrentLayout = True

        DataGridWorkOrderItems.DataSource = _WorkOrder.PostedWorkOrderItems
        UiGroupBoxWorkOrderData.Visible = True

        LabelOrderNumber.Visible = True
        EditBoxOrderNumber.Visible = True
        ' An order with no counter shows the placeholder text rather than an empty number.
        If IsEmpty(_WorkOrder.Counter) Then
            EditBoxOrderNumber.Text = "To be assigned"
        Else
            EditBoxOrderNumber.Text = _WorkOrder.CounterText
        End If

        LabelOwner.Visible = True
        EditBoxOwner.Visible = True
        ' The owner box holds the current owner's name, a line break, and the owner's full mailing
        ' address.
        EditBoxOwner.Text = AppUser.CurrentOwner.Name & Environment.NewLine & SetAddressString(AppUser.CurrentOwner.RealIdentity.MailingAddress)
        LabelWorkOrderdate.Visible = True
        CalendarComboWorkOrderDate.Visible = True
        CalendarComboWorkOrderDate.Value = _WorkOrder.CreationDate

        LabelCompletedDate.Visible = True

        LabelEnteredBy.Visible = True
        EditBoxEnteredBy.Visible = True
        EditBoxEnteredBy.Text = _WorkOrder.EnteredByName

        EditBoxRemarks.Visible = True
        EditBoxRemarks.Text = _WorkOrder.Remarks

        LabelShipFrom.Visible = True

        EditBoxShipFrom.Visible = True
        EditBoxBillTo.Visible = True

        Dim contacts As ContactEntityCollection
        contacts = _Owner.Contacts

        Dim workOrder As WorkOrderEntity
        Dim index As Integer
        workOrder = _WorkOrder

        ' Each contact is looked up by id in the owner's contact list and shown through its real
        ' identity. The index is used without a check, so the contact must be in _Owner.Contacts.
        ' Contacts that are empty or new leave their box unchanged.
        If Not IsEmpty(workOrder.ShipToContact) AndAlso _
                Not workOrder.ShipToContact.IsNew Then
            index = GetIndexOf(contacts, workOrder.ShipToContact)
            Dim ship As IdentityEntity = contacts.Item(index).RealIdentity
            ' Ship-to and ship-from show the shipping address, while bill-to below shows the
            ' billing address.
            EditBoxShipTo.Text = Me.SetAddressString(ship.ShippingAddress)
        End If
        If Not IsEmpty(workOrder.BillToContact) AndAlso _
                Not workOrder.BillToContact.IsNew Then
            index = GetIndexOf(contacts, workOrder.BillToContact)
            Dim bill As IdentityEntity = contacts.Item(index).RealIdentity
            EditBoxBillTo.Text = SetAddressString(bill.BillingAddress)
        End If
        If Not IsEmpty(workOrder.ShipFromContact) AndAlso _
                Not workOrder.ShipFromContact.IsNew Then
            index = GetIndexOf(contacts, workOrder.ShipFromContact)
            Dim shipFrom As IdentityEntity = contacts.Item(index).RealIdentity
            EditBoxShipFrom.Text = Me.SetAddressString(shipFrom.ShippingAddress)

        End If

        Dim contact As ContactEntity = Me._WorkOrder.CustomBroker
        If Not IsEmpty(contact) Then
            CustomBrokerEditBox.Text = contact.Name
        End If

        ' Shows the pallet count as plain text; zero shows as "0".
        NumberOfPalletsEditBox.Text = CStr(_WorkOrder.NumberOfPallets)

    End Sub
    ''' <summary>
    ''' Returns -1 for an empty entity without touching the collection. Otherwise it searches the
    ''' collection by the entity's Id.
    ''' </summary>
    Private Function GetIndexOf(ByVal collection As GenericCollection, ByVal entity As GenericEntity) As Integer
        If IsEmpty(entity) Then
            Return -1
        End If

        Return collection.IndexOf(entity.Id)
    End Function

    Private Sub LoadIn()

        EditBoxShipTo.Visible = False
        LabelShipTo.Visible = False

        ' The order of these moves matters. Bill-to takes ship-from's old spot before ship-from
        ' moves into ship-to's spot. Swapping them would stack bill-to and ship-from at the same
        ' place.
        EditBoxBillTo.Location = EditBoxShipFrom.Location
        LabelBillTo.Location = LabelShipFrom.Location
        EditBoxShipFrom.Location = EditBoxShipTo.Location
        LabelShipFrom.Location = LabelShipTo.Location

    End Sub

    Private Sub LoadOut()

        LabelShipTo.Visible = True
        EditBoxShipTo.Visible = True
        LabelShipTo.Visible = True

    End Sub

    ''' <summary>
    ''' Hides the order data group and the ship fields for an unsaved order. It sets _IsLoad itself,
    ''' because LoadPaneInternal exits before its own assignment.
    ''' </summary>
    Private Sub LoadNew()

        UiGroupBoxWorkOrderData.Visible = False

        EditBoxShipTo.Visible = False
        EditBoxShipFrom.Visible = False
        LabelShipFrom.Visible = False
        LabelShipTo.Visible = False

        _IsLoad = True

    End Sub

    Private Sub PrintWorkOrder()
        Dim value As String
        Dim viewer As ReportViewer
        Dim reportType As New ReportTypeEntity

        ' Type 1 prints the inbound report with Direction 1, type 2 the outbound report with
        ' Direction 2, and type 3 the transfer order report with both, "1,2". Any other type id
        ' leaves the report type unloaded and Direction empty.
        If _WorkOrder.WorkOrderTypeId = WORK_ORDER_IN Then
            reportType.Load(REPORT_InboundWorkOrder)
            value = CInt(CStr(1))
        ElseIf _WorkOrder.WorkOrderTypeId = WORK_ORDER_OUT Then
            reportType.Load(REPORT_OutboundWorkOrder)
            value = CInt(CStr(2))
        ElseIf _WorkOrder.WorkOrderTypeId = 3 Then
            reportType.Load(REPORT_TransferOrderReport)
            value = CStr(1) & "," & CStr(2)
        End If

        ' PostType is fixed at 1, and ItemId and WorkOrderFilter are sent as Nothing, so the
        ' report covers the whole order rather than one item.
        reportType.SetParameterValue("WorkOrderId", _WorkOrder.Id)
        reportType.SetParameterValue("PostType", 1)
        reportType.SetParameterValue("WorkOrderTypeId", _WorkOrder.WorkOrderTypeId)
        reportType.SetParameterValue("ItemId", Nothing)
        reportType.SetParameterValue("WorkOrderFilter", Nothing)
        reportType.SetParameterValue("Direction", value)

        ' The report opens modally over the main application form.
        viewer = New ReportViewer()
        viewer.OpenModal(AppForm, Nothing, reportType)

    End Sub

    ''' <summary>
    ''' Any row whose HasErrors column equals True gets red text. Bold is explicitly turned off, so
    ''' the red is the only marker. The column key must exist in the given table.
    ''' </summary>
    Private Sub SetErrorCondition(ByVal table As GridEXTable)
        Dim errorColumn As GridEXColumn
        Dim errorCondition As GridEXFormatCondition

        errorColumn = table.Columns(COLUMN_KEY_HasErrors)
        errorCondition = New GridEXFormatCondition(errorColumn, ConditionOperator.Equal, True)
        errorCondition.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        errorCondition.FormatStyle.ForeColor = Color.Red

        table.FormatConditions.Add(errorCondition)

    End Sub

    ''' <summary>
    ''' Returns the address entity's complete address text. The address must not be Nothing.
    ''' </summary>
    Private Function SetAddressString(ByVal address As AddressEntity) As String

        Return address.GetCompleteAddress()
    End Function

    ''' <summary>
    ''' Runs only when the user actually picked a value. Column 0 picks a base service: its key goes
    ''' into cell 0, and the edited service takes that base service and its type name. Column 4
    ''' picks a service type: its key goes into cell 4, and only the type name is copied. The pane
    ''' refetches after either change.
    ''' </summary>
    Private Sub DataGridPricesList_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles GridServicePrice.DropDownHide
        If e.ValueSelected Then
            Dim dropDown As GridEX = e.Column.DropDown
            Dim row As GridEXRow = dropDown.GetRow()
            If e.Column.Index = 0 Then

                GridServicePrice.SetValue(0, row.Cells(0).Value)
                Dim service As ServiceEntity
                Dim BaseService As ServiceEntity
                service = DirectCast(GridServicePrice.GetRow.DataRow, ServiceEntity)
                BaseService = DirectCast(row.DataRow, ServiceEntity)
                service.BaseService = BaseService
                service.TypeName = BaseService.TypeName

            End If

            If e.Column.Index = 4 Then
                GridServicePrice.SetValue(4, row.Cells(0).Value)
                Dim service As ServiceEntity
                Dim BaseType As ServiceType
                service = DirectCast(GridServicePrice.GetRow.DataRow, ServiceEntity)
                BaseType = DirectCast(row.DataRow, ServiceType)
                service.TypeName = BaseType.Name
            End If

            Refetch()
        End If
    End Sub

    Private Sub DataGridPricesList_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridServicePrice.LoadingRow
        If e.Row.RowType = RowType.Record Then
            Dim amountAfterDiscount As Decimal
            ' Cell 1 is the price and cell 2 the discount percent, read by position, so the column
            ' order matters. For example, 200 with 15 gives 200 − (200 × 15 / 100) = 170.
            amountAfterDiscount = CDec(e.Row.Cells(1).Value - ((e.Row.Cells(1).Value * e.Row.Cells(2).Value) / 100))
            e.Row.Cells("PriceAfterDiscount").Value = amountAfterDiscount
        End If
    End Sub

    Private Sub UiComboBoxInorOut_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Changes that fire while the pane is still loading are ignored, so binding does not reset
        ' the date.
        If _IsLoad = False Then
            Exit Sub
        End If
        ' The form's date and the entity's creation date are both set to the same current time.
        CalendarComboWorkOrderDate.Value = DateTime.Now
        _WorkOrder.CreationDate = DateTime.Now

    End Sub

    Private Sub OnComboLoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
        If e.Row.RowType = RowType.Record Then
            ' Takes the initials from the carrier contact at the same row index, so the combo's
            ' rows must be in the same order as CarriersContacts.
            e.Row.Cells("Initials").Value = AppUser.CurrentOwner.CarriersContacts(e.Row.RowIndex).RealIdentity.InitialsName
        End If
    End Sub

#End Region

#Region "Event"

    'EventHandler ... for the toolbar 
    Private Sub WorkOrderCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
        Handles WorkOrderCommandBar.CommandClick
        ' Save runs first so the posted view pane opens with the updated order. That pane is the
        ' transfer view for type id 3 and the work order view otherwise, and this pane closes
        ' after it opens.
        Select Case e.Command.Key
            Case COMMAND_Save
                SaveData()
                If _WorkOrder.WOType.Id = 3 Then
                    OpenPane("Obtavo.Windows.Forms.Panes.TransferOrderViewPostedPane", Nothing, Nothing, False, _WorkOrder)
                Else
                    OpenPane("Obtavo.Windows.Forms.Panes.WorkOrderViewPostedPane", Nothing, Nothing, False, _WorkOrder)
                End If
                ClosePane()
            Case COMMAND_Close
                ClosePane(_WorkOrder)
            Case COMMAND_PrintGrid
                ' Printing follows the selected tab's name. On any other tab the command does
                ' nothing.
                If UiTabGeneral.SelectedTab.Name = "UiTabPageWorkOrderItems" Then

                    PrintGrid(Me.DataGridWorkOrderItems, "Work Order Items")

                ElseIf UiTabGeneral.SelectedTab.Name = "UiTabPagePricing" Then

                    PrintGrid(Me.GridServicePrice, "Services")

                End If
            Case "CommandPrintWOReferences"
                ' Reference printing only works on the general tab, where both reference grids are
                ' shown.
                If UiTabGeneral.SelectedTab.Name = "GeneralInfoTabPage" Then
                    PrintGrid(DataGridReferences, "Work Order References")
                End If
            Case "CommandPrintSippingReferences"
                If UiTabGeneral.SelectedTab.Name = "GeneralInfoTabPage" Then
                    PrintGrid(CarrierInfoDataGrid, "Shipping References")
                End If
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_Print
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select

    End Sub

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
        Handles CollapseExpandCommandBar.CommandClick
        ' Group-by, collapse and expand toggle only the grid on the selected tab. The reference
        ' group-by commands need the general tab.
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                If UiTabGeneral.SelectedTab.Name = "UiTabPageWorkOrderItems" Then
                    Me.DataGridWorkOrderItems.GroupByBoxVisible = Not Me.DataGridWorkOrderItems.GroupByBoxVisible
                ElseIf UiTabGeneral.SelectedTab.Name = "UiTabPagePricing" Then
                    Me.GridServicePrice.GroupByBoxVisible = Not Me.GridServicePrice.GroupByBoxVisible
                End If

            Case "CommandGroupByWOReferences"
                If UiTabGeneral.SelectedTab.Name = "GeneralInfoTabPage" Then
                    DataGridReferences.GroupByBoxVisible = Not DataGridReferences.GroupByBoxVisible
                End If

            Case "CommandGroupBySippingReferences"
                If UiTabGeneral.SelectedTab.Name = "GeneralInfoTabPage" Then
                    CarrierInfoDataGrid.GroupByBoxVisible = Not CarrierInfoDataGrid.GroupByBoxVisible
                End If
            Case COMMAND_Collapse_All
                If UiTabGeneral.SelectedTab.Name = "UiTabPageWorkOrderItems" Then
                    DataGridWorkOrderItems.CollapseRecords()
                ElseIf UiTabGeneral.SelectedTab.Name = "UiTabPagePricing" Then
                    GridServicePrice.CollapseRecords()
                End If
            Case COMMAND_Expand_All
                If UiTabGeneral.SelectedTab.Name = "UiTabPageWorkOrderItems" Then
                    Me.DataGridWorkOrderItems.ExpandRecords()
                ElseIf UiTabGeneral.SelectedTab.Name = "UiTabPagePricing" Then
                    Me.GridServicePrice.ExpandRecords()
                End If
        End Select

    End Sub

    Private Sub UiTabGeneral_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabGeneral.SelectedTabChanged
        ' The reference print and group-by commands are shown only on the general tab (index 0)
        ' and hidden on the items and pricing tabs. Each case also moves focus to that tab's main
        ' grid.
        Select Case e.Page.Index
            Case 0
                Me.ClassesDataGrid.Focus()
                CommandPrintWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.True
                CommandPrintSippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.True
                CommandGroupBySippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.True
                CommandGroupByWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.True
            Case 1
                Me.DataGridWorkOrderItems.Focus()
                CommandPrintWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandPrintSippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandGroupBySippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandGroupByWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
            Case 2
                Me.GridServicePrice.Focus()
                CommandPrintWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandPrintSippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandGroupBySippingReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
                CommandGroupByWOReferences.Visible = Janus.Windows.UI.InheritableBoolean.False
        End Select
    End Sub

    Private Sub CollapseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click

        ' Lowers the tab's minimum scroll height by the space the panel gives up. For example,
        ' with a full height of 300 and a collapsed height of 30, it drops by 270. Disabling this
        ' button until Expand is pressed stops the same amount from being subtracted twice.
        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
               GeneralInfoTabPage.AutoScrollMinSize.Width, _
               GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + HEIGHT_COLLAPSE)

        GeneralInfoGroupBox.Height = HEIGHT_COLLAPSE

        CollapseButton1.Enabled = False
        ExpandButton1.Enabled = True
        ExpandButton1.BringToFront()

    End Sub

    Private Sub ExpandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click

        ' Adds back exactly what the matching collapse took off, so alternating the two keeps the
        ' scroll height unchanged.
        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
                        GeneralInfoTabPage.AutoScrollMinSize.Width, _
                        GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - HEIGHT_COLLAPSE)

        GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO

        ExpandButton1.Enabled = False
        CollapseButton1.Enabled = True

        CollapseButton1.BringToFront()

    End Sub

    Private Sub CollapseButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click

        ' Same collapse pattern for the references and classes panel, using its own full height.
        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
                  GeneralInfoTabPage.AutoScrollMinSize.Width, _
                  GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_REF_AND_CLASS + HEIGHT_COLLAPSE)

        WOandClassPanel.Height = HEIGHT_COLLAPSE

        CollapseButton2.Enabled = False
        ExpandButton2.Enabled = True
        ExpandButton2.BringToFront()

    End Sub

    Private Sub ExpandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click

        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
                   GeneralInfoTabPage.AutoScrollMinSize.Width, _
                   GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_REF_AND_CLASS - HEIGHT_COLLAPSE)

        WOandClassPanel.Height = HEIGHT_WO_REF_AND_CLASS

        ExpandButton2.Enabled = False
        CollapseButton2.Enabled = True

        CollapseButton2.BringToFront()

    End Sub

    Private Sub CollapseButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton3.Click

        ' The class panel collapses using the HEIGHT_WO_CARRIER constant, and the matching expand
        ' restores that same height.
        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
                   GeneralInfoTabPage.AutoScrollMinSize.Width, _
                   GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_CARRIER + HEIGHT_COLLAPSE)

        ClassPanel.Height = HEIGHT_COLLAPSE

        CollapseButton3.Enabled = False
        ExpandButton3.Enabled = True
        ExpandButton3.BringToFront()

    End Sub

    Private Sub ExpandButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click

        GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size( _
                   GeneralInfoTabPage.AutoScrollMinSize.Width, _
                   GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_CARRIER - HEIGHT_COLLAPSE)

        ClassPanel.Height = HEIGHT_WO_CARRIER

        ExpandButton3.Enabled = False
        CollapseButton3.Enabled = True

        CollapseButton3.BringToFront()

    End Sub

#End Region

End Class

End Namespace
