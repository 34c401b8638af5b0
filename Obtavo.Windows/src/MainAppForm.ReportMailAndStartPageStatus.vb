' Holds main-form helpers for three separate jobs: adjusting a shared preload counter, mailing a
' report file, and declaring the start page status values and a parameterless invocation delegate.
' SendReportByEmail is shared, so it needs no form instance, and it reads every SMTP setting from
' application.RegConfig.Settings on each call. The mail it builds has one recipient and one
' attachment.
Option Strict On
Option Explicit On
Option Infer On

Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Reports
Imports Obtavo.Windows.Forms.Panes
Imports Microsoft.VisualBasic
Imports System
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports application = Obtavo.Common.Basic
Imports Obtavo.Security
Imports Microsoft.Win32
Imports System.Security.Permissions

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

#Region " Properties and Variables "

    Private Sub SetPreLoadCounter(ByVal sign As Integer)
        ' A sign of 1 raises the counter by one and -1 lowers it; for example, a counter of 3 with
        ' sign -1 becomes 2.
        Thread.VolatileWrite(_PreLoadCounter, Thread.VolatileRead(_PreLoadCounter) + 1 * sign)
    End Sub

#Region " E-mailing Function "

    Public Shared Sub SendReportByEmail(ByVal recipientAddress As String, ByVal subject As String, ByVal body As String, ByVal fileName As String)
        Dim crypto As EncryptionManager = New SimpleEncryptionManager
        Dim fromAddress As String
        Dim mailer As MailManager = New MailManager
        mailer.SmtpHost = CStr(application.RegConfig.Settings(SMTP_Host))
        ' The mailer's own current port is passed as the second argument to AsInteger, as the
        ' fallback value for the "SmtpOutPort" setting.
        mailer.SmtpPort = AsInteger(application.RegConfig.Settings("SmtpOutPort"), mailer.SmtpPort)
        mailer.AuthUsername = CStr(application.RegConfig.Settings(SMTP_Username))
        ' The password is stored encrypted in the settings and is decrypted with
        ' SimpleEncryptionManager before it is handed to the mailer.
        mailer.AuthPassword = CStr(crypto.Decrypt(CStr(application.RegConfig.Settings(SMTP_Password))))

        fromAddress = CStr(application.RegConfig.Settings(SMTP_FromAddress))
        mailer.From = MailManager.CreateMailAddress(fromAddress)
        mailer.To.Add(MailManager.CreateMailAddress(recipientAddress))
        mailer.Subject = subject
        mailer.Body = body
        mailer.Attachments.Add(MailManager.CreateAttachment(fileName))
        mailer.Send()
    End Sub
#End Region

#Region " Delegate Variables "
    Public Enum StartPageViewStatus
        NoAdministration = 1
        NoGeneralActivity = 2
        NoAccountActivity = 3
        NoReports = 4
        NoCommonTasks = 5
        OnlyAdministration = 6
        OnlyGeneralActivity = 7
        OnlyAccountActivity = 8
        OnlyRepots = 9
        NoPermissions = 10
    End Enum

    Public Delegate Sub Invokehandler()

#End Region

#End Region
End Class
