' Collects the parts of an email message in properties and sends it over SMTP, either
' synchronously or asynchronously. Send copies the addresses, recipients, subject and body into
' the one MailMessage held by the object. It then builds a new SmtpClient with host, port and
' credentials and either sends and disposes it, or starts SendAsync with this manager as user
' state. In the asynchronous case SendCompletedCallback receives the result, disposes the client,
' records the final state and raises MailDeliveryStatusChecked. Until that happens, the Sending
' state blocks another Send on the same object.
Imports System.Net.Mail


''' <summary>
''' Class to manage sending email messages.
''' </summary>
Public Class MailManager : Inherits GenericManager
    ''' <summary>
    ''' Standard SMTP port, used until SmtpPort is set.
    ''' </summary>
    Private Const SMTP_DefaultPort As Integer = 25
    ''' <summary>
    ''' In milliseconds, the unit SmtpClient.Timeout uses; Send applies it only to synchronous
    ''' sends.
    ''' </summary>
    Private Const SMTP_DefaultTimeout As Integer = 100000


#Region "States"

    ''' <summary>
    ''' One message instance serves every Send on this object, so attachments added through
    ''' Attachments stay on it for later sends.
    ''' </summary>
    Private _Message As MailMessage = New MailMessage()
    Private ReadOnly Property Message() As MailMessage
        Get
            Return _Message
        End Get
    End Property

    Private _Subject As String = String.Empty
    Public Property Subject() As String
        Get
            ' Reads and writes both pass through Basic.AsString with String.Empty as the fallback;
            ' Body and SmtpHost follow the same pattern.
            Return Basic.AsString(_Subject, String.Empty)
        End Get
        Set(ByVal value As String)
            _Subject = Basic.AsString(value, String.Empty)
        End Set
    End Property

    Private _Body As String = String.Empty
    Public Property Body() As String
        Get
            Return Basic.AsString(_Body, String.Empty)
        End Get
        Set(ByVal value As String)
            _Body = Basic.AsString(value, String.Empty)
        End Set
    End Property

    Private _IsBodyHtml As Boolean = False
    Public Property IsBodyHtml() As Boolean
        Get
            Return _IsBodyHtml
        End Get
        Set(ByVal value As Boolean)
            _IsBodyHtml = value
        End Set
    End Property


    Private _SmtpHost As String = String.Empty
    Public Property SmtpHost() As String
        Get
            Return Basic.AsString(_SmtpHost, String.Empty)
        End Get
        Set(ByVal value As String)
            _SmtpHost = Basic.AsString(value, String.Empty)
        End Set
    End Property

    Private _SmtpPort As Integer = SMTP_DefaultPort
    Public Property SmtpPort() As Integer
        Get
            Return _SmtpPort
        End Get
        Set(ByVal value As Integer)
            _SmtpPort = value
        End Set
    End Property


    Private _AuthType As String = String.Empty
    Public Property AuthType() As String
        Get
            Return _AuthType
        End Get
        Set(ByVal value As String)
            _AuthType = value
        End Set
    End Property

    Private _AuthUsername As String = String.Empty
    Public Property AuthUsername() As String
        Get
            Return _AuthUsername
        End Get
        Set(ByVal value As String)
            _AuthUsername = value
        End Set
    End Property

    Private _AuthPassword As String = String.Empty
    Public Property AuthPassword() As String
        Get
            Return _AuthPassword
        End Get
        Set(ByVal value As String)
            _AuthPassword = value
        End Set
    End Property

    Private _AuthDomain As String = String.Empty
    Public Property AuthDomain() As String
        Get
            Return _AuthDomain
        End Get
        Set(ByVal value As String)
            _AuthDomain = value
        End Set
    End Property

    Private _IsAsynchronous As Boolean = True
    Public Property IsAsynchronous() As Boolean
        Get
            Return _IsAsynchronous
        End Get
        Set(ByVal value As Boolean)
            _IsAsynchronous = value
        End Set
    End Property

    Private _From As MailAddress = Nothing
    Public Property From() As MailAddress
        Get
            Return _From
        End Get
        Set(ByVal value As MailAddress)
            _From = value
        End Set
    End Property

    Private _Sender As MailAddress = Nothing
    Public Property Sender() As MailAddress
        Get
            Return _Sender
        End Get
        Set(ByVal value As MailAddress)
            _Sender = value
        End Set
    End Property

    Private _ReplyTo As MailAddress = Nothing
    Public Property ReplyTo() As MailAddress
        Get
            Return _ReplyTo
        End Get
        Set(ByVal value As MailAddress)
            _ReplyTo = value
        End Set
    End Property


    ''' <summary>
    ''' Kept apart from the message's own collections. Send clears those and refills them from
    ''' these, so repeated sends do not pile up duplicate recipients.
    ''' </summary>
    Private _To As MailAddressCollection = New MailAddressCollection
    Public ReadOnly Property [To]() As MailAddressCollection
        Get
            Return _To
        End Get
    End Property

    Private _CC As MailAddressCollection = New MailAddressCollection
    Public ReadOnly Property CC() As MailAddressCollection
        Get
            Return _CC
        End Get
    End Property

    Private _Bcc As MailAddressCollection = New MailAddressCollection
    Public ReadOnly Property Bcc() As MailAddressCollection
        Get
            Return _Bcc
        End Get
    End Property

    ''' <summary>
    ''' None until the first Send. Sending lasts only from the start of an asynchronous send until
    ''' its callback or an immediate SmtpException.
    ''' </summary>
    Private _SendState As MessageSendState = MessageSendState.None
    Public ReadOnly Property SendState() As MessageSendState
        Get
            Return _SendState
        End Get
    End Property

    Private _MailClient As SmtpClient = Nothing
    Private Property MailClient() As SmtpClient
        Get
            Return _MailClient
        End Get
        Set(ByVal value As SmtpClient)
            _MailClient = value
        End Set
    End Property

    Private _Timeout As Integer = SMTP_DefaultTimeout
    Public Property Timeout() As Integer
        Get
            Return _Timeout
        End Get
        Set(ByVal value As Integer)
            _Timeout = value
        End Set
    End Property

    Private _Attachments As AttachmentCollection
    ''' <summary>
    '''   Gets the collection of attachments that are used to send
    '''   an email message.
    ''' </summary>
    '''
    ''' <returns>
    '''   An <c>AttachmentCollection</c> containing zero or more <see cref="Attachment" />
    '''   objects that contain data related to corresponding attachments.
    ''' </returns>
    Public ReadOnly Property Attachments() As AttachmentCollection
        Get
            ' Returns the message's own collection rather than a separate list, so additions go
            ' straight onto the message that Send delivers.
            Return Message.Attachments
        End Get
    End Property

#End Region

#Region "Methods"

    Public Sub [Send]()
        ' Prevents the shared message and state from being reused while an asynchronous send is
        ' still in flight.
        If SendState = MessageSendState.Sending Then _
            Throw New Exception("A message is currently being sent. Wait until the message finishes before sending again or use another MailManager object.")

        With Message
            ' Only non-Nothing addresses are copied, so setting From back to Nothing later leaves
            ' the message with the earlier From.
            If Not Basic.IsNull(From) Then .From = From
            If Not Basic.IsNull(Sender) Then .Sender = Sender
            If Not Basic.IsNull(ReplyTo) Then .ReplyTo = ReplyTo

            ' Clearing first lets Send run again on the same message without duplicating
            ' recipients.
            .To.Clear()
            For Each Recipient As MailAddress In Me.[To]
                .To.Add(Recipient)
            Next

            .CC.Clear()
            For Each Recipient As MailAddress In Me.CC
                .CC.Add(Recipient)
            Next

            .Bcc.Clear()
            For Each Recipient As MailAddress In Me.Bcc
                .Bcc.Add(Recipient)
            Next

            .Subject = Me.Subject
            ' UTF-8 encodings let non-ASCII subjects and bodies go through.
            .SubjectEncoding = System.Text.Encoding.UTF8

            .IsBodyHtml = Me.IsBodyHtml
            .Body = Me.Body
            .BodyEncoding = System.Text.Encoding.UTF8
        End With

        ' A fresh client per send, also stored in MailClient. It is disposed after a synchronous
        ' send, in the callback, or in the SmtpException branch.
        Dim Client As SmtpClient = New SmtpClient()
        Me.MailClient = Client
        If Not Obtavo.Common.Basic.IsEmpty(SmtpHost) Then Client.Host = SmtpHost
        ' Host and port are overridden only when set; otherwise the SmtpClient keeps its own
        ' defaults.
        If Not Obtavo.Common.Basic.IsEmpty(SmtpPort) Then Client.Port = SmtpPort

        Dim Credential As System.Net.NetworkCredential = New System.Net.NetworkCredential()
        Dim AuthUsername As String = Me.AuthUsername
        Dim AuthPassword As String = Me.AuthPassword
        Dim AuthDomain As String = Me.AuthDomain
        If Not Obtavo.Common.Basic.IsEmpty(AuthUsername) Then Credential.UserName = AuthUsername
        If Not Obtavo.Common.Basic.IsEmpty(AuthPassword) Then Credential.Password = AuthPassword
        If Not Obtavo.Common.Basic.IsEmpty(AuthDomain) Then Credential.Domain = AuthDomain

        ' Default credentials are used only when username, password and domain are all empty. If
        ' any one of them is set, the NetworkCredential is sent, with the unset fields left at
        ' their defaults.
        Dim UseDefaultCredentials As Boolean = _
                Obtavo.Common.Basic.IsEmpty(AuthUsername) AndAlso _
                Obtavo.Common.Basic.IsEmpty(AuthPassword) AndAlso _
                Obtavo.Common.Basic.IsEmpty(AuthDomain)
        Client.UseDefaultCredentials = UseDefaultCredentials
        If (Not UseDefaultCredentials) Then Client.Credentials = Credential

        If IsAsynchronous Then
            '= Send the email message asynchronously.
            _SendState = MessageSendState.Sending

            '= Register the callback for the completion of sending.
            AddHandler Client.SendCompleted, New SendCompletedEventHandler(AddressOf SendCompletedCallback)

            '= Raise Sending agent event to indicate change to sending state.
            Dim e As MailEventArgs = New MailEventArgs(MessageSendState.Sending)
            ' Listeners get the Sending event before SendAsync starts, so it always comes before
            ' the completion event.
            RaiseEvent MailDeliveryStatusChecked(Me, e)

            Try
                ' Passing Me as user state lets the callback find this manager through
                ' e.UserState.
                Client.SendAsync(Message, Me)
            Catch ex As SmtpException
                ' An SmtpException thrown directly by SendAsync means no callback will come, so
                ' this branch itself resets state, handler, client and event.
                _SendState = MessageSendState.SmtpError
                RemoveHandler Client.SendCompleted, AddressOf SendCompletedCallback
                Client.Dispose()
                e = New MailEventArgs(MessageSendState.SmtpError, ex.Message)
                RaiseEvent MailDeliveryStatusChecked(Me, e)
            End Try
        Else
            '= Send the email message synchronously.
            Client.Timeout = Me.Timeout
            ' Finally disposes the client even when Send throws; the exception then propagates and
            ' SendState is not set to Sent.
            Try
                Client.Send(Message)
            Finally
                Client.Dispose()
            End Try
            _SendState = MessageSendState.Sent
        End If
    End Sub

    ''' <summary>
    ''' Private, so state changes stay inside this class; the callback calls it on the manager taken
    ''' from the user state.
    ''' </summary>
    Private Sub SetSendState(ByVal state As MessageSendState)
        _SendState = state
    End Sub

    ''' <summary>
    ''' Callback that is utilized when the email message
    ''' is sent asynchronously.
    ''' </summary>
    '''
    ''' <param name="sender">
    ''' The object that triggered the callback.
    ''' </param>
    ''' <param name="e">
    ''' The result from the SMTP server.
    ''' </param>
    Public Sub SendCompletedCallback(ByVal sender As Object, _
  ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Determine the manager object
        ' associated with the async method call
        Dim manager As MailManager = CType(e.UserState, MailManager)

        '= Detach and release the client that completed the send.
        Dim completedClient As SmtpClient = CType(sender, SmtpClient)
        ' Detaching before Dispose stops the finished client from keeping a reference to this
        ' handler.
        RemoveHandler completedClient.SendCompleted, AddressOf SendCompletedCallback
        completedClient.Dispose()

        ' Determine the send state.
        Dim state As MessageSendState = manager.SendState
        Dim args As MailEventArgs
        ' Cancellation is checked before the error, so a cancelled send reports Cancelled even if
        ' e.Error is also set.
        If e.Cancelled Then
            state = MessageSendState.Cancelled
            args = New MailEventArgs(MessageSendState.Cancelled)
        ElseIf Not Basic.IsNull(e.Error) Then
            state = MessageSendState.SmtpError
            args = New MailEventArgs(MessageSendState.SmtpError, e.Error.Message)
        Else
            state = MessageSendState.Sent
            args = New MailEventArgs(MessageSendState.Sent)
        End If

        '= Set the message sending state.
        manager.SetSendState(state)

        '= Raise Sending agent event to indicate that mail delivery status has been found.
        RaiseEvent MailDeliveryStatusChecked(Me, args)
    End Sub


#Region "Shared Methods"

    Public Shared Function CreateMailAddress(ByVal address As String) As MailAddress
        Return CreateMailAddress(address, Nothing)
    End Function

    Public Shared Function CreateMailAddress(ByVal address As String, ByVal displayName As String) As MailAddress
        Dim result As MailAddress = Nothing
        ' An empty address yields Nothing instead of an exception, so callers can skip optional
        ' addresses; a malformed non-empty address still makes the MailAddress constructor throw
        ' FormatException.
        If Not Obtavo.Common.Basic.IsEmpty(address) Then
            result = New MailAddress(address, displayName)
        End If
        Return result
    End Function


    ''' <summary>
    ''' Publicly shared method used to create an <c>Attachment</c> object.
    ''' </summary>
    '''
    ''' <param name="fileName">
    ''' The full physical path and file name of the file to be attached.
    ''' </param>
    '''
    ''' <returns>
    ''' An <c>Attachment</c> object that contains data related to the added file.
    ''' </returns>
    Public Shared Function CreateAttachment(ByVal fileName As String) As Attachment
        Dim result As Attachment = Nothing
        If Not Obtavo.Common.Basic.IsEmpty(fileName) Then
            ' Nothing for an empty name; otherwise the Attachment constructor reads from the file
            ' path given.
            result = New Attachment(fileName)
        End If
        Return result
    End Function

#End Region

#End Region

#Region "Events"

    ''' <summary>
    ''' Raised with Sending, Sent, Cancelled or SmtpError as an asynchronous send progresses;
    ''' synchronous sends do not raise it.
    ''' </summary>
    Public Event MailDeliveryStatusChecked(ByVal sender As Object, ByVal e As MailEventArgs)

#End Region

    ''' <summary>
    ''' None is the initial value. Cancelled and SmtpError arise only on the asynchronous path,
    ''' where SmtpError also carries the exception message.
    ''' </summary>
    Public Enum MessageSendState
        None
        Sending
        Sent
        Cancelled
        SmtpError
    End Enum

End Class
