' Acts as the base for the application's task windows and ties each one to a TaskBroadcaster and
' the shared WMSmartApplicationContext. SetBroadcaster stores a broadcaster and derives the task
' identifier from it. Broadcasts then arrive through two handlers: one acts on task states, the
' other shows message broadcasts through MessageForm. OpenModal shows the form as a dialog,
' optionally loading a pane, taking the parent's broadcaster and starting a fade-in. A close
' countdown restarts on every visibility change, and WndProc lets the context end the application
' when Windows ends the session.
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.BusinessLogic

Partial Public Class TaskForm
    Implements Forms.ITaskListener


#Region " Fields "

    ''' <summary>
    ''' Milliseconds left before the auto-close; CloseTimer_Tick subtracts 1000 per tick, whatever
    ''' the timer's Interval is.
    ''' </summary>
    Private _CloseTimeout As Integer
    ''' <summary>
    ''' Milliseconds left in the fade-in; each TransparencyTimer tick subtracts the timer's
    ''' Interval.
    ''' </summary>
    Private _TransparencyTimeout As Integer
    ''' <summary>
    ''' Opacity added per fade tick. It is recalculated whenever TransparencyTimeout is set.
    ''' </summary>
    Private _TransparencyStep As Double

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new broadcaster moves the Handles
    ''' _TaskBroadcaster handlers onto it.
    ''' </summary>
    Protected WithEvents _TaskBroadcaster As TaskBroadcaster
    Private _TaskIdentifier As String

    Private _IsModal As Boolean
    Private _ModalArguments As Object()
    Private _IsModified As Boolean = False

#End Region

#Region " Win Form Designer "

    Public Sub New()

        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        _IsModal = False
        _ModalArguments = Nothing
        ' The form starts with no dialog result.
        SetModalResult(DialogResult.None)

    End Sub

#End Region

#Region " Form Properties "

    ''' <summary>
    ''' Base defaults for ITaskListener: not editable, not a pane and no parent task.
    ''' </summary>
    Public ReadOnly Property IsEditable() As Boolean Implements ITaskListener.IsEditable
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property TaskIdentifier() As String Implements ITaskListener.TaskIdentifier
        Get
            Return _TaskIdentifier
        End Get
    End Property

    Public ReadOnly Property Broadcaster() As TaskBroadcaster Implements ITaskListener.Broadcaster
        Get
            Return _TaskBroadcaster
        End Get
    End Property

    Public ReadOnly Property IsModal() As Boolean
        Get
            Return _IsModal
        End Get
    End Property

    Public ReadOnly Property ModalArguments() As Object()
        Get
            Return _ModalArguments
        End Get
    End Property

    Public ReadOnly Property IsPane() As Boolean Implements ITaskListener.IsPane
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ParentTask() As ITaskListener Implements ITaskListener.ParentTask
        Get
            Return Nothing
        End Get
    End Property

    Public Property IsModified() As Boolean Implements ITaskListener.IsModified
        Get
            Return _IsModified
        End Get
        Set(ByVal Value As Boolean)
            _IsModified = Value
        End Set
    End Property

    Public ReadOnly Property AppUser() As UserEntity
        Get
            Return UserEntity.CurrentUser
        End Get
    End Property

    Protected ReadOnly Property CurrentContext() As WMSmartApplicationContext
        Get
            Return WMSmartApplicationContext.CurrentAppContext
        End Get
    End Property

    Protected Property CloseTimeout() As Integer
        Get
            Return _CloseTimeout
        End Get
        Set(ByVal Value As Integer)
            _CloseTimeout = Value
        End Set
    End Property

    Protected Property TransparencyTimeout() As Integer
        Get
            Return _TransparencyTimeout
        End Get
        Set(ByVal Value As Integer)
            _TransparencyTimeout = Value
            ' The step is recomputed on every set, including each decrement in the tick handler,
            ' so it grows as the remaining time shrinks. Setting 0 gives an infinite step, which
            ' the tick handler caps at 1.
            _TransparencyStep = TransparencyTimer.Interval / _TransparencyTimeout
        End Set
    End Property

#End Region

#Region " Delegates "

    ''' <summary>
    ''' Matches ShowAndActivate, so the call can be marshaled onto the UI thread.
    ''' </summary>
    Delegate Sub ShowAndActivateHandler( _
                ByVal winState As FormWindowState)

#End Region

#Region " Events "

    Public Event SwitchForm( _
        ByVal sender As TaskForm, _
        ByVal target As TaskForm)
#End Region

#Region " Event Method Wrappers "

    Protected Sub SwitchTo( _
      ByVal target As TaskForm)

        RaiseEvent SwitchForm(Me, target)

    End Sub

#End Region

#Region " Private Methods "

    Private Sub InitializeCloseTimer()
        ' CloseTimer runs only while the form is visible and time remains; hiding the form stops
        ' it without resetting CloseTimeout.
        ToggleTimer(CloseTimer, Me.Visible AndAlso CloseTimeout > 0)
    End Sub

    Private Sub InitializeTransparencyTimer()

        Dim startEffect As Boolean = TransparencyTimeout > 0

        ' With a fade-in the form starts fully transparent and the timer raises its opacity;
        ' without one it is opaque at once.
        If startEffect Then
            Me.Opacity = 0
        Else
            Me.Opacity = 1
        End If

        ToggleTimer(TransparencyTimer, startEffect)
    End Sub

#End Region

#Region " Public Methods "

    Public Overridable Overloads Sub UpdateTitle()

    End Sub

    Public Overloads Sub SetBroadcaster( _
      ByVal broadcaster As TaskBroadcaster, _
      ByVal ParamArray loadArgs() As Object) _
            Implements ITaskListener.SetBroadcaster

        _TaskBroadcaster = broadcaster
        ' The identifier comes from the new broadcaster, so Broadcaster must not be Nothing here,
        ' since GetTaskIdentifier calls a method on it.
        _TaskIdentifier = GetTaskIdentifier()

    End Sub

    Public Overloads Function OpenModal( _
      ByVal parent As TaskForm, _
      ByVal pane As Forms.Panes.GenericPane, _
      ByVal ParamArray args() As Object) As DialogResult

        ' Stays None if anything before or during ShowDialog throws, because the Catch block does
        ' not set it.
        Dim result As DialogResult = DialogResult.None

        Try

            ' Set first, so IsModal and ModalArguments are already in place while the pane loads
            ' and the dialog runs.
            _IsModal = True
            _ModalArguments = args

            ' A MessageForm keeps its own broadcaster; other forms take the parent's when a parent
            ' is given.
            If Not TypeOf Me Is MessageForm Then
                If Not IsNull(parent) Then
                    SetBroadcaster(parent.Broadcaster)
                End If
            End If

            If Not pane Is Nothing Then
                ' The pane is loaded and then refreshed with the same arguments.
                pane.LoadPane(args)
                pane.RefreshData(args)
            End If

            InitializeTransparencyTimer()
            Me.TopMost = False

            ' Without a parent, the dialog is owned by the context's current form, unless that
            ' form is this one; then ShowDialog gets Nothing.
            If IsNull(parent) Then
                If Not Me.Equals(CurrentContext.CurrentForm) Then
                    parent = CurrentContext.CurrentForm
                End If
            End If

            result = MyBase.ShowDialog(parent)

        Catch err As Exception

        End Try

        Return result

    End Function

    Public Sub SetModalResult( _
      ByVal result As DialogResult)

        Me.DialogResult = result

    End Sub

    Public Sub ShowAndActivate( _
      ByVal winState As FormWindowState)

        ' Calls from another thread or from a thread-pool thread are marshaled to the UI thread
        ' and block until done.
        If Me.InvokeRequired OrElse Threading.Thread.CurrentThread. _
          IsThreadPoolThread Then

            ' BeginInvoke does not wait for thread completion
            Me.Invoke( _
                New ShowAndActivateHandler(AddressOf ShowAndActivate), _
                New Object() {winState})

        Else

            ShowInTaskbar = True
            ' A request for Minimized shows the form Normal instead, so the form never comes up
            ' minimized.
            If winState = FormWindowState.Minimized Then
                winState = FormWindowState.Normal
            End If
            Me.Show()
            WindowState = winState
            Me.Activate()

        End If
    End Sub

#End Region

#Region " Protected Methods "

    Protected Overridable Function GetTaskIdentifier() As String

        ' For example, a broadcaster returning 7 yields "FORM_7".
        GetTaskIdentifier = "FORM_" & CStr(Broadcaster.GetNewTaskIdentifier())

    End Function

    ''' <summary>
    ''' Hook called for Closing broadcasts from other senders; the base does nothing.
    ''' </summary>
    Protected Overridable Sub TaskClosing( _
      ByVal task As ITaskListener, _
      ByVal ParamArray args() As Object)

    End Sub

#End Region

#Region " Overrides "

    ' WindowMessages:HEX/DEC
    ' http://www.fileformat.info/miscfmts/winmessage/
    Private Shared WM_QUERYENDSESSION As Integer = &H11
    ''' <summary>
    ''' When Windows asks to end the session and the context agrees to exit, the form is disposed
    ''' before the message reaches the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_QUERYENDSESSION AndAlso CurrentContext.ExitApplication(True) Then
            Me.Dispose()
        End If
        MyBase.WndProc(m)
    End Sub

#End Region

#Region " TaskBroadcaster Events "

    Private Sub TaskBroadcaster_Broadcast( _
      ByVal sender As Object, _
      ByVal e As TaskBroadcastEventArgs) Handles _
        _TaskBroadcaster.Broadcast

        ' Broadcasts this form sent itself act on the form; those from others are checked only for
        ' Closing.
        If sender Is Me Then
            ' received from internal event
            With e
                Select Case .TaskState

                    Case TaskBroadcaster.TaskState.Maximized
                        ' Toggles between Normal and Maximized; a minimized form goes to Normal.
                        If Me.WindowState = FormWindowState.Normal Then
                            Me.WindowState = FormWindowState.Maximized
                        Else
                            Me.WindowState = FormWindowState.Normal
                        End If

                    Case TaskBroadcaster.TaskState.Close
                        Me.Close()

                    Case TaskBroadcaster.TaskState.Refresh
                        Me.Refresh()

                    ' These states are accepted but need no action from the form.
                    Case TaskBroadcaster.TaskState.Invalidate, _
                      TaskBroadcaster.TaskState.Ready, _
                      TaskBroadcaster.TaskState.Closing, _
                      TaskBroadcaster.TaskState.Submit

                End Select
            End With
        Else
            ' received from external event
            With e
                Select Case .TaskState
                    Case TaskBroadcaster.TaskState.Closing : TaskClosing(.Task, .Arguments)
                End Select
            End With
        End If
    End Sub

    Private Sub _TaskBroadcaster_BroadcastMessage( _
      ByVal sender As Object, _
      ByVal e As MessageBroadcastEventArgs) Handles _
        _TaskBroadcaster.BroadcastMessage

        ' The first listener to handle a message shows it and stores the result, so other
        ' listeners of the same broadcast skip it.
        If e.AlreadyShown Then Return

        Dim res As DialogResult
        ' The array matches Details in size; an empty collection gives a zero-length array with
        ' upper bound -1.
        Dim detail(e.Details.Count - 1) As String

        e.Details.CopyTo(detail, 0)

        res = MessageForm.ShowMessage(Me, _
                                  e.MsgType, _
                                  e.Buttons, _
                                  e.DefaultButton, _
                                  e.CancelButton, _
                                  e.AllowSubmit, _
                                  e.Timeout, _
                                  e.Title, _
                                  e.Subtitle, _
                                  detail)
        e.Result = res
        e.AlreadyShown = True

    End Sub

#End Region

#Region " TaskForm Events "

    Private Sub CloseTimer_Tick( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles CloseTimer.Tick

        ' Counts down one second per tick. A timeout of 3000 reaches 0 on the third tick and
        ' closes on the fourth.
        If CloseTimeout > 0 Then

            CloseTimeout -= 1000

        Else

            ' The form closes with the AcceptButton's DialogResult, or OK when there is no
            ' AcceptButton.
            Dim btn As IButtonControl = Me.AcceptButton
            Dim res As DialogResult = DialogResult.OK
            If Not IsNull(btn) Then
                res = btn.DialogResult
            End If

            Me.DialogResult = res

            Me.Close()

        End If

    End Sub

    Private Sub TransparencyTimer_Tick( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles TransparencyTimer.Tick

        Dim t As Timer = CType(sender, Timer)

        ' The fade ends when the time runs out or the form is fully opaque.
        If TransparencyTimeout > 0 AndAlso Me.Opacity < 1 Then

            ' With Interval 50 and 500 left, the first tick leaves 450 and adds 50/450 ≈ 0.111.
            ' The last tick leaves 0, and its infinite step is capped to full opacity.
            TransparencyTimeout -= t.Interval

            Dim op As Double = Me.Opacity + _TransparencyStep
            If op > 1 Then op = 1
            Me.Opacity = op

        Else

            ToggleTimer(t, False)

        End If

    End Sub

    Private Sub ToggleTimer( _
      ByVal t As Timer, _
      ByVal isOn As Boolean)

        ' Stop and Start bracket the Enabled change, so the timer ends up running exactly when
        ' isOn is True.
        If Not isOn Then
            t.Stop()
        End If
        t.Enabled = isOn
        If isOn Then
            t.Start()
        End If

    End Sub

    Private Sub TaskForm_VisibleChanged( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Each show restarts the close countdown from the remaining CloseTimeout, and each hide
        ' stops it.
        InitializeCloseTimer()

    End Sub

#End Region

End Class
