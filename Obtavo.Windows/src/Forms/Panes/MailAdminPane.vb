' Edits the outgoing mail settings (server, user name, password, from address and port) kept in a
' registry section, and sends a test message with them. Loading reads the stored values into the
' edit boxes, decrypting the password; saving reads the boxes back, encrypts the password and
' writes every value to the section. The test send saves first and then builds its message from
' the fields that the save left behind. A shared flag records a successful save-and-close, and
' three handlers together copy the user name into an empty from-address box while the user types.
Imports System.ComponentModel
Imports Obtavo.Common
Imports Obtavo.Business
Imports Obtavo.Business.ManagementFunctions
Imports Obtavo.Windows.Forms.CommandMessageBox
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
    Public Class MailAdminPane

#Region "Private Fields"

        ''' <summary>
        ''' Shared by all instances; it is set only after a successful save-and-close and is never
        ''' reset here, so once true it stays true for later panes.
        ''' </summary>
        Private Shared _SuccessDefinition As Boolean = False
        Private _SmtpServer As String = String.Empty
        ''' <summary>
        ''' Holds plain text after loading but ciphertext after SaveDataInternal, which is why
        ''' SendMessage decrypts it again.
        ''' </summary>
        Private _SmtpPassword As String = String.Empty
        Private _SmtpUserName As String = String.Empty
        Private _SmtpFromAddress As String = String.Empty
        Private _SmtpOutPort As String = String.Empty
        Private _Config As RegistrySettingsManager
        ''' <summary>
        ''' Turned on when the from-address box becomes empty and off when the user name box loses
        ''' focus; while on, each key release in the user name box overwrites the from address.
        ''' </summary>
        Private _FillUserEmail As Boolean = False
        Private _SendToAddress As String = String.Empty
        Private _Encryptor As EncryptionManager = New SimpleEncryptionManager
#End Region

#Region "Constants"

        Private Const SMTP_Host As String = "SmtpServer"
        Private Const SMTP_Password As String = "SmtpPassword"
        Private Const SMTP_Username As String = "SmtpUserName"
        Private Const SMTP_FromAddress As String = "SmtpFromAddress"

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#End Region

#Region "Properties"

        Public Shared ReadOnly Property SuccessDefinition() As Object
            Get
                Return _SuccessDefinition
            End Get
        End Property

#End Region

#Region "Private Methods"

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            _Config = RegConfig

            _SmtpServer = _Config.Settings(SMTP_Host)
            _SmtpPassword = _Config.Settings(SMTP_Password)
            ' An empty stored password is kept as it is rather than passed to Decrypt.
            If Not IsEmpty(_SmtpPassword) Then
                _SmtpPassword = _Encryptor.Decrypt(_SmtpPassword)
            End If
            _SmtpUserName = _Config.Settings(SMTP_Username)
            _SmtpFromAddress = _Config.Settings(SMTP_FromAddress)
            ' The port key has no constant, so the literal used when saving must stay identical.
            _SmtpOutPort = _Config.Settings("SmtpOutPort")

            OutgoingMailServerEditBox.Text = _SmtpServer
            UserNameEditBox.Text = _SmtpUserName
            PasswordEditBox.Text = _SmtpPassword
            UserEmailAddressEditBox.Text = _SmtpFromAddress
            PortEditBox.Text = _SmtpOutPort
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            ValidatePane(MainErrorTextBoxValidator)
        End Sub

        Protected Overrides Function SaveDataInternal() As Boolean

            _SmtpServer = OutgoingMailServerEditBox.Text
            _SmtpUserName = UserNameEditBox.Text
            _SmtpPassword = PasswordEditBox.Text
            ' Encryption runs even when the box is empty, unlike the guarded decryption on load.
            _SmtpPassword = _Encryptor.Encrypt(_SmtpPassword)
            _SmtpFromAddress = UserEmailAddressEditBox.Text
            ' The recipient is read only here, so a test send uses the address present at the last
            ' save.
            _SendToAddress = SendToEditBox.Text
            _SmtpOutPort = PortEditBox.Text

            Dim Config As RegistrySettingsManager
            Dim path As String = RegistrySettingsManager.GetRegistryPath( _
                RegistrySettingsManager.RegistrySectionCode.WMBasics, AppConfig.Settings("RegPath"))
            ' Writes go through a new manager opened on the WMBasics section path, not through the
            ' one used when loading.
            Config = New RegistrySettingsManager(path, True, True)
            Config.Settings(SMTP_Host) = AsString(_SmtpServer)
            Config.Settings(SMTP_Password) = AsString(_SmtpPassword)
            Config.Settings(SMTP_Username) = AsString(_SmtpUserName)
            Config.Settings(SMTP_FromAddress) = AsString(_SmtpFromAddress)
            Config.Settings("SmtpOutPort") = AsString(_SmtpOutPort)

            ' Returns True on every path; failures in the writes above surface as exceptions, not
            ' as False.
            Return True

        End Function

        Private Sub SendMessage(ByVal body As String, ByVal subject As String)
            ' With no recipient, nothing is sent and no status is shown.
            If Not IsEmpty(_SendToAddress) Then
                Dim MailManager As New MailManager()
                Dim from As String
                from = _SmtpFromAddress
                With MailManager
                    .SmtpHost = _SmtpServer
                    .AuthUsername = _SmtpUserName
                    .AuthPassword = _Encryptor.Decrypt(_SmtpPassword)
                    ' The port is applied only when text was entered; otherwise the manager's own
                    ' port value is kept.
                    If Not IsEmpty(_SmtpOutPort) Then .SmtpPort = _SmtpOutPort
                    .From = MailManager.CreateMailAddress(from)
                    .To.Add(MailManager.CreateMailAddress(_SendToAddress))
                    .Subject = subject
                    .Body = body
                End With

                'Send Mail
                AddHandler MailManager.MailDeliveryStatusChecked, AddressOf MailStatus
                MailManager.Send()
            End If
        End Sub

        Private Sub MailStatus(ByVal sender As Object, ByVal e As MailEventArgs)
            MailStatusLabel.Visible = True

            MailStatusLabel.Text = e.MailMessage
            ' Success gives a 25-high label without scrollbars; an error gives a 75-high label
            ' with a vertical scrollbar and the error text after a blank line.
            If e.ErrorRecievedMessage = String.Empty Then
                MailStatusLabel.Height = 25
                MailStatusLabel.ScrollBars = ScrollBars.None
            Else
                MailStatusLabel.Height = 75
                MailStatusLabel.ScrollBars = ScrollBars.Vertical
                MailStatusLabel.Text = MailStatusLabel.Text + Environment.NewLine + Environment.NewLine + e.ErrorRecievedMessage
            End If
        End Sub

        Private Sub MailAdminCommandBar_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles MailAdminCommandBar.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_Save_and_Close
                    ' The flag is set and the pane closed only when SaveData returns True.
                    If SaveData() Then
                        _SuccessDefinition = True
                        ClosePane()
                    End If
            End Select
        End Sub

        Private Sub UserNameEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UserNameEditBox.KeyUp
            If _FillUserEmail Then
                UserEmailAddressEditBox.Text = UserNameEditBox.Text
            End If
        End Sub

        ''' <summary>
        ''' This only turns copying on; typing a non-empty address does not turn it off, which is
        ''' left to the user name box losing focus.
        ''' </summary>
        Private Sub UserEmailAddressEditBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserEmailAddressEditBox.TextChanged
            If IsEmpty(UserEmailAddressEditBox.Text) Then
                _FillUserEmail = True
            End If

        End Sub

        Private Sub SendButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendButton.Click
            ' Saving first makes the fields read by SendMessage match the boxes, including the
            ' recipient.
            If SaveData() Then
                SendMessage("Sending Test", "Test")
            End If
        End Sub

        Private Sub UserNameEditBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserNameEditBox.LostFocus
            _FillUserEmail = False
        End Sub

#End Region

    End Class
End Namespace
