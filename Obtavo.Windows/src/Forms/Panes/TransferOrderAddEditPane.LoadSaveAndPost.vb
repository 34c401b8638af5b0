' Loads, shows, saves and posts a transfer order in the transfer order edit pane, keeping one
' WorkOrderEntity in _TransferOrder that every stage reads. LoadPaneInternal picks or creates that
' order and stores it and the owner in fields. RetrieveDataInternal then copies the owner's
' contacts and the order's unposted items into fields that BindDataInternal binds to the grids and
' combo boxes, so the three must run in that order. SaveDataInternal validates, copies the edited
' controls back onto the order and calls Update. DoPost validates further, asks for confirmation
' and hands off to PrintPostWorkOrder, which posts _CurrentWorkOrder and prints it when
' _PostPrint, toggled by SwitchPost, is set. ClosePaneInternal refuses to close while related
' child panes are on the edit stack and, on cancel, reloads the order and its items.
#Region " Imports "

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Helper
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.EditControls

Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.StatusBar

Imports Microsoft.VisualBasic.CompilerServices
Imports System.Collections.Generic

#End Region

Namespace Forms.Panes
    Partial Public Class TransferOrderAddEditPane
        Inherits GenericPane

#Region " Private Members "
#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Exposes the order held in _TransferOrder under the name WorkOrder; it and the three
        ''' collection properties below read that field, so using any of them before
        ''' LoadPaneInternal has set it dereferences Nothing and throws a NullReferenceException.
        ''' </summary>
        Public ReadOnly Property WorkOrder() As BusinessLogic.WorkOrderEntity
            Get
                Return _TransferOrder
            End Get
        End Property

        ''' <summary>
        ''' Delegates to the current order, so the grid bound to this property in BindDataInternal
        ''' edits the order's own reference collection rather than a copy held by the pane.
        ''' </summary>
        Public ReadOnly Property References() As BusinessLogic.ReferenceEntityCollection
            Get
                Return Me.WorkOrder.References
            End Get
        End Property

        ''' <summary>
        ''' Bound to CarrierInfoDataGrid in BindDataInternal; changes made in that grid land
        ''' directly on the order's shipping reference collection.
        ''' </summary>
        Public ReadOnly Property ShippingReferences() As BusinessLogic.ShippingReferenceEntityCollection
            Get
                Return Me.WorkOrder.ShippingReferences
            End Get
        End Property

        ''' <summary>
        ''' Bound to ClassesDataGrid in BindDataInternal, right before SetShippingClassesButtons is
        ''' called for the freshly bound collection.
        ''' </summary>
        Public ReadOnly Property ShippingClasses() As BusinessLogic.ShipmentClassEntityCollection
            Get
                Return Me.WorkOrder.ShippingClasses
            End Get
        End Property

#End Region

#Region " 1- Load "

        ''' <summary>
        ''' loadArgs(0) carries the order id: a negative value creates a new order, and any other
        ''' value finds the existing one. The chosen order ends up in _TransferOrder and the owner
        ''' in _Owner, which RetrieveDataInternal reads next.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True

            ' The owner is kept in _Owner because RetrieveDataInternal takes its contacts from
            ' that field, not from AppUser.
            Dim owner As OwnerEntity = Me.AppUser.CurrentOwner
            _Owner = owner

            Me._DeliveryOptions.InitDeliveryOptions(String.Empty)

            Dim workOrder As WorkOrderEntity

            '----------------------------------------
            ' If the Work Order Id is less than zero  
            '----------------------------------------
            If AsInteger(loadArgs(0)) < 0 Then

                ' A new order gets the Transfer order type, an active system status, the
                ' placeholder name "Name", the current user as creator, and the present time for
                ' both the creation and post dates.
                workOrder = New WorkOrderEntity(owner, WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.Transfer))
                workOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                workOrder.Name = "Name"
                workOrder.EnteredBy = Me.AppUser.Id
                workOrder.CreationDate = Date.Now
                workOrder.CustomPostDate = Date.Now

                If loadArgs.Length > 1 Then
                    Dim storageId As Integer = CInt(loadArgs(1))
                End If

                ' Both branches end with a title: "New Transfer Order" while the order is still
                ' new, otherwise its counter text.
                If workOrder.IsNew Then
                    Me.Title = "New Transfer Order "
                Else
                    Me.Title = workOrder.CounterText
                End If
            Else
                ' Error conditions are set on the root table and its first child table of the
                ' items grid only when an existing order is opened.
                Me.SetErrorCondition(Me.DataGridWorkOrderItems.RootTable)
                Me.SetErrorCondition(Me.DataGridWorkOrderItems.RootTable.ChildTables(0))

                Dim workOrderId As Integer = CInt(loadArgs(0))

                ' An id of, for example, 42 is first looked up among the owner's unposted transfer
                ' orders so the pane shares the instance already held there.
                workOrder = CType(owner.UnPostedTransferOrders.FindObject(workOrderId), WorkOrderEntity)

                ' When no cached instance is found, one is built from the id and added to the
                ' owner's collection, so a later lookup with the same id returns this same object.
                If IsEmpty(workOrder) Then
                    workOrder = New WorkOrderEntity(workOrderId)
                    If Not owner.UnPostedTransferOrders.Contains(workOrder) Then
                        owner.UnPostedTransferOrders.Add(workOrder)
                    End If
                End If

                If workOrder.IsNew Then
                    Me.Title = "New Transfer Order"
                Else
                    Me.Title = workOrder.CounterText
                End If
            End If
            _TransferOrder = workOrder

            ' Runs after _TransferOrder is set because initPaneAppearance copies the order's
            ' CustomPostDate into the completed date box.
            Me.initPaneAppearance()

            Me._IsLoad = True
            _PostPrint = False

            'Set modified state
            _TransferOrder.MarkModified(True)

        End Sub

        ''' <summary>
        ''' Passes the order and True; when those two arguments reach ClosePaneInternal, the True
        ''' second argument is what makes it reload the order from storage.
        ''' </summary>
        Public Overrides Function PerformClosePane() As Boolean
            Return Me.ClosePane(_TransferOrder, True)
        End Function

        ''' <summary>
        ''' Moves data from the loaded entities into pane fields for BindDataInternal: the owner's
        ''' contacts go into _Contacts and also into _CustomBrokersContacts, and the order's
        ''' unposted items into _TransferOrderItems.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Dim workOrder As WorkOrderEntity = _TransferOrder
            Dim owner As OwnerEntity = _Owner

            _Contacts = owner.Contacts
            _CustomBrokersContacts = owner.Contacts

            _TransferOrderItems = workOrder.UnPostedTransferOrderItems

        End Sub

        ''' <summary>
        ''' Binds the fields filled by RetrieveDataInternal to the controls, then restores
        ''' selections and texts from the order. The three contact combo boxes share one contact
        ''' collection, so a selected index means the same contact in each.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            Dim contacts As ContactEntityCollection = _Contacts
            Dim workOrder As WorkOrderEntity = _TransferOrder

            '--------------------------
            'Active through Contact Tab
            '--------------------------

            Me.DataGridReferences.DataSource = Me.References
            Me.CarrierInfoDataGrid.DataSource = Me.ShippingReferences
            Me.ClassesDataGrid.DataSource = Me.ShippingClasses
            SetShippingClassesButtons()

            '-------------------------
            'Active with Quantity Tab
            '-------------------------
            Me.DataGridWorkOrderItems.DataSource = _TransferOrderItems

            ' Each contact combo shows the contact Name and uses RealIdentity as its value;
            ' SaveDataInternal does not read that value and maps the selected index back into
            ' owner.Contacts instead.
            Me.UiComboBoxBillTo.DataSource = contacts
            Me.UiComboBoxBillTo.DisplayMember = "Name"
            Me.UiComboBoxBillTo.ValueMember = "RealIdentity"

            Me.UiComboBoxShipFrom.DataSource = contacts
            Me.UiComboBoxShipFrom.DisplayMember = "Name"
            Me.UiComboBoxShipFrom.ValueMember = "RealIdentity"

            Me.UiComboBoxShipTo.DataSource = contacts
            Me.UiComboBoxShipTo.DisplayMember = "Name"
            Me.UiComboBoxShipTo.ValueMember = "RealIdentity"

            'Display CustomBroker
            Dim customBroker As ContactEntity = workOrder.CustomBroker

            ' The broker combo is only filled when there are contacts. Its selection is cleared
            ' first, then set to the order's broker id only when the order has a broker that is
            ' already stored; a new or empty broker leaves the combo unselected.
            If _CustomBrokersContacts.Count > 0 Then
                InitMultiColumnCombo(ImporterExporterComboBox, 0)
                Me.ImporterExporterComboBox.DataSource = _CustomBrokersContacts
                Me.ImporterExporterComboBox.SelectedIndex = -1

                If Not IsEmpty(customBroker) AndAlso Not customBroker.IsNew Then
                    Me.ImporterExporterComboBox.Value = customBroker.Id
                End If
            End If

            ' UpdateStateControls and RefreshInAndOut run after every DataSource is set, because
            ' RefreshInAndOut picks combo indexes that only make sense once the combos hold the
            ' contacts.
            Me.UpdateStateControls()
            RefreshInAndOut()

            '----------------------------------------
            'Part of Remarks
            '----------------------------------------
            EditBoxRemarks.Text = workOrder.Remarks
            NumberOfPalletsEditBox.Text = workOrder.NumberOfPallets
            ' The row-selected flag is reset so the freshly bound grid starts with no row counted
            ' as selected.
            _IsRowSelected = False
        End Sub

        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

        End Sub

        ''' <summary>
        ''' Recalculates button state and the item error flags, then Refresh and Refetch reload the
        ''' items grid so it shows any HasErrors flags cleared by UpdateStateControls before editing
        ''' starts.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
            Me.UpdateStateControls()

            'Refresh the grid before it is setup for updating
            Me.DataGridWorkOrderItems.Refresh()
            Me.DataGridWorkOrderItems.Refetch()

        End Sub

        ''' <summary>
        ''' args(0) must be the ReportViewer; its Disposed event is wired to ReportResultView before
        ''' posting and printing run, so closing the viewer reaches this pane.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            Dim reportView As ReportViewer = CType(args(0), ReportViewer)
            AddHandler reportView.Disposed, AddressOf Me.ReportResultView
            Me.PrintPostWorkOrder(reportView)
        End Sub

        ''' <summary>
        ''' Keeps the async result in _IAsyncResult and finds the viewer as the first element of the
        ''' object array stored at index 3 of its AsyncState.
        ''' </summary>
        Protected Overrides Sub BindReportData(ByVal i As IAsyncResult)
            _IAsyncResult = i
            Dim args() As Object = CType(_IAsyncResult.AsyncState(3), Object())
            Dim viewer As ReportViewer = CType(args(0), ReportViewer)
            ' Removing the ReportLoaded handler before adding it means this call leaves at most
            ' one subscription from here, however many times report data is bound; RemoveHandler
            ' does nothing when the handler is not attached.
            RemoveHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded
            AddHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded

            'close the stack if the post function not performed.
            If Not _PostPrint Then
                Me.ClosePane(_CurrentWorkOrder)
            End If


        End Sub

        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' The identifier joins a fixed prefix with the first load argument, so order 42 gives
            ' "EDIT_TRANSFERORDER_42" and a new order opened with -1 gives
            ' "EDIT_TRANSFERORDER_-1".
            Return "EDIT_TRANSFERORDER_" & loadArgs(0)
        End Function

#End Region

#Region " Save "

        ''' <summary>
        ''' Returns False without touching the order when validation fails, and otherwise copies
        ''' every edited control onto the order, makes sure the owner's unposted list holds it, and
        ''' calls Update before returning True.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean

            Dim owner As OwnerEntity = Me.AppUser.CurrentOwner
            Dim workOrder As WorkOrderEntity = _TransferOrder
            Dim contacts As ContactEntityCollection
            Dim workOrders As WorkOrderEntityCollection = owner.UnPostedTransferOrders
            ' All validation messages are collected first so the user sees every problem in one
            ' message box.
            Dim errors As New ArrayList

            If IsEmpty(workOrder.WOType) Then
                errors.Add("The type of the transfer order must be specified.")
            End If

            'Check if other child open window that edit the same transfer order.
            If Broadcaster.EditStack.Count > 0 Then
                Dim objs() As Object = Broadcaster.EditStack.ToArray()
                For Each obj As Object In objs
                    If TypeOf obj Is TransferOrderPane = True Or TypeOf obj Is TransferOrderPane Then
                        errors.Add("This transfer order is still being edited in an open window. Please close all windows associated with this transfer order.")
                        Exit For
                    End If
                Next
            End If

            If errors.Count > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error_, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                                "Save Transfer Order", _
                                                "The transfer order cannot be saved", _
                                                Basic.ListToStringArray(errors))

                Return False

            End If

            '-----------------------------
            ' Part of Contact Persons Tab
            '-----------------------------
            workOrder.MailingAttention.Description = Me.AttentionShipToEditBox.Text
            workOrder.ShippingAttention.Description = Me.AttentionShippedFromEditBox.Text
            workOrder.BillingAttention.Description = Me.AttentionBillingInfoEditBox.Text

            '-----------------------------
            'Part of Dates Tab UI Control
            '-----------------------------
            workOrder.CustomPostDate = Me.CalendarComboCompletedDate.Value
            workOrder.CreationDate = Me.CalendarComboWorkOrderDate.Value

            '----------------------------
            'Part of General Info UI Control
            '----------------------------
            workOrder.Remarks = Me.EditBoxRemarks.Text
            workOrder.NumberOfPallets = CInt(Me.NumberOfPalletsEditBox.Value)

            ' The broker is only assigned when an item is selected; with no selection the order
            ' keeps whatever broker it already had.
            If Not IsEmpty(Me.ImporterExporterComboBox.SelectedItem) Then
                workOrder.CustomBroker = CType(Me.ImporterExporterComboBox.SelectedItem, ContactEntity)
            End If

            ' Contacts are looked up by combo index in owner.Contacts, which is the collection
            ' RetrieveDataInternal bound to the combos, so index 3 in a combo maps to element 3
            ' here. An index of -1 means no selection and clears the contact.
            contacts = owner.Contacts

            If Me.UiComboBoxBillTo.SelectedIndex > -1 Then
                workOrder.BillToContact = contacts(Me.UiComboBoxBillTo.SelectedIndex)
            Else
                workOrder.BillToContact = Nothing
            End If

            If Me.UiComboBoxShipFrom.SelectedIndex > -1 Then
                workOrder.ShipFromContact = contacts(Me.UiComboBoxShipFrom.SelectedIndex)
            Else
                workOrder.ShipFromContact = Nothing
            End If

            If Me.UiComboBoxShipTo.SelectedIndex > -1 Then
                workOrder.ShipToContact = contacts(Me.UiComboBoxShipTo.SelectedIndex)
            Else
                workOrder.ShipToContact = Nothing
            End If

            ' Adds the order to the owner's unposted transfer orders only when its id is not yet
            ' present, which keeps a reopened order from being listed twice.
            If Not workOrders.Contains(workOrder.Id) Then
                workOrders.Add(workOrder)
            End If

            workOrder.Update()

            Return True
        End Function
#End Region

#Region " Class Support Functions "
        ''' <summary>
        ''' Fills the header fields and selects the contact combos from the current order; it is the
        ''' reverse of the control-to-order copy in SaveDataInternal.
        ''' </summary>
        Private Sub RefreshInAndOut()

            Dim owner As OwnerEntity
            Dim contacts As ContactEntityCollection
            Dim workOrder As WorkOrderEntity = _TransferOrder

            owner = Me.AppUser.CurrentOwner
            ' A new order has no counter yet, so the number box shows "To be assigned" until it is
            ' stored.
            If workOrder.IsNew Then
                EditBoxOrderNumber.Text = "To be assigned"
            Else
                EditBoxOrderNumber.Text = workOrder.CounterText
            End If

            ' The owner box holds the owner name on the first line and its formatted mailing
            ' address below it.
            EditBoxOwner.Text = owner.Name & Environment.NewLine & Me.SetAddressString(owner.RealIdentity.MailingAddress)

            CalendarComboWorkOrderDate.Value = _TransferOrder.CreationDate
            '----------------------------------------
            'Part of Remarks
            '----------------------------------------
            EditBoxEnteredBy.Text = workOrder.EnteredByName

            contacts = _Contacts

            ' GetIndexOf turns each stored contact into a position in _Contacts, which is the list
            ' the combos are bound to, so selecting by index shows the matching contact.
            Me.UiComboBoxBillTo.SelectedIndex = Me.GetIndexOf(contacts, workOrder.BillToContact)
            Me.UiComboBoxShipFrom.SelectedIndex = Me.GetIndexOf(contacts, workOrder.ShipFromContact)
            Me.UiComboBoxShipTo.SelectedIndex = Me.GetIndexOf(contacts, workOrder.ShipToContact)


            '-----------------------
            'Part of Contact Person
            '-----------------------
            AttentionShipToEditBox.Text = workOrder.MailingAttention.Description
            AttentionShippedFromEditBox.Text = workOrder.ShippingAttention.Description
            AttentionBillingInfoEditBox.Text = workOrder.BillingAttention.Description

            'Refresh grid
            Me.DataGridWorkOrderItems.Refresh()
            Me.DataGridWorkOrderItems.Refetch()

        End Sub
#End Region

#Region " Delegated Events "

        Protected Overrides Sub TaskClosing(ByVal task As ITaskListener, ByVal ParamArray args() As Object)
            If TypeOf task Is TransferOrderPane Then
                Dim outPane As TransferOrderPane = CType(task, TransferOrderPane)
                If outPane.ParentPane Is Me Then
                End If
            End If

            If TypeOf task Is TransferOrderPane Then
                Dim inPane As TransferOrderPane = CType(task, TransferOrderPane)
                If inPane.ParentPane Is Me Then
                End If
            End If

        End Sub

        ''' <summary>
        ''' Returning False keeps the pane open. Closing is refused while any WorkOrderInPane,
        ''' WorkOrderOutPane or TransferOrderPane is on the broadcaster's edit stack, and the first
        ''' such child found ends the check.
        ''' </summary>
        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

            'Check the Broadcaster for child pane.
            If Not IsEmpty(Broadcaster) Then

                Dim objects() As Object = Broadcaster.EditStack.ToArray()

                For Each child As Object In objects

                    If TypeOf child Is WorkOrderInPane = True Or TypeOf child Is WorkOrderOutPane = True Or TypeOf child Is TransferOrderPane Then

                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error_, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                                    "Close Window", "The window cannot be closed", New String() {"Please close the Transfer Order Item window and then try again."})

                        'Used to prevent the Pane from closing.
                        Return False

                    End If

                Next

            End If

            'Checks to see if the window need to be closed and if the inbound 
            'quantity as well as the inbound children entries need to be restored to 
            'their original state
            If args.Length = 2 Then
                ' A Boolean True as the second of exactly two arguments means the user is
                ' cancelling, so in-memory changes are discarded by reloading from storage.
                If TypeOf args(1) Is Boolean AndAlso args(1) Then
                    '-------------------------------------------------
                    'Reload pane if the user cancels
                    '-------------------------------------------------
                    If _TransferOrder.Id > 0 Then
                        ' Only records with a positive id are reloaded; a new order or item with
                        ' id 0 or below has nothing stored to reload from.
                        _TransferOrder.Load(_TransferOrder.Id, True)
                    End If

                    ' For each unposted item, its unposted entries are reloaded first and then the
                    ' item itself, each only when its id is positive.
                    For Each Order As WorkOrderItemEntity In _TransferOrder.UnPostedTransferOrderItems

                        For Each ItemEntry As WorkOrderEntryEntity In Order.UnPostedEntries
                            If ItemEntry.Id > 0 Then
                                ItemEntry.Load(ItemEntry.Id, True)
                            End If
                        Next

                        If Order.Id > 0 Then
                            Order.Load(Order.Id, True)
                        End If

                    Next

                End If
            End If

            Return True

        End Function

        ''' <summary>
        ''' Posting runs three gates in order: basic checks listed together in one message, then the
        ''' order's own error test, then its warning test shown in a Yes/No confirmation. Only Yes
        ''' moves on to posting.
        ''' </summary>
        Private Sub DoPost()
            Dim workOrder As WorkOrderEntity = _TransferOrder
            Dim owner As OwnerEntity = Me.AppUser.CurrentOwner
            Dim errors As New ArrayList

            If IsEmpty(workOrder.WOType) Then
                errors.Add("The type of the transfer order must be specified.")
            End If

            ' An order with zero items or an owner with zero warehouses cannot be posted; both
            ' conditions are reported alongside the type check.
            If workOrder.UnPostedTransferOrderItems.Count = 0 Then
                errors.Add("The transfer order must contain at least one item.")
            End If

            If owner.Warehouses.Count = 0 Then
                errors.Add("No storage locations have been associated with this account. Please add at least one storage location to the account.")
            End If

            'Check if other child open window that edit the same transfer order.
            If Broadcaster.EditStack.Count > 0 Then
                Dim objs() As Object = Broadcaster.EditStack.ToArray()
                For Each obj As Object In objs
                    If TypeOf obj Is TransferOrderPane = True Or TypeOf obj Is TransferOrderPane Then
                        errors.Add("This transfer order is still being edited in an open window. Please close all windows associated with this transfer order.")
                        Exit For
                    End If
                Next
            End If

            If errors.Count > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error_, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                        "Post Transfer Order", _
                                        "The transfer order cannot be posted", _
                                        Basic.ListToStringArray(errors))

                Return
            End If

            '---------------------
            'Test for errors
            '---------------------
            Dim strArray As String()
            ' TestPostTransferOrder(False) returns the blocking problems and
            ' TestPostTransferOrder(True) the warnings; any blocking problem stops the post before
            ' warnings are looked at.
            strArray = Me.CreateErrorParamArray(workOrder.TestPostTransferOrder(False))
            Dim col As GridEXColumn = DataGridWorkOrderItems.Tables(0).Columns(Me.COLUMN_KEY_HasErrors)

            If strArray.Length > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error_, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                                "Post Transfer Order", _
                                                "Please correct the following discrepancies", _
                                                strArray)

                ' The grid is searched on the HasErrors column for the first row flagged True, and
                ' that row's item is opened in a TransferOrderPane together with the full item
                ' list, so the user lands on the item to correct.
                DataGridWorkOrderItems.Find(col, ConditionOperator.Equal, True, -1, 1)
                DataGridWorkOrderItems.Refetch()
                Dim workOrderItem As WorkOrderItemEntity = CType(Me.DataGridWorkOrderItems.GetRow.DataRow, WorkOrderItemEntity)

                Me.AppForm.OpenPane("Obtavo.Windows.Forms.Panes.TransferOrderPane", Me, Nothing, True, New Object() {workOrderItem, workOrder.UnPostedTransferOrderItems})
                Return
            End If
            strArray = Me.CreateErrorParamArray(workOrder.TestPostTransferOrder(True))

            'Show warnings 
            Dim warnings As New ArrayList(strArray)

            ' With warnings present the list gets a heading line, so two warnings become a
            ' three-line array with the heading first.
            If warnings.Count > 0 Then
                warnings.Insert(0, "Please review the following warnings before posting this order:")
            End If
            ' When there are no warnings the array has length zero and is replaced with Nothing,
            ' so the confirmation shows only its question.
            strArray = New String(warnings.Count - 1) {}
            warnings.CopyTo(strArray)
            If strArray.Length <= 0 Then
                strArray = Nothing
            End If

            Select Case MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Query, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                                            "Post Transfer Order", _
                                            "Are you sure you want to perform this action?", _
                                            strArray)
                Case DialogResult.Yes
                    ' The pane is disabled while posting so the order cannot be edited in the
                    ' meantime.
                    ShouldBeEnabled = False
                    Me.Enabled = False
                    '------------------------------
                    '- Set current work order
                    '------------------------------
                    _CurrentWorkOrder = workOrder
                    Dim Viewer As New ReportViewer
                    Me.RetrieveDataForReport(Viewer)

                    Dim broadcast As New TaskBroadcaster(BusinessLogic.MessageInterpreter.Interperter)
                    Broadcaster.Request(Me, Nothing, "PostWorkOrder", TaskBroadcaster.TaskState.Close)
                    ' The modified flag is cleared after the post request so closing the pane does
                    ' not treat the posted order as having unsaved changes.
                    If Me.IsModified Then Me.IsModified = False

                Case DialogResult.No
                    ' On No, the first row flagged with errors is expanded so the user can see
                    ' what the warnings refer to.
                    If DataGridWorkOrderItems.Find(col, ConditionOperator.Equal, True, -1, 1) Then
                        DataGridWorkOrderItems.GetRow.Expanded = True
                        DataGridWorkOrderItems.Refresh()
                    End If
            End Select

        End Sub

        ''' <summary>
        ''' Keeps the two Post sub-commands, with print and without print, mutually exclusive and
        ''' keeps _PostPrint in step with them.
        ''' </summary>
        Private Sub SwitchPost(ByVal clickedStr As String)

            '------------------------------------
            'Toggle between with or without print
            '------------------------------------
            Dim clicked As Boolean = False
            ' The loop only looks for whether the clicked command is already checked; clicking the
            ' option that is already on changes nothing.
            For Each command As UICommand In Me.MainCommandManager.Commands(COMMAND_Post).Commands
                If command.Checked = 1 And command.Key = clickedStr Then
                    clicked = True
                    Exit For
                End If
            Next

            'These code are for "Post", "Post with print", "Post with no print" involved in Command button bar. 
            'It checks whether the menu key is the same as the command's property, then will check the selected command  automatically by user.
            If clicked = False Then
                ' Clicking the unchecked option flips _PostPrint and swaps both checks. For
                ' example, with NoPrint checked and _PostPrint False, clicking WithPrint sets
                ' _PostPrint to True, checks WithPrint and unchecks NoPrint.
                _PostPrint = Not _PostPrint
                MainCommandManager.Commands(Me.COMMAND_Post).Commands(Me.COMMAND_Post_WithPrint).Checked = MainCommandManager.Commands(Me.COMMAND_Post).Commands(Me.COMMAND_Post_NoPrint).Checked()
                MainCommandManager.Commands(Me.COMMAND_Post).Commands(Me.COMMAND_Post_NoPrint).Checked = Not (MainCommandManager.Commands(Me.COMMAND_Post).Commands(Me.COMMAND_Post_NoPrint).Checked())
            End If

        End Sub

        ''' <summary>
        ''' Besides refreshing button state, clears HasErrors on any item whose warning test and
        ''' error test both return zero problems; items that still fail either test keep the flag
        ''' that DoPost searches for.
        ''' </summary>
        Private Sub UpdateStateControls()

            '----------------------------------------
            'Toggle Command Buttons on Quantity Tab
            '----------------------------------------
            Me.SetReferenceButtons()
            Me.SetShippingReferenceButtons()
            Me.SetItemButtons()

            For Each workOrderItem As WorkOrderItemEntity In _TransferOrder.UnPostedTransferOrderItems

                If workOrderItem.HasErrors Then
                    If workOrderItem.TestPostWorkOrderItem(True).Count = 0 AndAlso workOrderItem.TestPostWorkOrderItem(False).Count = 0 Then
                        workOrderItem.HasErrors = False
                    End If
                End If

            Next

        End Sub

        ''' <summary>
        ''' Selects the "WorkOrderItemsOut" grid layout and shows the labels, combos and edit boxes
        ''' this pane uses, while hiding the work order type group.
        ''' </summary>
        Private Sub initPaneAppearance()
            'used to format the appearance of the pane
            Dim gridEXLayoutAlias As Janus.Windows.GridEX.GridEXLayout = Me.DataGridWorkOrderItems.Layouts("WorkOrderItemsOut")
            gridEXLayoutAlias.IsCurrentLayout = True

            Me.LabelShipTo.Visible = True
            Me.LabelShipFrom.Visible = True
            Me.LabelBillTo.Visible = True

            Me.LabelOrderNumber.Visible = True
            Me.LabelOwner.Visible = True
            Me.LabelWorkOrderdate.Visible = True
            Me.LabelCompletedDate.Visible = True
            Me.LabelEnteredBy.Visible = True

            SetTabs(True)

            Me.UiComboBoxShipTo.Visible = True
            Me.UiComboBoxShipFrom.Visible = True
            Me.UiComboBoxBillTo.Visible = True

            SetReferenceButtons()
            SetShippingReferenceButtons()

            Me.EditBoxShipTo.Visible = True
            Me.EditBoxShipFrom.Visible = True
            Me.EditBoxBillTo.Visible = True


            Me.EditBoxOrderNumber.Visible = True
            Me.EditBoxOwner.Visible = True
            Me.EditBoxEnteredBy.Visible = True

            Me.EditBoxRemarks.Visible = True
            Me.CalendarComboWorkOrderDate.Visible = True

            ' The completed date box is filled from the order, so SaveDataInternal writes back
            ' the stored date unless the user changes it.
            Me.CalendarComboCompletedDate.Value = _TransferOrder.CustomPostDate

            Me.UiGroupBoxWorkOrderData.Visible = True
            Me.WorkOrderTypeUiGroupBox.Visible = False

        End Sub

        ''' <summary>
        ''' The delivery options pane is created with this pane's parent and shown modally; an OK
        ''' result runs no further statements here.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()

            Dim deliverOptions As DeliveryOptionPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)

            Select Case Me.OpenModalPane(deliverOptions, ReportViewStatus.JanusReport)
                Case DialogResult.OK
            End Select

        End Sub

#End Region

        ''' <summary>
        ''' Posts _CurrentWorkOrder, so DoPost must set that field first. PostDash is raised by one,
        ''' the order is posted, kept in the owner's unposted list, and both the order and that list
        ''' are updated before any printing.
        ''' </summary>
        Private Sub PrintPostWorkOrder(ByVal viewer As ReportViewer)
            Dim owner As OwnerEntity = Me.AppUser.CurrentOwner
            Dim workOrder As WorkOrderEntity = _CurrentWorkOrder
            workOrder.PostDash += 1
            workOrder.PostTransferOrder()
            If Not owner.UnPostedTransferOrders.Contains(workOrder) Then
                owner.UnPostedTransferOrders.Add(workOrder)
            End If
            workOrder.Update()

            owner.UnPostedTransferOrders.Update()

            'Print option
            If _PostPrint Then
                Dim reportType As New ReportTypeEntity
                Dim rptViewer As New ReportViewer
                Dim itemId As String = Nothing

                If _TransferOrder.WorkOrderTypeId = WorkOrderType.OrderType.Transfer Then
                    reportType.Load(REPORT_TransferOrderReport)
                End If

                reportType.SetParameterValue("WorkOrderId", _TransferOrder.Id)
                reportType.SetParameterValue("PostType", 1)
                reportType.SetParameterValue("WorkOrderTypeId", _TransferOrder.WorkOrderTypeId)
                reportType.SetParameterValue("WorkOrderFilter", Nothing)
                ' The Direction parameter joins the outgoing and incoming direction values with a
                ' comma, so the report covers both sides of the transfer.
                reportType.SetParameterValue("Direction", WorkOrderEntryEntity.Direction.DirectionOut & "," & WorkOrderEntryEntity.Direction.DirectionIn)
                reportType.SetParameterValue("ItemId", itemId)

                ' VB gives Not higher precedence than And, and And higher than Or, so the report
                ' is previewed when the viewer accepts the report type and either mail with mail
                ' preview or no mail with print preview is chosen. Otherwise the progress bar is
                ' suspended.
                If viewer(reportType) AndAlso (_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview) Then

                    AddHandler viewer.ReportLoaded, AddressOf Me.ReportViewer_ReportLoaded

                    viewer.RetrieveReportData(_DeliveryOptions)
                Else
                    Me.AppForm.SuspendProgressBar()
                End If
            End If
        End Sub

    End Class
End Namespace
