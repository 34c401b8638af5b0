' Runs a wizard pane that checks for an application update, downloads the installer into the TEMP
' folder and then launches it. The wizard keeps its progress in CurrentUserUpdateStatus. Each OK
' click reads that value to choose the next step: check the server, download the installer, or
' install it. Each step then sets the value that the following click will act on. Both the Cancel
' button and the command-bar Close go through one confirmation, which warns when an update is
' pending and removes the downloaded installer if the user still chooses to close. Tab headers are
' hidden, so tab pages change only through this code.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Xml
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
    Public Class UpdatePane

        ''' <summary>
        ''' Wizard step the pane is on. OkButton_Click dispatches on it, and ServerCheckForUpdates,
        ''' DownloadExecuteFile and InstallNewVersion each set the value for the next click.
        ''' </summary>
        Private Enum UserUpdateStatus As Integer
            None = 0
            NewVersuionAvailable = 1
            NewVersionDowloaded = 2
        End Enum
        ''' <summary>
        ''' Outcome of one server check. ServerCheckForUpdates selects on it to pick the tab, the
        ''' labels and the next wizard step.
        ''' </summary>
        Private Enum ServerUpdateResponse As Integer
            NewVersionAvailable = 1
            VersionUpToDate = 2
            NetworkError = 3
        End Enum

        ''' <summary>
        ''' Caption given to OkButton once a new version is found, so the same button then starts
        ''' the download.
        ''' </summary>
        Private Ok_Button_Text As Object = "OK"
        ''' <summary>
        ''' Reset to None in LoadPaneInternal, so the first OK click after loading always runs the
        ''' server check.
        ''' </summary>
        Private CurrentUserUpdateStatus As UserUpdateStatus

        ''' <summary>
        ''' Cache behind CurrentVersion; it stays empty until the property is first read.
        ''' </summary>
        Private _CurrentVersion As String

        Public Sub New()

            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

#Region " Properties "

        Protected ReadOnly Property CurrentContext() As WMSmartApplicationContext
            Get
                Return WMSmartApplicationContext.CurrentAppContext
            End Get
        End Property

        ''' <summary>
        ''' Reads Application.ProductVersion on first use and caches it. If that value is itself
        ''' empty, the check repeats on every read.
        ''' </summary>
        Protected ReadOnly Property CurrentVersion() As String
            Get
                Dim value = _CurrentVersion
                If Basic.IsEmpty(value) Then
                    value = Application.ProductVersion
                    _CurrentVersion = value
                End If
                Return value
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Resets the wizard to its first step and hides the tab strip, so the user can move
        ''' between pages only through the buttons.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True
            CurrentUserUpdateStatus = UserUpdateStatus.None
            ControlTab.ShowTabs = False
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            Dim t As Type = GetType(MainAppForm)

        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            Title = "Check for Updates - Current Version: " & CurrentVersion

        End Sub

        Protected Overrides Function SaveDataInternal() As Boolean
            Return Nothing
        End Function

        Private Function GenerateServerInformation() As Object
            Dim xmlDoc As New XmlDocument()
            Dim element As XmlElement = xmlDoc.CreateElement("CurrentVersion")
            Dim attribute2 As XmlAttribute = xmlDoc.CreateAttribute("VersionNumber")
            attribute2.Value = CurrentVersion
            element.Attributes.Append(attribute2)
            xmlDoc.AppendChild(element)
            Return xmlDoc

        End Function

        ''' <summary>
        ''' Passes the document's XML text to CreateLicense on the current LicenseManager and
        ''' returns the resulting string. Any exception is swallowed and Nothing is returned
        ''' instead, so callers must handle Nothing.
        ''' </summary>
        Private Function SendXmlDocument(ByVal doc As XmlDocument) As Object
            Dim returnObject As Object = Nothing
            Try
                Dim ipManager As Obtavo.BusinessLogic.LicenseManager = Obtavo.BusinessLogic.LicenseManager.CurrentLicense
                Dim data As String = ipManager.CreateLicense(doc.InnerXml)
                returnObject = data
            Catch ex As Exception
            End Try
            Return returnObject
        End Function

        Private Sub ServerCheckForUpdates()
            CheckUpdatesMessageLabel.Text = "WMSmart is now connecting with the server to check for updates." & _
             Environment.NewLine & Environment.NewLine & _
             "This may take a minute or two."
            ' Repaints the waiting message now, because CheckForUpdate runs on the UI thread and
            ' the form cannot redraw until it returns.
            Refresh()
            ' Defaults to up to date and becomes NewVersionAvailable only when CheckForUpdate
            ' returns True.
            Dim response As ServerUpdateResponse = ServerUpdateResponse.VersionUpToDate
            Dim manager As UpdateManager = UpdateManager.CurrentUpdateManager
            Dim hasUpdate As Boolean = manager.CheckForUpdate()
            If hasUpdate Then
                response = ServerUpdateResponse.NewVersionAvailable
            End If
            ' When a new version exists, the pane moves to the download tab, shows Cancel and
            ' advances the step so the next OK click downloads. When up to date, the step stays
            ' None, so pressing OK again repeats the check.
            Select Case response
                Case ServerUpdateResponse.NewVersionAvailable
                    ControlTab.SelectedTab = DownloadNewVersionTabPage
                    OkButton.ImageIndex = 2
                    OkButton.Text = Ok_Button_Text
                    CancelButton.Visible = True
                    CurrentUserUpdateStatus = UserUpdateStatus.NewVersuionAvailable
                    DownloadLabel.Text = "A new version has been found on the server." & Environment.NewLine & Environment.NewLine & "Your current version is " & Application.ProductVersion & "." & Environment.NewLine & "The newest available version is " & manager.AvailableVersion & "." & Environment.NewLine & Environment.NewLine & "Please press Next to download the update."
                Case ServerUpdateResponse.VersionUpToDate
                    CheckUpdatesMessageLabel.Text = "You are running the latest version of WMSmart." & Environment.NewLine & Environment.NewLine & "Please press Finish to close the wizard."
                    CurrentUserUpdateStatus = UserUpdateStatus.None
                Case ServerUpdateResponse.NetworkError
                    CheckUpdatesMessageLabel.Text = "An error occurred while trying to connect with the server." & Environment.NewLine & Environment.NewLine & "This error may occur if you are not connected to the internet or if the server is too busy at the moment." & Environment.NewLine & Environment.NewLine & "Please check your connection and try again in a few minutes." & Environment.NewLine & Environment.NewLine & "If this error persists, please contact support@company.example."
                    CurrentUserUpdateStatus = UserUpdateStatus.None
            End Select
        End Sub

        ''' <summary>
        ''' Second wizard step. On success it shows the install tab and sets the step to
        ''' NewVersionDowloaded. On failure it shows the exception message and leaves the step at
        ''' NewVersuionAvailable, so the next OK click retries the download. The WebClient is
        ''' disposed in the Finally block on both paths.
        ''' </summary>
        Private Sub DownloadExecuteFile()
            Dim wb As New WebClient()
            DownloadLabel.Text = "WMSmart is now downloading the update." & Environment.NewLine & Environment.NewLine & "Please while for the download to complete. This may take a few minutes."
            Refresh()
            ' Removes any installer left from an earlier run before the new one is written.
            If File.Exists((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe")) Then
                File.Delete((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe"))
            End If
            Try
                wb.DownloadFile(UpdateManager.DownloadUrl, (Environment.GetEnvironmentVariable("TEMP") & "/Setup.exe"))
                ControlTab.SelectedTab = InstalNewVersionTabPage
                CurrentUserUpdateStatus = UserUpdateStatus.NewVersionDowloaded
            Catch e As Exception
                DownloadLabel.Text = "An error occurred while downloading the update." & Environment.NewLine & Environment.NewLine & "The error returned was:" & Environment.NewLine & e.Message & Environment.NewLine & Environment.NewLine & "Please try again or contact support@company.example if the problem persists."
                CurrentUserUpdateStatus = UserUpdateStatus.NewVersuionAvailable
            Finally
                wb.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Third wizard step. It starts the downloaded installer and then asks the application
        ''' context to exit, and the pane disposes itself only when ExitApplication returns True. A
        ''' Win32Exception from the launch shows the message with its error code and native error
        ''' code and keeps the downloaded step, so OK can retry.
        ''' </summary>
        Private Sub InstallNewVersion()
            InstallLabel.Text = "WMSmart is now installing the update. Please wait a moment while the setup wizard is opened."
            Try
                Dim parentTaskForm As TaskForm = CType(Me.Parent, TaskForm)
                ' Sending the parent form and the pane to the back lets the setup wizard appear in
                ' front of them.
                parentTaskForm.SendToBack()
                Me.SendToBack()
                Process.Start((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe"))
                If CurrentContext.ExitApplication(True) Then
                    Dispose()
                End If
            Catch ex As Win32Exception
                InstallLabel.Text = "An error occurred while trying to open the setup wizard." & Environment.NewLine & Environment.NewLine & "The error returned was:" & Environment.NewLine & ex.Message & " (" & Basic.AsString(ex.ErrorCode) & ", " & Basic.AsString(ex.NativeErrorCode) & ")" & Environment.NewLine & Environment.NewLine & "Please try again or contact support@company.example if the problem persists."
                CurrentUserUpdateStatus = UserUpdateStatus.NewVersionDowloaded
                ' Brings the windows sent back earlier to the front again so the error text is
                ' visible.
                Dim parentTaskForm As TaskForm = CType(Me.Parent, TaskForm)
                parentTaskForm.BringToFront()
                Me.BringToFront()
            End Try

        End Sub

        ''' <summary>
        ''' Returns whether the pane may close. In step None it returns True without asking. With an
        ''' update available or already downloaded, the user is asked Yes/No. Only one of the two
        ''' checks can match, because the step does not change between them.
        ''' </summary>
        Private Function CheckStatusBeforeClose() As Boolean
            Dim closeWindow As Boolean = True
            Dim result As DialogResult = DialogResult.No
            If CurrentUserUpdateStatus = UserUpdateStatus.NewVersionDowloaded Then
                result = Windows.MessageForm.ShowMessage(ParentForm, _
                    TaskBroadcaster.MessageType.Warning, _
                    MessageBoxButtons.YesNo, _
                    MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button2, _
                    False, _
                    0, _
                    "Close Window", _
                    "Are you sure you want to perform this action?", _
                    "A new version was dowloaded and could be installed.")
                ' Pressing No gives False, so the installer is kept and the pane stays open;
                ' pressing Yes closes the pane and deletes the file.
                closeWindow = (result = DialogResult.Yes)
                If closeWindow AndAlso File.Exists((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe")) Then
                    File.Delete((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe"))
                End If

            End If
            If CurrentUserUpdateStatus = UserUpdateStatus.NewVersuionAvailable Then
                result = Windows.MessageForm.ShowMessage(ParentForm, _
                    TaskBroadcaster.MessageType.Warning, _
                    MessageBoxButtons.YesNo, _
                    MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button2, _
                    False, _
                    0, _
                    "Close Window", _
                    "Are you sure you want to perform this action?", _
                    "A new version is ready for download.")
                closeWindow = (result = DialogResult.Yes)
                If closeWindow AndAlso File.Exists((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe")) Then
                    File.Delete((Environment.GetEnvironmentVariable("TEMP") & "\Setup.exe"))
                End If

            End If
            Return closeWindow
        End Function

        ''' <summary>
        ''' Closes the hosting TaskForm only after the confirmation agrees, setting its modal result
        ''' to Cancel before calling Close.
        ''' </summary>
        Private Sub CloseCurrentPane()

            If CheckStatusBeforeClose() Then
                Dim parentTaskForm As TaskForm = CType(Me.ParentForm, TaskForm)
                parentTaskForm.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                parentTaskForm.Close()
            End If

        End Sub

        ''' <summary>
        ''' Only the Close command is handled, and it uses the same confirmation as the Cancel
        ''' button; other command keys are ignored.
        ''' </summary>
        Private Sub ComboItemCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ComboItemCommandBar.CommandClick

            Select Case e.Command.Key
                Case COMMAND_Close
                    CloseCurrentPane()
            End Select

        End Sub

        ''' <summary>
        ''' Repeated OK clicks walk the wizard from None to available to downloaded, because each
        ''' step method sets the next state itself.
        ''' </summary>
        Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

            Select Case CurrentUserUpdateStatus
                Case UserUpdateStatus.None
                    ServerCheckForUpdates()
                Case UserUpdateStatus.NewVersuionAvailable
                    DownloadExecuteFile()
                Case UserUpdateStatus.NewVersionDowloaded
                    InstallNewVersion()
            End Select

        End Sub

        Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
            CloseCurrentPane()

        End Sub

        ''' <summary>
        ''' Calls ClosePane directly, bypassing CheckStatusBeforeClose, so no prompt is shown even
        ''' when an update is pending.
        ''' </summary>
        Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.ClosePane()
        End Sub

    End Class

End Namespace
