' Sends bug reports and feedback to the support web service and reads back whether the submission
' was accepted. A shared instance from CurrentManager and a lazily fetched SupportAccessManager
' are reused across calls. Both submit methods attach request info built from the license customer
' id and the current session mode. Both then send through the access manager's SubmitBugReport and
' parse the XML reply the same way.
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' Provides methods for sending and receiving support data.
''' </summary>
Public Class SupportManager
    Inherits GenericSupportManager

#Region " Private Members "
    Private Shared _WebAccess As SupportAccessManager
    Private Shared _Support As SupportManager
    Private Shared _DownloadUrl As String
#End Region

#Region " Properties "

    ''' <summary>
    ''' Gets the downloading url for the support's web service.
    ''' </summary>
    Public Shared ReadOnly Property DownloadUrl() As String
        Get
            Return _DownloadUrl
        End Get
    End Property


    ''' <summary>
    ''' Created on first read and cached in _Support; later reads return that same instance.
    ''' </summary>
    Public Shared ReadOnly Property CurrentManager() As SupportManager
        Get
            Dim manager As SupportManager = _Support
            If IsNull(manager) Then
                manager = New SupportManager
                _Support = manager
            End If
            Return manager
        End Get
    End Property

#End Region

#Region " Functions "
    ''' <summary>
    ''' Gets the SupportAccess object that will manage the web access.
    ''' </summary>
    Private Shared ReadOnly Property WebAccess() As SupportAccessManager
        Get
            ' SupportAccessManager.CurrentManager is fetched once and kept, so later calls reuse
            ' the first access manager returned.
            If _WebAccess Is Nothing Then
                _WebAccess = SupportAccessManager.CurrentManager
            End If
            Return _WebAccess
        End Get
    End Property


    ''' <summary>
    ''' Builds a Feedback root in the fdbk namespace with two children. CustomerInfo carries the
    ''' customer id, and Message has Mode, Section and Type all set to 1. The report text goes into
    ''' a CDATA section, so characters such as &lt; and &amp; are sent as written without escaping.
    ''' </summary>
    Private Function CreateBugReportXml(ByVal bugReport As String) As String
        Dim xmlDoc As New Xml.XmlDocument
        Dim root As Xml.XmlElement = xmlDoc.CreateElement("fdbk:Feedback", "http://schemas.feedback.example/Feedback")
        root.SetAttribute("Version", "1.0")
        Dim customerElement As Xml.XmlElement = xmlDoc.CreateElement("CustomerInfo")
        customerElement.SetAttribute("CustomerId", GenericLicenseManager.CustomerId)
        root.AppendChild(customerElement)

        Dim messageElement As Xml.XmlElement = xmlDoc.CreateElement("Message")
        messageElement.SetAttribute("Mode", CStr(1))
        messageElement.SetAttribute("Section", CStr(1))
        messageElement.SetAttribute("Type", CStr(1))
        Dim message As Xml.XmlCDataSection = xmlDoc.CreateCDataSection(bugReport)
        messageElement.AppendChild(message)
        root.AppendChild(messageElement)

        xmlDoc.AppendChild(root)
        Return xmlDoc.OuterXml
    End Function

    ''' <summary>
    ''' Wraps the raw report text in the feedback XML before sending. The result is the
    ''' SubmitSuccess attribute of the reply's FeedbackStatus element, converted with CBool. A reply
    ''' without that element or attribute raises a NullReferenceException, and a reply that is not
    ''' XML fails in LoadXml.
    ''' </summary>
    Public Function SubmitBugReport(ByVal bugReport As String) As Boolean
        Dim customerId As String = GenericLicenseManager.CustomerId
        Dim sessionMode As String = SessionManager.CurrentSessionAccessModeName
        Dim xmlDoc As New Xml.XmlDocument
        Dim responseXml As String = CreateBugReportXml(bugReport)
        Dim requestInfoText As String = RequestInfo(customerId, sessionMode)
        Dim responseText As String = WebAccess.SubmitBugReport(responseXml, requestInfoText)
        xmlDoc.LoadXml(responseText)
        Dim feedbackStatusPath As String = "FeedbackStatus"
        Dim feebackNode As Xml.XmlNode = xmlDoc.DocumentElement.SelectSingleNode(feedbackStatusPath)
        Return CBool(feebackNode.Attributes("SubmitSuccess").Value)
    End Function

    ''' <summary>
    ''' Performs the same exchange as SubmitBugReport, except that the caller's XML is sent
    ''' unchanged; the caller supplies the complete feedback document.
    ''' </summary>
    Public Function SubmitFeedback(ByVal requestXml As String) As Boolean
        Dim customerId As String = GenericLicenseManager.CustomerId
        Dim sessionMode As String = SessionManager.CurrentSessionAccessModeName
        Dim xmlDoc As New Xml.XmlDocument
        Dim requestInfoText As String = RequestInfo(customerId, sessionMode)
        Dim responseText As String = WebAccess.SubmitBugReport(requestXml, requestInfoText)
        xmlDoc.LoadXml(responseText)
        Dim feedbackStatusPath As String = "FeedbackStatus"
        Dim feebackNode As Xml.XmlNode = xmlDoc.DocumentElement.SelectSingleNode(feedbackStatusPath)
        Return CBool(feebackNode.Attributes("SubmitSuccess").Value)
    End Function
#End Region

End Class
