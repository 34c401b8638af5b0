' Handles the date, price and discount inputs of the monthly inventory volume report pane, the
' email prompt shown when a report viewer closes, and a focus timer. The date handlers keep
' _ReportStartDate and _ReportEndDate in step with the calendar combos and roll back a range that
' ends before it starts. _IsChangeDateValue lets the ValueChanged raised by that rollback pass
' without another check. The price and discount handlers set _FilterTable entries by whether a box
' has text, and the min and max handlers reset the validator bounds so each box limits the other.
Imports System
Imports System.Threading
Imports System.Drawing.Printing
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Reporting
Imports Obtavo.Windows.Forms.Panes.ReportEvents
Imports System.Collections

Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.CalendarCombo.CalendarCombo
Imports Obtavo.Windows.Forms.FilterCriteriaTextList.TextListFilterTypeEnum
Imports Janus.Windows.GridEX
Imports Obtavo.Windows.Forms.DataTableAdapters

Namespace Forms.Panes

    Partial Public Class InventoryReportMonthlyVolumePane
        Inherits GenericPane

#Region "Constants"

        ' filter text

#End Region

#Region "Private Members"

        Private Enum ComboObjectSelection
            Any
            None

        End Enum

#End Region

#Region "Handlers"

#Region "Fields'"


        ''' <summary>
        ''' Nothing runs while _IsPostBack is set. When _IsChangeDateValue is False, the event comes
        ''' from a rollback assignment, so it is absorbed and the flag is set again so that the next
        ''' user edit is checked.
        ''' </summary>
        Private Sub StartDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartDateCalendarCombo.ValueChanged
            If Not _IsPostBack Then
                If _IsChangeDateValue Then

                    ' Only the date parts are compared, so the time of day never causes a
                    ' rejection. For example, a start of 10 March against an end of 5 March is
                    ' refused.
                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The date must not exceed today's date.", "Please correct the date range for the report.")

                        ' The flag is cleared before the saved start date is restored, so the
                        ' ValueChanged raised by that assignment takes the Else branch instead of
                        ' showing the message again.
                        _IsChangeDateValue = False
                        StartDateCalendarCombo.Value = _ReportStartDate
                        Return
                    End If

                    ' An accepted manual edit switches the preset range combo to custom, so the
                    ' combo no longer names a preset that the dates have left.
                    PreDefinedDatesComboBox.Text = "Custom Selection"
                    _ReportStartDate = StartDateCalendarCombo.Value
                    ValidatePane(MainErrorTextBoxValidator)
                Else
                    _IsChangeDateValue = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirrors the start date handler, but rolls back to _ReportEndDate and stores the new end
        ''' date only when it is not before the start date.
        ''' </summary>
        Private Sub EndDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDateCalendarCombo.ValueChanged
            If Not _IsPostBack Then
                If _IsChangeDateValue Then

                    If EndDateCalendarCombo.Value.Date < StartDateCalendarCombo.Value.Date Then
                        MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Generate Report", "The report cannot be generated", "The end date must not preceed the start date.", "Please correct the date range for the report.")

                        _IsChangeDateValue = False
                        EndDateCalendarCombo.Value = _ReportEndDate
                        Return
                    End If
                    _ReportEndDate = EndDateCalendarCombo.Value
                    ValidatePane(MainErrorTextBoxValidator)
                Else
                    _IsChangeDateValue = True
                End If
            End If
        End Sub

#End Region

#Region "Price Range"
        ''' <summary>
        ''' Each of these text boxes drives one _FilterTable key, which is True when the box has
        ''' text as judged by Basic.IsEmpty and False otherwise.
        ''' </summary>
        Private Sub PriceEditBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PriceEditBox.TextChanged
            If Basic.IsEmpty(PriceEditBox.Text) Then
                _FilterTable(FILTER_PRICE) = False
            Else
                _FilterTable(FILTER_PRICE) = True
            End If
        End Sub

        Private Sub MinPriceEditBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MinPriceEditBox.TextChanged

            ' The bounds are rebuilt on every change. The max box is capped at Int32.MaxValue and
            ' floored by the min box's text, and the min box is floored at 0 and capped by the max
            ' box's text. For example, min 10 and max 50 allow a min from 0 to 50 and a max from
            ' 10 to Int32.MaxValue.
            MainErrorTextBoxValidator.SetMaxValue(MaxPriceEditBox, Int32.MaxValue.ToString)

            MainErrorTextBoxValidator.SetMaxValue(MinPriceEditBox, MaxPriceEditBox.Text)
            MainErrorTextBoxValidator.SetMinValue(MinPriceEditBox, "0")

            MainErrorTextBoxValidator.SetMinValue(MaxPriceEditBox, MinPriceEditBox.Text)

            If Basic.IsEmpty(MinPriceEditBox.Text) Then
                _FilterTable(FILTER_MIN_CHARGE) = False
            Else
                _FilterTable(FILTER_MIN_CHARGE) = True
            End If
        End Sub

        ''' <summary>
        ''' Sets the same bounds as the min price handler, so the result does not depend on which
        ''' box was edited last.
        ''' </summary>
        Private Sub MaxPriceEditBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MaxPriceEditBox.TextChanged

            MainErrorTextBoxValidator.SetMaxValue(MaxPriceEditBox, Int32.MaxValue.ToString)

            MainErrorTextBoxValidator.SetMaxValue(MinPriceEditBox, MaxPriceEditBox.Text)
            MainErrorTextBoxValidator.SetMinValue(MinPriceEditBox, "0")

            MainErrorTextBoxValidator.SetMinValue(MaxPriceEditBox, MinPriceEditBox.Text)

            If Basic.IsEmpty(MaxPriceEditBox.Text) Then
                _FilterTable(FILTER_MAX_CHARGE) = False
            Else
                _FilterTable(FILTER_MAX_CHARGE) = True
            End If
        End Sub

        Private Sub DiscountEditBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DiscountEditBox.TextChanged
            If Basic.IsEmpty(DiscountEditBox.Text) Then
                _FilterTable(FILTER_DISCOUNT) = False
            Else
                _FilterTable(FILTER_DISCOUNT) = True
            End If
        End Sub

#End Region

#End Region
        ''' <summary>
        ''' Element 3 of the async state holds an Object array whose first item is the closed
        ''' ReportViewer. The handler is removed first, so later Closed events from the same viewer
        ''' do not call it again.
        ''' </summary>
        Public Sub ReportResultView(ByVal sender As Object, ByVal e As EventArgs)
            Dim args() As Object = CType(Me._IAsyncResult.AsyncState(3), Object())
            Dim reportView As ReportViewer = CType(args(0), ReportViewer)
            Dim reportType As ReportTypeEntity = CType(args(1), ReportTypeEntity)

            RemoveHandler reportView.Closed, AddressOf ReportResultView

            ' The prompt appears only when both the mail option and the mail preview option are
            ' set.
            If Me._DeliveryOptions.IsSendByMail = True AndAlso Me._DeliveryOptions.IsSendByMailPreview = True Then
                Dim result As DialogResult
                result = MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Inventory Volume Report", "Send inventory volume report", "Would you like to send the report by email?")
                If result = DialogResult.Yes Then
                    Dim workHandler As New Common.ThreadManager.WorkHandler(AddressOf RetriveDataBySendEmail)
                    Dim asyncCallback As New AsyncCallback(AddressOf BindDataBySendEmail)

                    ' RetriveDataBySendEmail runs through ThreadManager with the viewer as its
                    ' state, and BindDataBySendEmail is the completion callback. The notice below
                    ' is shown at once, without waiting for the send to finish.
                    ThreadManager.ThreadStart(Me, Me.AppForm, workHandler, asyncCallback, reportView)

                    MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, MESSAGE_SHOW_Timeout, "Email Report", "The report is being sent.", "It may take up to a few minutes for the report to reach its destination.")

                End If
            End If
        End Sub

        ''' <summary>
        ''' Stops the timer after re-enabling the last clicked command, so each start of the timer
        ''' gives exactly one re-enable.
        ''' </summary>
        Private Sub FocusTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FocusTimer.Tick
            _CurrClickedCommand.Enabled = Janus.Windows.UI.InheritableBoolean.True
            FocusTimer.Stop()
        End Sub
    End Class

End Namespace
