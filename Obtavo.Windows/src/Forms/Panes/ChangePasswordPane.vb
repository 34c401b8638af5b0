Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
Public Class ChangePasswordPane
    Inherits GenericPane

#Region " Protected Methods "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        'This item is not initialized asynchronously
        Me.IsAsyncMethod = False

        Me.NewPasswordEditBox.Select()

        If Not Basic.IsEmpty(AppUser) Then
            If AppUser.HasPassword Then
            End If
        End If
    End Sub


    ''' <summary>
    ''' Updates the password of the current system user
    ''' </summary>
    ''' <returns>Returns TRUE if the password is updated, returns FALSE otherwise</returns>
    ''' <remarks></remarks>
    Function ChangePassword() As Boolean
        Dim isPaneValid As Boolean = False
        Dim errMsg As String = String.Empty


        Try
            Me.MainErrorBox.Caption = "Changing the password. Please wait..."

            'Disable the form to prevent changing
            Me.Enabled = False
            'Change the cursor to the wait cursor
            Cursor.Current = Cursors.WaitCursor

            'Validate the Change Password pane
            isPaneValid = Me.ValidatePane(Me.MainErrorTextBoxValidator)

            'if the values entered are valid then check the password
            If isPaneValid Then
                'Validate whether the two passwords entered are both same
                isPaneValid = (Me.NewPasswordEditBox.Text = ConfirmPasswordEditBox.Text)

                If isPaneValid Then
                    'Update the password of the current user
                    isPaneValid = (Me.AppUser.UpdatePassword(Me.NewPasswordEditBox.Text))

                    If Not isPaneValid Then
                        errMsg = "Unable to change the password. Please try again."
                    End If
                Else
                    errMsg = "The passwords do not match. Please try again."
                End If
            End If
        Finally
            'Enable the Form
            Cursor.Current = Cursors.Default
            ' The pane is re-enabled before focusing the new-password box, because a disabled
            ' control cannot take focus.
            Me.Enabled = True

            ' This also runs when an exception escapes; the form is restored and the exception
            ' still propagates. If the pane validator fails, errMsg is still empty.
            If Not isPaneValid Then
                Me.MainErrorBox.Caption = errMsg

                Me.NewPasswordEditBox.SelectAll()
                Me.NewPasswordEditBox.Focus()

            End If

        End Try
        ' True only when the validator passes, both entries match and UpdatePassword returns True.
        Return isPaneValid

    End Function

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)


    End Sub

    ''' <summary>
    ''' Nothing is saved here; ChangePassword writes the password through AppUser.UpdatePassword.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        Return True
    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "CHANGE_PASSWORD"
    End Function

#End Region
#Region " Private Methods "

    ''' <summary>
    ''' Loads synchronously on Load; LoadPaneInternal sets IsAsyncMethod to False.
    ''' </summary>
    Private Sub ChangePasswordPane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The pane should not be loaded asynchronously
        Me.LoadPane()

    End Sub


#End Region

#Region "Private Sub EditBox_TextChanged()"

    Private Sub EditBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPasswordEditBox.TextChanged, ConfirmPasswordEditBox.TextChanged, _
        NewPasswordEditBox.Click, ConfirmPasswordEditBox.Click

        ' Any edit or click in either box replaces the previous error caption with this prompt.
        MainErrorBox.Caption = "Press enter to update the password..."
    End Sub

#End Region

End Class
End Namespace
