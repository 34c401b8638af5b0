' Sends bug reports and user feedback to a feedback web service through one shared manager
' obtained from CurrentManager. For each call, both the request info and the XML payload are
' encrypted with the inherited EncryptData before sending. The returned state is then decrypted
' and converted with AsString. The service proxy is built lazily on first use by
' CreateDataAccessService, from a type name, a default URL and the FeedbackServiceUrl setting
' name, and is reused afterwards.
Imports Obtavo.DataAccess.Obtavo.DataServices.SupportReference

Public Class SupportAccessManager : Inherits GenericWebServicesManager
  Private Shared _SupportAccessManager As SupportAccessManager
  Public Shared ReadOnly Property CurrentManager() As SupportAccessManager
    Get
      If Common.Basic.IsEmpty(_SupportAccessManager) Then
        _SupportAccessManager = New SupportAccessManager()
      End If
      Return _SupportAccessManager
    End Get
  End Property
  ''' <summary>
  ''' Submits a bug report.
  ''' </summary>
  Public Function SubmitBugReport(ByVal bugReportXml As String, ByVal RequestInfo As String) As String

    ' The parameter is overwritten with its encrypted form, so only ciphertext reaches the
    ' service.
    RequestInfo = Me.EncryptData(RequestInfo)

    Dim bigBugReportXml As String = Me.EncryptData(bugReportXml)

    Dim state As String = Me.FeedbackService.SubmitBugReport(RequestInfo, bigBugReportXml)


    Return Common.Basic.AsString(Me.DecryptData(state))

  End Function

  ''' <summary>
  ''' Submits a users feedback.
  ''' </summary>
  Public Function SubmitFeedback(ByVal feedbackXml As String, ByVal RequestInfo As String) As String

    RequestInfo = Me.EncryptData(RequestInfo)

    Dim bigFeedbackXml As String = Me.EncryptData(feedbackXml)

    Dim state As String = Me.FeedbackService.SubmitFeedback(RequestInfo, bigFeedbackXml)


    Return Common.Basic.AsString(Me.DecryptData(state))

  End Function

  ''' <summary>
  ''' Private, so CurrentManager is the only way to obtain an instance.
  ''' </summary>
  Private Sub New()
  End Sub

  Private _FeedbackService As FeedbackServiceWse

  Private ReadOnly Property FeedbackService() As FeedbackServiceWse
    Get
      ' Only the first access creates the proxy, and later calls share that same object.
      If Common.Basic.IsEmpty(_FeedbackService) Then
        Dim reference As String = "Obtavo.DataAccess.Obtavo.DataServices.SupportReference.FeedbackServiceWse"
        Dim svcUrl As String = "http://support.example/FeedbackService.asmx"
        Dim settingName As String = "FeedbackServiceUrl"
        _FeedbackService = CType(Me.CreateDataAccessService(reference, svcUrl, settingName), FeedbackServiceWse)
      End If
      Return _FeedbackService
    End Get

  End Property
End Class
