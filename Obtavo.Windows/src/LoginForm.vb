' Runs a step-by-step sign-in dialog with three steps: authentication, owner selection and
' password change. Only one pane is hosted in PanePanel at a time. ShowLoginStep swaps in the pane
' for a step, relabels the Next and Previous buttons and records the step in CurrentStep. The
' button handlers branch on CurrentStep to decide what a pane's result means. ShowNextLoginStep
' turns a login result into the following step, and LoadApplication ends the flow either by
' preloading from the owner pane or by switching to the main form.
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.BusinessLogic

Public Class LoginForm
    Inherits TaskForm

    ''' <summary>
    ''' CurrentStep starts at the zero value, so a form whose step was never set opens on
    ''' Authentication.
    ''' </summary>
    Public Enum LoginSteps
        Authentication = 0
        OwnerSelection = 1
        PasswordChange = 2
    End Enum

#Region "Constants"
    Private Const SysTrayToolTipMessage As String = "Please wait. WMSMart is loading..."
#End Region

#Region "Fields"
    Private _IsJumpToOwners As Boolean
    Private _CurrentStep As LoginSteps
    ''' <summary>
    ''' Holds the one pane currently shown in PanePanel; ShowLoginStep replaces it and disposes the
    ''' old one.
    ''' </summary>
    Private _CurrentPane As GenericPane
#End Region

#Region "Properties"
    ''' <summary>
    ''' Because the property is writable, a caller can set it before Load to choose which pane the
    ''' Load handler shows first.
    ''' </summary>
    Public Property CurrentStep() As LoginSteps
        Get
            Return Me._CurrentStep
        End Get
        Set(ByVal value As LoginSteps)
            Me._CurrentStep = value
        End Set
    End Property

    Public ReadOnly Property CurrentPane() As GenericPane
        Get
            Return Me._CurrentPane
        End Get
    End Property

#End Region

#Region "Methods"

    Protected Overrides Function GetTaskIdentifier() As String
        Return "FORM_LOGIN"
    End Function

    ''' <summary>
    ''' Builds the pane for the given step, sets the button captions for that step, then loads the
    ''' pane and takes the form title from it.
    ''' </summary>
    Private Sub ShowLoginStep(ByVal loginStep As LoginSteps)
        Dim pane As GenericPane = Nothing

        ' Removes and disposes the previous pane, so only one pane is hosted at a time.
        Dim previousPane As GenericPane = Me._CurrentPane
        ' The old pane is taken out of the panel first and then disposed, so the panel never holds
        ' a disposed control.
        Me.PanePanel.Controls.Clear()
        If previousPane IsNot Nothing Then previousPane.Dispose()

        Select Case loginStep
            Case LoginSteps.Authentication
                pane = New LoginPane
                Me.NextButton.Text = "&Login"
                Me.PreviousButton.Text = "E&xit"
                Me.PasswordButton.Visible = True

            Case LoginSteps.OwnerSelection
                pane = New OwnerSelectionPane
                Me.NextButton.Text = "Se&lect"
                Me.PreviousButton.Text = "Switch &User"
                Me.PasswordButton.Visible = False

                ' When the user has exactly one owner, that owner is selected and loading starts
                ' without waiting for a click. _CurrentPane is set early because LoadApplication
                ' checks its type to choose the preload path. Execution then continues below, so
                ' the pane is still added and loaded.
                If AppUser.Owners.Count = 1 Then
                    Me._CurrentPane = pane
                    DirectCast(pane, OwnerSelectionPane).SelectOwner()
                    LoadApplication()
                End If

            Case LoginSteps.PasswordChange
                pane = New ChangePasswordPane
                Me.NextButton.Text = "&Update"
                Me.PreviousButton.Text = "&Cancel"
                Me.PasswordButton.Visible = False

        End Select

        Me._CurrentPane = pane
        pane.Dock = DockStyle.Fill
        Me.PanePanel.Controls.Add(pane)

        pane.LoadPane()
        pane.RefreshData()
        Me.Text = pane.Title

        ' The step is recorded last, so the button handlers only see the new step once its pane is
        ' loaded.
        Me.CurrentStep = loginStep

    End Sub

    ''' <summary>
    ''' Both buttons are disabled so no further step can start while the application loads.
    ''' </summary>
    Private Sub LoadApplication()
        Me.PreviousButton.Enabled = False
        Me.NextButton.Enabled = False
        Dim ctx As WMSmartApplicationContext = CurrentContext

        If TypeOf Me._CurrentPane Is OwnerSelectionPane Then

            With CType(CurrentPane, OwnerSelectionPane)
                .AccountCaptionLabel.Visible = False
                .OwnerLabel.Visible = False
                .OwnerComboBox.Visible = False
                .MainErrorBox.Caption = "Please wait while loading... "
                .PictureBox1.Visible = True

                ' Refresh repaints at once, so the wait message and picture are visible before
                ' PreLoad is called.
                .Refresh()

            End With

            LoginManager.CurrentLogin.PreLoad()

        Else
            ' This path is reached when there are no owners, for example straight after
            ' authentication, and it opens the main form directly.
            ctx.SwitchToMainAppForm()

        End If

    End Sub

    ''' <summary>
    ''' Acts only in the Authentication and PasswordChange steps. With Success, zero owners loads
    ''' the application and one or more shows owner selection, which advances by itself for a single
    ''' owner. SuccessNoPassword forces a password change. Any other result does nothing and leaves
    ''' the current pane up for another try.
    ''' </summary>
    Private Sub ShowNextLoginStep(ByVal success As LoginPane.LoginSuccess)
        Select Case Me.CurrentStep
            Case LoginSteps.Authentication, LoginSteps.PasswordChange
                Select Case success
                    Case LoginPane.LoginSuccess.Success
                        If AppUser.Owners.Count = 0 Then
                            LoadApplication()
                        Else
                            ShowLoginStep(LoginSteps.OwnerSelection)
                        End If

                        Exit Sub

                    Case LoginPane.LoginSuccess.SuccessNoPassword
                        ShowLoginStep(LoginSteps.PasswordChange)
                        Exit Sub

                End Select
        End Select
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowLoginStep(Me.CurrentStep)
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Dim ownerSelection As OwnerSelectionPane
        Dim activeOwner As OwnerEntity
        Dim success As LoginPane.LoginSuccess
        Dim currentLogin As LoginPane

        ' The manager is reset on every Next click, before the step is examined.
        ManagerEntity.ResetManager()

        Select Case Me.CurrentStep
            Case LoginSteps.Authentication
                currentLogin = DirectCast(CurrentPane, LoginPane)
                success = currentLogin.LogIn

                ' Here the result is used as a Boolean, so any nonzero result counts. If such a
                ' user has neither admin nor owner modules, a message is shown and the form stays
                ' on the login pane.
                If success AndAlso _
                  AppUser.AdminModules.Count = 0 AndAlso _
                  AppUser.OwnerModules.Count = 0 Then

                    MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.None, _
                                                 System.Windows.Forms.MessageBoxButtons.OK, _
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                                 System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                                 False, 0, _
                                                 "No Active Roles", _
                                                 "There are no active roles for this user", _
                                                 "Please contact your adminstartor for more help.")
                Else
                    ShowNextLoginStep(success)
                End If

            Case LoginSteps.OwnerSelection
                ownerSelection = DirectCast(Me._CurrentPane, OwnerSelectionPane)
                ' If SelectOwner returns False, the owner pane stays up and nothing loads.
                If ownerSelection.SelectOwner() Then
                    activeOwner = AppUser.CurrentOwner
                    LoadApplication()
                End If

            Case LoginSteps.PasswordChange
                Dim changePassword As ChangePasswordPane
                changePassword = DirectCast(Me._CurrentPane, ChangePasswordPane)
                If changePassword.ChangePassword() Then
                    MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.None,
                                                System.Windows.Forms.MessageBoxButtons.OK, _
                                                System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                                System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                                                False, 0,
                                                "Change Password",
                                                "The password has been changed successfully", _
                                                "Next time you login, you will have to use the new password.")
                    ' A successful change is then treated as a normal login, so the flow continues
                    ' to owner selection or straight into the application.
                    ShowNextLoginStep(LoginPane.LoginSuccess.Success)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Depending on the step, the Previous button acts as Exit, Switch User or Cancel, matching the
    ''' captions set in ShowLoginStep.
    ''' </summary>
    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        Select Case Me.CurrentStep
            Case LoginSteps.Authentication
                WMSmartApplicationContext.CurrentAppContext.ExitApplication(False)

            Case LoginSteps.OwnerSelection
                ' Switch User logs the session out before the login pane returns. Cancelling a
                ' password change goes back without a logout.
                LoginManager.CurrentLogin.LogOut(False)
                ShowLoginStep(LoginSteps.Authentication)

            Case LoginSteps.PasswordChange
                ShowLoginStep(LoginSteps.Authentication)

        End Select

    End Sub

    ''' <summary>
    ''' The entered credentials must log in successfully before the password change pane is shown.
    ''' </summary>
    Private Sub PasswordButton_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PasswordButton.LinkClicked
        Dim currentLogin As LoginPane
        currentLogin = DirectCast(CurrentPane, LoginPane)
        If currentLogin.LogIn() Then
            ShowLoginStep(LoginSteps.PasswordChange)
        Else
            MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Warning, _
                        System.Windows.Forms.MessageBoxButtons.OK, _
                        System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                        System.Windows.Forms.MessageBoxDefaultButton.Button1, _
                        False, 0, "Change Password", "Login to change your password", "You have entered an incorrect username and password combination.", _
                        "Please enter your current username and password and then click on ""Change Password"" again.")
            ' Focus returns to the login pane so the user can correct the credentials and try
            ' again.
            currentLogin.Focus()
        End If
    End Sub

#End Region

End Class
