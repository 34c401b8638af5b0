' Loads a work order into the add/edit pane, binds its collections and contacts to the grids and
' combo boxes, and writes the edited values back when saving. Loading either builds a new work
' order or looks up an unposted one by id, and both paths end in LoadInAndOut. Each Retrieve
' override gathers data into fields, and the matching Bind override, which receives an
' IAsyncResult, pushes that data into controls. Several loaded values are recorded on the entity
' through SetFlag under the field's name. Saving refuses while item-edit panes are open, copies
' control values onto the entity, adds it to the owner's unposted list if it is absent, and calls
' Update.
Imports System.Collections
Imports System.ComponentModel
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports System.Windows.Forms
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
    Partial Public Class WorkOrderAddEditPane
        Inherits GenericPane

#Region " Member Variables "

#End Region
#Region " Properties "

        ''' <summary>
        ''' The lazy properties below read the work order through this property, so it must be set
        ''' before their first use.
        ''' </summary>
        Friend Property WorkOrder() As WorkOrderEntity
            Get
                Return _WorkOrder
            End Get
            Set(ByVal Value As WorkOrderEntity)
                _WorkOrder = Value
            End Set
        End Property

        ''' <summary>
        ''' On first read this caches WorkOrder.References in _References; later reads return that
        ''' cached collection even if _WorkOrder has since been replaced.
        ''' </summary>
        Private ReadOnly Property References() As ReferenceEntityCollection
            Get
                Dim refs = _References
                If IsNull(refs) Then
                    refs = WorkOrder.References
                    _References = refs
                End If
                Return refs
            End Get
        End Property

        ''' <summary>
        ''' This is not cached: it reads _WorkOrder on every call, so it always follows the current
        ''' work order.
        ''' </summary>
        Private ReadOnly Property ShippingReferences() As ShippingReferenceEntityCollection
            Get
                Return _WorkOrder.ShippingReferences
            End Get
        End Property

        ''' <summary>
        ''' This uses the same first-read caching as References, storing the collection in
        ''' _ShippingClasses.
        ''' </summary>
        Private ReadOnly Property ShippingClasses() As ShipmentClassEntityCollection
            Get
                Dim classes = _ShippingClasses
                If IsNull(classes) Then
                    classes = WorkOrder.ShippingClasses
                    _ShippingClasses = classes
                End If
                Return classes
            End Get
        End Property

#End Region

#Region " Portals and Loading "

        ''' <summary>
        ''' This procedure loads the pane.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' The owner is used both to construct a new work order and to look up an existing one.
            _Owner = AppUser.CurrentOwner
            IsAsyncMethod = True
            ' _IsLoad stays False while loading and is set True only once the method reaches its
            ' end.
            _IsLoad = False
            _IsRowSelected = False
            _DeliveryOptions.InitDeliveryOptions(String.Empty)

            ' A missing first argument or a negative one means a new work order; otherwise the
            ' first argument is the id of an existing unposted work order. For example, {-1, 1}
            ' creates a new order of type 1, and {42} opens order 42.
            If (IsEmpty(loadArgs) OrElse AsInteger(loadArgs(0)) < 0) Then
                _WorkOrder = New WorkOrderEntity(_Owner)
                _WorkOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                _WorkOrder.Name = "Name"
                _WorkOrder.EnteredBy = AppUser.Id
                _WorkOrder.CreationDate = Date.Now
                _WorkOrder.CustomPostDate = Date.Now
                ' The optional second argument picks the type. Only 0 through 2 are accepted; any
                ' other value shows an error and closes the pane, returning before LoadInAndOut
                ' runs.
                If loadArgs.Length > 1 Then
                    Dim type = CInt(loadArgs(1))
                    If type >= 0 And type <= 2 Then
                        Dim woType = WorkOrderType.GetWorkOrderType(CInt(loadArgs(1)))
                        _WorkOrder.WOType = woType
                    Else
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.SystemError, MessageBoxButtons.OK,
                                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0,
                                "Add Work Order", "The work order cannot be added",
                                "A severe error has occurred.",
                                "The window will now be closed.",
                                "Please try again.")
                        ClosePane()
                        Return
                    End If
                End If

                ' The label and title are adjusted only when a type is set, and the ship-from
                ' label changes only for WORK_ORDER_OUT.
                If Not (_WorkOrder.WOType Is Nothing) Then
                    If _WorkOrder.WOType.Id = WORK_ORDER_OUT Then
                        ShipFromLabel.Text = "Shipped From:"
                    End If
                    If _WorkOrder.IsNew Then
                        Me.Title = "New Work Order " + _WorkOrder.WOType.Name
                    Else
                        Me.Title = _WorkOrder.DisplayPendingCounter
                    End If
                End If
            Else
                ' Error highlighting is applied to the item grid's root table and its first child
                ' table before the existing order is looked up.
                SetErrorCondition(DataGridWorkOrderItems.RootTable)
                SetErrorCondition(DataGridWorkOrderItems.RootTable.ChildTables(0))
                Dim id = CInt(loadArgs(0))
                ' The id is looked up only among the owner's unposted work orders.
                _WorkOrder = _Owner.UnPostedWorkOrders.FindObject(id)
                If _WorkOrder.IsNew Then
                    Me.Title = "New Work Order"
                Else
                    Me.Title = _WorkOrder.DisplayPendingCounter
                End If
            End If
            ' This runs on both the new and existing paths, after _WorkOrder has been assigned.
            LoadInAndOut()
            _IsLoad = True
            ' With _PostPrint False, BindReportData closes the pane once a report has been bound.
            _PostPrint = False
        End Sub

        Public Overrides Function PerformClosePane() As Boolean
            Return Me.ClosePane(_WorkOrder, True)
        End Function

        ''' <summary>
        ''' Copies the work order's header fields into the controls and records several of them with
        ''' SetFlag.
        ''' </summary>
        Private Sub RefreshInAndOut()
            Dim o = _Owner
            Dim w = _WorkOrder
            If w.IsNew Then
                ' A new order has no counter yet, so a placeholder is shown instead.
                EditBoxOrderNumber.Text = "To be assigned"
            Else
                EditBoxOrderNumber.Text = w.CounterText
            End If
            ' The owner box shows the name on the first line, followed by the formatted mailing
            ' address.
            EditBoxOwner.Text = o.Name & Environment.NewLine & SetAddressString(o.RealIdentity.MailingAddress)
            CalendarComboWorkOrderDate.Value = w.CreationDate
            w.SetFlag("CreationDate", w.CreationDate)
            EditBoxEnteredBy.Text = w.EnteredByName
            Dim contacts = _Contacts
            If Not (IsNull(w.BillToContact)) Then UiComboBoxBillTo.Text = w.BillToContact.Name

            ' The flag stores the combo's SelectedObject after its text is set, not the entity's
            ' BillToContact itself; the same applies to ship-from and ship-to.
            w.SetFlag("BillToContact", UiComboBoxBillTo.SelectedObject)

            If Not (IsNull(w.ShipFromContact)) Then UiComboBoxShipFrom.Text = w.ShipFromContact.Name
            w.SetFlag("ShipFromContact", UiComboBoxShipFrom.SelectedObject)

            If Not (IsNull(w.ShipToContact)) Then UiComboBoxShipTo.Text = w.ShipToContact.Name
            w.SetFlag("ShipToContact", UiComboBoxShipTo.SelectedObject)


            ' The item grid is refreshed and then refetched, so it reflects any item changes.
            DataGridWorkOrderItems.Refresh()
            DataGridWorkOrderItems.Refetch()
        End Sub

        ''' <summary>
        ''' Only the items collection is gathered for an edit rebind; contacts and the other
        ''' collections stay as they were.
        ''' </summary>
        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
            _UnPostedWorkOrderItems = WorkOrder.UnPostedWorkOrderItems
        End Sub

        ''' <summary>
        ''' Clears HasErrors on an item only when TestPostWorkOrderItem returns no entries for True
        ''' and then also for False; the False test runs only if the True test passed. Items without
        ''' errors are left alone. Error highlighting and the grid are then refreshed.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)
            SetReferenceButtons()
            SetShippingReferenceButtons()
            SetItemButtons()
            For Each item As WorkOrderItemEntity In _WorkOrder.UnPostedWorkOrderItems
                If item.HasErrors Then
                    If item.TestPostWorkOrderItem(True).Count = 0 Then
                        If item.TestPostWorkOrderItem(False).Count = 0 Then
                            item.HasErrors = False
                        End If
                    End If
                End If
            Next
            SetErrorCondition(DataGridWorkOrderItems.RootTable)
            SetErrorCondition(DataGridWorkOrderItems.RootTable.ChildTables(0))
            DataGridWorkOrderItems.Refresh()
        End Sub

        ''' <summary>
        ''' Both contact fields take the owner's full contact list, so the importer/exporter combo
        ''' offers the same contacts as the three address combos.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Dim w = WorkOrder
            With w
                Dim o = _Owner
                _Contacts = o.Contacts
                _CustomBrokersContacts = o.Contacts
                _UnPostedWorkOrderItems = .UnPostedWorkOrderItems
            End With
        End Sub

        ''' <summary>
        ''' The three address combos share one contacts collection, each displaying Name with
        ''' RealIdentity as the value.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Dim contacts = (_Contacts)
            With _WorkOrder
                DataGridReferences.DataSource = References
                DataGridShippingReferences.DataSource = ShippingReferences
                ClassesDataGrid.DataSource = ShippingClasses
                SetShippingClassesButtons()
                DataGridWorkOrderItems.DataSource = _UnPostedWorkOrderItems
                UiComboBoxBillTo.DataSource = contacts
                UiComboBoxBillTo.DisplayMember = "Name"
                UiComboBoxBillTo.ValueMember = "RealIdentity"
                UiComboBoxShipFrom.DataSource = contacts
                UiComboBoxShipFrom.DisplayMember = "Name"
                UiComboBoxShipFrom.ValueMember = "RealIdentity"
                UiComboBoxShipTo.DataSource = contacts
                UiComboBoxShipTo.DisplayMember = "Name"
                UiComboBoxShipTo.ValueMember = "RealIdentity"
                Dim customBroker = .CustomBroker

                ' The importer/exporter combo is filled only when there are contacts, and it
                ' starts with no selection. It is set to the broker's Id, with the broker recorded
                ' by SetFlag, only when a broker exists and is not new.
                If _CustomBrokersContacts.Count > 0 Then
                    InitMultiColumnCombo(ImporterExporterComboBox, CStr(0))
                    ImporterExporterComboBox.DataSource = _CustomBrokersContacts
                    ImporterExporterComboBox.SelectedIndex = -1
                    If Not (IsEmpty(customBroker)) AndAlso Not customBroker.IsNew Then
                        ImporterExporterComboBox.Value = customBroker.Id
                        .SetFlag("CustomBroker", customBroker)
                    End If
                End If

                UpdateStateControls()

                ' This runs after the combos have their data sources, so the contact text it sets
                ' applies to bound combos.
                RefreshInAndOut()
                EditBoxRemarks.Text = .Remarks
                .SetFlag("Remarks", .Remarks)
                ' Pallets are shown as text, and the numeric value is flagged.
                NumberOfPalletsEditBox.Text = CStr(.NumberOfPallets)
                .SetFlag("NumberOfPallets", .NumberOfPallets)
            End With
            _IsRowSelected = False
        End Sub

        ''' <summary>
        ''' The report viewer comes from the first argument. Its Disposed event is hooked to
        ''' ReportResultView before printing starts.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            Dim rptv As ReportViewer = CType(args(0), ReportViewer)
            AddHandler rptv.Disposed, AddressOf ReportResultView
            PrintPostWorkOrder(rptv)
        End Sub

        ''' <summary>
        ''' The viewer is recovered from the async state, which is read as an array whose fourth
        ''' element holds the original arguments; the viewer is the first of those.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As IAsyncResult)
            _IAsyncResult = i
            Dim arguments = _IAsyncResult.AsyncState
            Dim argument = CType(arguments(3), Object())
            Dim rp As ReportViewer = CType(argument(0), ReportViewer)
            AddHandler rp.ReportLoaded, AddressOf ReportViewer_ReportLoaded
            If Not (_PostPrint) Then
                ClosePane(_CurrentWorkOrder)
            End If
        End Sub

        ''' <summary>
        ''' The identifier embeds the first load argument, so order 42 gives "EDIT_WORKORDER_42",
        ''' and a new order loaded with -1 gives "EDIT_WORKORDER_-1".
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return ("EDIT_WORKORDER_" & loadArgs(0))
        End Function

#End Region
#Region " Saving "

        ''' <summary>
        ''' Collects every validation problem first and shows them together in one message; it
        ''' returns False without changing the entity when any problem exists.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            With _Owner
                Dim errors = New ArrayList
                With .UnPostedWorkOrders
                    Dim wo = _WorkOrder
                    If IsEmpty(wo.WOType) Then
                        errors.Add("The type of the work order must be specified.")
                    End If
                    ' Each open In or Out item-edit pane on the edit stack adds the message once,
                    ' so two such panes list it twice.
                    If Broadcaster.EditStack.Count > 0 Then
                        For Each task In Broadcaster.EditStack.ToArray
                            If TypeOf task Is WorkOrderInItemsAddEditPane OrElse TypeOf task Is WorkOrderOutItemsAddEditPane Then
                                errors.Add("This work order is still being edited in an open window. Please close all windows associated with this work order.")
                            End If
                        Next
                    End If
                    If errors.Count > 0 Then
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.SystemError, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0,
                                 "Save Work Order", "The work order cannot be saved",
                                 ListToStringArray(errors))
                        Return False
                    Else
                        Dim s As String = String.Empty
                        ' In orders set only the shipping and billing attention texts, while every
                        ' other type also sets the mailing attention from the ship-to box.
                        If wo.WOType.Id = WORK_ORDER_IN Then
                            wo.ShippingAttention.Description = AttentionShippedFromEditBox.Text
                            wo.BillingAttention.Description = AttentionBillingInfoEditBox.Text
                        Else
                            wo.MailingAttention.Description = AttentionShipToEditBox.Text
                            wo.ShippingAttention.Description = AttentionShippedFromEditBox.Text
                            wo.BillingAttention.Description = AttentionBillingInfoEditBox.Text

                        End If
                        wo.CustomPostDate = CalendarComboCompletedDate.Value
                        wo.CreationDate = CalendarComboWorkOrderDate.Value
                        wo.Remarks = EditBoxRemarks.Text

                        wo.NumberOfPallets = AsInteger(NumberOfPalletsEditBox.Value)

                        ' With no selection, the broker, ship-from and ship-to are cleared to
                        ' Nothing.
                        If ImporterExporterComboBox.SelectedIndex > -1 Then
                            wo.CustomBroker = CType(ImporterExporterComboBox.SelectedItem, ContactEntity)
                        Else
                            wo.CustomBroker = Nothing
                        End If

                        ' Unlike the other contacts, bill-to keeps its previous value when nothing
                        ' is selected.
                        If UiComboBoxBillTo.SelectedIndex > -1 Then
                            wo.BillToContact = CType(UiComboBoxBillTo.SelectedObject, ContactEntity)
                        End If

                        If UiComboBoxShipFrom.SelectedIndex > -1 Then
                            wo.ShipFromContact = CType(UiComboBoxShipFrom.SelectedObject, ContactEntity)
                        Else
                            wo.ShipFromContact = Nothing
                        End If

                        If UiComboBoxShipTo.SelectedIndex > -1 Then
                            wo.ShipToContact = CType(UiComboBoxShipTo.SelectedObject, ContactEntity)
                        Else
                            wo.ShipToContact = Nothing
                        End If

                        ' A new order joins the owner's unposted collection only if its Id is not
                        ' already present, so repeated saves do not add it twice.
                        If Not (.Contains(wo.Id)) Then
                            .Add(wo)
                        End If

                        ' True is returned once Update returns; an exception from Update
                        ' propagates instead.
                        wo.Update()
                        Return True
                    End If
                End With
            End With
        End Function

#End Region

        Protected Overrides Sub TaskClosing(ByVal task As ITaskListener, ByVal ParamArray args() As Object)
            If TypeOf (task) Is WorkOrderInItemsAddEditPane Then
                Dim wpane As WorkOrderInItemsAddEditPane = CType(task, WorkOrderInItemsAddEditPane)
                If wpane.ParentPane Is Me Then
                End If
            End If
            If TypeOf (task) Is WorkOrderOutItemsAddEditPane Then
                Dim wpane As WorkOrderOutItemsAddEditPane = CType(task, WorkOrderOutItemsAddEditPane)
                If wpane.ParentPane Is Me Then
                End If
            End If
        End Sub


    End Class

End Namespace
