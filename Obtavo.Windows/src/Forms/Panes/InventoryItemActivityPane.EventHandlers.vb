' Handles the user's actions in an item activity pane: choosing an item or location, editing the
' date range, refreshing the activity grid, and printing or emailing a report. Choosing an item
' reloads that item's data and activity. Changing the location or a date clears _IsReadyToReport,
' so the next print command first re-runs the activity query through ActivityButton. Printing
' disables the print command and starts FocusTimer, whose tick re-enables the command stored in
' _CurrClickedCommand. The date handlers share _IsPostBack and _IsChangeDateValue to tell user
' edits from programmatic resets, and ReportResultView runs when a report viewer closes to offer
' emailing the previewed report on a background thread.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
Partial Public Class InventoryItemActivityPane
    Inherits GenericPane

    Private Enum RetriveDataGridStatus
        InitDataGrid = 0
        UpdateDataGrid = 1
    End Enum

#Region "Fields"

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Sets _ItemChanged, stores the chosen entity and reloads the item data. The location combo is
    ''' enabled only while an item is selected. _SelectedItemIndex is updated only for a non-empty
    ''' selection, so clearing the combo keeps the last real index.
    ''' </summary>
    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        _ItemChanged = True
        _Item = CType(ItemsMultiColumnCombo.SelectedItem, ItemEntity)
        LoadItemData()
        ActivityLocationsComboBox.Enabled = Not Basic.IsEmpty(ItemsMultiColumnCombo.SelectedItem)
        If Not Basic.IsEmpty(ItemsMultiColumnCombo.SelectedItem) Then
            _SelectedItemIndex = ItemsMultiColumnCombo.SelectedIndex
        End If
        ' Runs whether or not an item is selected.
        LoadActivity()
    End Sub

    ''' <summary>
    ''' Records the location index and marks the report as stale, so the next print re-runs the
    ''' activity query first.
    ''' </summary>
    Private Sub ActivityLocationsComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ActivityLocationsComboBox.ValueSelected
        _SelectedLocationIndex = ActivityLocationsComboBox.SelectedIndex
        _IsReadyToReport = False
    End Sub

    ''' <summary>
    ''' After the grid is refreshed, copies the dates and location used for that refresh into the
    ''' *AfterUpdate fields. When no location is selected (index -1), _LocationAfterUpdate keeps its
    ''' previous value.
    ''' </summary>
    Private Sub ActivityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivityButton.Click

        UpdateActivityGridData()

        _StartDateAfterUpdate = _ActivityStartDate
        _EndDateAfterUpdate = _ActivityEndDate
        If ActivityLocationsComboBox.SelectedIndex <> -1 Then
            _LocationAfterUpdate = ActivityLocationsComboBox.SelectedItem.Name
        End If
        _ItemChanged = True
    End Sub

    ''' <summary>
    ''' Acts only when this option becomes unchecked, so moving away from it causes a single
    ''' InitActivityData call from this handler.
    ''' </summary>
    Private Sub BalancedRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalancedRadioButton.CheckedChanged
        If Not BalancedRadioButton.Checked Then
            InitActivityData()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the balanced option: reloads only when this option loses its check.
    ''' </summary>
    Private Sub ZeroBalanceRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZeroBalanceRadioButton.CheckedChanged
        If Not ZeroBalanceRadioButton.Checked Then
            InitActivityData()
        End If
    End Sub

    Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        ' Chooses the action from the key of the clicked command.
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ActivityDataGrid.GroupByBoxVisible = Not ActivityDataGrid.GroupByBoxVisible
            Case COMMAND_PrintGrid
                ' Disables printing so repeat clicks are ignored until FocusTimer ticks and
                ' FocusTimer_Tick re-enables _CurrClickedCommand.
                CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                _CurrClickedCommand = CommandPrintGrid
                FocusTimer.Start()
                ' When SaveData is false, no report is produced, but the timer still re-enables
                ' the command.
                If SaveData Then
                    ' If a location or date changed since the last run, PerformClick runs
                    ' ActivityButton_Click synchronously, so the report uses current grid data.
                    If Not _IsReadyToReport Then
                        ActivityButton.PerformClick()
                    End If

                    Dim Viewer As New ReportViewer
                    Dim ReportType As New ReportTypeEntity

                    ' The email branch and the print branch each stop first if MainErrorBox holds
                    ' messages. The messages are joined one per line into a single error dialog.
                    If _DeliveryOptions.IsSendByMail Then

                        If (MainErrorBox.Messages.Count > 0) Then
                            Dim messages As String = ""
                            For Each msg As String In MainErrorBox.Messages
                                messages &= msg & Environment.NewLine
                            Next
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Print Item Activity Report", "Unable to print the item activity report", messages)
                            Exit Sub
                        End If

                        ' Emailing without a preview asks for confirmation first. With a preview,
                        ' data is retrieved straight away, and sending is offered later in
                        ' ReportResultView after the viewer closes.
                        If (_DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsSendByMailPreview) Then
                            Dim Result As DialogResult = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                            MessageBoxDefaultButton.Button1, False, 0, REPORT_NAME, "Send item activity report", "Would you like to send the report by email?")
                            If Result = DialogResult.Yes Then
                                RetrieveDataForReport(Viewer, ReportType)
                                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
                            End If
                        Else
                            RetrieveDataForReport(Viewer, ReportType)
                        End If
                    Else
                        If (MainErrorBox.Messages.Count > 0) Then
                            Dim messages As String = ""
                            For Each msg As String In MainErrorBox.Messages
                                messages &= msg & Environment.NewLine
                            Next
                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Print Item Activity Report", "Unable to print the item activity report", messages)
                            Exit Sub
                        End If
                        ' Printing without a preview asks for confirmation, with Button2 (No) as
                        ' the default. With a preview, the report data is retrieved directly.
                        If (Not _DeliveryOptions.IsSendByMail AndAlso Not _DeliveryOptions.IsPrintReportPreview) Then
                            Dim Result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                            MessageBoxDefaultButton.Button2, False, 0, REPORT_NAME, "Would you like to print the report?")
                            If Result = DialogResult.Yes Then
                                RetrieveDataForReport(Viewer, ReportType)
                                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                MessageBoxDefaultButton.Button2, False, MESSAGE_SHOW_Timeout, "Print Report", "The report has been sent to the printer")
                            End If
                        Else
                            RetrieveDataForReport(Viewer, ReportType)
                        End If
                    End If
                End If
            Case COMMAND_Close
                ClosePane()
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    Private Sub ActivityPreDefinedDatesComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ActivityPreDefinedDatesComboBox.ValueSelected
        ' Picking a predefined range lets UpdateDateRange set both dates.
        UpdateDateRange()
    End Sub

    Private Sub ActivityStartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivityStartDateCalendarCombo.ValueChanged
        ' When _IsChangeDateValue is False, the change is treated as a programmatic reset: the
        ' flag is set back to True and nothing is validated. Example: end is 5 Mar and the user
        ' picks a start of 10 Mar. The error is shown, the flag is cleared and the start is
        ' restored to _ActivityStartDate. That restore re-enters this handler, finds the flag
        ' False, sets it True and leaves without a second message.
        If Not _IsPostBack Then
            If _IsChangeDateValue Then
                If ActivityEndDateCalendarCombo.Value.Date < ActivityStartDateCalendarCombo.Value.Date Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The date must not exceed today's date.", "Please correct the date range for the report.")
                    _IsChangeDateValue = False
                    ActivityStartDateCalendarCombo.Value = _ActivityStartDate
                    Exit Sub
                End If
                ' Any accepted manual date switches the predefined-range combo to its custom
                ' entry.
                ActivityPreDefinedDatesComboBox.Text = "Custom Selection"
                ActivityPreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                _ActivityStartDate = ActivityStartDateCalendarCombo.Value
                ValidatePane(MainErrorTextBoxValidator)
            Else
                _IsChangeDateValue = True
            End If
        End If
        ' Runs even during postback, so every value change marks the report as stale.
        _IsReadyToReport = False
    End Sub

    ''' <summary>
    ''' Mirrors the start-date handler: rejects an end date earlier than the start date and restores
    ''' _ActivityEndDate, using the same flag so the restore is not validated again.
    ''' </summary>
    Private Sub ActivityEndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivityEndDateCalendarCombo.ValueChanged
        If Not _IsPostBack Then
            If _IsChangeDateValue Then
                If ActivityEndDateCalendarCombo.Value.Date < ActivityStartDateCalendarCombo.Value.Date Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The end date must not preceed the start date.", "Please correct the date range for the report.")
                    _IsChangeDateValue = False
                    ActivityEndDateCalendarCombo.Value = _ActivityEndDate
                    Exit Sub
                End If
                ActivityPreDefinedDatesComboBox.Text = "Custom Selection"
                ActivityPreDefinedDatesComboBox.SelectedObject = "Custom Selection"
                _ActivityEndDate = ActivityEndDateCalendarCombo.Value
                ValidatePane(MainErrorTextBoxValidator)
            Else
                _IsChangeDateValue = True
            End If
        End If
        _IsReadyToReport = False
    End Sub

    ''' <summary>
    ''' Gets the viewer and report type from the array at element 3 of _IAsyncResult.AsyncState. It
    ''' then detaches itself from the viewer's Closed event, so it runs once per subscription.
    ''' </summary>
    Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
        Dim args As Object() = CType(_IAsyncResult.AsyncState(3), Object())
        Dim InReportViewer As ReportViewer = CType(args(0), ReportViewer)
        Dim InReportType As ReportTypeEntity = CType(args(1), ReportTypeEntity)
        RemoveHandler InReportViewer.Closed, AddressOf ReportResultView

        ' Only email-with-preview reaches this prompt. The other delivery modes finish in the
        ' print command.
        If _DeliveryOptions.IsSendByMail AndAlso _DeliveryOptions.IsSendByMailPreview Then
            Dim Result As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, REPORT_NAME, "Send item activity report", "Would you like to send the report by email?")
            If Result = DialogResult.Yes Then
                Dim Work As ThreadManager.WorkHandler = _
                    AddressOf RetriveDataBySendEmail

                Dim CallBack As AsyncCallback = _
                    AddressOf BindDataBySendEmail

                ' RetriveDataBySendEmail runs on a background thread and BindDataBySendEmail runs
                ' on completion, with the viewer passed as state. The information message shows at
                ' once, without waiting for the send.
                ThreadManager.ThreadStart(Me, AppForm, _
                    Work, CallBack, InReportViewer)
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")
            End If
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Makes the timer one-shot: it re-enables the command that was disabled when printing began,
    ''' then stops.
    ''' </summary>
    Private Sub FocusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
        _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True
        FocusTimer.Stop()
    End Sub

    Private Sub ManufacturerEditBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
End Namespace
