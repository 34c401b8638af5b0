' Validates the work orders chosen for a consolidated shipment, manages the pane's reference and
' class buttons, and fills the report tables used to print, preview or email the resulting report.
' The orders in WorkOrderBoundListboxes.TargetCollection drive nearly everything here: they enable
' or disable the reference and class buttons, are checked for quantity mismatches, and become the
' report's parameters. FillWorkOrderItemsTable loads the report definition and replaces
' ConsolidatedWorkOrderDS with freshly retrieved data. The remarks, reference and
' shipping-reference fillers write into the tables of that data set, so they only make sense after
' it. _DeliveryOptions, which is passed to the delivery options pane, decides whether a finished
' report is mailed, printed after a prompt, or only shown.
Imports System.Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX

Namespace Forms.Panes
Partial Public Class ConsolidatedWorkOrderPane
    Inherits GenericPane

#Region "Private Methods"

    ''' <summary>
    ''' Resets the shipping, billing, attention, pallet and remarks inputs, and the cached pallet
    ''' count, so the pane can be filled for a different set of work orders.
    ''' </summary>
    Private Sub EmptyDataText()
        _NumberOfPallets = 0

        Me.ImporterExporterComboBox.Text = ""
        Me.AttentionShipToEditBox.Text = ""
        Me.AttentionShippedFromEditBox.Text = ""
        Me.AttentionBillingInfoEditBox.Text = ""

        Me.NumberOfPalletsEditBox.Text = ""

        EditBoxRemarks.Text = ""

        Me.EditBoxShipTo.Clear()
        Me.EditBoxShipFrom.Clear()
        Me.EditBoxBillTo.Clear()

        Me.UiComboBoxShipTo.Text = ""
        Me.UiComboBoxBillTo.Text = ""
        Me.UiComboBoxShipFrom.Text = ""
    End Sub

    ''' <summary>
    ''' The buttons are enabled only when at least one order is in the target list and the
    ''' add-reference button is still disabled. A non-empty list with the buttons already enabled
    ''' changes nothing. An empty list always disables all nine buttons.
    ''' </summary>
    Private Sub SetButtonsState()
        If Me.WorkOrderBoundListboxes.TargetCollection.Count > 0 And Not Me.UiButtonAddReference.Enabled Then
            Me.UiButtonAddReference.Enabled = True
            Me.UiButtonEditReference.Enabled = True
            Me.UiButtonDeleteReference.Enabled = True
            Me.AddShippingReferenceButton.Enabled = True
            Me.EditShippingReferenceButton.Enabled = True
            Me.RemoveShippingReferenceButton.Enabled = True

            Me.AddClassButton.Enabled = True
            Me.EditClassButton.Enabled = True
            Me.RemoveClassButton.Enabled = True
        ElseIf Me.WorkOrderBoundListboxes.TargetCollection.Count = 0 Then
            Me.UiButtonAddReference.Enabled = False
            Me.UiButtonEditReference.Enabled = False
            Me.UiButtonDeleteReference.Enabled = False
            Me.AddShippingReferenceButton.Enabled = False
            Me.EditShippingReferenceButton.Enabled = False
            Me.RemoveShippingReferenceButton.Enabled = False

            Me.AddClassButton.Enabled = False
            Me.EditClassButton.Enabled = False
            Me.RemoveClassButton.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' An item is ready only if none of its entries is inconsistent. Any one of these fails it: an
    ''' expected quantity of 0, an actual quantity above expected, a partial quantity posted as
    ''' TYPE_Complete, or a zero or full quantity posted as TYPE_InComplete. For example, expected
    ''' 10 and actual 4 with TYPE_Complete fails, and so does expected 10 and actual 10 with
    ''' TYPE_InComplete. An item with no entries passes.
    ''' </summary>
    Private Function IsWorkOrderEntryReadyToView(ByVal item As WorkOrderItemEntity) As Boolean
        For Each workOrderEntry As WorkOrderEntryEntity In item.Entries
            If workOrderEntry.ExpectedQuantity = 0 Or _
                    workOrderEntry.ActualQuantity > workOrderEntry.ExpectedQuantity Or _
                   (workOrderEntry.ExpectedQuantity > workOrderEntry.ActualQuantity And workOrderEntry.ActualQuantity > 0 And workOrderEntry.PostTypeId = TYPE_Complete) Or _
                   (workOrderEntry.ExpectedQuantity > 0 And (workOrderEntry.ActualQuantity = 0 Or workOrderEntry.ExpectedQuantity = workOrderEntry.ActualQuantity) And workOrderEntry.PostTypeId = TYPE_InComplete) Then

                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Uses And rather than AndAlso, so every item is checked even after one fails. The result is
    ''' True only when all items pass, and also when the order has no items.
    ''' </summary>
    Private Function IsWorkOrderItemReadyToView(ByVal currentWorkOrder As WorkOrderEntity) As Boolean
        Dim ret As Boolean = True
        For Each workOrderItem As WorkOrderItemEntity In currentWorkOrder.WorkOrderItems
            ret = ret And IsWorkOrderEntryReadyToView(workOrderItem)
        Next

        Return ret
    End Function

    ''' <summary>
    ''' Returns the CounterText of each failing order, each followed by two spaces, or Nothing when
    ''' every order passes or the list is empty. The whole check is skipped when _PostType is 1.
    ''' </summary>
    Private Function IsWorkOrdersReadyToView() As String
        If _PostType = 1 Then Return Nothing

        Dim ret As Boolean = True
        Dim WorkOrdersNumber As String = Nothing
        For Each currentWorkOrder As WorkOrderEntity In WorkOrderBoundListboxes.TargetCollection
            ret = ret And IsWorkOrderItemReadyToView(currentWorkOrder)
            If Not ret Then
                WorkOrdersNumber &= currentWorkOrder.CounterText & "  "
                ' Resetting ret judges each order on its own, so one failure does not mark the
                ' orders after it. With orders A ok, B failing and C failing, the result is "B  C
                ' ".
                ret = True
            End If
        Next

        Return WorkOrdersNumber
    End Function

    ''' <summary>
    ''' Returns True as soon as any order in the target or source list is missing from the owner's
    ''' posted-out list while PostedWO is checked, or from the pending-out list while PendingWO is
    ''' checked. Both checks can apply to the same order, and the lists are fetched again for every
    ''' order tested.
    ''' </summary>
    Private Function IsWorkOrersDataChanged() As Boolean
        If Not Basic.IsEmpty(WorkOrderBoundListboxes.TargetCollection) Then

            For Each order As WorkOrderEntity In WorkOrderBoundListboxes.TargetCollection
                If PostedWO.Checked AndAlso _
                     Not WorkOrderEntity.GetPostedOutWorkOrders(_Owner).Contains(order) Then
                    Return True
                End If

                If PendingWO.Checked AndAlso _
                     Not WorkOrderEntity.GetPendingOutWorkOrders(_Owner).Contains(order) Then
                    Return True
                End If
            Next
        End If

        If Not Basic.IsEmpty(WorkOrderBoundListboxes.SourceCollection) Then

            For Each order As WorkOrderEntity In WorkOrderBoundListboxes.SourceCollection
                If PostedWO.Checked AndAlso _
                     Not WorkOrderEntity.GetPostedOutWorkOrders(_Owner).Contains(order) Then
                    Return True
                End If

                If PendingWO.Checked AndAlso _
                     Not WorkOrderEntity.GetPendingOutWorkOrders(_Owner).Contains(order) Then
                    Return True
                End If
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Walks the target list backwards, so the result lists orders last to first, three spaces
    ''' apart, with no trailing separator. For example, A, B, C gives "C   B   A". An empty list
    ''' gives String.Empty.
    ''' </summary>
    Private Function WorkOrdersFilter() As String
        Dim filter As String = String.Empty
        For i As Integer = Me.WorkOrderBoundListboxes.TargetCollection.Count - 1 To 0 Step -1
            If i > 0 Then
                filter &= CType(Me.WorkOrderBoundListboxes.TargetCollection(i), WorkOrderEntity).CounterText & "   "
            Else
                filter &= CType(Me.WorkOrderBoundListboxes.TargetCollection(i), WorkOrderEntity).CounterText
            End If
        Next
        Return filter
    End Function

    ''' <summary>
    ''' Exports the viewer's report to a file in the TEMP folder and hands that file to MainAppForm
    ''' for mailing, using the address and subject from _DeliveryOptions.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal viewer As ReportViewer)
        Dim reportDocument As ReportClass = viewer.ReportDocument

        Dim exportOpts As New ExportOptions
        Dim diskOpts As New DiskFileDestinationOptions

        Dim extension As String

        ' The leading space separates the date from the report name, and replacing slashes with
        ' dashes keeps a slash-formatted short date from being read as folder separators in the
        ' file name.
        Dim dateBuild As New StringBuilder(" " & DateTime.Now.ToShortDateString)
        dateBuild.Replace("/", "-")

        ' The format and destination are set on the report document's own ExportOptions object,
        ' which is the one that reportDocument.Export reads.
        exportOpts = reportDocument.ExportOptions

        If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Acrobat Then
            exportOpts.ExportFormatType = ExportFormatType.PortableDocFormat
            extension = ".pdf"
        ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordForWindows Then
            exportOpts.ExportFormatType = ExportFormatType.WordForWindows
            extension = ".doc"
        Else
            exportOpts.ExportFormatType = ExportFormatType.Excel
            extension = ".xls"
        End If

        exportOpts.ExportDestinationType = ExportDestinationType.DiskFile
        diskOpts.DiskFileName = System.Environment.GetEnvironmentVariable("TEMP") + "\Consalidated Bill of Lading Report" + dateBuild.ToString + extension
        exportOpts.DestinationOptions = diskOpts

        reportDocument.Export()

        MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, _
                                          String.Empty, diskOpts.DiskFileName)
    End Sub

    ''' <summary>
    ''' Creates the delivery pane from its type name and shows it modally with the shared
    ''' _DeliveryOptions. On OK, it updates the report command's caption and tooltip, and copies the
    ''' pane's email address into _DeliveryOptions.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()

        Dim paneType As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"

        Dim deliveryPane As DeliveryOptionPane = CType(CreatePane(paneType, Me.ParentPane), DeliveryOptionPane)

        Dim paneResult As DialogResult = OpenModalPane(deliveryPane, ReportViewStatus.CrystalReport, _DeliveryOptions)

        If paneResult = DialogResult.OK Then
            Me.CommandConsalidatedReport1.Text = deliveryPane.DescriptionButton
            Me.CommandConsalidatedReport1.ToolTipText = deliveryPane.ToolTipButton & REPORT_NAME

            _DeliveryOptions.EmailAddress = deliveryPane.EmailEditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' With email chosen and no mail preview, it sends immediately. With neither email nor print
    ''' preview, it asks and prints only on Yes. Preview cases do nothing here.
    ''' </summary>
    Private Sub ViewReportByDeliverySelected1(ByVal menuReportViewerForm As ReportViewer, _
                                              ByVal _reportTypeEntity As ReportTypeEntity)
        If Not _DeliveryOptions.IsSendByMailPreview And _DeliveryOptions.IsSendByMail Then
            SendReportByEmail(menuReportViewerForm)
        ElseIf Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview Then
            Dim isPrinted As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                                                    MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                                                    MessageBoxDefaultButton.Button2, False, 0, "Work Order Report", _
                                                                    "Work Order report printing", _
                                                                    "Would you like to print the report?")
            If isPrinted = DialogResult.Yes Then
                menuReportViewerForm.PrintReport(False)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' With no grid row selected, it warns and stops. Otherwise it edits the selected reference in
    ''' a modal pane, passing a new outbound work order for the current owner as context.
    ''' </summary>
    Private Sub EditWorkOrderReference()
        If Basic.IsEmpty(DataGridReferences.GetRow) Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, Nothing, False, 0, _
                "Edit Shipping Reference", "Unable to edit the shipping reference", _
                "Please select a shipping reference to edit")

            Exit Sub
        End If

        Dim referenceEntity As ReferenceEntity = CType(DataGridReferences.GetRow.DataRow, ReferenceEntity)

        Dim paneType As String = "Obtavo.Windows.Forms.Panes.ReferencePane"
        Dim editReferencePane As ReferencePane = CType(CreatePane(paneType, Me.ParentPane), ReferencePane)

        Dim _woType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.WorkOrderOut)
        Dim _woEntity As New WorkOrderEntity(AppUser.CurrentOwner)
        _woEntity.WOType = _woType

        ' On OK, the grid is refreshed to show the edits. On any other result, the entity is
        ' reloaded by its Id, returning the grid's row object to its stored values after a
        ' cancelled edit.
        Dim paneResult As DialogResult = OpenModalPane(editReferencePane, referenceEntity, _woEntity)
        If paneResult = DialogResult.OK Then
            DataGridReferences.Refresh()
        Else
            referenceEntity.Load(referenceEntity.Id)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as EditWorkOrderReference, for the shipping reference grid: warn
    ''' when nothing is selected, otherwise edit in a modal pane with an outbound work order as
    ''' context.
    ''' </summary>
    Private Sub EditShippingReference()
        If Basic.IsEmpty(DataGridShippingReferences.GetRow) Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, Nothing, False, 0, _
                "Edit Shipping Reference", "Unable to edit the shipping reference", _
                "Please select a shipping reference to edit")

            Exit Sub
        End If

        Dim shipmentReferenceEntity As ShippingReferenceEntity = _
            CType(DataGridShippingReferences.GetRow.DataRow, ShippingReferenceEntity)

        Dim paneType As String = "Obtavo.Windows.Forms.Panes.ShippingReferencePane"
        Dim editShipmentReferencePane As ShippingReferencePane = CType(CreatePane(paneType, Me.ParentPane), ShippingReferencePane)

        Dim _woType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.WorkOrderOut)
        Dim _woEntity As New WorkOrderEntity(AppUser.CurrentOwner)
        _woEntity.WOType = _woType

        Dim paneResult As DialogResult = OpenModalPane(editShipmentReferencePane, shipmentReferenceEntity, _woEntity)
        If paneResult = DialogResult.OK Then
            DataGridShippingReferences.Refresh()
        Else
            ' A cancelled edit reloads the shipping reference by Id, so changes made in the pane
            ' do not stay on the grid's object.
            shipmentReferenceEntity.Load(shipmentReferenceEntity.Id)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same select, edit, then refresh-or-reload pattern, for the shipment class grid.
    ''' </summary>
    Private Sub EditClassInfo()

        If Basic.IsEmpty(ClassesDataGrid.GetRow) Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, Nothing, False, 0, _
                                    "Edit Class Info", "Unable to edit the class info", _
                                    "Please select a class info to edit")

            Exit Sub
        End If

        Dim shippingClassEntity As ShipmentClassEntity = CType(ClassesDataGrid.GetRow.DataRow, ShipmentClassEntity)

        Dim paneType As String = "Obtavo.Windows.Forms.Panes.ShippingClassPane"
        Dim editShippingClassPane As ShippingClassPane = CType(CreatePane(paneType, Me.ParentPane), ShippingClassPane)

        Dim _woType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.WorkOrderOut)
        Dim _woEntity As New WorkOrderEntity(AppUser.CurrentOwner)
        _woEntity.WOType = _woType

        Dim paneResult As DialogResult = OpenModalPane(editShippingClassPane, shippingClassEntity, _woEntity)
        If paneResult = DialogResult.OK Then
            ClassesDataGrid.Refresh()
        Else
            shippingClassEntity.Load(shippingClassEntity.Id)
        End If
    End Sub

    ''' <summary>
    ''' There are three paths. Email without preview asks first, builds the report and then shows a
    ''' timed notice. Printing without preview asks first and confirms that it was sent. Every other
    ''' combination, which is a preview, builds the report without asking.
    ''' </summary>
    Private Sub GenerateReportByDeliveryState()

        Dim menuReportViewerForm As New ReportViewer
        Dim _reportTypeEntity As New ReportTypeEntity()

        If _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
            Dim isSend As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, _
                                                                 MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                                                 MessageBoxDefaultButton.Button1, False, 0, "Work Order Report", _
                                                                 "Send work order report", _
                                                                 "Would you like to send the report by email?")
            If isSend = DialogResult.Yes Then
                RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, 1)

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, Nothing, False, _
                                        MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", _
                                        "It may take up to a few minutes for the report to reach its destination.")

            End If
        ElseIf Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
            Dim isPrint As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                                                  MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                                                  MessageBoxDefaultButton.Button2, False, 0, "Work Order Report", _
                                                                  "Work order report printing", _
                                                                  "Would you like to print the report?")
            If isPrint = DialogResult.Yes Then
                RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, 1)

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, _
                                        False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
            End If
        Else
            RetrieveDataForReport(menuReportViewerForm, _reportTypeEntity, 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes into the first row of Table1 and Table3, so ConsolidatedWorkOrderDS must already hold
    ''' retrieved data with at least one row in each of those tables.
    ''' </summary>
    Private Sub FillRemarksDataTable(ByVal reportTypeEntity As ReportTypeEntity)
        reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table1").Rows(0).Item("Remarks") = _
            Me.EditBoxRemarks.Text

        Dim numberPallets As Integer = 0
        If Not Me.NumberOfPalletsEditBox.Text.Equals(String.Empty) Then
            ' An empty box or text that is not numeric counts as 0 pallets. CInt rounds
            ' decimals, so "12.6" becomes 13.
            Dim parsedPallets As Double
            If Double.TryParse(Me.NumberOfPalletsEditBox.Text, parsedPallets) Then
                ' CInt rounds a value exactly halfway to the even neighbour, so "2.5" gives 2 and
                ' "3.5" gives 4. Double.TryParse reads the text using the current culture.
                numberPallets = CInt(parsedPallets)
            End If
        End If
        reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table3").Rows(0).Item("NumberOfPallets") = _
            numberPallets

    End Sub

    ''' <summary>
    ''' Picks the single-order report when exactly one order is in the target list, and the
    ''' consolidated report when there are several. With an empty list, no report is loaded, but the
    ''' parameters are still set.
    ''' </summary>
    Private Sub FillWorkOrderItemsTable(ByVal reportTypeEntity As ReportTypeEntity)
        If Me.WorkOrderBoundListboxes.TargetCollection.Count = 1 Then
            reportTypeEntity.Load(REPORT_BillOfLading)
        ElseIf Me.WorkOrderBoundListboxes.TargetCollection.Count > 1 Then
            reportTypeEntity.Load(REPORT_ConsolidatedWorkOrders)
        End If

        reportTypeEntity.SetParameterValue("PostType", _PostType)

        ' The work order type comes from _CurrentWorkOrder, not from each order in the target
        ' list.
        reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)

        Dim workOrderIDs As String = String.Empty
        Dim itemsNumber As Integer = 0
        Dim BillDirection As String = CStr(WorkOrderEntryEntity.Direction.DirectionOut)
        For workOrderIndex As Integer = 0 To Me.WorkOrderBoundListboxes.TargetCollection.Count - 1
            ' Joins the order Ids with commas and no trailing comma, so Ids 5 and 9 become "5,9".
            If workOrderIndex = Me.WorkOrderBoundListboxes.TargetCollection.Count - 1 Then
                workOrderIDs &= CType(Me.WorkOrderBoundListboxes.TargetCollection.Item(workOrderIndex), _
                                   WorkOrderEntity).Id.ToString
            Else
                workOrderIDs &= CType(Me.WorkOrderBoundListboxes.TargetCollection.Item(workOrderIndex), _
                                   WorkOrderEntity).Id.ToString & ","
            End If


            itemsNumber += CType(Me.WorkOrderBoundListboxes.TargetCollection.Item(workOrderIndex), WorkOrderEntity).GetOrderItems(BillDirection).Count
        Next

        reportTypeEntity.SetParameterValue("WorkOrderId", workOrderIDs)
        reportTypeEntity.SetParameterValue("ItemId", _WorkOrderItemId)

        reportTypeEntity.SetParameterValue("WorkOrderFilter", WorkOrdersFilter)

        reportTypeEntity.SetParameterValue("Direction", CStr(WorkOrderEntryEntity.Direction.DirectionOut))

        ' Replaces the whole data set, so anything the other Fill methods wrote before this call
        ' is lost. They must run after it.
        reportTypeEntity.ConsolidatedWorkOrderDS = reportTypeEntity.RetrieveData

    End Sub

    ''' <summary>
    ''' Rebuilds the reference table from _WOReference, clearing it first so that repeated report
    ''' runs do not duplicate rows.
    ''' </summary>
    Private Sub FillWorkOrderReferencesTable(ByVal reportTypeEntity As ReportTypeEntity)

        reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table").Rows.Clear()
        Dim newReferenceRow As DataRow
        For Each referenceEntity As ReferenceEntity In _WOReference

            newReferenceRow = reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table").NewRow
            ' A reference without a type still gets a row, with ReferenceTypeName left unset.
            If Basic.IsEmpty(referenceEntity.ReferenceType) = False Then
                newReferenceRow("ReferenceTypeName") = referenceEntity.ReferenceType.Name
            End If

            newReferenceRow("ReferenceNumber") = referenceEntity.ReferenceNumber


            reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table").Rows.Add(newReferenceRow)

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds Table7 from _WOShippingReference, with one row per shipping reference and existing
    ''' rows cleared first.
    ''' </summary>
    Private Sub FillWorkOrderShippingReferencesTable(ByVal reportTypeEntity As ReportTypeEntity)
        Dim newReferenceTypeRow As DataRow
        ' Because _table is typed as Object, Rows, NewRow and Add are resolved late at run time
        ' rather than checked when compiled.
        Dim _table As Object = reportTypeEntity.ConsolidatedWorkOrderDS.Tables("Table7")

        _table.Rows.Clear()

        For Each shippingReference As ShippingReferenceEntity In _WOShippingReference
            newReferenceTypeRow = _table.NewRow

            Dim carrier As ContactEntity = shippingReference.Carrier

            If Basic.IsEmpty(carrier) = False Then
                newReferenceTypeRow("Carrier") = carrier.Name

                ' Only the carrier's first identity supplies the initials. A carrier with no
                ' identities leaves CarrierInitials unset.
                If carrier.Identities.Count > 0 Then
                    Dim carrierIdentity As IdentityEntity = carrier.Identities.Item(0)
                    If Basic.IsEmpty(carrierIdentity) = False Then
                        newReferenceTypeRow("CarrierInitials") = carrierIdentity.InitialsName
                    End If

                End If
            End If

            ' The shipping method and payment method names are written only when the entity
            ' exists, and otherwise the column stays unset.
            Dim entityShippingMehtod As ShippingMethodEntity = shippingReference.ShippingMethod
            If Basic.IsEmpty(entityShippingMehtod) = False Then
                newReferenceTypeRow("ShippingMethod") = entityShippingMehtod.Name
            End If

            Dim entityPaymentMehtod As PaymentMethodEntity = shippingReference.PaymentMethod
            If Basic.IsEmpty(entityPaymentMehtod) = False Then
                newReferenceTypeRow("PaymentMethod") = entityPaymentMehtod.Name
            End If

            ' These five fields are copied straight from the shipping reference without any check.
            newReferenceTypeRow("DriverName") = shippingReference.DriverName
            newReferenceTypeRow("CarrierBillOfLading") = shippingReference.CarrierBillOfLading
            newReferenceTypeRow("SealNumber") = shippingReference.SealNumber
            newReferenceTypeRow("TrailerNumber") = shippingReference.TrailerNumber
            newReferenceTypeRow("BillInstructions") = shippingReference.Instructions

            _table.Rows.Add(newReferenceTypeRow)
        Next
    End Sub

End Class
End Namespace
