' Keeps a horizontal strip of buttons, one per open GenericPane, in step with the task
' broadcaster. Once SetBroadcaster stores the broadcaster, its Broadcast events drive the strip.
' Initialize adds a 120-pixel button at the running x offset _Location, and Uninitialize removes
' that button and slides later ones left. SelectionChanged and Selected restyle buttons, and
' Changed rewrites their titles. In the other direction, releasing a mouse button on a button asks
' the broadcaster to select its pane, and the context menu's Close item closes the pane last
' pressed on, which MouseDown stores in ctrl.
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.Forms.Panes.ExplorerPane
Public Class TaskManager
    Inherits System.Windows.Forms.UserControl
    Implements Obtavo.Windows.Forms.ITaskListener

    '/// <remarks>
    '/// Prefix of the button
    '/// </remarks>
    Private Const BUTTON_Name As String = "Task_"
#Region "Properties declaration"
    ''' <summary>
    ''' Assigning this field in SetBroadcaster hooks TaskManager_Broadcast to the broadcaster's
    ''' Broadcast event, so no pane buttons are created before that call.
    ''' </summary>
    Private WithEvents _TaskBroadcaster As Forms.TaskBroadcaster
    ''' <summary>
    ''' Nothing until SetBroadcaster sets it to "MANAGER".
    ''' </summary>
    Private _TaskIdentifier As String '//as in ITasklistener
    ''' <summary>
    ''' Holds one UIButton per pane in the order added, and RemovePane relies on that order to shift
    ''' the buttons after a removed one.
    ''' </summary>
    Friend WithEvents _Buttons As System.Windows.Forms.Panel = New System.Windows.Forms.Panel()
    ''' <summary>
    ''' X coordinate for the next button, equal to the summed width of the current buttons; AddPane
    ''' adds each button's width and RemovePane subtracts 120 per removal.
    ''' </summary>
    Private _Location As Integer
    Private _Counter As Integer
    ''' <summary>
    ''' Pane tagged on the button last pressed with any mouse button, read later by the Close menu
    ''' item to decide which pane to close.
    ''' </summary>
    Private ctrl As Control
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property TaskIdentifier() As String Implements Obtavo.Windows.Forms.ITaskListener.TaskIdentifier
        Get
            Return Me._TaskIdentifier
        End Get
    End Property

    Public ReadOnly Property IsEditable() As Boolean Implements Obtavo.Windows.Forms.ITaskListener.IsEditable
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property Broadcaster() As Forms.TaskBroadcaster Implements Obtavo.Windows.Forms.ITaskListener.Broadcaster
        Get
            Return Me._TaskBroadcaster
        End Get
    End Property

    Public ReadOnly Property IsPane() As Boolean Implements Obtavo.Windows.Forms.ITaskListener.IsPane
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ParentTask() As Obtavo.Windows.Forms.ITaskListener Implements Obtavo.Windows.Forms.ITaskListener.ParentTask
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Always reports unmodified, and assigned values are discarded.
    ''' </summary>
    Public Property IsModified() As Boolean Implements Obtavo.Windows.Forms.ITaskListener.IsModified
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    '''/ <remarks>
    '''/Busines logic behind
    '''/ </remarks>
    Protected ReadOnly Property MainForm() As MainAppForm
        Get
            ' Nothing when the control is not on a form; CType throws InvalidCastException if the
            ' parent form is not a MainAppForm.
            Return CType(Me.ParentForm, MainAppForm)
        End Get
    End Property

    ''' <summary>
    ''' Must run before pane broadcasts arrive, since the Broadcast handler is attached only once
    ''' _TaskBroadcaster is set.
    ''' </summary>
    Public Sub SetBroadcaster(ByVal broadcaster As Forms.TaskBroadcaster, ByVal ParamArray loadArgs() As Object) Implements Obtavo.Windows.Forms.ITaskListener.SetBroadcaster
        _TaskBroadcaster = broadcaster
        _TaskIdentifier = "MANAGER"  '//as in ITaskListener
    End Sub
#Region "Business Logic"

    Private Sub AddPane(ByVal pane As GenericPane)
        ' Builds the button for a newly initialised pane and appends it at the right end of the
        ' strip.
        Dim cmdButton As New Janus.Windows.EditControls.UIButton()
        With cmdButton
            .FlatBorderColor = System.Drawing.SystemColors.Highlight
            ' The disabled, pressed and selected states share the RGB 108,226,108 colour that
            ' SelectPane gives the current pane.
            .StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.DisabledFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.DisabledFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
            .StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
            .StateStyles.FormatStyle.BackColorGradient = System.Drawing.SystemColors.InactiveCaptionText
            .StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
            .StateStyles.FormatStyle.Blend = 0.3!
            .StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
            .StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
            .StateStyles.HotFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            .StateStyles.HotFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
            .StateStyles.HotFormatStyle.Blend = 0.5!
            .StateStyles.HotFormatStyle.BlendGradient = 0.3!
            .StateStyles.HotFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
            .StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.PressedFormatStyle.FontBold = Janus.Windows.UI.TriState.True
            .StateStyles.PressedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
            .StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.SelectedFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
            .StateStyles.SelectedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
            .StateStyles.SelectedFormatStyle.FontBold = Janus.Windows.UI.TriState.True
            .StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
            .UseThemes = False
            .VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            ' Text is bound to the pane's Title, so the button shows the full title until a
            ' Changed broadcast makes RefreshPanes assign a shortened one.
            .DataBindings.Add("Text", pane, "Title")
            ' A pane with identifier ABC gets a button named Task_ABC.
            .Name = BUTTON_Name & pane.TaskIdentifier
            ' Height is whatever _Buttons has at this moment, so buttons added after the Load
            ' handler are 24 pixels tall.
            .Size = New System.Drawing.Size(120, _Buttons.Height)
            .Location = New Point(_Location, 0)
            .TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Far
            ' Tag links the button back to its pane. RemovePane matches on it by reference, the
            ' select and deselect methods compare TaskIdentifier, and the mouse handlers pass it
            ' on.
            .Tag = pane
            AddHandler .Click, AddressOf PaneButton_Click
            AddHandler .MouseDown, AddressOf PaneButton_MouseDown
            AddHandler .MouseUp, AddressOf paneButton_MouseUp
            .ContextMenuStrip = ContextMenuStrip1
        End With
        _Buttons.Controls.Add(cmdButton)
        ' MinSize is widened before _Location advances so that it covers the new button; for
        ' example, a third button sits at x 240 and MinSize becomes 360 wide.
        Me.PreviewPager.MinSize = New Size(_Location + 120, 40)
        _Location += cmdButton.Width
    End Sub

    'remove from clear and add panes on desired place
    Private Sub RemovePane(ByVal pane As GenericPane)
        ' Removes the pane's button and closes the 120-pixel gap it leaves; if no button carries
        ' the pane, nothing moves and _Location is unchanged.
        Dim cmdButton As Janus.Windows.EditControls.UIButton
        Dim counter As Integer
        Dim counter2 As Integer = -1

        'moving left the next tabs after removed
        While counter < _Buttons.Controls.Count
            ' counter advances only when nothing was removed, because removal shifts the next
            ' button down to the same index. With A, B and C, removing B visits A at 0, removes B
            ' at 1, then finds C at 1 and moves it from x 240 to 120.
            cmdButton = _Buttons.Controls(counter)
            If cmdButton.Tag Is pane Then
                counter2 = counter
                _Buttons.Controls.Remove(cmdButton)
                cmdButton.DataBindings.Clear()
                cmdButton.Dispose()
                _Location -= 120
            Else
                ' counter2 stays -1 until a match, so buttons before the removed one keep their
                ' place.
                If counter2 <> -1 And counter >= counter2 Then
                    cmdButton.Left -= 120
                End If
                counter += 1
            End If

        End While
        ' Shrinks the pager's minimum width to the remaining buttons, matching the width AddPane
        ' would have set.
        Me.PreviewPager.MinSize = New Size(_Location, 40)
    End Sub

    'if the text is too long for the button we shorten it and add "..."
    Private Function TextLenghtCorrect(ByVal ButtonText As String) As String
        ' A new 120-wide button supplies the width. Titles longer than 120/3.5, about 34.3
        ' characters, are cut to CInt(120/4) = 30 characters plus "...", so a 40-character title
        ' becomes 33 characters and a 34-character one is kept. An empty title is returned
        ' unchanged; Nothing throws on Length.
        Dim CounterText As Integer
        Dim cmdButton As Janus.Windows.EditControls.UIButton
        cmdButton = New Janus.Windows.EditControls.UIButton()
        cmdButton.Width = 120
        CounterText = ButtonText.Length
        If CounterText > cmdButton.Width / 3.5 Then
            ButtonText = ButtonText.Substring(0, CInt(cmdButton.Width / 4))
            ButtonText &= "..."
        End If
        Return ButtonText
    End Function
#End Region

    Private Sub TaskManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Buttons.BackColor = System.Drawing.Color.White
        _Buttons.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' The panel starts as wide as the buttons added so far (0 if none) and 24 high, which
        ' fixes the height of buttons added later.
        _Buttons.Size = New Size(_Location, 24)
        PreviewPager.ChildControl = _Buttons
        Me.PreviewPager.ScrollMode = Janus.Windows.UI.Dock.ScrollMode.Smooth
        Me.PreviewPager.MinSize = New Size(_Location, 40)
    End Sub

    Private Sub TaskManager_Broadcast(ByVal sender As Object, ByVal e As Obtavo.Windows.Forms.TaskBroadcastEventArgs) Handles _TaskBroadcaster.Broadcast
        ' Skips its own broadcasts and any task that is not a GenericPane, so only pane changes
        ' reach the strip.
        If e.Task Is Me Then Exit Sub
        If Not TypeOf e.Task Is GenericPane Then Exit Sub

        Dim aPane As GenericPane = CType(e.Task, GenericPane)

        ' Each handled state maps to one strip operation, and other states are ignored.
        Select Case e.TaskState
            Case TaskBroadcaster.TaskState.Initialize
                AddPane(aPane)
            Case TaskBroadcaster.TaskState.Uninitialize
                RemovePane(aPane)
            Case TaskBroadcaster.TaskState.SelectionChanged
                DeselectAllPanesExcept(aPane)
            Case TaskBroadcaster.TaskState.Selected
                SelectPane(aPane)
            Case TaskBroadcaster.TaskState.Changed
                RefreshPanes()
        End Select
    End Sub

    Private Sub DeselectAllPanesExcept(ByVal pane As GenericPane)
        Dim paneButton As Janus.Windows.EditControls.UIButton
        ' Resets every button whose pane identifier differs from the given one to the unselected
        ' look set in AddPane, with normal font weight; the given pane's button is left untouched.
        Dim taskIdentifier As String = pane.TaskIdentifier

        For Each paneButton In _Buttons.Controls
            If CType(paneButton.Tag, Obtavo.Windows.Forms.ITaskListener).TaskIdentifier <> taskIdentifier Then
                With paneButton
                    .FlatBorderColor = System.Drawing.SystemColors.Highlight
                    .StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
                    .StateStyles.FormatStyle.BackColorGradient = System.Drawing.SystemColors.InactiveCaptionText
                    .StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
                    .StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.False
                    .StateStyles.FormatStyle.Blend = 0.3!
                    .StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.ControlText

                End With
            End If
        Next
    End Sub

    'select the tab you are
    Private Sub SelectPane(ByVal pane As GenericPane)
        ' Gives the first button whose pane identifier matches the selected look; it does not
        ' unstyle other buttons, which DeselectAllPanesExcept does on SelectionChanged.
        Dim cmdButton As Janus.Windows.EditControls.UIButton
        Dim counter As Integer
        Dim flag As Boolean = False
        Dim aTaskIdentifier As String
        counter = 0
        aTaskIdentifier = pane.TaskIdentifier
        ' flag ends the scan after the first match.
        While Not flag And counter < _Buttons.Controls.Count
            cmdButton = _Buttons.Controls(counter)
            If CType(cmdButton.Tag, Obtavo.Windows.Forms.ITaskListener).TaskIdentifier = aTaskIdentifier Then
                flag = True
                With cmdButton
                    .FlatBorderColor = System.Drawing.Color.Green
                    .StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
                    .StateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(108, Byte), Integer))
                    .StateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
                    .StateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.True
                    .StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
                End With

            End If
            counter += 1
        End While
    End Sub

    Private Sub RefreshPanes()
        Dim aTitle As String
        Dim aPane As GenericPane
        Dim paneButton As Janus.Windows.EditControls.UIButton

        ' Rewrites every button's text from its pane's current Title, shortened by
        ' TextLenghtCorrect, and puts the full title in the tooltip so shortened titles stay
        ' readable.
        For Each paneButton In _Buttons.Controls
            aPane = CType(paneButton.Tag, GenericPane)
            aTitle = aPane.Title
            aTitle = TextLenghtCorrect(aTitle)
            paneButton.Text = aTitle
            paneButton.ToolTipText = aPane.Title
        Next
    End Sub

    Public Sub PaneButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PaneButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Stored for every mouse button through a late-bound Tag read, so after any press ctrl
        ' names that button's pane for a later Close.
        ctrl = sender.tag
        ' Right clicks on ExplorerPane buttons leave the menu as AddPane assigned it, and the
        ' Close handler still refuses to close those panes.
        If e.Button = System.Windows.Forms.MouseButtons.Right And Not TypeOf ctrl Is ExplorerPane Then
            sender.ContextMenuStrip = ContextMenuStrip1
        End If

    End Sub

    Private Sub paneButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Releasing any mouse button, including the right one, asks the broadcaster to select this
        ' button's pane.
        _TaskBroadcaster.Request(sender.Tag, Nothing, Nothing, TaskBroadcaster.TaskState.Selected)
    End Sub

    'click on the ContextMenuStrip "close"
    Private Sub ToolStripMenuItemClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemClose.Click

        ' ExplorerPane is excluded, so it cannot be closed from this menu; ctrl is Nothing before
        ' any press, in which case nothing happens.
        If TypeOf ctrl Is GenericPane AndAlso Not TypeOf ctrl Is ExplorerPane Then
            CType(ctrl, GenericPane).PerformClosePane()
        End If

    End Sub

End Class
