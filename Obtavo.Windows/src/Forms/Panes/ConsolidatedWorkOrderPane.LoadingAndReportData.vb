Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.TaskManager
Imports Janus.Windows.GridEX

Namespace Forms.Panes

    Partial Public Class ConsolidatedWorkOrderPane
        Inherits GenericPane

#Region " GenericPane Members "

#Region "OnLoad"

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            IsAsyncMethod = True


            Me.WorkOrderBoundListboxes.DataPanelSource.Size = New Size(168, 132)

            '' Initialize the Delivery Options
            '' REPORT_NAME constant is declared in this class
            _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)

            '' Change the behavior for Edit Bill Of Lading Work Order
            If (loadArgs.Length > 3 AndAlso loadArgs(3) = GenericPane.BillOfLadingReportStatus.COMMAND_EditBeforeGenerating) Then

                ' Edit mode requires loadArgs(0) to be a WorkOrderEntity; the cast fails
                ' otherwise.
                Me.Title = "Edit Bill of Lading Work Order " & CType(loadArgs(0), WorkOrderEntity).CounterText
                Me.GeneralInfoGroupBox.Visible = False
                _BillOfLadingReportStatus = GenericPane.BillOfLadingReportStatus.COMMAND_EditBeforeGenerating
            Else
                Title = "Consolidated Work Orders"
                Me.GeneralInfoGroupBox.Visible = True
            End If

            '' this member variable has to be set to at least 2 always
            '' serving as an flag making sure the command of unposting and reposting 
            '' buttons is always executed when we are editing/viewing BOL work orders
            _PostType = WorkOrderEntityCollection.PostedType.Bol_New

        End Sub

#End Region

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Retrieve and Bind the data
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

#Region "Retrive the data"


        ''' <summary>
        ''' This method is to retrieve common data
        ''' </summary>
        ''' <param name="loadArgs"></param>
        ''' <remarks></remarks>
        Private Sub RetrieveCommonData(ByVal loadArgs() As Object)

            ' Reset first so that the early exit below leaves BindCommonData with nothing to do.
            _IsPaneRefreshed = False

            'If we come back to this pane from the other pane (by clicking batch/daily buttons from other pane)
            'don't refresh this pane
            If Not Basic.IsEmpty(WorkOrderBoundListboxes.TargetCollection) AndAlso WorkOrderBoundListboxes.TargetCollection.Count > 0 Then Exit Sub

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Refresh pane only if the load args have changed or there are no load
            '' arguments or the data has been changed.
            '' Otherwise skip execution of the following code
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If (Basic.IsEmpty(_LoadArgs) OrElse (Not Basic.IsEmpty(_LoadArgs) AndAlso _LoadArgs IsNot loadArgs AndAlso loadArgs.Length <> 0)) Then

                ' Reached when no args were stored yet, or a different, non-empty array arrived.
                ' Passing the same array instance again does not force a refresh.
                _LoadArgs = loadArgs

                _IsPaneRefreshed = True

            End If

            ' Changed work order data forces a reload even when the load args are unchanged.
            If _IsPaneRefreshed OrElse IsWorkOrersDataChanged() Then

                _IsPaneRefreshed = True

                ' All collections and work order lists below are built for this owner. A later
                ' owner change takes effect only on the next refresh.
                _Owner = AppUser.CurrentOwner

                ' DATA SET #1
                '' Create a new set of references (for each work order)
                _WOReference = New ReferenceEntityCollection(_Owner)


                ' DATA SET #2 
                '' Create a new set of Shipping References
                _WOShippingReference = New ShippingReferenceEntityCollection(_Owner)


                ' Generating a collection for Shipping Classes
                _WOShippingClasses = New ShipmentClassEntityCollection(_Owner)


                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' DATA SET #3 
                ' Retrieve custom Broker, ShipFrom, ShipTo and BillTo
                _CustomBrokersContacts = _Owner.Contacts


                ' DATA SET #4
                ' Retrieve posted work orders
                _PostedWorkOrders = WorkOrderEntity.GetPostedOutWorkOrders(_Owner)

                ' Retrieve unposted work orders
                _UnPostedWorkOrders = WorkOrderEntity.GetPendingOutWorkOrders(_Owner)


                '' DATA SET 5
                '' In case of Editing BOL work Orders Before Generating report
                If TypeOf (_LoadArgs(0)) Is WorkOrderEntity Then
                    ' A WorkOrderEntity in slot 0 marks edit mode, and slot 2 then carries the
                    ' post type used to pick posted or pending orders.
                    _CurrentWorkOrder = CType(_LoadArgs(0), WorkOrderEntity)
                    _PostType = _LoadArgs(2)
                End If

            End If

        End Sub

#End Region


#Region "Bind the data"


        ''' <summary>
        ''' This method is to bind common data
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub BindCommonData()

            If _IsPaneRefreshed Then

                ' Text fields are cleared before the lists are rebound.
                EmptyDataText()

                If TypeOf (_LoadArgs(0)) Is WorkOrderEntity Then

                    ' Bol_Report lists posted work orders; any other post type lists pending ones.
                    If _PostType = WorkOrderEntityCollection.PostedType.Bol_Report Then

                        Me.WorkOrderBoundListboxes.SourceCollection = _PostedWorkOrders
                        Me.WorkOrderBoundListboxes.SourceDataMember = "CounterText"
                        Me.PostedWO.Checked = True
                        Me.PendingWO.Checked = False
                    Else

                        Me.WorkOrderBoundListboxes.SourceCollection = _UnPostedWorkOrders
                        Me.WorkOrderBoundListboxes.SourceDataMember = "CounterText"
                        Me.PostedWO.Checked = False
                        Me.PendingWO.Checked = True
                    End If

                    ' The target list starts empty on every bind, so the user picks the orders to
                    ' consolidate again.
                    Me.WorkOrderBoundListboxes.TargetCollection = New WorkOrderEntityCollection(_Owner)
                    Me.WorkOrderBoundListboxes.TargetDataMember = "CounterText"
                    'sort the entity in collection by first state the reference object to be sorted.
                    Me.WorkOrderBoundListboxes.Sort()

                    '' when in edit mode. The chosen Work Order will show at the top.
                    Dim currentWorkOrderIndex As Integer = Me.WorkOrderBoundListboxes.SourceCollection.IndexOf(_CurrentWorkOrder.Id)
                    If currentWorkOrderIndex >= 0 Then
                        ' The grid is sorted, so the row showing this work order is looked up. An
                        ' IndexOf result below zero means the work order is not in the list, and
                        ' nothing is selected.
                        Me.WorkOrderBoundListboxes.SelectRow(0) = Array.FindIndex(Me.WorkOrderBoundListboxes.SourceDataGrid.GetRows(), Function(row) row.DataRow Is Me.WorkOrderBoundListboxes.SourceCollection(currentWorkOrderIndex))
                    End If

                Else


                    ' Bol_New is set on every load and switched to Pending here. The pane
                    ' therefore opens on pending orders, and later binds go through
                    ' FillWorkOrderData.
                    If _PostType = WorkOrderEntityCollection.PostedType.Bol_New Then

                        _PostType = WorkOrderEntityCollection.PostedType.Pending
                        Me.WorkOrderBoundListboxes.SourceCollection = _UnPostedWorkOrders
                        Me.WorkOrderBoundListboxes.SourceDataMember = "CounterText"
                        Me.WorkOrderBoundListboxes.TargetCollection = New WorkOrderEntityCollection(_Owner)
                        Me.WorkOrderBoundListboxes.TargetDataMember = "CounterText"
                        'sort the entity in collection by first state the reference object to be sorted.
                        Me.WorkOrderBoundListboxes.Sort()


                    ElseIf _PostType = WorkOrderEntityCollection.PostedType.Pending Then

                        FillWorkOrderData(_UnPostedWorkOrders)

                    Else

                        FillWorkOrderData(_PostedWorkOrders)

                    End If

                    SortGridData()

                    _IsWOTypeChanged = True


                End If
                ' Only edit mode brings the chosen work order into view.
                If TypeOf (_LoadArgs(0)) Is WorkOrderEntity Then
                    Me.WorkOrderBoundListboxes.ViewSelectedObject()
                End If
                Refresh()

            End If

        End Sub


#End Region


#Region "Load the data"

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            RetrieveCommonData(args)

        End Sub


        ''' <summary>
        ''' This method is to bind work order data
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            BindCommonData()


        End Sub


#Region "Edit the Data"

        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

            RetrieveCommonData(args)


        End Sub


        ''' <summary>
        ''' This method is to bind work order data
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)

            BindCommonData()


        End Sub

#End Region

#Region "Report Query"

        ''' <summary>
        ''' This method always check if the Report query is sent by mail
        ''' </summary>
        ''' <param name="args"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)

            Try
                ' A value of 1 marks a report run, where args holds the viewer, the report type
                ' and the flag. Any other value means a merge step, where args holds a work order
                ' and a status of "Fill" or "Empty".
                If args(2) = 1 Then

                    ' Retrieving the main report selection
                    Dim currentReport As ReportViewer = CType(args(0), ReportViewer)
                    Dim reportType As ReportTypeEntity = CType(args(1), ReportTypeEntity)

                    AddHandler currentReport.Disposed, AddressOf ReportResultView

                    ' DATA SET #1
                    FillWorkOrderItemsTable(reportType)
                    ' DATA SET #2
                    FillRemarksDataTable(reportType)
                    ' DATA SET #3
                    FillWorkOrderReferencesTable(reportType)
                    ' DATA SET #4
                    FillWorkOrderShippingReferencesTable(reportType)
                    ' DATA SET #5
                    FillContactDataTable(reportType)
                    ' DATA SET #6
                    FillWorkOrderClassInfoTable(reportType)

                    'When report query is success
                    Dim isReportQuerySuccess As Boolean = currentReport(reportType)

                    'Sending report by mail requires Preview taken every time
                    If isReportQuerySuccess AndAlso ( _
                                                _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview Or _
                                                Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview _
                                                ) Then

                        ' Reached when a preview is wanted for the chosen delivery: mail with mail
                        ' preview, or print with print preview. VB's And binds tighter than Or, so
                        ' the condition groups that way. The handler is attached before
                        ' RetrieveReportData so it is already in place for a ReportLoaded raised
                        ' by that call.
                        AddHandler currentReport.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                        currentReport.RetrieveReportData(_DeliveryOptions)

                    ElseIf _
                        isReportQuerySuccess AndAlso _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then

                        ' Mail without preview: the data is retrieved first so the report has
                        ' content before it is sent.
                        currentReport.RetrieveReportData(_DeliveryOptions)

                        SendReportByEmail(currentReport)


                    ElseIf isReportQuerySuccess AndAlso Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then

                        currentReport.RetrieveReportData(_DeliveryOptions)
                        currentReport.PrintReport(False)
                    Else
                        ' The three branches above cover every combination of the delivery options
                        ' once the query succeeds. So this is reached only when ShowReportQuery
                        ' fails, and the progress bar must be stopped here.
                        AppForm.SuspendProgressBar()

                    End If


                Else
                    Dim wo As WorkOrderEntity = CType(args(0), WorkOrderEntity)
                    Dim changedStatus As String = CType(args(1), String)

                    If Not Basic.IsEmpty(wo) Then
                        FillDataGrid(wo, changedStatus)
                    Else
                        ' changed at dec 15 2009
                        'It checks only on clicking View Report button
                        For Each wor As WorkOrderEntity In WorkOrderBoundListboxes.TargetCollection
                            ' No single work order was passed, so every work order already in the
                            ' target list is merged again with the same status.
                            FillDataGrid(wor, changedStatus)
                        Next
                    End If
                End If
            Catch ex As Exception
                AppForm.SuspendProgressBar()
                Throw
            End Try

        End Sub

        Protected Overrides Sub BindReportData(ByVal i As System.IAsyncResult)

            AppForm.SuspendProgressBar()

            ' Slot 3 of the async state holds the args array that was given to the retrieve step.
            Dim args() As Object = CType(i.AsyncState(3), Object())

            ' Rebound on every pass, because EmptyDataGrid sets these data sources to Nothing.
            DataGridReferences.DataSource = _WOReference

            DataGridShippingReferences.DataSource = _WOShippingReference

            ClassesDataGrid.DataSource = _WOShippingClasses

            ' Asynchronous call
            If args(2) = 0 Then

                Dim wo As WorkOrderEntity = CType(args(0), WorkOrderEntity)
                Dim changedStatus As String = CType(args(1), String)

                IsModified = True

                Select Case changedStatus
                    Case "Fill"
                        If Not Basic.IsEmpty(wo) Then
                            Me.DataGridReferences.Refresh()
                            Me.DataGridShippingReferences.Refresh()

                            ' MoveTo(0) is called only when a grid has more than one row.
                            If Me.DataGridReferences.RowCount > 1 Then
                                Me.DataGridReferences.MoveTo(0)
                            End If

                            If Me.DataGridShippingReferences.RowCount > 1 Then
                                Me.DataGridShippingReferences.MoveTo(0)
                            End If

                            LoadDefaultData()
                        Else
                            EmptyDataGrid(changedStatus)
                        End If
                    Case "Empty"
                        EmptyDataGrid(changedStatus)
                End Select

                'Enable control size of work order group ox
                Me.WorkOrderBoundListboxes.Enabled = True
                Me.WorkOrderReferenceDataGroupBox.Enabled = True
                Me.ClassInfoGroupBox.Enabled = True
                Me.CarrierInfoGroupBox.Enabled = True

                ' In case of growing size by pressing display button
                Me.MainCommandManager.CommandBars(0).Commands(Me.COMMAND_ConsalidatedReport).Enabled = Janus.Windows.UI.InheritableBoolean.True

                SetButtonsState()

                ' Report query is being executed
            Else

                ' Kept so the report run can be continued after its data source is set.
                _IAsyncResult = i

                Dim currentReport As ReportViewer = CType(args(0), ReportViewer)
                Dim reportType As ReportTypeEntity = CType(args(1), ReportTypeEntity)

                ' Called after the Fill*Table calls in the retrieve step have prepared the report
                ' tables.
                currentReport.SetReportDataSource()

            End If

        End Sub

        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            ' Retrieving the main report selection
            Dim currentReport As ReportViewer = CType(args(0), ReportViewer)

            SendReportByEmail(currentReport)
        End Sub

        Private Sub BindDataBySendEmail(ByVal i As System.IAsyncResult)

        End Sub

#End Region


        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' The identifier ignores loadArgs, so every load of this pane gets the same one.
            Return "CONSALIDATED_WORK_OREDER_REPORT"

        End Function

#End Region

#End Region


#Region "Methods"

        Private Function SetAddressString(ByVal address As AddressEntity) As String
            ' GetCompleteAddress is called directly, so the address must not be Nothing.
            Return address.GetCompleteAddress
        End Function


        Private Sub FillWorkOrderData(ByVal woTypeList As WorkOrderEntityCollection)

            Me.WorkOrderBoundListboxes.SourceCollection = woTypeList
            Me.WorkOrderBoundListboxes.TargetCollection = New WorkOrderEntityCollection(_Owner)
            ' Select the first item in the list
            If Me.WorkOrderBoundListboxes.SourceCollection.Count Then
                ' Count is used as a Boolean here, so the first row is selected only when the list
                ' is not empty.
                Me.WorkOrderBoundListboxes.SelectRow(0) = 0
            End If
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Unload the Details Fields of the previous selected Work Order Entity
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            EmptyDataGrid("Empty")

        End Sub

        ''' <summary>
        ''' This private method is to sort the tables
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SortGridData()

            '' Delete the sort keys
            Me.DataGridReferences.RootTable.SortKeys.Clear()

            '' Sort the reference table
            Dim col As GridEXColumn = Me.DataGridReferences.RootTable.Columns.Item("Entry #")
            ' The keys were cleared first, so each grid ends with exactly one sort key. The
            ' columns "Entry #" and "Carrier" must exist in the grid layout, or Item returns no
            ' column.
            Dim sortKey As GridEXSortKey = New GridEXSortKey(col, Janus.Windows.GridEX.SortOrder.Ascending)
            Me.DataGridReferences.RootTable.SortKeys.Add(sortKey)

            Me.DataGridShippingReferences.RootTable.SortKeys.Clear()

            col = Me.DataGridShippingReferences.RootTable.Columns.Item("Carrier")
            sortKey = New GridEXSortKey(col, Janus.Windows.GridEX.SortOrder.Ascending)
            Me.DataGridShippingReferences.RootTable.SortKeys.Add(sortKey)

        End Sub


        ''' <summary>
        ''' This method is to inital all data that shows onsecondary window
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadDefaultData()

            ' Defaults are loaded only while all three contact combos are empty. Once one of them
            ' holds text, user entries are left alone.
            If ( _
                            Me.UiComboBoxShipTo.Text = String.Empty And _
                            Me.UiComboBoxBillTo.Text = String.Empty And _
                            Me.UiComboBoxShipFrom.Text = String.Empty _
                            ) Then

                ' _CurrentWorkOrder is the last order passed to FillDataGrid, or the order being
                ' edited. The header is taken from that one order.
                If Not Basic.IsEmpty(_CurrentWorkOrder) Then


                    ' Fill the information for the header group box
                    ' Set the remarks for the current Work order
                    If Me.EditBoxRemarks.Text.Equals(String.Empty) Then
                        ' Existing remarks text is kept; the order's remarks fill only an empty
                        ' box.
                        Me.EditBoxRemarks.Text = _CurrentWorkOrder.Remarks
                    End If

                    If Basic.IsEmpty(Me.ImporterExporterComboBox.DataSource) Then
                        ' The broker list is bound only once; EmptyDataGrid unbinds it when the
                        ' target list empties.
                        Me.ImporterExporterComboBox.DataSource = _CustomBrokersContacts
                    End If

                    ' Set the number of pallets for the current Work Order
                    Me.NumberOfPalletsEditBox.Text = _NumberOfPallets

                    ' Each combo gets its own contact list. Its Value is then cleared so that no
                    ' contact is preselected unless the work order names one below.
                    Me.UiComboBoxShipTo.DataSource = AppUser.CurrentOwner.Contacts.Select(Nothing)
                    Me.UiComboBoxShipTo.SelectedObject = 0
                    Me.UiComboBoxShipTo.Value = Nothing

                    Me.UiComboBoxShipFrom.DataSource = AppUser.CurrentOwner.Contacts.Select(Nothing)
                    Me.UiComboBoxShipFrom.SelectedObject = 0
                    Me.UiComboBoxShipFrom.Value = Nothing

                    Me.UiComboBoxBillTo.DataSource = AppUser.CurrentOwner.Contacts.Select(Nothing)
                    Me.UiComboBoxBillTo.SelectedObject = 0
                    Me.UiComboBoxBillTo.Value = Nothing

                    If Not Basic.IsEmpty(_CurrentWorkOrder.MailingAttention) Then
                        AttentionShipToEditBox.Text = _CurrentWorkOrder.MailingAttention.Description
                    End If

                    ' Set for the billing contact
                    If Not Basic.IsEmpty(_CurrentWorkOrder.BillingAttention) Then
                        AttentionBillingInfoEditBox.Text = _CurrentWorkOrder.BillingAttention.Description
                    End If

                    ' set from contact
                    If Not Basic.IsEmpty(_CurrentWorkOrder.ShippingAttention) Then
                        AttentionShippedFromEditBox.Text = _CurrentWorkOrder.ShippingAttention.Description
                    End If

                    ' Cleared first so a broker name from a previous order does not remain when
                    ' this order has none.
                    Me.ImporterExporterComboBox.Text = String.Empty
                    If Not Basic.IsEmpty(_CurrentWorkOrder.CustomBroker) Then
                        Me.ImporterExporterComboBox.Text = _CurrentWorkOrder.CustomBroker.RealIdentity.Name
                    End If

                    If Not Basic.IsEmpty(_CurrentWorkOrder.ShipToContact) Then
                        Me.EditBoxShipTo.Text = SetAddressString(_CurrentWorkOrder.ShipToContact.RealIdentity.ShippingAddress)
                        Me.UiComboBoxShipTo.Text = _CurrentWorkOrder.ShipToContact.RealIdentity.Name
                    End If

                    If Not Basic.IsEmpty(_CurrentWorkOrder.BillToContact) Then
                        ' set the address
                        Me.EditBoxBillTo.Text = SetAddressString(_CurrentWorkOrder.BillToContact.RealIdentity.BillingAddress)

                        ' set the bill to contact name
                        Me.UiComboBoxBillTo.Text = _CurrentWorkOrder.BillToContact.RealIdentity.Name
                    End If

                    If Not Basic.IsEmpty(_CurrentWorkOrder.ShipFromContact) Then

                        Me.EditBoxShipFrom.Text = SetAddressString(_CurrentWorkOrder.ShipFromContact.RealIdentity.ShippingAddress)
                        Me.UiComboBoxShipFrom.Text = _CurrentWorkOrder.ShipFromContact.RealIdentity.Name
                    End If

                End If

            End If

        End Sub


        ''' <summary>
        ''' This function is used for loading the data of work order. The Referece is checking if
        ''' it was not already loaded
        ''' </summary>
        ''' <param name="currentReference"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ContainReference( _
                ByVal currentReference As ReferenceEntity _
                ) As Boolean

            Dim counter As Integer = 0

            For Each reference As ReferenceEntity In _WOReference

                ' An empty reference type on either side counts as a type match.
                If Not Basic.IsEmpty(reference.ReferenceType) And Not Basic.IsEmpty(currentReference.ReferenceType) Then
                    If (reference.ReferenceType.Name = currentReference.ReferenceType.Name) Then

                        counter = counter + 1
                    End If
                Else
                    counter = counter + 1
                End If

                If reference.ReferenceNumber = currentReference.ReferenceNumber Then

                    counter = counter + 1
                End If

                ' A match needs two points from the same entry: the reference types agree, and the
                ' reference numbers agree. If either side has no reference type, the type point is
                ' given for free, so the number alone decides. The counter is reset for each
                ' entry, so points never carry over from one entry to the next.
                If counter = 2 Then

                    Return True
                Else
                    counter = 0
                End If
            Next

            Return False

        End Function


        Private Function ContainShippingReference( _
                ByVal currentShippingReference As ShippingReferenceEntity _
                ) As Boolean

            Dim counter As Integer = 0

            For Each shippingReference As ShippingReferenceEntity In _WOShippingReference

                ' An empty carrier on either side counts as a carrier match.
                If Not Basic.IsEmpty(shippingReference.Carrier) And Not Basic.IsEmpty(currentShippingReference.Carrier) Then

                    If (shippingReference.Carrier.Name = currentShippingReference.Carrier.Name) Then

                        counter = counter + 1
                    End If
                Else
                    counter = counter + 1

                End If

                If Not Basic.IsEmpty(shippingReference.ShipmentClass) And Not Basic.IsEmpty(currentShippingReference.ShipmentClass) Then

                    If shippingReference.ShipmentClass.Name = _
                        currentShippingReference.ShipmentClass.Name Then

                        counter = counter + 1
                    End If
                Else
                    counter = counter + 1
                End If

                If Not Basic.IsEmpty(shippingReference.ShippingMethod) And Not Basic.IsEmpty(currentShippingReference.ShippingMethod) Then

                    If shippingReference.ShippingMethod.Name = _
                            currentShippingReference.ShippingMethod.Name Then

                        counter = counter + 1
                    End If
                Else
                    counter = counter + 1

                End If

                ' Seal and trailer numbers must both be equal to earn this single point.
                If shippingReference.SealNumber = currentShippingReference.SealNumber And _
                        shippingReference.TrailerNumber = currentShippingReference.TrailerNumber Then

                    counter = counter + 1

                End If

                ' Four points are needed from one entry: carrier, shipment class, shipping method,
                ' and seal plus trailer taken together. For the first three, an empty value on
                ' either side counts as agreement. Seal and trailer earn their single point only
                ' when both are equal.
                If counter = 4 Then

                    Return True
                Else
                    counter = 0
                End If
            Next

            Return False

        End Function


        Private Function ContainShippmentClass( _
                ByVal currentShippmentClass As ShipmentClassEntity _
                ) As Boolean

            Dim counter As Integer = 0

            For Each shippingClass As ShipmentClassEntity In _WOShippingClasses

                If shippingClass.Name = currentShippmentClass.Name Then

                    counter = counter + 1
                End If

                If shippingClass.Description = currentShippmentClass.Description Then

                    counter = counter + 1
                End If

                ' A class counts as already loaded only when its name and its description both
                ' equal those of a single existing entry.
                If counter = 2 Then

                    Return True
                Else
                    counter = 0
                End If
            Next

            Return False

        End Function

        ''' <summary>
        ''' This method is used to fill the consolidated work order data grid by work order level data
        ''' by checking whether the wo number is already exists in the consolidated wo grid table
        ''' </summary>
        ''' <param name="currentWorkOrder"></param>
        ''' <param name="changedStatus"></param>
        ''' <remarks></remarks>
        Private Sub FillDataGrid(ByVal currentWorkOrder As WorkOrderEntity, ByVal changedStatus As String)

            ' With an empty target list, nothing is merged and the pallet count is unchanged.
            If Not Basic.IsEmpty(WorkOrderBoundListboxes.TargetCollection) AndAlso WorkOrderBoundListboxes.TargetCollection.Count > 0 Then

                _CurrentWorkOrder = currentWorkOrder


                ' Cleared once an order is merged; EmptyDataGrid sets it again when the target
                ' list becomes empty.
                If _IsPostBack Then
                    _IsPostBack = False
                End If


                ' "Fill" adds only items that no existing entry already matches. "Empty" removes
                ' the order's own items that were merged.
                For reference As Integer = 0 To currentWorkOrder.References.Count - 1

                    ' Check if the reference was already loaded
                    If Not ContainReference(currentWorkOrder.References.Item(reference)) Then

                        If changedStatus = "Fill" Then
                            ' The parent is cleared before the item joins the consolidated
                            ' collection.
                            currentWorkOrder.References.Item(reference).SetParent(Nothing)
                            _WOReference.Add(currentWorkOrder.References.Item(reference))
                        End If
                    End If

                    If changedStatus = "Empty" AndAlso _WOReference.Contains(currentWorkOrder.References.Item(reference).Id) Then
                        _WOReference.Remove(currentWorkOrder.References.Item(reference))
                    End If
                Next

                ' References still needed by the remaining work orders are loaded again.
                If changedStatus = "Empty" Then
                    For Each otherWorkOrder As WorkOrderEntity In WorkOrderBoundListboxes.TargetCollection
                        If otherWorkOrder IsNot currentWorkOrder Then
                            For otherReference As Integer = 0 To otherWorkOrder.References.Count - 1
                                If Not ContainReference(otherWorkOrder.References.Item(otherReference)) Then
                                    otherWorkOrder.References.Item(otherReference).SetParent(Nothing)
                                    _WOReference.Add(otherWorkOrder.References.Item(otherReference))
                                End If
                            Next
                        End If
                    Next
                End If


                ' checking if the selected Shipping Reference is already loaded

                For shippingReference As Integer = 0 To currentWorkOrder.ShippingReferences.Count - 1

                    ' Check is the selected Shipping Reference was already loaded
                    If Not ContainShippingReference(currentWorkOrder.ShippingReferences.Item(shippingReference)) Then

                        If changedStatus = "Fill" Then
                            ' The parent is cleared before the item joins the consolidated
                            ' collection.
                            currentWorkOrder.ShippingReferences.Item(shippingReference).SetParent(Nothing)
                            _WOShippingReference.Add(currentWorkOrder.ShippingReferences.Item(shippingReference))
                        End If
                    End If

                    If changedStatus = "Empty" AndAlso _WOShippingReference.Contains(currentWorkOrder.ShippingReferences.Item(shippingReference).Id) Then
                        _WOShippingReference.Remove(currentWorkOrder.ShippingReferences.Item(shippingReference))
                    End If
                Next


                ' checking is the selected ShippingClasses from a Multicolumn is already loaded

                For shippingClass As Integer = 0 To currentWorkOrder.ShippingClasses.Count - 1


                    ' Check is the selected shipping method was already loaded 
                    If Not ContainShippmentClass(currentWorkOrder.ShippingClasses.Item(shippingClass)) Then

                        If changedStatus = "Fill" Then
                            ' The parent is cleared before the item joins the consolidated
                            ' collection.
                            currentWorkOrder.ShippingClasses.Item(shippingClass).SetParent(Nothing)
                            _WOShippingClasses.Add(currentWorkOrder.ShippingClasses.Item(shippingClass))
                        End If
                    End If

                    If changedStatus = "Empty" AndAlso _WOShippingClasses.Contains(currentWorkOrder.ShippingClasses.Item(shippingClass).Id) Then
                        _WOShippingClasses.Remove(currentWorkOrder.ShippingClasses.Item(shippingClass))
                    End If
                Next

                ' "Empty" subtracts the order's pallets; any other status adds them.
                If changedStatus = "Empty" Then
                    _NumberOfPallets = _NumberOfPallets - currentWorkOrder.NumberOfPallets
                Else
                    _NumberOfPallets = _NumberOfPallets + currentWorkOrder.NumberOfPallets
                End If

            End If

        End Sub


        Private Sub EmptyDataGrid(ByVal changedStatus As String)

            'Clears all DataGrid when no item remains on the listbox
            If Me.WorkOrderBoundListboxes.TargetCollection.Count = 0 Then

                ' The target list is empty, so every merged collection, grid source and contact
                ' combo is cleared, and _IsPostBack is set again.
                _WOReference.Clear()
                _WOShippingReference.Clear()
                _WOShippingClasses.Clear()

                Me.DataGridReferences.DataSource = Nothing
                Me.DataGridShippingReferences.DataSource = Nothing
                Me.ClassesDataGrid.DataSource = Nothing
                Me.ImporterExporterComboBox.DataSource = Nothing

                _IsPostBack = True

                Me.UiComboBoxShipTo.Value = Nothing
                Me.UiComboBoxShipTo.DataSource = Nothing


                Me.UiComboBoxShipFrom.Value = Nothing
                Me.UiComboBoxShipFrom.DataSource = Nothing


                Me.UiComboBoxBillTo.Value = Nothing
                Me.UiComboBoxBillTo.DataSource = Nothing

                EmptyDataText()

            Else
                ' This conditional statement is useful to show default text to empty date 
                ' when an work order is removed and another empty data grids contains the default data 
                ' from previous work order.
                If Not (changedStatus = "Empty") Then
                    ' Load Data from a selected Work Order
                    LoadDefaultData()
                End If


            End If
            ' For showing startup view at first line for grid
            If Me.DataGridReferences.RowCount > 1 Then
                ' Each grid is moved to its first row only when it has more than one row.
                Me.DataGridReferences.MoveTo(0)
            End If

            If Me.DataGridShippingReferences.RowCount > 1 Then
                Me.DataGridShippingReferences.MoveTo(0)
            End If

            If Me.ClassesDataGrid.RowCount > 1 Then
                Me.ClassesDataGrid.MoveTo(0)
            End If

            Me.DataGridReferences.Refresh()
            Me.DataGridShippingReferences.Refresh()
            Me.ClassesDataGrid.Refresh()

            SetButtonsState()

        End Sub

#End Region


    End Class

End Namespace
