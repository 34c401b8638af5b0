' Builds and delivers a monthly inventory volume report from the filter choices on this pane. The
' combo handlers flag each filter as applied or not in _FilterTable, and the date preset handler
' stores the chosen range in _ReportStartDate and _ReportEndDate. When the Print command runs,
' ReportDataViewer copies all of that into a ReportTypeEntity, including a readable summary from
' GetSelectedFilters. The stored _DeliveryOptions then decide whether the report is previewed,
' printed or exported to a temp file and emailed. Those options are edited through a modal
' delivery pane, which also relabels the print command.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.MessageForm
Imports Obtavo.Windows.Forms.Translations
Imports Obtavo.Windows.Forms.FormTaskBroadcaster
Imports Obtavo.Windows.Forms.Baloons
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.EditControls

#End Region

Namespace Forms.Panes


#Region " Report Class "


Partial Public Class InventoryReportMonthlyVolumePane
    Inherits GenericPane

#Region " Properties "

    ''' <summary>
    ''' Builds the readable filter summary sent as the "Filters" parameter. Only entries flagged
    ''' True in _FilterTable are included, each as key + current value + ".   ". Combo and date
    ''' entries go into one string and pricing entries into another, so pricing text always comes
    ''' after the rest. For example, with location "Main" and a price of "10" applied, the result is
    ''' FILTER_LOCATION + "Main.   " + FILTER_PRICE + "10.   ".
    ''' </summary>
    Private ReadOnly Property GetSelectedFilters() As String
        Get
            Dim permitFilters As String = String.Empty
            Dim permitFilterParameters As String = String.Empty
            ' The table values are read as Object, so the comparison with True below relies on
            ' late-bound conversion.
            Dim isFilterApplied As Object

            For Each FilterItem As Object In _FilterTable
                isFilterApplied = FilterItem.Value
                If isFilterApplied = True Then
                    Select Case FilterItem.Key
                        Case FILTER_ITEM
                            permitFilters += FilterItem.Key + ItemsMultiColumnCombo.SelectedItem.Name.ToString + ".   "
                        Case FILTER_LOCATION
                            permitFilters += FilterItem.Key + LocationComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_MANUFACTURER
                            permitFilters += FilterItem.Key + ManufacturerComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_PACKAGETYPE
                            permitFilters += FilterItem.Key + PackageTypeComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_CONDITION
                            permitFilters += FilterItem.Key + ConditionTypeComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_RATIO
                            permitFilters += FilterItem.Key + RatioComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_COLOR
                            permitFilters += FilterItem.Key + ColorComboBox.SelectedItem.Name.ToString + ".   "
                        Case FILTER_DATE
                            permitFilters += FilterItem.Key + EndDateCalendarCombo.Value.ToShortDateString + ".   "
                        Case FILTER_PRICE
                            permitFilterParameters += FilterItem.Key + PriceEditBox.Text + ".   "
                        Case FILTER_MIN_CHARGE
                            permitFilterParameters += FilterItem.Key + MinPriceEditBox.Text + ".   "
                        Case FILTER_MAX_CHARGE
                            permitFilterParameters += FilterItem.Key + MaxPriceEditBox.Text + ".   "
                        Case FILTER_DISCOUNT
                            permitFilterParameters += FilterItem.Key + DiscountEditBox.Text + ".   "
                    End Select
                End If
            Next
            ' If no filter is flagged, this returns String.Empty.
            Return (permitFilters + permitFilterParameters)
        End Get
    End Property


#End Region

#Region " Methods "

    ''' <summary>
    ''' Sends one pricing edit box to the report as a decimal. A value that AsDecimal turns negative
    ''' is passed as Nothing, so "-5" clears the parameter while "12.5" sends 12.5.
    ''' </summary>
    Private Sub SetPricingFilter(ByVal filtrTipe As String, ByVal value As String, ByVal _reportTypeEntity As ReportTypeEntity)
        If (AsDecimal(value) < decimal.Zero) Then
            _reportTypeEntity.SetParameterValue(filtrTipe, Nothing)
        Else
            ' The text is converted with the same lenient converter used for the check above.
            _reportTypeEntity.SetParameterValue(filtrTipe, AsDecimal(value))
        End If
    End Sub

    ''' <summary>
    ''' Fills every report parameter from the pane's state, then hands the entity to the viewer and
    ''' chooses preview, email or print from _DeliveryOptions. It depends on _ReportStartDate and
    ''' _ReportEndDate having been set by the date preset handler beforehand.
    ''' </summary>
    Private Sub ReportDataViewer(ByVal viewer As ReportViewer, ByVal _reportTypeEntity As ReportTypeEntity)
        Dim OrderBy As String

        ' Sort order is "I" only when the item radio button is checked. The manufacturer button
        ' and the case where neither is checked both give "M", and viewer.IsOrderByItem mirrors
        ' that choice.
        If ManufacturerRadioButton.Checked Then
            OrderBy = "M"
            viewer.IsOrderByItem = False
        ElseIf ItemRadioButton.Checked Then
            viewer.IsOrderByItem = True
            OrderBy = "I"
        Else
            viewer.IsOrderByItem = False
            OrderBy = "M"
        End If

        ' The report definition is loaded first, so the parameter values set below apply to it.
        _reportTypeEntity.Load(REPORT_InventoryVolumeReport)
        _reportTypeEntity.SetParameterValue("OwnerId", AppUser.CurrentOwner.Id)
        _reportTypeEntity.SetParameterValue("OrderBy", OrderBy)
        _reportTypeEntity.SetParameterValue("Filters", GetSelectedFilters)

        ' The summary text in "Filters" and these id parameters come from the same controls. The
        ' summary only lists flagged filters, but each setter here is called every time.
        SetFilterValue("ItemId", ItemsMultiColumnCombo, Nothing, _reportTypeEntity)
        SetFilterValue("ManufacturerId", ManufacturerComboBox, Nothing, _reportTypeEntity)
        SetFilterValue("PackageTypeId", PackageTypeComboBox, Nothing, _reportTypeEntity)
        SetFilterValue("ConditionType", ConditionTypeComboBox, Nothing, _reportTypeEntity)
        SetFilterValue("RatioType", RatioComboBox, Nothing, _reportTypeEntity)
        SetLocationFilter("LocationId", LocationComboBox, _reportTypeEntity)
        SetPricingFilter("Price", PriceEditBox.Text, _reportTypeEntity)
        SetPricingFilter("MinCharge", MinPriceEditBox.Text, _reportTypeEntity)
        SetPricingFilter("MaxCharge", MaxPriceEditBox.Text, _reportTypeEntity)
        SetPricingFilter("Discount", DiscountEditBox.Text, _reportTypeEntity)

        _reportTypeEntity.SetParameterValue("StartDate", _ReportStartDate)
        _reportTypeEntity.SetParameterValue("EndDate", _ReportEndDate)

        ' The result decides everything below. When it is False, none of the delivery branches run
        ' and only the progress bar is suspended.
        _IsViewReport = viewer(_reportTypeEntity)
        ' This branch handles previews: mail with preview, or print with preview. The report is
        ' shown once ReportLoaded fires, and the handler is attached before RetrieveReportData so
        ' the event is not missed.
        If _IsViewReport AndAlso ((_DeliveryOptions.IsSendByMail And _DeliveryOptions.IsSendByMailPreview) Or (Not _DeliveryOptions.IsSendByMail And _DeliveryOptions.IsPrintReportPreview)) Then
            AddHandler viewer.ReportLoaded, AddressOf ReportViewer_ReportLoaded
            viewer.RetrieveReportData(_DeliveryOptions)
        ElseIf _IsViewReport AndAlso (_DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview) Then
            viewer.RetrieveReportData(_DeliveryOptions)
            SendReportByEmail(viewer)
        ElseIf _IsViewReport AndAlso (Not _DeliveryOptions.IsSendByMail And Not _DeliveryOptions.IsPrintReportPreview) Then
            viewer.RetrieveReportData(_DeliveryOptions)
            viewer.PrintReport()
        Else
            AppForm.SuspendProgressBar()
        End If
    End Sub

    ''' <summary>
    ''' Exports the loaded report to a file in the TEMP folder, then passes that file path to the
    ''' main form's email routine along with the address and subject from _DeliveryOptions.
    ''' </summary>
    Private Sub SendReportByEmail(ByVal viewer As Windows.ReportViewer)
        Dim DiskOpts As DiskFileDestinationOptions
        Dim ExportOpts As ExportOptions
        Dim ExtensionFormat As String
        Dim ReportForm = viewer.ReportDocument
        ExportOpts = New ExportOptions
        DiskOpts = New DiskFileDestinationOptions
        Dim CurrentDateSB As System.Text.StringBuilder = New System.Text.StringBuilder(" " + DateTime.Now.ToShortDateString())
        ' Slashes in the short date would otherwise be read as folder separators in the export
        ' file name.
        CurrentDateSB.Replace("/", "-")
        ' The report's own ExportOptions object is configured so that ReportForm.Export() uses
        ' these settings. The New instance created above is replaced here.
        ExportOpts = ReportForm.ExportOptions

        ' PDF and Word map to .pdf and .doc; any other format falls through to Excel with .xls.
        If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PDF Then
            ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            ExtensionFormat = ".pdf"
        ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.MSWord Then
            ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.WordForWindows
            ExtensionFormat = ".doc"
        Else 'excel export.
            ExportOpts.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.Excel
            ExtensionFormat = ".xls"
        End If
        ExportOpts.ExportDestinationType = ExportDestinationType.DiskFile
        ' The name is fixed apart from the date, so a second export on the same day targets the
        ' same path.
        DiskOpts.DiskFileName = Environment.GetEnvironmentVariable("TEMP") + "\" + "Volume Report" + CurrentDateSB.ToString + ExtensionFormat
        ExportOpts.DestinationOptions = DiskOpts
        ReportForm.Export()

        Windows.MainAppForm.SendReportByEmail(_DeliveryOptions.EmailAddress, _DeliveryOptions.SendMailSubject, String.Empty, DiskOpts.DiskFileName)
    End Sub

    ''' <summary>
    ''' Opens the delivery options pane as a modal dialog over _DeliveryOptions. Only on OK are the
    ''' print command's caption, tooltip and the email address updated from what the user entered.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()
        Dim DeliverOptionsPane As DeliveryOptionPane
        Const fullName As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"

        ' The pane is created from its full type name, so this string must match the class's
        ' namespace and name exactly.
        DeliverOptionsPane = DirectCast(CreatePane(fullName, ParentPane), DeliveryOptionPane)
        If OpenModalPane(DeliverOptionsPane, ReportViewStatus.CrystalReport, _DeliveryOptions) = System.Windows.Forms.DialogResult.OK Then
            CommandPrint1.Text = DeliverOptionsPane.DescriptionButton
            ' REPORT_NAME is appended to the tooltip text supplied by the pane.
            CommandPrint1.ToolTipText = DeliverOptionsPane.ToolTipButton + REPORT_NAME
            _DeliveryOptions.EmailAddress = DeliverOptionsPane.EmailEditBox.Text
        End If
    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Routes the command bar buttons. Print validates the pane, optionally asks for confirmation,
    ''' and then retrieves the report. Close saves prices before closing the pane. DeliverOptions
    ''' opens the options dialog.
    ''' </summary>
    Private Sub MainCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles MainCommandBar.CommandClick
        Dim commandKey As String = e.Command.Key
        Select Case commandKey
            Case COMMAND_Print
                Dim viewer As ReportViewer
                viewer = New ReportViewer
                Dim _reportTypeEntity As ReportTypeEntity

                _reportTypeEntity = New ReportTypeEntity
                ' The Print button is disabled while the request runs. The clicked command is
                ' recorded and FocusTimer is started, which other code uses to handle this state.
                CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
                _CurrClickedCommand = CommandPrint
                FocusTimer.Start()
                If _DeliveryOptions.IsSendByMail Then
                    ' Messages waiting in MainErrorBox block the report. They are joined one per
                    ' line into a single error dialog.
                    If MainErrorBox.Messages.Count > 0 Then
                        Dim CollectedErrors As String = ""
                        For Each ErrorMsg As String In MainErrorBox.Messages
                            CollectedErrors += ErrorMsg + Environment.NewLine
                        Next
                        ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, , , , , , "Print Volume Report", "Unable to print the volume report", CollectedErrors)
                    Else
                        ' Email without preview is the only mail path that asks for confirmation.
                        ' With preview, data is retrieved directly so the user can check the
                        ' report first.
                        If _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview Then
                            Select Case ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, , , , , "Inventory Volume Report", "Send inventory volume report", "Would you like to send the report by email?")
                                Case System.Windows.Forms.DialogResult.Yes

                                    RetrieveDataForReport(viewer, _reportTypeEntity)

                                    ' This information message is shown after retrieval returns
                                    ' and closes after MESSAGE_SHOW_Timeout.
                                    ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, , , , , MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                                Case Else
                            End Select
                        Else

                            RetrieveDataForReport(viewer, _reportTypeEntity)

                        End If
                    End If
                Else
                    If MainErrorBox.Messages.Count > 0 Then
                        Dim CollectedErrors As String = ""
                        For Each ErrorMsg As String In MainErrorBox.Messages
                            CollectedErrors += ErrorMsg + Environment.NewLine
                        Next
                        ShowMessage(ParentForm, TaskBroadcaster.MessageType.Error, , , , , , "Print Volume Report", "Unable to print the volume report", CollectedErrors)
                    Else
                        ' Direct printing asks first, and Button2 makes "No" the default answer.
                        ' The preview path skips the question.
                        If Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview Then
                            Select Case ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, , MessageBoxDefaultButton.Button2, , , "Inventory Volume Report", "Inventory volume report printing", "Would you like to print the report?")
                                Case System.Windows.Forms.DialogResult.Yes

                                    RetrieveDataForReport(viewer, _reportTypeEntity)

                                    ShowMessage(ParentForm, TaskBroadcaster.MessageType.Question, , , MessageBoxDefaultButton.Button2, , MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                                Case Else
                            End Select
                        Else

                            RetrieveDataForReport(viewer, _reportTypeEntity)

                        End If
                    End If
                End If

            Case COMMAND_Close
                ' Prices are saved before the pane closes, while its state is still available.
                SavePricesData()
                ClosePane()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    ''' <summary>
    ''' Records whether the item filter applies and narrows the manufacturer list to the selected
    ''' item.
    ''' </summary>
    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        If Not (ItemsMultiColumnCombo.SelectedItem Is Nothing) Then
            ' _ComboObjectSelection is set to None during the reload. If the reload raises
            ' ValueSelected on the manufacturer combo, that handler sees None and skips its own
            ' reload, so the two combos do not refill each other. It is set back to Any
            ' afterwards.
            If _ComboObjectSelection <> ComboObjectSelection.None Then
                _ComboObjectSelection = ComboObjectSelection.None
                LoadManufacturerPerItem()

                _ComboObjectSelection = ComboObjectSelection.Any
            End If
        End If
        ' SELECTED_INDEX marks the entry meaning "no filter". Choosing it clears the flag, so
        ' GetSelectedFilters leaves this filter out of the summary.
        If ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_ITEM) = False
        Else
            _FilterTable(FILTER_ITEM) = True
        End If
    End Sub

    ''' <summary>
    ''' Same flag rule as the item combo, with no dependent list to reload.
    ''' </summary>
    Private Sub LocationComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationComboBox.ValueSelected
        If LocationComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_LOCATION) = False
        Else
            _FilterTable(FILTER_LOCATION) = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the item handler: it reloads items for the chosen manufacturer under the same
    ''' None/Any guard.
    ''' </summary>
    Private Sub ManufacturerComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ManufacturerComboBox.ValueSelected
        If Not (ManufacturerComboBox.SelectedItem Is Nothing) Then
            If _ComboObjectSelection <> ComboObjectSelection.None Then
                _ComboObjectSelection = ComboObjectSelection.None
                LoadItemsPerManufacturer()

                _ComboObjectSelection = ComboObjectSelection.Any
            End If

        End If
        If ManufacturerComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_MANUFACTURER) = False
        Else
            _FilterTable(FILTER_MANUFACTURER) = True
        End If
    End Sub

    ''' <summary>
    ''' Flags the package type filter; SELECTED_INDEX means not applied.
    ''' </summary>
    Private Sub PackageTypeComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PackageTypeComboBox.ValueSelected
        If PackageTypeComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_PACKAGETYPE) = False
        Else
            _FilterTable(FILTER_PACKAGETYPE) = True
        End If
    End Sub

    ''' <summary>
    ''' Flags the condition filter; SELECTED_INDEX means not applied.
    ''' </summary>
    Private Sub ConditionTypeComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ConditionTypeComboBox.ValueSelected
        If ConditionTypeComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_CONDITION) = False
        Else
            _FilterTable(FILTER_CONDITION) = True
        End If
    End Sub

    ''' <summary>
    ''' Flags the ratio filter; SELECTED_INDEX means not applied.
    ''' </summary>
    Private Sub RatioComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles RatioComboBox.ValueSelected
        If RatioComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_RATIO) = False
        Else
            _FilterTable(FILTER_RATIO) = True
        End If
    End Sub

    ''' <summary>
    ''' Flags the color filter, which GetSelectedFilters includes in the summary text.
    ''' </summary>
    Private Sub ColorComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ColorComboBox.ValueSelected
        If ColorComboBox.SelectedIndex = SELECTED_INDEX Then
            _FilterTable(FILTER_COLOR) = False
        Else
            _FilterTable(FILTER_COLOR) = True
        End If
    End Sub

    ''' <summary>
    ''' Applies a predefined date range to the two calendar combos and stores the result as the
    ''' report's start and end dates.
    ''' </summary>
    Private Sub PreDefinedDatesComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PreDefinedDatesComboBox.ValueSelected
        Dim row As GridEXRow = PreDefinedDatesComboBox.DropDownList.GetRow
        Dim dateRange As DateRangeEntity = DirectCast(row.DataRow, DateRangeEntity)

        ' _IsPostBack stops re-entry if SetDatesRange changes the calendars and that raises this
        ' handler again. When a nested call sees True, it does nothing.
        If Not _IsPostBack Then
            ' In order to avoid errors due to modification of the List throughout
            ' this process, entire the code is wrapped within this structure .
            _IsPostBack = True

            dateRange.SetDatesRange(-1, StartDateCalendarCombo.Value, EndDateCalendarCombo.Value)

            _IsPostBack = False

            ' The dates are read back from the calendars after SetDatesRange has updated them.
            ' These copies are what ReportDataViewer sends as StartDate and EndDate.
            _ReportStartDate = StartDateCalendarCombo.Value
            _ReportEndDate = EndDateCalendarCombo.Value
            ' The Scope cell of the selected preset decides whether the calendars are editable.
            ' Custom disables both and any other scope enables them.
            If DirectCast(PreDefinedDatesComboBox.DropDownList.GetRow.Cells("Scope").Value, Integer) = DateRangeEntity.RangeScope.Custom Then
                StartDateCalendarCombo.Enabled = False
                EndDateCalendarCombo.Enabled = False
            Else
                StartDateCalendarCombo.Enabled = True
                EndDateCalendarCombo.Enabled = True
            End If
        End If
    End Sub

#End Region

End Class


#End Region


End Namespace
