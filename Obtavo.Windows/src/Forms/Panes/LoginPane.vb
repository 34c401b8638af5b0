' Provides a login pane that prefills the username, checks the entered credentials and tells its
' caller whether login succeeded and whether the user still needs a password. On load the pane
' calls LoadPane, and its BindDataInternal override fills the username box from the current user's
' name or from the last username LoginManager holds, then picks which box gets first focus. The
' caller invokes LogIn, which validates the fields, passes them to LoginManager.CurrentLogin and
' maps the outcome to a LoginSuccess value. Typing in either box replaces the caption that LogIn
' leaves after a failure.
Option Strict On
Option Explicit On 

Imports Obtavo.Common.Basic
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Class LoginPane : Inherits GenericPane

    '=========================================================================
    '= Public methods
    '=========================================================================

    Public Enum LoginSuccess
        Failure
        Success
        SuccessNoPassword
    End Enum

    ''' <summary>
    ''' Returns Failure unless the credential check passes. The pane is disabled and shows a wait
    ''' cursor while this runs, and the Finally block re-enables it on every path.
    ''' </summary>
    Public Function LogIn() As LoginSuccess

        Dim success As LoginSuccess = LoginSuccess.Failure
        Dim valid As Boolean = False

        Try
            Me.MainErrorBox.Caption = "Logging in. Please wait..."
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            valid = ValidatePane(Me.MainErrorTextBoxValidator)

            If Not valid Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, False, 0, _
                                        "Login Failed", "Missing username or password", _
                                        "Please enter a username and password to login.")
                ' Exit Try still runs the Finally block, and because valid is False there, the
                ' password is cleared and focus is reset.
                Exit Try
            End If

            Dim currentLogin As LoginManager = LoginManager.CurrentLogin
            ' valid is overwritten here, so the Finally cleanup reflects the credential check
            ' rather than the field validation.
            valid = currentLogin.LogIn(Me.UsernameEditBox.Text, Me.PasswordEditBox.Text, False)

            If Not valid Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, False, 0, _
                                        "Login Failed", "Invalid username or password", _
                                        "The username and password combination was not found.", _
                                        "Please check your login credentials.")
            ElseIf Not AppUser.HasPassword Then
                ' This is Information rather than a warning because login itself succeeded; only
                ' the returned value tells the caller a password must be set.
                MessageForm.ShowMessage(Me, TaskBroadcaster.MessageType.Information, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, False, 0, _
                                        "Login", "Please enter a new password", _
                                        "This user does not yet have a password.", _
                                        "Every user must have a password.", _
                                        "Please enter a new password on the following form.")
                success = LoginSuccess.SuccessNoPassword
            Else
                success = LoginSuccess.Success
            End If

        Catch ex As Exception

            ' An exception leaves success at Failure. The cleanup below runs only if valid was
            ' still False when the exception was thrown, for example during validation or inside
            ' the credential check.
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, False, 0, _
                                    "Login Failed", "Some errors occurred while logging in:", _
                                    ex.Message, ex.Source, ex.StackTrace)

        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True

            'If a login has failed, then the Password is wiped out and the focus is set to the Password TextBox.
            'However, if the Username is empty, then the focus is set to the Username TextBox.
            If Not valid Then
                Me.PasswordEditBox.Text = String.Empty

                Me.MainErrorBox.Caption = "Login failed. Please try again."

                Dim focusTextBox As Janus.Windows.GridEX.EditControls.EditBox = Me.PasswordEditBox
                If IsEmpty(Me.UsernameEditBox.Text) Then
                    focusTextBox = Me.UsernameEditBox
                End If

                focusTextBox.SelectAll()
                focusTextBox.Focus()
            End If
        End Try

        Return success

    End Function

    '=========================================================================
    '= Protected methods
    '=========================================================================

    Protected Overrides Sub RetrieveDataInternal(ByVal args As Object())

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        ' Uses the logged-in user's name when AppUser exists; otherwise it uses the username
        ' remembered by LoginManager.
        Dim lastUsername As String
        If Not IsNull(Me.AppUser) Then
            lastUsername = Me.AppUser.Name
        Else
            lastUsername = LoginManager.CurrentLogin.LastUserUsername
        End If

        Me.UsernameEditBox.Text = AsString(lastUsername)

        Dim preferredControl As Janus.Windows.GridEX.EditControls.EditBox
        preferredControl = Nothing

        ' An empty username puts first focus on the username box; otherwise the user only has to
        ' type the password.
        If IsEmpty(Me.UsernameEditBox.Text) Then
            preferredControl = Me.UsernameEditBox
        Else
            preferredControl = Me.PasswordEditBox
        End If

        If Not IsNull(preferredControl) Then
            Me.FirstFocusControl = preferredControl
        End If

    End Sub

    ''' <summary>
    ''' There is nothing to persist from this pane, so saving always reports success.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean

        Return True

    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs As Object()) As String

        ' This is a fixed identifier; the load arguments are ignored.
        Return "LOGIN"

    End Function

    Private Sub LoginPane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.LoadPane()

    End Sub

    ''' <summary>
    ''' Any edit replaces the failure caption set by LogIn with the welcome text and makes the
    ''' password box and its label visible.
    ''' </summary>
    Private Sub EditBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsernameEditBox.TextChanged, PasswordEditBox.TextChanged

        Me.MainErrorBox.Caption = "Welcome! Please login..."
        Me.PasswordEditBox.Visible = True
        Me.PasswordLabel.Visible = True

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
End Namespace
