' Runs the application's tray icon, and keeps this form itself hidden by queuing a Hide whenever
' it becomes visible. The icon shows balloon notifications. Its Exit and Restore menu items and
' its double-click go to the shared WMSmartApplicationContext. CreateForm builds task forms on
' request. After a login, LoginFinished switches the context to the main form, announces the login
' and starts LicenseTimer, whose tick reports expiring licenses in one balloon and then stops the
' timer.
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.BusinessLogic


Partial Public Class SysTrayForm

    Private _BallonToolTip As Balloon

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Form Delegates "

    ''' <summary>
    ''' Matches CreateForm's signature, so form creation can be called through a delegate.
    ''' </summary>
    Delegate Function CreateFormHandler(ByVal frm As WMSmartApplicationContext.ApplicationTaskForm, ByVal ensureInvoked As Boolean) As TaskForm
    ''' <summary>
    ''' Matches LoginFinished's signature.
    ''' </summary>
    Delegate Sub LoginFinishedHandler(ByVal sender As Object)

#End Region

#Region " Form Properties "

    Private ReadOnly Property CurrentForm() As TaskForm
        Get
            Return CurrentContext.CurrentForm
        End Get
    End Property

#End Region

#Region " Public Methods "

    Public Sub ToggleIconVisibility( _
      ByVal isVisible As Boolean)
        SysTrayIcon.Visible = isVisible
    End Sub

    Public Overloads Sub Notify( _
      ByVal title As String, _
      ByVal info As String)
        ' Passes Nothing for the tooltip, so the hover text falls back to the default in the
        ' three-argument overload.
        Notify(title, info, Nothing)
    End Sub

    Public Overloads Sub Notify( _
      ByVal title As String, _
      ByVal info As String, _
      ByVal tooltip As String)

        ' The tray icon takes the tooltip as its hover text.
        SysTrayIcon.Text = AsString(tooltip, "Obtavo WMSmart")
        Balloon.NotifyBalloon(SysTrayIcon, title, info, Balloon.BalloonMessageType.Info, 3)

    End Sub

    Public Sub LoginFinished( _
      ByVal sender As Object)

        Dim appContext As WMSmartApplicationContext
        Dim info As String
        ' The sender must be the LoginManager that finished; CType throws InvalidCastException for
        ' any other type.
        Dim lLoginMngr As LoginManager = CType(sender, LoginManager)

        ' For example, owner Sales and user admin give "You are logged in to the Sales account as
        ' admin."
        info = "You are logged in to the " & lLoginMngr.LastOwnerName & _
                " account as " & lLoginMngr.LastUserUsername & "."
        appContext = WMSmartApplicationContext.CurrentAppContext
        ' The main form is switched in before the balloon appears, so a click on the icon restores
        ' that form.
        appContext.SwitchToMainAppForm()

        ' IsStartup and IsAutoLogin are one-shot flags cleared here, so a later login in the same
        ' session gets no startup hint.
        If appContext.IsStartup Then
            info &= Environment.NewLine & "Click on the icon to start using WMSmart."
            appContext.IsStartup = False
        End If
        If appContext.IsAutoLogin Then
            appContext.IsAutoLogin = False
        End If

        Notify("WMSmart has finished loading and is ready for use", info, Nothing)
        ' License checking begins only after a login has finished.
        LicenseTimer.Start()

    End Sub

#End Region


    Public Function CreateForm(ByVal frm As WMSmartApplicationContext.ApplicationTaskForm, ByVal ensureInvoked As Boolean) As TaskForm

        Dim tf As TaskForm = Nothing

        ' Any value not listed below leaves tf as Nothing, and Nothing is returned.
        Select Case frm

            Case WMSmartApplicationContext.ApplicationTaskForm.MainAppForm
                tf = New MainAppForm

            Case WMSmartApplicationContext.ApplicationTaskForm.LoginForm
                tf = New LoginForm

            Case WMSmartApplicationContext.ApplicationTaskForm.MessageForm
                tf = New MessageForm

            Case WMSmartApplicationContext.ApplicationTaskForm.PaneForm
                tf = New PaneForm

            Case WMSmartApplicationContext.ApplicationTaskForm.SysTrayForm
                ' A new tray form is hidden at once so it never appears as an ordinary window.
                tf = New SysTrayForm
                tf.Visible = False
                tf.Hide()

        End Select

        Return tf

    End Function

    Private Function CloseApplication() As Boolean
        ' Passes False to ExitApplication, whereas the session-end path in TaskForm.WndProc passes
        ' True.
        Return CurrentContext.ExitApplication(False)
    End Function

    Private Sub RestoreForm()
        ' Shows the context's current form, not this hidden tray form.
        CurrentContext.ToggleCurrentFormVisibility(True)

    End Sub

    Protected Sub SysTrayExit_Click( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles SysTrayExit.Click

        CloseApplication()

    End Sub

    Private Sub SysTrayRestore_Click( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles SysTrayRestore.Click

        RestoreForm()
    End Sub

    Private Sub SysTrayIcon_DoubleClick( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles SysTrayIcon.DoubleClick

        ' A double-click on the icon does the same as the Restore menu item.
        RestoreForm()

    End Sub

    Private Sub SysTrayForm_VisibleChanged( _
      ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' do not allow the system tray form to become visible
        ' over other forms:
        ' Mono raises VisibleChanged before it maps the window, so the form is hidden once the
        ' show is done. TaskForm's own VisibleChanged handler still sees the change.
        If Me.Visible Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
    End Sub

    Private Sub LicenseTimer_Tick( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles LicenseTimer.Tick

        Dim expiringLicenses As ArrayList = LicenseManager. _
          CurrentLicense.GetExpiringLicenses()
        Dim licInfo As LicenseInfo
        Dim edition As String = String.Empty
        Dim removeDays As Integer
        Dim info As String = String.Empty
        Dim msg As String = String.Empty
        Dim expiringLicense As Object = Nothing

        ' If GetExpiringLicenses returns Nothing, no balloon is shown and the timer keeps running,
        ' so the check repeats on the next tick.
        If Not IsNull(expiringLicenses) Then
            ' One license gets a singular title. An empty list takes the plural branch and still
            ' shows a balloon with no license lines.
            If expiringLicenses.Count = 1 Then
                expiringLicense = expiringLicenses.Item(0)
                licInfo = CType(expiringLicense, LicenseInfo)
                edition = licInfo.LicenseEdition
                removeDays = licInfo.RemainingDays
                msg = "Your license is about to expire"
                info = String.Format("License: {0} in {1} days ", _
                    edition, removeDays.ToString, _
                    Environment.NewLine)
            Else
                For Each expiringLicense In expiringLicenses

                    licInfo = CType(expiringLicense, LicenseInfo)
                    edition = licInfo.LicenseEdition
                    removeDays = licInfo.RemainingDays

                    ' Each license adds its own line, so Pro with 5 days and Lite with 2 days give
                    ' two "License: ... in N days" lines.
                    info &= String.Format("License: {0} in {1} days {2} ", _
                        edition, removeDays.ToString, _
                        Environment.NewLine)
                Next
                msg = "Your licenses are about to expire"
            End If

            Notify(msg, info)
            ' The timer is stopped only after a non-Nothing list has been reported.
            LicenseTimer.Stop()
        End If
    End Sub

End Class
