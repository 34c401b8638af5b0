' Fills an About pane with the application version, access mode, licensed editions and customer
' details, and lets the user dismiss it. LoadPaneInternal does all the work at once: it reads the
' version from the main form's assembly, reads the license data, and writes fixed placeholders
' into any label whose value is empty. Command bar clicks and clicks on the splash image each set
' a modal result on the parent TaskForm before closing it. GetTaskIdentifier builds the pane's
' task key from an IdentityEntity passed as the first load argument.
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Namespace Forms.Panes

''' <summary>
''' Represents the task that identifies the application, indicates its version number, authorship, and licensing information and displays the splash screen.
''' </summary>
Public Class HelpAbout
    Inherits GenericPane

#Region " EVENTS "

#End Region

#Region " METHODS "

    Private Sub LoadIdentityData()
    End Sub

#End Region
   
#Region " IMPLEMENTATION OF GENERICPANE "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' Indicate that the LoadPaneInternal doesn't use any lengthy code, therefore asynchronous invokation is not necessary
        Me.IsAsyncMethod = False

        Dim frmMainAppForm As Type = GetType(Obtavo.Windows.MainAppForm)
        'Get the version number from the application through reflection
        Dim strCurrentVersion As String = frmMainAppForm.Assembly.GetName().Version.ToString()
        strCurrentVersion = strCurrentVersion + " " + Obtavo.BusinessLogic.LoginManager.CurrentLogin.CurrentAccessMode

        Dim strAvailableEditions As String = String.Empty
        Dim strCustomerInfo As String = String.Empty
        Dim strCompanyName As String = String.Empty
        Dim objLicense As LicenseManager = LicenseManager.CurrentLicense

        ' Customer and edition data are read only when a current license exists; otherwise every
        ' string stays empty and the labels below fall back to their placeholders.
        If Not IsNull(objLicense) Then
            Dim arlEditions As ArrayList = GenericLicenseManager.Editions
            strCustomerInfo = GenericLicenseManager.CustomerFirstName + " " + GenericLicenseManager.CustomerLastName
            strCompanyName = GenericLicenseManager.CustomerCompanyName
            Dim strItem As String = String.Empty
            If Not IsNull(arlEditions) Then
                'Stack the strings so that they don't get truncated
                Dim intCounter As Integer
                ' An empty list goes to the Else branch, where both loops do nothing, so the
                ' edition label shows "<Unlicensed>".
                If arlEditions.Count = 1 Then
                    strItem = arlEditions(0).ToString()
                    strAvailableEditions = strItem
                Else
                    ' A comma with no space is added to every item except the last, so ["Pro",
                    ' "Team"] becomes "Pro,Team".
                    For intCounter = 0 To arlEditions.Count - 2
                        arlEditions(intCounter) = arlEditions(intCounter) + ","
                    Next
                    Dim objItem As Object
                    For Each objItem In arlEditions
                        ' Only items whose IndexOf result is under 5 are appended, which limits
                        ' the text to about the first five editions.
                        If arlEditions.IndexOf(objItem) < 5 Then
                            strItem = CStr(objItem)
                            strAvailableEditions += strItem
                        End If
                    Next
                End If
            End If
        End If

        If strAvailableEditions <> String.Empty Then
            Me.EditionLabel.Text = strAvailableEditions
        Else
            Me.EditionLabel.Text = "<Unlicensed>"
        End If

        If strCustomerInfo <> String.Empty Then
            Me.CustomerInfoLabel.Text = strCustomerInfo
        Else
            Me.CustomerInfoLabel.Text = "<Unregistred>"
        End If

        If strCompanyName <> String.Empty Then
            Me.CompanyNameLabel.Text = strCompanyName
        Else
            Me.CompanyNameLabel.Text = ""
        End If

        If strCurrentVersion <> String.Empty Then
            Me.VersionLabel.Text = strCurrentVersion
        Else
            Me.VersionLabel.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Left empty because LoadPaneInternal sets every label itself.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
    End Sub

    ''' <summary>
    ''' loadArgs must hold at least one element, and its first element must be an IdentityEntity; an
    ''' UpdateId of 7 gives "IDENTITY_7".
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim objIdentity As IdentityEntity = CType(loadArgs(0), IdentityEntity)
        Return "IDENTITY_" + objIdentity.UpdateId.ToString()
    End Function

  
    Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs)
        ' Both cases expect ParentForm to be a TaskForm. Save ends with OK and Close ends with
        ' Cancel, and the result is set before Close runs.
        Select Case e.Command.Key
            Case COMMAND_Save
                Dim ownerTaskForm As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
                ownerTaskForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
                ownerTaskForm.Close()

            Case COMMAND_Close
                Dim ownerTaskForm As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
                ownerTaskForm.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                ownerTaskForm.Close()

        End Select
    End Sub

    Private Sub UiComboBoxState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UiComboBoxCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ObtavoLink_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'On the Link click, go to the vendor website

        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub


    Private Sub SplashImageBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplashImageBox.MouseClick

        ' A left click first makes a partly transparent form fully opaque; a later left click on
        ' the opaque form closes it with OK.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim ownerTaskForm As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
            If ownerTaskForm.Opacity < 1 Then
                ownerTaskForm.Opacity = 1
            Else
                ownerTaskForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
                ownerTaskForm.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click always closes with OK, whatever the opacity is.
    ''' </summary>
    Private Sub SplashImageBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplashImageBox.DoubleClick
        Dim ownerTaskForm As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
        ownerTaskForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
        ownerTaskForm.Close()
    End Sub
    
#End Region
End Class

End Namespace
