' Edits, searches, prints and delivers reports for work orders shown in two grids, one on the
' inbound tab and one on the outbound tab. Most routines first pick a grid from
' WorkOrderInTabPage.Selected and set _CurrentWorkOrder through SetCurrentWorkOrder, then act on
' the selected row. Reports are built by loading a ReportTypeEntity, setting its parameters and
' handing it to a ReportViewer. _DeliveryOptions, filled by OpenDeliverOptionsPane, chooses
' between preview, email and direct print. _AttachmentReportName and _ActionDescription are shared
' fields, so they must be set before SendReportByEmail or the error messages read them.
Imports System.Text
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.WorkOrderType
Imports Obtavo.Windows.Forms
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.StatusBar

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine.Section
Imports Janus.Windows.EditControls


Namespace Forms.Panes

    Partial Public Class WorkOrderViewPane
        Inherits GenericPane

#Region " Fields "

#End Region

#Region " CommandBar "

#End Region

#Region " Constants "
#End Region

#Region " Commands "

#End Region

#Region " Edit "

        ''' <summary>
        ''' Opens the add/edit sub-pane for the work order that owns the selected grid row. The
        ''' command's Enabled state, toggled by SetCommandBarControlsInternal, gates the whole
        ''' routine; when it is off, only the busy message is shown.
        ''' </summary>
        Private Sub EditWorkOrder()
            If CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True Then
                ' If SetCurrentRecord on specific worterOrder was successful
                'Assign WorkOrder InTRab
                Dim inWorkOrder As Boolean = WorkOrderInTabPage.Selected
                ' SetCurrentWorkOrder must succeed first. _CurrentWorkOrder is then reassigned
                ' below from the grid row itself, so the sub-pane gets the Id of the order the
                ' user selected.
                If SetCurrentWorkOrder(OrderStatus.InComplete) Then
                    If inWorkOrder Then
                        ' Make sure that the current row is not a group row.
                        If WorkOrdersInDataGrid.GetRow.RowIndex = -1 Then

                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, False, _
                                    0, _
                                    "View Work Order", _
                                    "Unable to view the work order", _
                                    "Please select a work order to view")

                        Else
                            ' A row may be a work order, a child of one, or a grandchild;
                            ' PrintWorkOrder checks for item and entry rows. The second
                            ' OpenSubPane argument is True only when the work order row itself is
                            ' selected. For child rows the code climbs one or two Parent levels.
                            If TypeOf WorkOrdersInDataGrid.GetRow.DataRow Is WorkOrderEntity Then
                                _CurrentWorkOrder = CType(WorkOrdersInDataGrid.GetRow.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", True, _CurrentWorkOrder.Id)
                            ElseIf TypeOf WorkOrdersInDataGrid.GetRow.Parent.DataRow Is WorkOrderEntity Then
                                _CurrentWorkOrder = CType(WorkOrdersInDataGrid.GetRow.Parent.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", False, _CurrentWorkOrder.Id)
                            Else
                                ' This last branch assumes the grandparent row holds a
                                ' WorkOrderEntity; any other object there makes CType throw
                                ' InvalidCastException.
                                _CurrentWorkOrder = CType(WorkOrdersInDataGrid.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", False, _CurrentWorkOrder.Id)
                            End If
                        End If

                    Else
                        ' Make sure that the current row is not a group row.
                        If WorkOrdersOutDataGrid.GetRow.RowIndex = -1 Then

                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                             MessageBoxButtons.OK, _
                                             MessageBoxDefaultButton.Button1, _
                                             MessageBoxDefaultButton.Button1, False, _
                                             0, _
                                             "View Work Order", _
                                             "Unable to view the work order", _
                                             "Please select a work order to view")

                        Else
                            ' Same row-to-order resolution as the inbound branch, applied to the
                            ' outbound grid.
                            If TypeOf WorkOrdersOutDataGrid.GetRow.DataRow Is WorkOrderEntity Then
                                _CurrentWorkOrder = CType(WorkOrdersOutDataGrid.GetRow.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", True, _CurrentWorkOrder.Id)
                            ElseIf TypeOf WorkOrdersOutDataGrid.GetRow.Parent.DataRow Is WorkOrderEntity Then
                                _CurrentWorkOrder = CType(WorkOrdersOutDataGrid.GetRow.Parent.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", False, _CurrentWorkOrder.Id)
                            Else
                                _CurrentWorkOrder = CType(WorkOrdersOutDataGrid.GetRow.Parent.Parent.DataRow, WorkOrderEntity)
                                OpenSubPane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", False, _CurrentWorkOrder.Id)
                            End If
                        End If
                    End If
                Else
                    ' Reached when SetCurrentWorkOrder returns False, so no sub-pane opens.
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                             MessageBoxButtons.OK, _
                                             MessageBoxDefaultButton.Button1, _
                                             MessageBoxDefaultButton.Button1, False, _
                                             0, _
                                             "Edit Work Order", _
                                             "Unable to edit the work order", _
                                             "Please select a work order to edit")
                End If
            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                          MessageBoxButtons.OK, _
                                          MessageBoxDefaultButton.Button1, _
                                          MessageBoxDefaultButton.Button1, False, _
                                          0, _
                                          "Edit Work Order", _
                                          "Unable to edit the work order", _
                                          "Please Wait the pane is still busy performing another task.")
            End If
        End Sub

#End Region

#Region " Search "

        ''' <summary>
        ''' Runs a begins-with search on the ProductName field of the Item column, using the command
        ''' bar text box. Only the grid of the active tab is searched; the other tab's grid keeps
        ''' its position.
        ''' </summary>
        Private Sub SearchFunction()
            Dim inTab As Boolean = WorkOrderInTabPage.Selected
            If inTab Then
                WorkOrdersInDataGrid.PerformSearch("Item", "ProductName", _
                                                        ConditionOperator.BeginsWith, _
                                                    CommandLookForTxt.ControlValue)
            Else
                WorkOrdersOutDataGrid.PerformSearch("Item", "ProductName", _
                                                         ConditionOperator.BeginsWith, _
                                                     CommandLookForTxt.ControlValue)
            End If


        End Sub

        ''' <summary>
        ''' Prints the current work order. The template and Direction depend on the work order's
        ''' type, not on which tab is active, while the ItemId parameter comes from the selected row
        ''' of the active tab.
        ''' </summary>
        Private Sub PrintWorkOrder()
            If SetCurrentWorkOrder() Then

                Dim _reportEntity As New ReportTypeEntity
                Dim _reportNumber As Integer
                Dim itemId As String
                Dim reports As New ReportViewer
                ' itemId starts as an empty string and stays empty only if the selected row
                ' matches none of the three entity types tested below.
                itemId = ""

                Dim inTab As Boolean = WorkOrderInTabPage.Selected
                ' Inbound orders use the inbound template with Direction 1. Every other type uses
                ' the outbound template with Direction 2, the same Direction that
                ' WorkOrderReportView passes.
                If _CurrentWorkOrder.WorkOrderTypeId = WorkOrderType.OrderType.WOIn Then
                    _reportEntity.Load(REPORT_InboundWorkOrder)
                    _reportNumber = 1
                Else
                    _reportEntity.Load(REPORT_OutboundWorkOrder)
                    _reportNumber = 2
                End If
                ' SendReportByEmail reads this later to name the exported file.
                _AttachmentReportName = "Work Order"
                _reportEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id)
                ' Enum.Format with "D" gives the numeric value of OrderStatus.InComplete as a
                ' string, not its name.
                _reportEntity.SetParameterValue("PostType", [Enum].Format(GetType(OrderStatus), OrderStatus.InComplete, "D"))
                _reportEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
                _reportEntity.SetParameterValue("WorkOrderFilter", Nothing)
                _reportEntity.SetParameterValue("Direction", _reportNumber)

                ' A work order row sends Nothing for ItemId; an item or entry row sends the Id of
                ' its InventoryItem. For example, selecting an entry row under an order passes
                ' that entry's inventory item Id.
                If inTab Then
                    If TypeOf WorkOrdersInDataGrid.GetRow.DataRow Is WorkOrderEntity Then
                        itemId = Nothing
                    ElseIf TypeOf WorkOrdersInDataGrid.GetRow.DataRow Is WorkOrderItemEntity Then
                        itemId = CType(WorkOrdersInDataGrid.GetRow.DataRow, WorkOrderItemEntity).InventoryItem.Id
                    ElseIf TypeOf WorkOrdersInDataGrid.GetRow.DataRow Is WorkOrderEntryEntity Then
                        itemId = CType(WorkOrdersInDataGrid.GetRow.DataRow, WorkOrderEntryEntity).InventoryItem.Id
                    End If
                Else
                    If TypeOf WorkOrdersOutDataGrid.GetRow.DataRow Is WorkOrderEntity Then
                        itemId = Nothing
                    ElseIf TypeOf WorkOrdersOutDataGrid.GetRow.DataRow Is WorkOrderItemEntity Then
                        itemId = CType(WorkOrdersOutDataGrid.GetRow.DataRow, WorkOrderItemEntity).InventoryItem.Id
                    ElseIf TypeOf WorkOrdersOutDataGrid.GetRow.DataRow Is WorkOrderEntryEntity Then
                        itemId = CType(WorkOrdersOutDataGrid.GetRow.DataRow, WorkOrderEntryEntity).InventoryItem.Id
                    End If
                End If
                _reportEntity.SetParameterValue("ItemId", itemId)
                ' The viewer's default member takes the report entity and returns a Boolean. False
                ' triggers the error message, which uses the current action word from
                ' _ActionDescription.
                If reports(_reportEntity) = False Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                             MessageBoxButtons.OK, _
                             MessageBoxDefaultButton.Button1, _
                             MessageBoxDefaultButton.Button2, False, _
                             MESSAGE_SHOW_Timeout, _
                             "Work Order Report Failed", _
                             "Unable to " + _ActionDescription + " the work order report", _
                             "")
                End If

            End If
        End Sub

#End Region

#Region " Print Preview "

        ''' <summary>
        ''' Returns False as soon as one entry matches any blocking pattern, and True otherwise,
        ''' including for an item with no entries. VB's And binds tighter than Or, so the test
        ''' reads: expected is 0; or actual exceeds expected; or expected exceeds actual with actual
        ''' above 0 and post type Complete; or expected above 0 with actual either 0 or equal to
        ''' expected, and post type InComplete.
        ''' </summary>
        Private Function IsItemReadyToView(ByVal item As WorkOrderItemEntity) As Boolean
            For Each workOrderEntryEntity As WorkOrderEntryEntity In item.Entries
                ' Worked cases: expected 5, actual 3, Complete blocks. Expected 5, actual 5,
                ' InComplete blocks. Expected 5, actual 5, Complete passes. Expected 5, actual 3,
                ' InComplete passes, because neither grouped term holds.
                If workOrderEntryEntity.ExpectedQuantity = 0 _
                                Or workOrderEntryEntity.ActualQuantity > workOrderEntryEntity.ExpectedQuantity _
                                Or workOrderEntryEntity.ExpectedQuantity > workOrderEntryEntity.ActualQuantity And workOrderEntryEntity.ActualQuantity > 0 _
                                And workOrderEntryEntity.PostTypeId = TYPE_Complete _
                                Or (workOrderEntryEntity.ExpectedQuantity > 0 And (workOrderEntryEntity.ActualQuantity = 0 Or workOrderEntryEntity.ExpectedQuantity = workOrderEntryEntity.ActualQuantity)) _
                                And workOrderEntryEntity.PostTypeId = TYPE_InComplete Then
                    Return False
                End If
            Next

            Return True
        End Function

        ''' <summary>
        ''' Combines each item's result with the non-short-circuit And, so every item is still
        ''' evaluated after one fails. A work order with no items counts as ready.
        ''' </summary>
        Private Function IsWorkOrderReadyToView() As Boolean
            Dim isReady As Boolean = True

            For Each workOrderItem As WorkOrderItemEntity In _CurrentWorkOrder.WorkOrderItems
                isReady = isReady And IsItemReadyToView(workOrderItem)
            Next

            Return isReady
        End Function

        ''' <summary>
        ''' Builds and delivers a packing list or bill of lading for the selected outbound work
        ''' order. The guard requires a current, non-group row in the outbound grid, whichever tab
        ''' is active.
        ''' </summary>
        Private Sub WorkOrderReportView(ByVal reportId As String, ByVal reportName As String, _
                                        ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
            If Not Basic.IsEmpty(WorkOrdersOutDataGrid.RowCount = 0) _
                AndAlso Not Basic.IsEmpty(WorkOrdersOutDataGrid.GetRow) _
                AndAlso WorkOrdersOutDataGrid.GetRow.RowIndex <> -1 Then

                If SetCurrentWorkOrder() Then

                    ' Only outbound orders whose items pass IsWorkOrderReadyToView produce a
                    ' report. An outbound order that fails the check gets the explanatory message
                    ' below, and any other type is ignored silently.
                    If _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_OUT AndAlso IsWorkOrderReadyToView() Then
                        Dim itemId As String = Nothing

                        _AttachmentReportName = reportName

                        ' A bill of lading is built here only when its status is
                        ' GenerateImmediately; a packing list is always built.
                        If reportId = REPORT_PackingList _
                        Or _
                        (reportId = REPORT_BillOfLading And _BillOfLadingReportStatus = GenericPane.BillOfLadingReportStatus.COMMAND_GenerateImmediately) Then

                            _reportTypeEntity.Load(reportId)

                            _reportTypeEntity.SetParameterValue("PostType", [Enum].Format(GetType(OrderStatus), OrderStatus.InComplete, "D"))
                            _reportTypeEntity.SetParameterValue("WorkOrderTypeId", _CurrentWorkOrder.WorkOrderTypeId)
                            _reportTypeEntity.SetParameterValue("WorkOrderId", _CurrentWorkOrder.Id.ToString)
                            ' Unlike PrintWorkOrder, this passes the order's CounterText as the
                            ' filter, the Id as a string, Direction as "2" and ItemId as Nothing.
                            _reportTypeEntity.SetParameterValue("WorkOrderFilter", _CurrentWorkOrder.CounterText)
                            _reportTypeEntity.SetParameterValue("ItemId", itemId)
                            _reportTypeEntity.SetParameterValue("Direction", CStr(2))

                            ' The viewer's Boolean result is stored in the _IsViewReport field, so
                            ' it stays set after this call and decides every branch below.
                            _IsViewReport = viewer(_reportTypeEntity)
                            ' Preview cases (mail with mail preview, or print with print preview)
                            ' attach ReportLoaded and then retrieve data. Mail without preview
                            ' retrieves data and then emails it. Print without preview retrieves
                            ' data and then prints directly.
                            If (_IsViewReport = True And _DeliveryOptions.IsSendByMail = True And _DeliveryOptions.IsSendByMailPreview = True) _
                                Or (_IsViewReport = True And _DeliveryOptions.IsSendByMail = False And _DeliveryOptions.IsPrintReportPreview = True) Then

                                ' The handler is attached before RetrieveReportData is called, so
                                ' it is subscribed when retrieval starts.
                                AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
                                viewer.RetrieveReportData(_DeliveryOptions)

                            ElseIf (_IsViewReport = True And _DeliveryOptions.IsSendByMail = True And _DeliveryOptions.IsSendByMailPreview = False) Then

                                viewer.RetrieveReportData(_DeliveryOptions)
                                SendReportByEmail(viewer)

                            ElseIf (_IsViewReport = True And _DeliveryOptions.IsSendByMail = False And _DeliveryOptions.IsPrintReportPreview = False) Then
                                viewer.RetrieveReportData(_DeliveryOptions)
                                viewer.PrintReport()
                            Else
                                ' Reached when the viewer rejected the report; the progress bar is
                                ' suspended and nothing is delivered.
                                AppForm.SuspendProgressBar()
                            End If
                        End If
                    ElseIf _CurrentWorkOrder.WorkOrderTypeId = WORK_ORDER_OUT Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                      MessageBoxButtons.OK, _
                                      MessageBoxDefaultButton.Button1, _
                                      MessageBoxDefaultButton.Button2, False, _
                                      MESSAGE_SHOW_Timeout, _
                                      TITLE_PrintWorkOrder, _
                                      "Unable to " + _ActionDescription + " the work order", _
                                      "Work order cannot be printed as all serialized items have not been scanned in yet.")
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Exports the viewer's report to a file in the TEMP folder and passes that path to the
        ''' main form's mail routine, so the report data must already be retrieved.
        ''' </summary>
        Private Sub SendReportByEmail(ByVal viewer As ReportViewer)

            Dim reportDocument As ReportDocument = viewer.ReportDocument
            Dim diskfileoptions As New DiskFileDestinationOptions
            Dim exportOptions As New ExportOptions
            Dim fileformat As String
            ' Builds the file-name suffix: a leading space plus the short date with slashes turned
            ' into dashes, since slashes cannot appear in a file name. A PDF path is therefore
            ' TEMP, a backslash, _AttachmentReportName, the space, the dashed date and ".pdf".
            Dim dateString As New StringBuilder(" " + Date.Now.ToShortDateString)
            dateString.Replace("/", "-")
            exportOptions = reportDocument.ExportOptions
            ' PDF and Word map to their own export formats; any other SendedFormat falls through
            ' to Excel with ".xls".
            If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PDF Then
                exportOptions.ExportFormatType = ExportFormatType.PortableDocFormat

                fileformat = ".pdf"
            ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.Word Then

                exportOptions.ExportFormatType = ExportFormatType.WordForWindows

                fileformat = ".doc"
            Else
                exportOptions.ExportFormatType = ExportFormatType.Excel

                fileformat = ".xls"
            End If
            exportOptions.ExportDestinationType = ExportDestinationType.DiskFile
            ' The path is plain concatenation, so the same report name exported on the same day
            ' produces the same file name.
            diskfileoptions.DiskFileName = Environment.GetEnvironmentVariable("TEMP") & "\" & _AttachmentReportName & dateString.ToString & fileformat
            exportOptions.DestinationOptions = diskfileoptions
            reportDocument.Export()
            ' The recipient and subject come from the delivery options, the third argument is an
            ' empty string, and the exported file's path is passed last.
            MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _
                _DeliveryOptions.SendMailSubject, String.Empty, diskfileoptions.DiskFileName)

        End Sub

#End Region

#Region " Override methods "

        ''' <summary>
        ''' Shows DeliveryOptionPane modally over _DeliveryOptions; only an OK result copies choices
        ''' back. The button tooltip becomes the lower-case action word used in "Unable to ..."
        ''' messages, the status label text with a colon, and the caption of the immediate bill of
        ''' lading command.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim deliveryOptionPane As DeliveryOptionPane
            deliveryOptionPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)

            Select Case OpenModalPane(deliveryOptionPane, ReportViewStatus.CrystalReport, _DeliveryOptions)
                Case DialogResult.OK
                    _ActionDescription = deliveryOptionPane.ToolTipButton.ToLower()
                    CommandDeliveryStatus.Text = (deliveryOptionPane.ToolTipButton & ":")
                    MainCommandManager.Commands(COMMAND_BillOfLading).Commands(COMMAND_GenerateImmediately).Text = deliveryOptionPane.ToolTipButton + " Immediately"
                    _DeliveryOptions.EmailAddress = deliveryOptionPane.EmailEditBox.Text
            End Select
        End Sub

        ''' <summary>
        ''' Decides whether to ask the user before RetrieveDataForReport runs. Email without preview
        ''' and print without preview each ask Yes/No first and confirm afterward. Preview modes
        ''' retrieve without asking.
        ''' </summary>
        Private Sub GenerateReportByDeliveryState(ByVal woType As String, ByVal woStatus As Integer)

            Dim result As DialogResult
            Dim result2 As DialogResult
            Dim reportViewer As ReportViewer
            Dim reportTypeEntity As ReportTypeEntity

            reportViewer = New ReportViewer
            reportTypeEntity = New ReportTypeEntity

            ' A bill of lading not set to GenerateImmediately goes straight to retrieval with no
            ' prompts. This pairs with WorkOrderReportView, which builds a bill of lading only
            ' when GenerateImmediately is set.
            If woType = REPORT_BillOfLading AndAlso _BillOfLadingReportStatus <> GenericPane.BillOfLadingReportStatus.COMMAND_GenerateImmediately Then
                Me.RetrieveDataForReport(reportViewer, reportTypeEntity, woType, woStatus)
            Else

                If _DeliveryOptions.IsSendByMail = True And _DeliveryOptions.IsSendByMailPreview = False Then

                    result = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                    0, REPORT_NAME, "Send work order report", _
                    "Would you like to send the report by email?")
                    ' A No answer skips retrieval entirely, so nothing is sent and no confirmation
                    ' appears.
                    If result = DialogResult.Yes Then

                        Me.RetrieveDataForReport(reportViewer, reportTypeEntity, woType, woStatus)
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Success, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                        False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")

                    End If
                ElseIf _DeliveryOptions.IsSendByMail = False And _DeliveryOptions.IsPrintReportPreview = False Then

                    result2 = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, _
                    0, REPORT_NAME, "Work order report printing", "Would you like to print the report?")

                    ' The same rule applies to printing: a No answer leaves the report unprinted.
                    If result2 = DialogResult.Yes Then
                        Me.RetrieveDataForReport(reportViewer, reportTypeEntity, woType, woStatus)

                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, _
                        False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                    End If
                Else
                    Me.RetrieveDataForReport(reportViewer, reportTypeEntity, woType, woStatus)
                End If

            End If
        End Sub
        ''' <summary>
        ''' Zero enables Post and Edit; any other value disables both, and EditWorkOrder then
        ''' refuses with the busy message.
        ''' </summary>
        Protected Overrides Sub SetCommandBarControlsInternal(ByVal value As Integer)
            If value = 0 Then
                CommandPost.Enabled = Janus.Windows.UI.InheritableBoolean.True
                CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else
                CommandPost.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Applies the command (toggle group-by box, collapse all or expand all) to the grid of the
        ''' active tab only. Any other command key falls through with no action.
        ''' </summary>
        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Dim inTab As Boolean = WorkOrderInTabPage.Selected
            Select Case e.Command.Key


                Case COMMAND_GroupBy
                    If inTab Then
                        WorkOrdersInDataGrid.GroupByBoxVisible = Not WorkOrdersInDataGrid.GroupByBoxVisible
                    Else
                        WorkOrdersOutDataGrid.GroupByBoxVisible = Not WorkOrdersOutDataGrid.GroupByBoxVisible
                    End If

                Case COMMAND_Collapse_All
                    If inTab Then
                        WorkOrdersInDataGrid.CollapseRecords()
                    Else
                        WorkOrdersOutDataGrid.CollapseRecords()
                    End If

                Case COMMAND_Expand_All
                    If inTab Then
                        WorkOrdersInDataGrid.ExpandRecords()
                    Else
                        WorkOrdersOutDataGrid.ExpandRecords()
                    End If
            End Select
        End Sub
    End Class

End Namespace
