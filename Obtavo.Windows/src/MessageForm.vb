' Shows a modal message dialog built on TaskForm. Every public ShowMessage overload, and the
' catalogued ShowError and ShowWarning, ends in the ParamArray overload. That overload creates a
' fresh form, attaches a broadcaster and calls SetMessageProperties, which fills the hosted
' MessageBox pane, sizes the form and configures up to three result buttons, before ShowDialog
' returns the chosen result. The details stored in _MessageDetails are later read by the report
' button. Title keeps the plain caption so that the close timer can rebuild the countdown text on
' each tick.
Option Explicit On
Option Strict On
Option Infer On

Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Panes
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports Obtavo.BusinessLogic.MessageInterpreter

Public Class MessageForm
    Inherits TaskForm

#Region " Constants "
    ''' <summary>
    ''' Together with BUTTON_Margin, this sets the per-button share of the result panel width
    ''' computed in SetResultPanelWidth.
    ''' </summary>
    Private Const BUTTON_Width As Integer = 72
    Private Const BUTTON_Margin As Integer = 8
    Private Const BUG_MAIL_Address As String = "support@company.example"
#End Region

#Region " Properties & Variables "

    Private _Title As String
    ''' <summary>
    ''' The details of this form's own message; ReportButton_Click reads them.
    ''' </summary>
    Private _MessageDetails As String()

    ''' <summary>
    ''' Holds the caption without the countdown suffix; CloseTimer_Tick appends to this value rather
    ''' than to Me.Text, so the suffix never repeats.
    ''' </summary>
    Private Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal Value As String)
            _Title = Value
        End Set
    End Property

#End Region

#Region " Methods "
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Function GetTaskIdentifier() As String
        Return "MESSAGE"
    End Function

    ''' <summary>
    ''' Only a visible button gets a new caption and result, so a hidden button keeps whatever text
    ''' and result it had before.
    ''' </summary>
    Private Sub SetMessageButton(ByVal btn As Janus.Windows.EditControls.UIButton, _
                                ByVal caption As String, _
                                ByVal result As DialogResult, _
                                ByVal isVisible As Boolean)

        btn.Visible = isVisible
        If isVisible Then
            btn.Text = caption
            btn.DialogResult = result
        End If

    End Sub

    Private Sub SetMessageProperties(ByVal msgType As Forms.TaskBroadcaster.MessageType, _
                                        ByVal buttons As MessageBoxButtons, _
                                        ByVal defaultButton As MessageBoxDefaultButton, _
                                        ByVal escapeButton As MessageBoxDefaultButton, _
                                        ByVal allowSubmit As Boolean, _
                                        ByVal timeout As Integer, _
                                        ByVal messageTitle As String, _
                                        ByVal subtitle As String, _
                                        ByVal ParamArray details As String())


        ' CloseTimer_Tick reads CloseTimeout as milliseconds, because it divides the value by
        ' 1000; the convenience overloads pass 0.
        CloseTimeout = timeout
        _MessageDetails = details

        With MessageBox

            .MessageType = msgType
            .Title = messageTitle
            Me.Title = messageTitle
            Me.Text = messageTitle
            .Subtitle = subtitle
            .Details = details

            'Height resizing
            Dim nLines As Integer
            nLines = .TotalLines
            If nLines > 8 Then nLines = 9
            ' The line count is capped at 9, so the pane height runs from 120 up to 300; for
            ' example, 3 lines give 3*20+120 = 180, and 12 lines are treated as 9, giving 300.
            Dim paneHeight As Integer = nLines * 20 + 120
            Dim wdth As Integer = 20
            Dim _size As Size = _
                    New Size(.Size.Width + wdth, paneHeight)

            ' When details is empty by either check, the line-based height and the extra 20 pixels
            ' of width are discarded, and the pane's own size with 20 pixels less height is used
            ' instead.
            If Basic.IsEmpty(details) Then
                _size = New Size(.Size.Width, .Size.Height - 20)
            ElseIf details.Length = 0 Then
                _size = New Size(.Size.Width, .Size.Height - 20)
            End If


            ' The pane fills PanePanel, so the form size set next also decides the pane size.
            .Dock = DockStyle.Fill
            Me.PanePanel.Controls.Add(MessageBox)
            Me.Size = _size
        End With

        'Buttons Initializing
        Dim resultButtonsCount As Integer = 0
        ' Buttons fill from Button1 onward, and any unused slots are hidden. A value not listed
        ' here leaves the count at 0 and the buttons unchanged.
        Select Case buttons
            Case MessageBoxButtons.AbortRetryIgnore
                resultButtonsCount = 3
                SetMessageButton(Button1, "&Abort", DialogResult.Abort, True)
                SetMessageButton(Button2, "&Retry", DialogResult.Retry, True)
                SetMessageButton(Button3, "&Ignore", DialogResult.Ignore, True)
            Case MessageBoxButtons.OK
                resultButtonsCount = 1
                SetMessageButton(Button1, "O&K", DialogResult.OK, True)
                SetMessageButton(Button2, Nothing, DialogResult.None, False)
                SetMessageButton(Button3, Nothing, DialogResult.None, False)
            Case MessageBoxButtons.OKCancel
                resultButtonsCount = 2
                SetMessageButton(Button1, "O&K", DialogResult.OK, True)
                SetMessageButton(Button2, "&Cancel", DialogResult.Cancel, True)
                SetMessageButton(Button3, Nothing, DialogResult.None, False)
            Case MessageBoxButtons.RetryCancel
                resultButtonsCount = 2
                SetMessageButton(Button1, "&Retry", DialogResult.Retry, True)
                SetMessageButton(Button2, "&Cancel", DialogResult.Cancel, True)
                SetMessageButton(Button3, Nothing, DialogResult.None, False)
            Case MessageBoxButtons.YesNo
                resultButtonsCount = 2
                SetMessageButton(Button1, "&Yes", DialogResult.Yes, True)
                SetMessageButton(Button2, "&No", DialogResult.No, True)
                SetMessageButton(Button3, Nothing, DialogResult.None, False)
            Case MessageBoxButtons.YesNoCancel
                resultButtonsCount = 3
                SetMessageButton(Button1, "&Yes", DialogResult.Yes, True)
                SetMessageButton(Button2, "&No", DialogResult.No, True)
                SetMessageButton(Button3, "&Cancel", DialogResult.Cancel, True)
        End Select

        SetResultPanelWidth(resultButtonsCount)

        'Set Buttons properties
        Select Case defaultButton
            ' The chosen default becomes the form's AcceptButton, which Enter triggers. It can
            ' name a button that the Select above has hidden.
            Case MessageBoxDefaultButton.Button1
                AcceptButton = Button1
            Case MessageBoxDefaultButton.Button2
                AcceptButton = Button2
            Case MessageBoxDefaultButton.Button3
                AcceptButton = Button3
        End Select

        Select Case escapeButton
            ' The escape choice becomes the form's CancelButton, which Esc triggers. With the
            ' default of Button1, Esc on an OK dialog acts as OK.
            Case MessageBoxDefaultButton.Button1
                Me.CancelButton = Button1
            Case MessageBoxDefaultButton.Button2
                Me.CancelButton = Button2
            Case MessageBoxDefaultButton.Button3
                Me.CancelButton = Button3
        End Select


        ' The report button appears only when the caller allows submitting; its click sends
        ' _MessageDetails through SupportManager.
        ReportButton.Visible = allowSubmit
    End Sub

    Private Sub SetResultPanelWidth(ByVal numButtons As Integer)
        ' The panel is sized for the visible buttons only; for example, 1 button gives 88, 2 give
        ' 2*(72+8)+8 = 168, and 3 give 248.
        ResultButtonsPanel.Width = (numButtons * (BUTTON_Width + BUTTON_Margin)) + 8
    End Sub

    ''' <summary>
    ''' Message 0x11 is WM_QUERYENDSESSION. Setting the result to 1 tells Windows the session may
    ''' end, so an open dialog does not hold up logoff or shutdown.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Let the session end without passing the query to the base procedure
        If m.Msg <> &H11 Then MyBase.WndProc(m) Else m.Result = New IntPtr(1)
    End Sub

    ''' <summary>
    ''' A new form is made for each call. ShowDialog(owner) blocks until the dialog closes and
    ''' returns the result of the button used.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal owner As IWin32Window, _
                                       ByVal msgType As Forms.TaskBroadcaster.MessageType, _
                                       ByVal buttons As MessageBoxButtons, _
                                       ByVal defaultButton As MessageBoxDefaultButton, _
                                       ByVal cancelButton As MessageBoxDefaultButton, _
                                       ByVal allowSubmit As Boolean, _
                                       ByVal timeout As Integer, _
                                       ByVal title As String, _
                                       ByVal subtitle As String, _
                                       ByVal ParamArray details As String()) As DialogResult
        Dim msgForm As New MessageForm
        msgForm.SetBroadcaster(New Forms.TaskBroadcaster(MessageInterpreter.Interperter))

        msgForm.SetMessageProperties(msgType, buttons, defaultButton, cancelButton, allowSubmit, timeout, title, subtitle, details)

        Return msgForm.ShowDialog(owner)
    End Function

    ''' <summary>
    ''' The same message for callers that leave arguments out: each takes the value most callers
    ''' pass, and up to two details follow the subtitle. The details are Object so that a call
    ''' that gives every argument still goes to the method above.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal owner As IWin32Window, _
                                       Optional ByVal msgType As Forms.TaskBroadcaster.MessageType = Forms.TaskBroadcaster.MessageType.Info, _
                                       Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                       Optional ByVal defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1, _
                                       Optional ByVal cancelButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1, _
                                       Optional ByVal allowSubmit As Boolean = False, _
                                       Optional ByVal timeout As Integer = 0, _
                                       Optional ByVal title As String = Nothing, _
                                       Optional ByVal subtitle As String = Nothing, _
                                       Optional ByVal detail1 As Object = Nothing, _
                                       Optional ByVal detail2 As Object = Nothing) As DialogResult
        ' Details that are Nothing are dropped and the rest keep their order as strings; for
        ' example, detail1 = Nothing and detail2 = "x" give {"x"}.
        Dim details As String() = New Object() {detail1, detail2}.Where(Function(d) d IsNot Nothing).Select(Function(d) CStr(d)).ToArray()
        Return ShowMessage(owner, msgType, buttons, defaultButton, cancelButton, allowSubmit, timeout, title, subtitle, details)
    End Function

    ''' <summary>
    ''' The same message under the names some callers pass by name: content is the subtitle and
    ''' additionalInfo the details.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal parent As IWin32Window, _
                                       ByVal type As Forms.TaskBroadcaster.MessageType, _
                                       ByVal title As String, _
                                       ByVal content As String, _
                                       Optional ByVal additionalInfo As String() = Nothing, _
                                       Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                       Optional ByVal defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1, _
                                       Optional ByVal escapeButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1, _
                                       Optional ByVal showDontShowAgain As Boolean = False, _
                                       Optional ByVal dontShowAgainId As Integer = 0) As DialogResult
        ' The title and content become the title and subtitle, and an additionalInfo array is
        ' passed on as the details array itself.
        Return ShowMessage(parent, type, buttons, defaultButton, escapeButton, showDontShowAgain, dontShowAgainId, title, content, additionalInfo)
    End Function

    ''' <summary>
    ''' Subjects of the catalogued messages; each gives the title (MessageTitles, by value).
    ''' </summary>
    Public Enum MessageTypes
        ''' <summary>
        ''' Each value is used as an index into MessageTitles, so RemoveLocation (0) selects "Remove
        ''' Location"; a new value needs a title at the same position.
        ''' </summary>
        RemoveLocation
    End Enum

    ''' <summary>
    ''' Catalogued messages; each gives the subtitle and details (MessageTexts, by value).
    ''' </summary>
    Public Enum MessageKeys
        ''' <summary>
        ''' Each value is used as an index into MessageTexts, in declaration order from 0 to 3.
        ''' Adding or reordering a key must match the rows of that array.
        ''' </summary>
        NoLocationSelected
        RemoveBaseLocationError
        HasChildLocations
        HasActivities
    End Enum

    Private Shared ReadOnly MessageTitles As String() = {"Remove Location"}
    ''' <summary>
    ''' Each row holds the subtitle first, followed by any number of detail lines.
    ''' </summary>
    Private Shared ReadOnly MessageTexts As String()() = { _
        New String() {"Please select a location to remove"}, _
        New String() {"The base location cannot be removed"}, _
        New String() {"The location cannot be removed", "The location has child locations", "Please remove the child locations and try again."}, _
        New String() {"The location cannot be removed", "The location cannot be removed because it has activities"}}

    ''' <summary>
    ''' ShowError and ShowWarning differ only in the message type they pass, and both show a single
    ''' OK button.
    ''' </summary>
    Public Shared Function ShowError(ByVal owner As IWin32Window, ByVal subject As MessageTypes, ByVal key As MessageKeys) As DialogResult
        Return ShowCatalogued(owner, Forms.TaskBroadcaster.MessageType.Error, subject, key)
    End Function

    Public Shared Function ShowWarning(ByVal owner As IWin32Window, ByVal subject As MessageTypes, ByVal key As MessageKeys) As DialogResult
        Return ShowCatalogued(owner, Forms.TaskBroadcaster.MessageType.Warning, subject, key)
    End Function

    Private Shared Function ShowCatalogued(ByVal owner As IWin32Window, ByVal msgType As Forms.TaskBroadcaster.MessageType, _
                                           ByVal subject As MessageTypes, ByVal key As MessageKeys) As DialogResult
        ' For example, HasChildLocations (2) gives the subtitle "The location cannot be removed"
        ' and two detail lines. NoLocationSelected gives a subtitle and an empty details array.
        Dim texts As String() = MessageTexts(key)
        Return ShowMessage(owner, msgType, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                           False, 0, MessageTitles(subject), texts(0), texts.Skip(1).ToArray())
    End Function

    Private Function ExportMessageToFile(ByVal Message As String, ByVal TempDirPath As String) As String
        Dim file As System.IO.FileStream = Nothing
        Try
            ' The path is plain concatenation, so TempDirPath must end with a directory separator.
            ' Each call overwrites the same a.txt file.
            file = New System.IO.FileStream(TempDirPath + "a.txt", FileMode.Create, FileAccess.Write)
            Dim writer As New StreamWriter(file)
            writer.WriteLine(Message)
            ' Flushing before the return makes sure the text reaches the stream before Finally
            ' closes the file.
            writer.Flush()
            Return TempDirPath + "a.txt"
        Catch ex As Exception

        Finally
            If (file IsNot Nothing) Then
                file.Close()
            End If
        End Try
        ' Reached only when creating or writing the file threw: the exception is swallowed and no
        ' path is returned.
        Return Nothing
    End Function

    Private Function CreateCopyOfMessage() As String
        Dim msgTitle As String = MessageBox.Title
        Dim subject As String = MessageBox.Subtitle
        Dim details As String = ArrayToString(MessageBox.Details)
        Dim permisions As String = String.Empty

        ' The environment values come from the running process and
        ' System.Windows.Forms.Application, not from the message.
        Dim os As String = "OS: " _
                & Environment.OSVersion.ToString() _
                & Environment.NewLine _
                & "User Domain Name: " _
                & Environment.UserDomainName.ToString() _
                & Environment.NewLine _
                & "System Directory: " _
                & Environment.SystemDirectory.ToString() _
                & Environment.NewLine _
                & "Product Name: " _
                & Application.ProductName.ToString() _
                & Environment.NewLine _
                & "SystemDirectory: " _
                & Environment.NewLine _
                & "Product Version: " _
                & Application.ProductVersion.ToString()


        ' A blank line separates the environment block from the title, subtitle and joined
        ' details.
        Return os & Environment.NewLine & Environment.NewLine & msgTitle & Environment.NewLine & subject & Environment.NewLine & details

    End Function

    Private Sub ReportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportButton.Click
        Dim BugReportMessage As String = String.Empty

        ' Details are joined with no separator, so {"a", "b"} becomes "ab"; the title and subtitle
        ' are not part of the report.
        For Each message As String In _MessageDetails
            BugReportMessage += message
        Next

        Dim supportManager As New Obtavo.BusinessLogic.SupportManager

        supportManager.SubmitBugReport(BugReportMessage)
    End Sub

#End Region

#Region " Timer Event Handlers "

    Private Sub CloseTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTimer.Tick
        ' This handler only reads CloseTimeout and never lowers it.
        Dim remaining As Integer = CloseTimeout
        If remaining > 0 Then
            ' The division gives a Double, so the countdown rounds up; for example, 2500 ms shows
            ' 3 seconds, and 1000 ms or 400 ms shows 1 second.
            Dim secondsRemaining As Integer = AsInteger(Math.Ceiling(remaining / 1000), 0)
            Dim strSeconds As String = "seconds"
            ' The singular word is used only for exactly one second; a remaining time of zero or
            ' less leaves the caption unchanged.
            If secondsRemaining = 1 Then strSeconds = "second"
            Me.Text = Me.Title & " (Closing in " & AsString(secondsRemaining, "0") & " " & strSeconds & ")"
        End If
    End Sub

#End Region

End Class
