' Validates an XmlDocument, given to the constructor, element by element against the schemas
' already set on it, and reports the first fault through the SetInvalidMessage event as an
' XmlMessageState. ValidateXmlNode walks the elements and calls XmlDocument.Validate on each one.
' ValidateCustomerXml, the validation handler, maps the name of the element being checked to a
' state and sets a flag that ends the walk. _CurrentNode carries that name from the walk to the
' handler.
Imports System
Imports System.Xml
Imports System.Xml.Schema

Public Class GenericUpdateManager
    Inherits GenericManager

#Region " Constants "


    Protected Const XML_SPACE_NAME_LicenseRequest As String = "http://schemas.obtavo.example/VersionRequest"
    Protected Const XSD_FILE_NAME_VersionRequest As String = "VersionRequest.xsd"

#End Region

#Region " Enumerations "

    Public Enum XmlMessageState
        None = 0
        WrongRequestVersion = 1
        InvalidComputerInfo = 2
        InvalidGeneralInfo = 3
        InvalidEmailAddress = 4
        InvalidStreetAddress = 5
        InvalidPhoneNumber = 6
        InvalidRequestDocumen = 7
        CustomerNotExist = 8
        CustomerExist = 9
        ' No fault reported.
        Valid = None
    End Enum
#End Region

#Region " Custom Events "
    Public Event SetInvalidMessage As SetInvalidMessageEventHandler
#End Region

#Region " Declarations "

    Protected _UpdateDocument As XmlDocument
    Private _InvalidMessage As Boolean
    Private _CurrentNode As String
    Private _ResponseMessage As XmlMessageState = XmlMessageState.None
#End Region

#Region " Properties "

    Protected ReadOnly Property ResponseMessage() As XmlMessageState
        Get
            Return _ResponseMessage
        End Get
    End Property
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Leaves _UpdateDocument Nothing; a derived class must set it before ValidateXmlNode runs,
    ''' because the node selection happens outside the Try.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal UpdateDoc As XmlDocument)
        InitializeUpdate(UpdateDoc)
    End Sub
#End Region

#Region " Methods "

    Private Sub InitializeUpdate(ByVal UpdateDoc As XmlDocument)
        If UpdateDoc Is Nothing Then
            Throw New ArgumentNullException("UpdateDoc")
        End If

        _UpdateDocument = UpdateDoc
    End Sub

    Public Sub ValidateXmlNode(ByVal root As String)
        ' Selects every element in document order, parents before children, so an error deep in
        ' the tree is first met while an ancestor is being validated.
        Dim expression As String = "//*"
        Dim nodes As XmlNodeList = _UpdateDocument.SelectNodes(expression)
        Dim node As XmlNode = Nothing
        Dim NodeValidator As ValidationEventHandler = AddressOf ValidateCustomerXml
        _InvalidMessage = False
        Try
            For Each node In nodes
                ' Skips every element with this name, not only the document element.
                If Not node.Name.Equals(root) Then
                    _CurrentNode = node.Name
                    ' Validates the whole subtree of node. With an invalid EmailAddress inside
                    ' General, the General pass reports InvalidGeneralInfo and the walk stops
                    ' before EmailAddress is validated on its own.
                    _UpdateDocument.Validate(NodeValidator, node)
                End If
                If _InvalidMessage Then Exit Sub
            Next
        Catch ex As Exception
            ' Any exception during the walk, including XmlDocument.Validate finding no schemas on
            ' the document, is reported as InvalidRequestDocumen.
            RaiseEvent SetInvalidMessage(XmlMessageState.InvalidRequestDocumen)
        End Try
    End Sub

    Private Sub ValidateCustomerXml(ByVal sender As Object, ByVal e As ValidationEventArgs)
        Select Case e.Severity

            Case XmlSeverityType.Error
                ' Errors under any other element name are ignored and the walk continues; warnings
                ' are ignored as well.
                Select Case _CurrentNode
                    Case "General"
                        _InvalidMessage = True
                        RaiseEvent SetInvalidMessage(XmlMessageState.InvalidGeneralInfo)
                    Case "EmailAddress"
                        _InvalidMessage = True
                        RaiseEvent SetInvalidMessage(XmlMessageState.InvalidEmailAddress)
                    Case "StreetAddress"
                        _InvalidMessage = True
                        RaiseEvent SetInvalidMessage(XmlMessageState.InvalidStreetAddress)
                    Case "PhoneNumber"
                        _InvalidMessage = True
                        RaiseEvent SetInvalidMessage(XmlMessageState.InvalidPhoneNumber)
                    Case "ComputerInfo"
                        _InvalidMessage = True
                        RaiseEvent SetInvalidMessage(XmlMessageState.InvalidComputerInfo)
                End Select
            Case XmlSeverityType.Warning

        End Select
    End Sub

#End Region

#Region " Delegates "
    Public Delegate Sub SetInvalidMessageEventHandler(ByVal message As XmlMessageState)
#End Region

End Class
