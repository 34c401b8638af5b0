Imports System.Net.Mail


Public Class MailEventArgs

#Region " Fields "

	''' <summary>
	''' Specifies current mail delivery status
	''' </summary>
	''' <value></value>
	''' <returns>MessageSendState</returns>
	Private _MailStatus As MailManager.MessageSendState

	''' <summary>
	''' Specifies current mail delivery message
	''' </summary>
	''' <value></value>
	''' <returns>String</returns>
	Private _MailMessage As String

	''' <summary>
	''' Specifies current ErrorRecievedMessage
	''' </summary>
	''' <value></value>
	''' <returns>String</returns>
	Private _ErrorRecievedMessage As String

#End Region

#Region " Properties "

	Public ReadOnly Property MailMessage() As String
		Get
			Return Me._MailMessage
		End Get
	End Property

	Public ReadOnly Property ErrorRecievedMessage() As String
		Get
			Return Me._ErrorRecievedMessage
		End Get
	End Property

#End Region

#Region " Constructors "

	''' <summary>
	''' Initialize Constructor new instance for MailEventArgs class
	''' </summary>
	''' <param name="currMailStatus"></param>
	Public Sub New(ByVal currMailStatus As MailManager.MessageSendState)
		' The one-argument form stores an empty error text rather than Nothing.
		Me.New(currMailStatus, String.Empty)
	End Sub

	''' <summary>
	''' Initialize Constructor new instance for MailEventArgs class
	''' </summary>
	''' <param name="currMailStatus"></param>
	''' <param name="currErrorRecievedMessage"></param>
	Public Sub New(ByVal currMailStatus As MailManager.MessageSendState, ByVal currErrorRecievedMessage As String)

		Me._MailStatus = currMailStatus
		' Only Sending, Sent and SmtpError produce a delivery text. Any other state leaves
		' MailMessage as Nothing.
		Select Case Me._MailStatus
			Case MailManager.MessageSendState.Sending
				Me._MailMessage = "Delivery started, please wait..."

			Case MailManager.MessageSendState.Sent
				Me._MailMessage = "Message Sent Successfuly"

			Case MailManager.MessageSendState.SmtpError
				Me._MailMessage = "Delivery Failure"

		End Select
		' Stored exactly as passed, whatever the state, so a Sent status can still carry error
		' text.
		Me._ErrorRecievedMessage = currErrorRecievedMessage
	End Sub

#End Region

End Class
