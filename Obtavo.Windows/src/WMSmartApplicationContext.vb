' Runs a tray-resident Windows Forms application through an ApplicationContext whose MainForm is a
' hidden tray form. Start checks the license (registering through a modal pane if needed), then
' either logs in automatically or shows a login form. Task forms are built by the tray form and
' swapped by SwitchForm, which closes the previous form, wires the new one's events and shows or
' hides it. A user close on a task form is turned into a hide to the tray unless CloseForm is
' running or an exit is under way. Calls from other threads are marshalled onto the tray form's
' thread with Invoke, a file in the startup folder lets GenerateMessage ask the context to show
' its form again, and both unhandled-exception hooks end in a report dialog.
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports LicenseManager = Obtavo.BusinessLogic.LicenseManager
Imports LicenseException = Obtavo.Common.LicenseException
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes

Partial Public Class WMSmartApplicationContext : Inherits ApplicationContext

    ''' <summary>
    ''' Name of the message file in the startup folder; the watcher filter, the watcher handler and
    ''' GenerateMessage all build on this one constant, so they stay in step if it changes.
    ''' </summary>
    Public Const MESSAGING_FileName As String = "WMSmart.msg"
    ''' <summary>
    ''' The handler compares only the first line of the message file with this text; any other first
    ''' line is ignored and the file is still deleted.
    ''' </summary>
    Public Const MESSAGING_Activate As String = "ACTIVATE"

#Region " Nested Types "

    ''' <summary>
    ''' Selector passed to CreateForm; the tray form's CreateForm decides what each value builds.
    ''' </summary>
    Public Enum ApplicationTaskForm
        None
        MainAppForm
        LoginForm
        MessageForm
        PaneForm
        SysTrayForm
    End Enum

    ''' <summary>
    ''' Opening state handed to the registration pane; LoadLicense picks it from whether a current
    ''' license exists, whether it is temporary and whether an activation response is present.
    ''' </summary>
    Public Enum RegistrationState
        None
        Activation
        TempLicense
        ActivationAndTempLicense
        NoLicense
    End Enum

    ''' <summary>
    ''' Matches the three-argument SwitchForm, so that overload can be passed to Control.Invoke and
    ''' also handle a task form's SwitchForm event.
    ''' </summary>
    Public Delegate Sub SwitchFormHandler(ByVal sender As TaskForm, ByVal target As TaskForm, ByVal ensureInvoked As Boolean)
    ''' <summary>
    ''' Matches the four-argument ToggleCurrentFormVisibility so that overload can be re-run through
    ''' Control.Invoke.
    ''' </summary>
    Public Delegate Sub ToggleCurrentFormVisibilityHandler(ByVal isVisible As Boolean, ByVal notifyTitle As String, ByVal notifyInfo As String, ByVal notifyToolTip As String)

#End Region

#Region " Data "

    ''' <summary>
    ''' Written only by SetLicense at the end of LoadLicense; may hold Nothing when registration did
    ''' not succeed.
    ''' </summary>
    Private _License As LicenseManager

    ''' <summary>
    ''' Declared WithEvents so the login handlers at the end of the class run; assigned in Start
    ''' only after the license checks pass, so before that no login event reaches this context.
    ''' </summary>
    Private WithEvents _Login As LoginManager

    ''' <summary>
    ''' These flags are accessed through properties that use volatile reads and writes, since
    ''' worker-thread code may read them while the UI thread changes them.
    ''' </summary>
    Private _IsStartup As Boolean
    Private _UseEncryption As Boolean
    Private _IsAutoLogin As Boolean
    ''' <summary>
    ''' True once ExitApplication has committed to exiting; RegistrationForm_Closing uses it to let
    ''' the registration form close without prompting again.
    ''' </summary>
    Private _IsExiting As Boolean = False
    ''' <summary>
    ''' True only while CloseForm is closing a form; FormClosing lets a close through only when this
    ''' is set.
    ''' </summary>
    Private _IsReallyClosing As Boolean = False

    ''' <summary>
    ''' Hidden form that serves as MainForm: it owns the tray icon, builds every task form and is
    ''' the control used for Invoke from other threads.
    ''' </summary>
    Private WithEvents sysTray As SysTrayForm

    ''' <summary>
    ''' The single task form shown or hidden to the tray; it is Nothing between a CloseForm of the
    ''' current form and the next SetCurrentForm.
    ''' </summary>
    Private _CurrentForm As TaskForm
    ''' <summary>
    ''' Window state saved when the form is hidden and reapplied when it is shown, so a maximized
    ''' form comes back maximized.
    ''' </summary>
    Private _CurrentFormState As FormWindowState

    ''' <summary>
    ''' Raises WatcherEvoked when the message file is created or changed; handled in the messaging
    ''' region.
    ''' </summary>
    Private WithEvents _MessageWatcher As GenericWatcher
    ''' <summary>
    ''' Created lazily by StartWorkerThread; Nothing means the worker thread has not been started.
    ''' </summary>
    Private _Worker As WorkerThreadManager

    ''' <summary>
    ''' Set by each constructor run, so CurrentAppContext returns the most recently constructed
    ''' context.
    ''' </summary>
    Private Shared _CurrentAppContext As WMSmartApplicationContext

#End Region

#Region " Constructors "

    Public Sub New()

        MyBase.New()

        ' Published before anything else so CurrentAppContext can be used by later code such as
        ' LoadLicense.
        _CurrentAppContext = Me

        ' to catch application-wise exceptions
        AddHandler Application.ThreadException, New System.Threading.ThreadExceptionEventHandler(AddressOf ThreadExceptionHandler)

        ' to catch thread-wise and domain-wise exceptions
        AddHandler AppDomain.CurrentDomain.UnhandledException, New UnhandledExceptionEventHandler(AddressOf UnhandledExceptionHandler)

        ' set startup state
        Me.IsStartup = False
        ' The setter stores the value even when auto-login is disabled; the getter is what applies
        ' the feature check.
        Me.IsAutoLogin = False

        ' creates a new file watcher
        _MessageWatcher = New FileWatcher()
        ' The watcher reacts only to the message file in the startup folder, and only when it is
        ' changed or created.
        _MessageWatcher.Filter = MESSAGING_FileName
        _MessageWatcher.Path = Application.StartupPath
        _MessageWatcher.AddStimulus(GenericWatcher.WatcherStimuli.Change)
        _MessageWatcher.AddStimulus(GenericWatcher.WatcherStimuli.Create)

        ' creates the initial sys tray form
        sysTray = New SysTrayForm()
        ' The tray form starts hidden; only its notifier is meant to appear until a task form is
        ' switched in.
        sysTray.Visible = False
        sysTray.Hide()

        ' this line is needed so that the notifier will be able to show itself
        Dim p As System.IntPtr = sysTray.Handle

        ' As MainForm, closing the tray form ends the context's message loop, and its thread is
        ' where every Invoke below is marshalled to.
        MainForm = sysTray

    End Sub

#End Region

#Region " Visibility Properties "

    ''' <summary>
    ''' Volatile read and write so a value set on one thread is seen by the next read on another.
    ''' </summary>
    Public Property IsStartup() As Boolean
        Get
            Return Volatile.Read(_IsStartup)
        End Get
        Set(ByVal value As Boolean)
            Thread.VolatileWrite(_IsStartup, value)
        End Set
    End Property

    Public Property UseEncryption() As Boolean
        Get
            Return Volatile.Read(_UseEncryption)
        End Get
        Set(ByVal value As Boolean)
            Thread.VolatileWrite(_UseEncryption, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns False whenever the AllowAutoLogin feature is off, whatever was stored: for example,
    ''' stored True with the feature off reads as False.
    ''' </summary>
    Public Property IsAutoLogin() As Boolean
        Get
            If FeatureManager.IsEnabled(Basic.AppConfig(), FeatureManager.FeatureState.AllowAutoLogin) Then
                Return Volatile.Read(_IsAutoLogin)
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            Thread.VolatileWrite(_IsAutoLogin, value)
        End Set
    End Property

#End Region

#Region " Form Properties "

    Public ReadOnly Property CurrentForm() As TaskForm
        Get
            Return _CurrentForm
        End Get
    End Property

    ''' <summary>
    ''' Private because only the show/hide and message code should change the remembered window
    ''' state.
    ''' </summary>
    Private Property CurrentFormState() As FormWindowState
        Get
            Return _CurrentFormState
        End Get
        Set(ByVal value As FormWindowState)
            _CurrentFormState = value
        End Set
    End Property

#End Region

#Region " Broadcast Senders "

    ' shows the about pane as a splash screen
    Private Sub ShowSplash()
        ' Builds the about pane from its full type name through GenericPane.CreatePane, then casts
        ' it to HelpAbout.
        Dim helpAboutPane As HelpAbout = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.HelpAbout", Nothing), HelpAbout)
        Dim result As DialogResult

        Dim form As PaneForm = New PaneForm()
        ' Borderless with no control box, so the user cannot move, resize or close the splash;
        ' OpenModalPane decides when it goes away.
        form.FormBorderStyle = FormBorderStyle.None
        form.MaximizeBox = False
        form.MinimizeBox = False
        form.ControlBox = False
        result = form.OpenModalPane(Nothing, 4000, 1500, helpAboutPane)

    End Sub

#End Region

#Region " Startup and Configurations "

    ''' <summary>
    ''' Returns True when startup continued to login or auto-login, and False when the license was
    ''' missing, not legal or lacked the required features.
    ''' </summary>
    Public Function Start() As Boolean

        Dim startAllowed As Boolean = True

        ' set the application paths for later use by GenericLicense
        GenericLicenseManager.AppStartPath = Application.StartupPath()


        ' this call to LoadLicense will ALSO register the client in the system
        ' if an activation license is identified
        Dim license As LicenseManager = Me.LoadLicense()

        ' A missing license, or any state other than Legal, ends startup here.
        If IsNull(license) _
        OrElse license.CheckCurrentLicense() <> GenericLicenseManager.LicenseMessageState.Legal Then

            ' leave if the license is not found
            If Not IsEmpty(license) Then
                ' Only Expired and NoLicense get an explanatory message; any other non-legal state
                ' exits without one.
                Select Case license.CheckCurrentLicense()
                    Case GenericLicenseManager.LicenseMessageState.Expired
                        MessageForm.ShowMessage(Nothing, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                            "License Error", "You license has expired")
                    Case GenericLicenseManager.LicenseMessageState.NoLicense
                        MessageForm.ShowMessage(Nothing, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                            "License Error", "There is problem with license identification.")
                End Select
            End If
            ' Passing True skips the exit confirmation, so the application closes right after the
            ' message.
            Me.ExitApplication(True)
            startAllowed = False

        ElseIf LicenseManager.CurrentLicense.IsLegal("OpenWMSmart") _
        AndAlso LicenseManager.CurrentLicense.IsLegal("MacAddress") Then

            ' From here the WithEvents handlers for login and preload events become active.
            _Login = LoginManager.CurrentLogin

            ' Starting the worker thread is a no-op if it already runs.
            Me.StartWorkerThread()

            Dim form As TaskForm
            Dim loginState As LoginManager.LoginState = LoginManager.LoginState.None
            Dim title As String = String.Empty
            Dim info As String = String.Empty
            Dim tooltip As String = String.Empty
            ' Auto-login is tried only when the feature is on and the context was started at
            ' startup or asked to auto-login.
            Dim autoLoginEnabled As Boolean = FeatureManager.IsEnabled(Basic.AppConfig(), FeatureManager.FeatureState.AllowAutoLogin)

            If autoLoginEnabled Then
                If (Me.IsStartup OrElse Me.IsAutoLogin) Then
                    ' The waiting notice goes up before AutomaticLogin runs, so the user sees it
                    ' while the login is in progress.
                    Me.Notify("WMSmart Automatic Login", "WMSmart is attempting to login. This may take a couple of minutes.", "WMSmart is loading. Please wait...")
                    loginState = _Login.AutomaticLogin(title, info, tooltip)
                    ' Shows whatever the three strings hold after AutomaticLogin returns; Notify
                    ' shows nothing when the title is empty.
                    Me.Notify(title, info, tooltip)
                End If
            End If

            form = Nothing
            ' On success no form is opened here; PreLoad's success event hands over to the tray
            ' form's LoginFinished, and its failure event reopens the login form.
            If loginState = LoginManager.LoginState.AutoLoginSuccess Then
                _Login.PreLoad()
            Else

                ' Both flags are cleared so the login form is shown: SwitchForm shows the new form
                ' only when IsStartup is False.
                If Me.IsStartup Then
                    Me.IsStartup = False
                End If

                If Me.IsAutoLogin Then
                    Me.IsAutoLogin = False
                End If

                ' ensureInvoked is False, so the form is built on the thread that called Start.
                form = Me.CreateForm(ApplicationTaskForm.LoginForm, False)
                ' When auto-login failed with a single owner, the login form opens directly at the
                ' owner-selection step.
                If loginState = LoginManager.LoginState.AutoLoginFailure_SingleOwner Then
                    CType(form, LoginForm).CurrentStep = LoginForm.LoginSteps.OwnerSelection
                End If

            End If

            If Not (form Is Nothing) Then
                ' Nothing is passed as sender because there is no previous form to close.
                Me.SwitchForm(Nothing, form)
            End If

        Else
            ' Reached when the license is legal but does not include both the OpenWMSmart and
            ' MacAddress features.
            MessageForm.ShowMessage(Me._CurrentForm, TaskBroadcaster.MessageType.Info, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "License Expired", "Please renew your license.")
            startAllowed = False
        End If

        Return startAllowed

    End Function

    ''' <summary>
    ''' Replaces the current form with a login form held at owner selection in a waiting state, then
    ''' starts preloading data for the given login manager.
    ''' </summary>
    Public Sub AutomaticSwitchUser(ByVal login As LoginManager)
        Dim form As TaskForm = Nothing

        form = Me.CreateForm(ApplicationTaskForm.LoginForm, False)
        CType(form, LoginForm).CurrentStep = LoginForm.LoginSteps.OwnerSelection

        ' Closes the current form and makes the new login form current, so CurrentForm below
        ' refers to it.
        Me.SwitchForm(Me.CurrentForm, form)

        Dim currentpane As OwnerSelectionPane = CType(CType(form, LoginForm).CurrentPane, OwnerSelectionPane)
        ' The owner-selection controls are hidden and the navigation buttons disabled, leaving
        ' only the wait caption and picture visible.
        currentpane.AccountCaptionLabel.Visible = False
        currentpane.OwnerLabel.Visible = False
        currentpane.OwnerComboBox.Visible = False
        currentpane.MainErrorBox.Caption = "Please wait while loading... "
        currentpane.PictureBox1.Visible = True
        CType(CurrentForm, LoginForm).PreviousButton.Enabled = False
        CType(CurrentForm, LoginForm).NextButton.Enabled = False
        ' Repaints the pane so the wait state is drawn before PreLoad runs on this thread.
        currentpane.Refresh()
        login.PreLoad()

    End Sub

    ''' <summary>
    ''' Idempotent: once _Worker is set, later calls do nothing.
    ''' </summary>
    Public Sub StartWorkerThread()
        Dim worker As WorkerThreadManager = _Worker

        If worker Is Nothing Then

            ' instantiate the instance variable and invoke the worker thread
            worker = New WorkerThreadManager()
            _Worker = worker
            worker.InvokeWorkerThread()

        End If

    End Sub

    ' toggles the current context form visibility according to the standard
    ' logic for transitioning between task forms, ensuring correct state
    ' and penultimate notification to the user
    Public Sub ToggleCurrentFormVisibility(ByVal isVisible As Boolean)
        ' Shorthand that toggles visibility without a tray notification.
        Me.ToggleCurrentFormVisibility(isVisible, Nothing, Nothing, Nothing)
    End Sub
    Public Sub ToggleCurrentFormVisibility(ByVal isVisible As Boolean, _
        ByVal notifyTitle As String, ByVal notifyInfo As String, ByVal notifyToolTip As String)

        ' Does nothing when there is no current form.
        Dim cForm As TaskForm = Me.CurrentForm
        If Not (cForm Is Nothing) Then

            ' ensure that the operation is invoked on the main thread
            If Thread.CurrentThread.IsThreadPoolThread _
            OrElse cForm.InvokeRequired Then

                ' invoke using the handler method
                Dim handler As New ToggleCurrentFormVisibilityHandler(AddressOf ToggleCurrentFormVisibility)

                ' invoke using Control.Invoke mechanism
                MainForm.Invoke(handler, New Object() {isVisible, notifyTitle, notifyInfo, notifyToolTip})

                ' The marshalled call repeats this method on the tray form's thread, where neither
                ' test holds, so it does the work there; exiting here stops it being done twice.
                Exit Sub

            End If

            ' For example, a form hidden while maximized saved Maximized into CurrentFormState and
            ' is shown maximized again here.
            If isVisible Then
                ' ensure that window state is restored as it is now possible to
                ' minimize forms to the tray
                cForm.WindowState = Me.CurrentFormState

                cForm.Show()
                cForm.Focus()
            Else
                ' store window state as user may have a form maximized
                Me.CurrentFormState = cForm.WindowState
                cForm.Hide()
            End If

            ' notify user
            Me.Notify(notifyTitle, notifyInfo, notifyToolTip)

        End If

    End Sub

    ''' <summary>
    ''' ensureInvoked is True so the main form is built on the tray form's thread even when this is
    ''' called from a worker thread.
    ''' </summary>
    Public Sub SwitchToMainAppForm()

        ' create and prepare the main app form
        Dim maf As MainAppForm

        maf = CType(Me.CreateForm(ApplicationTaskForm.MainAppForm, True), MainAppForm)

        ' perform the form switch
        Me.SwitchForm(Me.CurrentForm, maf)

    End Sub

#End Region

#Region " License Functionality "

    Public Function LoadLicense() As LicenseManager

        Dim license As New LicenseManager()
        GenericLicenseManager.AppStartPath = Application.StartupPath()
        license.UseEncryption = CurrentAppContext.UseEncryption()

        ' The license to return comes from LicenseManager's current license, and the activation
        ' response is read alongside it.
        license = LicenseManager.CurrentLicense
        Dim activation As LicenseManager = LicenseManager.CurrentResponse
        ' The splash is modal, so the license decision below waits until it has closed.
        Me.ShowSplash()

        ' No license with an activation response opens registration as Activation, and without one
        ' as NoLicense; a temporary license gives ActivationAndTempLicense or TempLicense the same
        ' way.
        If IsNull(license) Then

            If Not IsNull(activation) Then
                license = Me.Register(RegistrationState.Activation)
            Else
                license = Me.Register(RegistrationState.NoLicense)
            End If

        ElseIf LicenseManager.IsTempLicense Then
            If Not IsNull(activation) Then
                license = Me.Register(RegistrationState.ActivationAndTempLicense)
            ElseIf IsNull(activation) Then
                license = Me.Register(RegistrationState.TempLicense)
            End If

        ' REMARK : Run CheckCurrentLicense() to see if the license is LEGAL, EXPIRED or NOLICENSE
        Else
            ' A non-temporary license is not registered again; Start checks its state once more
            ' after this returns.
            license.CheckCurrentLicense()
        End If

        ' Registration returns Nothing unless it succeeded, and that Nothing is stored and
        ' returned, which makes Start exit.
        Me.SetLicense(license)

        Return license

    End Function

    ''' <summary>
    ''' Shows the registration pane modally and returns its license only when the form closed with
    ''' OK and the pane reports Success; every other outcome returns Nothing.
    ''' </summary>
    Public Function Register(ByVal openState As RegistrationState) As LicenseManager

        ' The form is created on the tray form's thread even when this runs elsewhere.
        Dim form As PaneForm = CType(CreateForm(ApplicationTaskForm.PaneForm, True), PaneForm)

        Dim pane As RegistrationPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.RegistrationPane", Nothing), RegistrationPane)

        form.ShowInTaskbar = True
        form.MinimizeBox = True
        form.ControlBox = True

        GenericLicenseManager.AppStartPath = Application.StartupPath()

        Dim license As LicenseManager = Nothing

        ' enable form-closing event handling
        AddHandler form.FormClosing, AddressOf RegistrationForm_Closing

        ' signal the form as the current form
        Me.SetCurrentForm(form)

        ' Blocks until the registration form closes.
        Dim result As DialogResult = form.OpenModalPane(Nothing, pane, openState)

        ' disable form-closing event handling
        RemoveHandler form.FormClosing, AddressOf RegistrationForm_Closing

        ' evaluate the result once the form is closed
        If result = DialogResult.OK Then
            Dim success As RegistrationPane.RegistrationSuccessState = pane.RegistrationSuccess

            Select Case success
                Case RegistrationPane.RegistrationSuccessState.Success
                    license = pane.License
            End Select

        End If

        Return license

    End Function

    ''' <summary>
    ''' Shows a tray balloon only when the title is not empty; info and tooltip may be Nothing.
    ''' </summary>
    Public Sub Notify(ByVal title As String, ByVal info As String, ByVal tooltip As String)

        If Not IsEmpty(title) Then
            Me.sysTray.Notify(title, info, tooltip)
        End If

    End Sub

#Region " License Helpers "

    Private Sub SetLicense(ByVal license As LicenseManager)
        Me._License = license
    End Sub

#End Region


#End Region

#Region " Form Switching "

    ''' <summary>
    ''' The tray form builds every task form; with ensureInvoked, a call from another thread is
    ''' run on the tray form's thread, so the new form belongs to the message loop's thread.
    ''' </summary>
    Public Function CreateForm(ByVal frm As ApplicationTaskForm, ByVal ensureInvoked As Boolean) As TaskForm
        If ensureInvoked AndAlso (sysTray.InvokeRequired OrElse Thread.CurrentThread.IsThreadPoolThread) Then
            Return CType(MainForm.Invoke(New SysTrayForm.CreateFormHandler(AddressOf sysTray.CreateForm), New Object() {frm, False}), TaskForm)
        End If
        ' On the owning thread, or when ensureInvoked is False, the tray form builds the form
        ' directly with the flag passed on unchanged.
        Return sysTray.CreateForm(frm, ensureInvoked)
    End Function

    Private Sub SwitchForm(ByVal sender As TaskForm, ByVal target As TaskForm)
        Me.SwitchForm(sender, target, True)
    End Sub
    ''' <summary>
    ''' Closes the sender, wires the target's events, makes the target current and shows it unless
    ''' the context is still in startup.
    ''' </summary>
    Private Sub SwitchForm(ByVal sender As TaskForm, ByVal target As TaskForm, ByVal ensureInvoked As Boolean)
        ' A target is required; a Nothing sender is allowed and means no form is closed.
        If target Is Nothing Then Throw New ArgumentNullException("target")

        If ensureInvoked Then
            ' ensure that the operation is invoked on the main thread
            If target.InvokeRequired OrElse Thread.CurrentThread.IsThreadPoolThread Then

                ' invoke using the handler method
                Dim handler As New SwitchFormHandler(AddressOf SwitchForm)

                ' invoke using Control.Invoke mechanism
                MainForm.Invoke(handler, New Object() {sender, target, False})

                ' The marshalled call passes False for ensureInvoked, so it does the switch on the
                ' tray form's thread without checking again.
                Exit Sub

            End If

        End If

        ' close the sender form
        CloseForm(sender)

        ' add Form-related event handlers
        AddHandler target.SwitchForm, AddressOf SwitchForm
        ' Closing goes to FormClosing so a user close hides the form; the target must be current
        ' before the visibility toggle below, which acts on CurrentForm.
        AddHandler target.Closing, AddressOf FormClosing

        ' signal new control as current
        SetCurrentForm(target)

        ' show the form, but don't bring it into focus
        ' this may be set to false if appropriate. Default
        ' appcontext behaviour is to imply that the form shown is the startup form, 
        ' thereby making it visible upon application startup.
        Me.ToggleCurrentFormVisibility(Not Me.IsStartup)

    End Sub

#Region " Form Target Helper "

    ''' <summary>
    ''' Takes the new form's own window state, so its first show keeps the state it was created
    ''' with.
    ''' </summary>
    Private Sub SetCurrentForm(ByVal form As TaskForm)
        _CurrentForm = form

        If Not (form Is Nothing) Then
            Me.CurrentFormState = form.WindowState
        End If
    End Sub
    ''' <summary>
    ''' Closes a task form for real, as part of a switch or an exit.
    ''' </summary>
    Private Sub CloseForm(ByVal form As TaskForm)
        If Not (form Is Nothing) Then

            ' FormClosing lets any close through while this is True; it is reset after Close
            ' returns.
            _IsReallyClosing = True

            ' CurrentForm is cleared only when the closed form is the current one; closing some
            ' other form leaves it unchanged.
            If form Is Me.CurrentForm Then
                SetCurrentForm(Nothing)
            End If

            ' remove event bindings
            RemoveHandler form.SwitchForm, AddressOf SwitchForm
            ' Both handlers are detached before closing, so the closed form can no longer request
            ' a switch or be turned into a hide.
            RemoveHandler form.Closing, AddressOf FormClosing

            form.Close()

            _IsReallyClosing = False
        End If
    End Sub

#End Region

#End Region

#Region " Exit Application "

    ''' <summary>
    ''' Returns True when the application is exiting and False when the user or the main form
    ''' declined.
    ''' </summary>
    Public Function ExitApplication(ByVal shutdown As Boolean) As Boolean

        Dim form As TaskForm = Me.CurrentForm
        Dim result As DialogResult
        Dim allowExiting As Boolean = False

        ' shutdown True skips the Yes/No prompt and behaves as if Yes was chosen.
        If shutdown Then
            result = DialogResult.Yes
        Else

            result = MessageForm.ShowMessage(Me.CurrentForm, TaskBroadcaster.MessageType.Info, _
                MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                MessageBoxDefaultButton.Button2, False, 0, "Exit WMSmart", _
                "Are you sure you want to exit?")
        End If

        If result = DialogResult.Yes Then

            ' specify that the application is exiting
            Me._IsExiting = True

            If Not (form Is Nothing) _
            AndAlso TypeOf form Is MainAppForm Then
                ' Only a MainAppForm can veto exiting, through a Closing request on its
                ' broadcaster; with any other form, or none, exiting is allowed.
                allowExiting = form.Broadcaster.Request(form, Nothing, Nothing, TaskBroadcaster.TaskState.Closing)
            Else
                allowExiting = True
            End If

        End If

        If allowExiting Then

            ' close the main app form
            If Not (form Is Nothing) Then
                Me.CloseForm(form)
            End If

            ' cleanup the sys tray
            If Not (Me.sysTray Is Nothing) Then
                sysTray.ToggleIconVisibility(False)
                ' The tray icon is hidden before the tray form closes, so it does not stay in the
                ' notification area after exit.
                sysTray.Close()
            End If

            ' exit the application
            Application.Exit()

        Else

            ' prevent the application from exiting
            Me._IsExiting = False

            ' When exiting is declined and there is no current form, a login form is opened so the
            ' user is not left with only the tray icon.
            If (form Is Nothing) Then

                ' attempt to open the login form
                form = Me.CreateForm(ApplicationTaskForm.LoginForm, True)
                Me.SwitchForm(Nothing, form)

            End If

        End If

        ' For example, answering No leaves allowExiting False, so _IsExiting is reset and False is
        ' returned.
        Return Me._IsExiting

    End Function

#End Region

#Region " Form Event Handlers "

    ' prevents a form from being closed unless a form switching is taking place
    Private Sub FormClosing(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim isClosing As Boolean = Me._IsReallyClosing
        e.Cancel = Not isClosing

        ' For example, clicking a task form's close button while no switch is running cancels the
        ' close and hides the form to the tray with this message.
        If Not isClosing Then
            Me.ToggleCurrentFormVisibility(False, "WMSmart has been minimized to the system tray", "Click on the icon to resume working or right-click for additional options.", "Obtavo WMSmart - Click to open")
        End If
    End Sub

#End Region

#Region " Application Exception Handlers "

    ''' <summary>
    ''' Every UI-thread exception ends in the full error report; two known connection messages first
    ''' get a network warning.
    ''' </summary>
    Private Sub ThreadExceptionHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        Dim exc As Exception = e.Exception
        ' Exact text match, so the same error with different wording skips the network warning but
        ' still reaches the report.
        If exc.Message.CompareTo("SQL Server does not exist or access denied.") = 0 OrElse _
         exc.Message.CompareTo("General network error.  Check your network documentation.") = 0 Then

            MessageForm.ShowMessage(Nothing, _
                                    TaskBroadcaster.MessageType.Warning, _
                                    Nothing, Nothing, Nothing, True, 0, "Network Error", _
                                     "The connection to the server has been lost", _
                                   "Please ask your adminstrator for help.", _
                                   "A message will now be shown with more information.")

        End If
        ShowException(exc)
    End Sub

    ''' <summary>
    ''' A missing license restarts the license check and registration; other license errors, thread
    ''' aborts and everything else are handled in turn below.
    ''' </summary>
    Private Sub UnhandledExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Dim next_exc As Exception = CType(e.ExceptionObject, Exception)
        If TypeOf next_exc Is LicenseNotFoundException Then
            Me.LoadLicense()
        Else

            ' License errors show their message and stack trace but not the full error report.
            If TypeOf next_exc Is LicenseException Then

                MessageForm.ShowMessage(Nothing, _
                                        TaskBroadcaster.MessageType.Warning, _
                                        Nothing, Nothing, Nothing, False, 0, "License Exception", _
                                        next_exc.Message, next_exc.StackTrace)


            ElseIf next_exc.Message.CompareTo("Thread was being aborted.") = 0 Then
                ' Show no message
            Else
                ' Only this connection message gets the extra warning; every exception reaching
                ' this branch then gets the full report.
                If next_exc.Message.CompareTo("SQL Server does not exist or access denied.") = 0 Then
                    MessageForm.ShowMessage(Nothing, TaskBroadcaster.MessageType.Warning, _
                                                     Nothing, Nothing, Nothing, True, 0, "Application Error", _
                                                     "The connection to the server is lost", _
                                                    "please ask your adminstrator for more help", _
                                                    "the exect detailes of the error are shown in the next messagebox.")
                End If
                ShowException(next_exc)
            End If
        End If
    End Sub

#End Region

#Region " Application Event Handlers "

    ''' <summary>
    ''' Closing the tray form when the message loop ends is what removes its icon.
    ''' </summary>
    Private Sub WMSmartApplicationContext_ThreadExit(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ThreadExit
        ' this is to ensure that the sysTray icon is truly disposed of
        If Not (sysTray Is Nothing) Then
            sysTray.Close()
        End If
    End Sub

#End Region

#Region " Login Manager Events "

    Private Sub _Login_PreLoadSucceeded(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Login.PreLoadSucceeded
        ' The event is marshalled onto the tray form's thread, and the login manager that raised
        ' it is passed to LoginFinished, which moves on from the login.
        CType(MainForm, SysTrayForm).Invoke(New SysTrayForm.LoginFinishedHandler(AddressOf CType(MainForm, SysTrayForm).LoginFinished), New Object() {sender})
    End Sub

    Private Sub _Login_PreLoadFailed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Login.PreLoadFailed
        Me.Notify("WMSmart was unable to load the initial data", "Please try logging in again.", Nothing)

        ' reopen the login app; this calls SwitchForm
        Dim form As LoginForm = CType(Me.CreateForm(ApplicationTaskForm.LoginForm, True), LoginForm)
        Me.SwitchForm(Me.CurrentForm, form)
    End Sub

    Private Sub _Login_LoggedOut(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Login.LoggedOut
        ' After a logout, whatever form is current is replaced by a fresh login form.
        Dim form As TaskForm = Me.CreateForm(ApplicationTaskForm.LoginForm, True)

        Me.SwitchForm(Me.CurrentForm, form)
    End Sub

    Private Sub _Login_LoggedIn(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Login.LoggedIn
        ' A manual login starts the same preload as a successful auto-login, so both paths end in
        ' the PreLoad success or failure handlers.
        _Login.PreLoad()
    End Sub

#End Region

#Region " Registration Form Event Handlers "

    ''' <summary>
    ''' Decides whether the registration form may close: it always may while exiting or when it set
    ''' OK itself; otherwise the user is asked to exit the whole application.
    ''' </summary>
    Private Sub RegistrationForm_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        Dim form As Form = CType(sender, Form)
        Dim cancel As Boolean = True

        ' For example, closing the window and answering Yes makes ExitApplication return True, so
        ' the close goes ahead; answering No keeps the form open.
        If Me._IsExiting Then

            cancel = False

        ElseIf form.DialogResult = DialogResult.OK Then
            ' the form requested to close by itself
            cancel = False
        Else
            ' if otherwise, a request must be sent to the main application form to see
            ' if closing the main application form is allowed

            ' a successful exit means that the form may not be cancelled
            cancel = Not Me.ExitApplication(False)

        End If

        e.Cancel = cancel
    End Sub

#End Region

#Region " Messaging Functionality "
    ' Processes messages sent from the WMSmart.msg file
    Private Sub _MessageWatcher_WatcherEvoked(ByVal sender As Object, ByVal e As WatcherEventArgs) Handles _MessageWatcher.WatcherEvoked

        ' The path is rebuilt from the startup folder instead of being taken from the event
        ' arguments.
        Dim finfo As New FileInfo(Path.Combine(Application.StartupPath, WMSmartApplicationContext.MESSAGING_FileName))
        If finfo.Exists Then

            Dim reader As StreamReader = Nothing

            Try

                ' Only the first line is read; any further lines appended by GenerateMessage are
                ' discarded when the file is deleted below.
                reader = finfo.OpenText()

                ' process the first message line
                Dim message As String = reader.ReadLine()

                If message = WMSmartApplicationContext.MESSAGING_Activate Then

                    ' if the message requests activation
                    Dim cForm As TaskForm = Me.CurrentForm
                    If Not (cForm Is Nothing) Then

                        ' Restores the window state remembered when the form was hidden.
                        cForm.ShowAndActivate(Me.CurrentFormState)

                    End If

                End If

            Catch exc As Exception
                ShowException(exc)
            Finally
                If Not (reader Is Nothing) Then
                    reader.Close()
                End If
            End Try

            ' Delete runs in its own Try, so a failed read still leaves a delete attempt, and a
            ' failed delete is reported separately.
            Try
                ' delete the file
                finfo.Delete()
            Catch exc As Exception
                ShowException(exc)
            End Try

        End If

    End Sub

    ' generates a message for WMSmart to act upon
    Public Shared Sub GenerateMessage(ByVal message As String)

        ' Writes to the same startup-folder file the watcher listens on.
        Dim finfo As New FileInfo(Path.Combine(Application.StartupPath, WMSmartApplicationContext.MESSAGING_FileName))
        Dim writer As StreamWriter = Nothing

        Try

            ' The file is created if absent and appended to otherwise; either change is what the
            ' watcher reacts to.
            If Not finfo.Exists Then
                writer = finfo.CreateText()
            Else
                writer = finfo.AppendText()
            End If

            ' suspends the message until buffer capacity is reached
            ' prevents the file from being flushed before closed
            writer.AutoFlush = False

            ' The line written is always the activation text, which is the one message the handler
            ' acts on.
            writer.WriteLine(WMSmartApplicationContext.MESSAGING_Activate)

        Catch exc As Exception
            ShowException(exc)
        Finally
            If Not (writer Is Nothing) Then
                ' Closing the writer flushes the buffered line, since AutoFlush is off.
                writer.Close()
            End If
        End Try


    End Sub

#End Region

#Region " Static Accessor / Methods "

    ''' <summary>
    ''' Returns the last context constructed, or Nothing before any constructor has run.
    ''' </summary>
    Public Shared ReadOnly Property CurrentAppContext() As WMSmartApplicationContext
        Get
            Return _CurrentAppContext
        End Get
    End Property

#End Region

#Region " Shared Exception Helper Methods "

    ''' <summary>
    ''' Shows the full error report as a warning; when the dialog returns Abort, a follow-up
    ''' confirmation is shown, and nothing else is done with the result here.
    ''' </summary>
    Private Shared Sub ShowException(ByVal exc As Exception)
        Dim exception_string As String = CreateExceptionString(exc)

        Dim result As DialogResult = MessageForm.ShowMessage(Nothing, TaskBroadcaster.MessageType.Warning, Nothing, Nothing, Nothing, True, 0, "Application Error", "A serious error has occurred", "Please close the WMSmart application and reopen it before continuing.", _
                                "Not closing the application may compromise your data or cause data loss.", _
                                  exception_string.ToString())

        Select Case result
            Case DialogResult.Abort
                MessageForm.ShowMessage(Nothing, TaskBroadcaster.MessageType.Error, Nothing, Nothing, Nothing, False, 0, "Bug Report", "Bug report submitted", "Your request was successfuly submitted, and will help us to correct the problem.")
        End Select

    End Sub

    ''' <summary>
    ''' Builds a text report: one separator-framed block per exception in the inner-exception chain,
    ''' then the outermost stack trace, then the current user and account.
    ''' </summary>
    Public Shared Function CreateExceptionString(ByVal exc As Exception) As String

        Dim newline As String = Environment.NewLine

        ' handles looping through all the inner exceptions
        Dim dataReport As New StringManager()
        Dim ex As Exception = exc

        ' For example, an exception with one inner exception gives two blocks, outer first, each
        ' with the current time, Source and Message.
        While Not (ex Is Nothing)
            dataReport.Append("------------------------------").Append(newline) _
                      .Append(System.DateTime.Now.ToString()).Append(newline) _
                      .Append(ex.Source).Append(": ").Append(ex.Message).Append(newline) _
                      .Append("------------------------------").ToString()
            ex = ex.InnerException
        End While

        ' appends the stack trace
        dataReport.Append(newline).Append(exc.StackTrace())
        dataReport.Append("------------------------------")

        ' Reading the current user can itself throw; the catch adds that failure to the report
        ' instead of losing the report.
        Try
            ' this block of code at the end /might/ attempt to produce more runtime
            ' exceptions that it will attempt to log, so it is wrapped in a try loop
            ' to prevent the application from crashing

            Dim current_user As UserEntity = UserEntity.CurrentUser
            Dim current_owner As OwnerEntity

            dataReport.Append(newline).Append("User: ")
            ' Writes N/A when there is no current user, and again when the user has no current
            ' owner.
            If current_user Is Nothing Then
                dataReport.Append("N/A")
            Else
                dataReport.Append(current_user.Name).Append(" - ID: ").Append(current_user.Id())
                current_owner = current_user.CurrentOwner
                dataReport.Append(newline).Append("Account: ")
                If current_owner Is Nothing Then
                    dataReport.Append("N/A")
                Else
                    dataReport.Append(current_owner.Name).Append(" - ID: ").Append(current_owner.Id())
                End If
            End If
        Catch excInner As Exception

            ' generate an inner exception report
            dataReport.Append(newline).Append("Unable to determine the current state of the application:") _
                .Append(newline).Append(excInner.Message).Append(newline).Append(excInner.StackTrace())
        End Try


        Return dataReport.ToString()

    End Function

#End Region

End Class
