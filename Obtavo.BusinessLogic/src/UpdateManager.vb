' Checks whether a different version of the running application is available, and validates
' version-request documents. CheckForUpdate builds a request with CreateRequest and sends it
' through the cached UpdateAccessManager. It then reads the reply's VersionInfo nodes into fields
' that DownloadUrl and AvailableVersion expose, so both are only filled after a check that
' returned True. CreateResponse works apart from that path: it attaches an XSD to a caller's
' document and asks the base class to validate it. CurrentUpdateManager creates one shared
' instance on first use and returns it afterwards.
Imports System.Xml
Imports System.Windows.Forms

Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class UpdateManager
    Inherits GenericUpdateManager

    ''' <summary>
    ''' Qualified root name that CreateResponse passes to ValidateXmlNode.
    ''' </summary>
    Const ROOT_LICENSE_REQUEST_Table As String = _
            "updreq:UpdateRequest"
    ''' <summary>
    ''' Shared, so every instance sees the URL from the latest check that returned True.
    ''' </summary>
    Private Shared _DownloadUrl As String
    ''' <summary>
    ''' Appended to on every check that returns True and never cleared in this class, so repeated
    ''' checks pile up entries.
    ''' </summary>
    Private Shared _NewVersionInfo As String
    Private Shared _WebAccess As UpdateAccessManager
    ''' <summary>
    ''' Kept per instance and set only by CheckForUpdate, so AvailableVersion must be read from the
    ''' same instance that ran the check, such as CurrentUpdateManager.
    ''' </summary>
    Private _AvailableVersion As String

    Shared ReadOnly Property DownloadUrl() As String
        Get
            Return _DownloadUrl
        End Get
    End Property


    Private Shared _Update As UpdateManager

    ''' <summary>
    ''' The first access creates the instance and stores it in _Update; later accesses return that
    ''' same object.
    ''' </summary>
    Public Shared ReadOnly Property CurrentUpdateManager() As UpdateManager
        Get
            Dim um As UpdateManager = _Update
            If IsNull(um) Then
                um = New UpdateManager
                _Update = um
            End If
            Return um
        End Get
    End Property

    ''' <summary>
    ''' Taken once from UpdateAccessManager.CurrentManager and reused by every later call.
    ''' </summary>
    Private Shared ReadOnly Property WebAccess() As UpdateAccessManager
        Get
            If _WebAccess Is Nothing Then
                _WebAccess = UpdateAccessManager.CurrentManager
            End If
            Return _WebAccess
        End Get
    End Property

    Public ReadOnly Property AvailableVersion() As String
        Get
            Return AsString(_AvailableVersion)
        End Get
    End Property

    ''' <summary>
    ''' Builds the body that CheckForUpdate sends: a namespaced version 1.0 root holding the
    ''' customer id from GenericLicenseManager and the Windows Forms product name and version. The
    ''' access mode is always written as Standalone.
    ''' </summary>
    Private Function CreateRequest() As String
        Dim doc As New XmlDocument

        Dim verreq As XmlElement = _
                doc.CreateElement("Verreq:VersionRequest", _
                "http://schemas.obtavo.com/WMSmart/LicenseRequest")
        verreq.SetAttribute("Version", "1.0")
        doc.AppendChild(verreq)

        Dim customerinfo As XmlElement = _
                doc.CreateElement("CustomerInfo")
        customerinfo.SetAttribute("CustomerId", _
                GenericLicenseManager.CustomerId)
        verreq.AppendChild(customerinfo)

        Dim nodeinfo As XmlElement = doc.CreateElement("NodeInfo")
        nodeinfo.SetAttribute("AppName", Application.ProductName)
        nodeinfo.SetAttribute("AppVersion", Application.ProductVersion)
        nodeinfo.SetAttribute("AccessMode", "Standalone")
        verreq.AppendChild(nodeinfo)

        Return doc.OuterXml
    End Function

    ''' <summary>
    ''' Returns True when the reply reports an application version other than the running one. With
    ''' no VersionInfo nodes it returns False and leaves the shared fields untouched.
    ''' </summary>
    Public Function CheckForUpdate() As Boolean
        Dim result As Boolean = False
        Dim xmlResponse As New XmlDocument
        Dim customerId As String = _
                GenericLicenseManager.CustomerId
        Dim accessMode As String = _
                SessionManager.CurrentSessionAccessModeName
        Dim requestNumber As String = _
                RequestInfo(customerId, accessMode)

        Dim response As String = WebAccess.CheckForUpdate(CreateRequest, requestNumber)
        ' LoadXml throws XmlException if the reply is not well-formed XML, so nothing below runs.
        xmlResponse.LoadXml(response)


        Dim accessname As String = String.Empty

        Dim query As String = "//VersionInfo"
        Dim entries As XmlNodeList = xmlResponse.SelectNodes(query)
        ' Each pass overwrites result, so only the last node decides. Nodes reporting 2.0 and then
        ' the running version give False. A node lacking AppVersion throws NullReferenceException,
        ' because Attributes returns Nothing for an absent name.
        For Each xnode As XmlNode In entries
            result = (xnode.Attributes("AppVersion").Value <> Application.ProductVersion)
        Next
        If result Then
            ' Walks every node again, so with several nodes the URL and AvailableVersion end up
            ' with the last node's values. _NewVersionInfo gains one block per node: name,
            ' version, version type and access mode, separated by newlines.
            entries = xmlResponse.SelectNodes(query)
            For Each xnode As XmlNode In entries
                _DownloadUrl = xnode.Attributes("DownloadUrl").Value
                _NewVersionInfo = _
                    _NewVersionInfo & _
                    xnode.Attributes("AppName").Value & Environment.NewLine & _
                    xnode.Attributes("AppVersion").Value & Environment.NewLine & _
                    xnode.Attributes("VersionType").Value & Environment.NewLine & _
                    xnode.Attributes("AccessMode").Value
                _AvailableVersion = xnode.Attributes("AppVersion").Value
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' Validates a document the caller supplies rather than building one. It returns the document's
    ''' XML text when the base class reports it Valid, and an empty string otherwise.
    ''' </summary>
    Public Shared Function CreateResponse(ByVal xmlDoc As XmlDocument) As String
        ' Plain concatenation, so the SchemasPath setting must end with a backslash: a setting
        ' ending in Schemas\ yields Schemas\Updates\VersionRequest.xsd.
        Dim schemaUri As String = _
            Basic.RegConfig.Settings("SchemasPath") + _
            "Updates\" + _
            "VersionRequest.xsd"

        Dim result As String = String.Empty
        ' XmlSchemaSet.Add reads the schema at this point, so a missing or unreadable file, or a
        ' namespace that doesn't match the schema's, throws before any validation.
        xmlDoc.Schemas.Add(
            "http://schemas.obtavo.com/VersionRequest", _
            schemaUri)
        ' A separate instance wraps the document, so this validation does not touch
        ' CurrentUpdateManager.
        Dim response As New UpdateManager(xmlDoc)
        response.ValidateXmlNode(ROOT_LICENSE_REQUEST_Table)

        If response.ResponseMessage = GenericUpdateManager.XmlMessageState.Valid Then
            result = xmlDoc.OuterXml
        End If
        Return result
    End Function

    ''' <summary>
    ''' Used by CurrentUpdateManager; it sets no fields.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal UpdateDoc As XmlDocument)
        MyBase.New(UpdateDoc)
    End Sub

End Class
