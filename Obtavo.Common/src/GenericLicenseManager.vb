' Reads license XML from files under the application start path, decrypting the main, response and
' temporary files with SimpleEncryptionManager, and decides whether a wrapped license document is
' currently valid for this machine. The shared properties read and parse their file again on every
' access and cache only the FileInfo, which is refreshed before each existence check. The customer
' and edition getters fall back from the main license file to the temporary one when the main file
' is absent. An instance wraps the XmlDocument given to the protected constructor.
' CheckCurrentLicense scans that document's attributes into fields before classifying it, and
' ValidateXmlNode validates its elements and reports the first failure through SetInvalidMessage.
Imports System.IO
Imports System.Xml

Imports System.Xml.Schema
Imports System.IO.File

Public Class GenericLicenseManager
	Inherits GenericManager

#Region " Events "

	''' <summary>
	''' Raised by ValidateCustomerXml with the state matching the element being validated, and by
	''' ValidateXmlNode with InvalidRequestDocumen when validation throws.
	''' </summary>
	Public Event SetInvalidMessage(ByVal message As XmlMessageState)

#End Region

#Region " Enums "

	''' <summary>
	''' This class raises only InvalidGeneralInfo, InvalidEmailAddress, InvalidStreetAddress,
	''' InvalidPhoneNumber, InvalidComputerInfo and InvalidRequestDocumen.
	''' </summary>
	Public Enum XmlMessageState
		None
		WrongRequestVersion
		InvalidComputerInfo
		InvalidGeneralInfo
		InvalidEmailAddress
		InvalidStreetAddress
		InvalidPhoneNumber
		InvalidRequestDocumen
		CustomerNotExist
		CustomerExist
		VerificationRequired
		VerificationMismatch
	End Enum

	''' <summary>
	''' CheckCurrentLicense returns only NoLicense, Expired, Legal or MacAddressWrong; None is
	''' overwritten on every path.
	''' </summary>
	Public Enum LicenseMessageState
		None
		LicenseExpired
		MacAddressWrong
		Success
		Legal
		Expired
		NoLicense
	End Enum

#End Region

#Region " Constants "

	''' <summary>
	''' Joined to AppStartPath with a backslash by FileName, ResFileName and TempFileName.
	''' </summary>
	Public Const LICENSE_FileName As String = "WMSmart.lic"
	Public Const LICENSE_RESPONSE_FileName As String = "WSMmart.rsp"
	Public Const LICENSE_TEMP_FileName As String = "Unregistered.lic"

	''' <summary>
	''' CheckCurrentLicense matches these names against every attribute of every element, so a later
	''' occurrence in document order overwrites an earlier one.
	''' </summary>
	Public Const ATTRIBUTE_Version As String = "Version"
	Public Const ATTRIBUTE_CustomerId As String = "CustomerId"
	Public Const ATTRIBUTE_NODE_ClientType As String = "ClientType"
	Public Const ATTRIBUTE_NODE_Type As String = "NodeType"
	Public Const ATTRIBUTE_NODE_MacAddress As String = "MacAddress"
	Public Const ATTRIBUTE_NODE_Duration As String = "Duration"
	Public Const ATTRIBUTE_DURATION_Type As String = "DurationType"
	Public Const ATTRIBUTE_DURATION_Length As String = "Length"
	Public Const ATTRIBUTE_DURATION_StartDate As String = "StartDate"
	Public Const ATTRIBUTE_Allow_AllowAmount As String = "AllowAmount"
	Public Const ATTRIBUTE_FEATURE_Id As String = "FeatureId"

	''' <summary>
	''' DurationType values recognised by CheckDuration; Unlimited returns True before any date
	''' arithmetic.
	''' </summary>
	Public Const DURATION_TYPE_Unlimited As String = "Unlimited"
	Public Const DURATION_TYPE_Day As String = "Day"
	Public Const DURATION_TYPE_Week As String = "Week"
	Public Const DURATION_TYPE_Month As String = "Month"
	Public Const DURATION_TYPE_Year As String = "Year"

	Public Const FEATURE_AddUser As String = "AddUser"
	Public Const FEATURE_AddManager As String = "AddManager"
	Public Const FEATURE_AddAccount As String = "AddAccount"
	Public Const FEATURE_AddStorage As String = "AddStorage"
	Public Const FEATURE_AddOrder As String = "AddOrder"
	Public Const FEATURE_OpenWMSmart As String = "OpenWMSmart"
	Public Const FEATURE_Financial As String = "Financial"
	Public Const FEATURE_MacAddress As String = "MacAddress"

	''' <summary>
	''' XPath relational operators convert both sides to numbers, so an eight-digit year-month-day
	''' value compares chronologically with StartDate and EndDate attributes stored in the same
	''' form.
	''' </summary>
	Public Const DATE_FORMAT_yyyyMMdd As String = "yyyyMMdd"

#End Region

#Region " Fields "


	' XmlDocument
	Protected _LicenseDocument As XmlDocument

	' Message
	Private _InvalidMessage As Boolean

	' Current Node
	Private _CurrentNode As String

	' Customer Info.
	Private _CustomerId As Integer
	Private _CustomerState As String = String.Empty

	' Response Info.
	Private _Version As String = String.Empty

	' Node Info.
	Private _ClientType As String = String.Empty
	Private _NodeType As String = String.Empty
	Private _MacAddress As String = String.Empty

	' Duration Info.
	Private _DurationType As String = String.Empty
	Private _DurationLength As Integer
	Private _DurationStartDate As String = String.Empty

	' Feature Info.
	Private _FeatureId As Integer = Nothing

	' File Info.
	Private Shared _AppStartPath As String
	''' <summary>
	''' Shared by all instances: each is created on the first read of its file and refreshed on
	''' later reads, so Exists reflects the disk at that moment.
	''' </summary>
	Private Shared _FileInfo As FileInfo
	Private Shared _ResFileInfo As FileInfo
	Private Shared _TempLicenseFileInfo As FileInfo

#End Region

#Region " Properties "

	Private ReadOnly Property LicenseDocument() As XmlDocument
		Get
			Return _LicenseDocument
		End Get
	End Property

	''' <summary>
	''' Plain concatenation, so an AppStartPath that ends in a backslash yields a doubled separator,
	''' and an unset one yields a path starting with a backslash.
	''' </summary>
	Protected Shared ReadOnly Property FileName() As String
		Get
			Return CType(AppStartPath & "\" & LICENSE_FileName, String)
		End Get
	End Property

	Protected Shared ReadOnly Property ResFileName() As String
		Get
			Return CType(AppStartPath & "\" & LICENSE_RESPONSE_FileName, String)
		End Get
	End Property

	Protected Shared ReadOnly Property TempFileName() As String
		Get
			Return CType(AppStartPath & "\" & LICENSE_TEMP_FileName, String)
		End Get
	End Property

	''' <summary>
	''' Returns Nothing when the file is missing; otherwise it builds a new document on every call
	''' by decrypting the whole file text and parsing the result, so content that does not decrypt
	''' to XML makes LoadXml throw.
	''' </summary>
	Public Shared ReadOnly Property LicenseFileXml() As XmlDocument
		Get
			Dim xmlDocument As XmlDocument = Nothing
			Dim info As FileInfo = _FileInfo

			If (IsNull(info)) Then

				info = New FileInfo(FileName)
				_FileInfo = info
			Else
				info.Refresh()
			End If

			If info.Exists Then

				xmlDocument = New XmlDocument()
				Dim xmlContent As String = ReadAllText(info.FullName)
				Dim encryption As EncryptionManager = New SimpleEncryptionManager()

				xmlContent = AsString(encryption.Decrypt(xmlContent))
				xmlDocument.LoadXml(xmlContent)
			End If

			Return xmlDocument
		End Get
	End Property
	''' <summary>
	''' Shares the cached FileInfo with LicenseFileXml but parses the file directly as plain XML,
	''' with no decryption step.
	''' </summary>
	Public Shared ReadOnly Property LicenseFileXmlNoEncryption() As XmlDocument
		Get
			Dim xmlDocument As XmlDocument = Nothing
			Dim info As FileInfo = _FileInfo

			If (IsNull(info)) Then

				info = New FileInfo(FileName)
				_FileInfo = info
			Else
				info.Refresh()
			End If

			If info.Exists Then

				xmlDocument = New XmlDocument()
				xmlDocument.Load(FileName)
			End If

			Return xmlDocument
		End Get
	End Property

	''' <summary>
	''' Same read, decrypt and parse sequence as LicenseFileXml, applied to the response file.
	''' </summary>
	Public Shared ReadOnly Property LicenseResponseXml() As XmlDocument
		Get
			Dim xmlDocument As XmlDocument = Nothing
			Dim info As FileInfo = _ResFileInfo

			If (IsNull(info)) Then

				info = New FileInfo(ResFileName)
				_ResFileInfo = info
			Else
				info.Refresh()
			End If

			If info.Exists Then

				xmlDocument = New XmlDocument()

				Dim xmlContent As String = ReadAllText(ResFileName)
				Dim encryption As EncryptionManager = New SimpleEncryptionManager()

				xmlContent = AsString(encryption.Decrypt(xmlContent))
				xmlDocument.LoadXml(xmlContent)
			End If

			Return xmlDocument
		End Get
	End Property

	''' <summary>
	''' Same read, decrypt and parse sequence, applied to the temporary license file that the
	''' customer getters fall back to.
	''' </summary>
	Public Shared ReadOnly Property LicenseTempXml() As XmlDocument
		Get
			Dim xmlDocument As XmlDocument = Nothing
			Dim info As FileInfo = _TempLicenseFileInfo

			If (IsNull(info)) Then

				info = New FileInfo(TempFileName)
				_TempLicenseFileInfo = info
			Else
				info.Refresh()
			End If

			If info.Exists Then

				xmlDocument = New XmlDocument()

				Dim xmlContent As String = ReadAllText(TempFileName)
				Dim encryption As EncryptionManager = New SimpleEncryptionManager()

				xmlContent = AsString(encryption.Decrypt(xmlContent))
				xmlDocument.LoadXml(xmlContent)
			End If

			Return xmlDocument
		End Get
	End Property

	''' <summary>
	''' Uses the main license file, or the temporary one if the main file is missing, and takes the
	''' first Customer under a License element. A Customer element without the attribute makes
	''' Attributes(...) return Nothing, so reading Value throws instead of yielding an empty string.
	''' </summary>
	Public Shared ReadOnly Property CustomerId() As String
		Get
			Dim result As String = String.Empty
			Dim xmlDocument As XmlDocument = LicenseFileXml

			If IsEmpty(xmlDocument) Then
				xmlDocument = LicenseTempXml
			End If

			If Not IsEmpty(xmlDocument) Then

				Dim licenseNode As XmlNode
				Dim expression As Object = "//License/Customer"
				licenseNode = xmlDocument.SelectSingleNode(CType(expression, String))

				If Not IsEmpty(licenseNode) Then
					result = AsString(licenseNode.Attributes(ATTRIBUTE_CustomerId).Value, String.Empty)
				End If
			End If
			Return result
		End Get
	End Property

	''' <summary>
	''' Same lookup and fallback as CustomerId, reading FirstName; LastName and CompanyName below
	''' follow the identical pattern.
	''' </summary>
	Public Shared ReadOnly Property CustomerFirstName() As String
		Get
			Dim result As String = String.Empty
			Dim xmlDocument As XmlDocument = LicenseFileXml

			If IsEmpty(xmlDocument) Then
				xmlDocument = LicenseTempXml
			End If

			If Not IsEmpty(xmlDocument) Then
				Dim licenseNode As XmlNode
				Dim expression As Object = "//License/Customer"
				licenseNode = xmlDocument.SelectSingleNode(CType(expression, String))

				If Not IsEmpty(licenseNode) Then
					result = AsString(licenseNode.Attributes("FirstName").Value, String.Empty)
				End If
			End If
			Return result
		End Get
	End Property

	Public Shared ReadOnly Property CustomerLastName() As String
		Get
			Dim result As String = String.Empty
			Dim xmlDocument As XmlDocument = LicenseFileXml

			If IsEmpty(xmlDocument) Then
				xmlDocument = LicenseTempXml
			End If

			If Not IsEmpty(xmlDocument) Then
				Dim licenseNode As XmlNode
				Dim expression As Object = "//License/Customer"
				licenseNode = xmlDocument.SelectSingleNode(CType(expression, String))

				If Not IsEmpty(licenseNode) Then
					result = AsString(licenseNode.Attributes("LastName").Value, String.Empty)
				End If
			End If
			Return result
		End Get
	End Property

	Public Shared ReadOnly Property CustomerCompanyName() As String
		Get
			Dim result As String = String.Empty
			Dim xmlDocument As XmlDocument = LicenseFileXml

			If IsEmpty(xmlDocument) Then
				xmlDocument = LicenseTempXml
			End If

			If Not IsEmpty(xmlDocument) Then
				Dim licenseNode As XmlNode
				Dim expression As Object = "//License/Customer"
				licenseNode = xmlDocument.SelectSingleNode(CType(expression, String))

				If Not IsEmpty(licenseNode) Then
					result = AsString(licenseNode.Attributes("CompanyName").Value, String.Empty)
				End If
			End If
			Return result
		End Get
	End Property

	''' <summary>
	''' Returns one Edition value per License element anywhere in the document, in document order.
	''' The result is Nothing, never an empty list, when there is no file or no License element.
	''' </summary>
	Public Shared ReadOnly Property Editions() As ArrayList
		Get
			Dim result As ArrayList = Nothing
			Dim xmlDocument As XmlDocument = LicenseFileXml

			If IsEmpty(xmlDocument) Then
				xmlDocument = LicenseTempXml
			End If

			If Not IsEmpty(xmlDocument) Then
				Dim nodeList As XmlNodeList
				Dim expression As Object = "//License"
				nodeList = xmlDocument.SelectNodes(CType(expression, String))

				If Not IsEmpty(nodeList) AndAlso nodeList.Count > 0 Then

					result = New ArrayList()

					For Each licenseNode As XmlNode In nodeList
						result.Add(AsString(licenseNode.Attributes("Edition").Value, String.Empty))
					Next
				End If
			End If

			Return result
		End Get
	End Property

	''' <summary>
	''' Typed Object, but the setter converts with CType, so the value must be convertible to
	''' String; every file path is built from it.
	''' </summary>
	Public Shared Property AppStartPath() As Object
		Get
			Return _AppStartPath
		End Get
		Set(ByVal value As Object)
			_AppStartPath = CType(value, String)
		End Set
	End Property

#End Region

#Region " Methods "

	' Constructors
	Protected Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Rejects Nothing through InitializeLicense; only the parameterless constructor leaves the
	''' document unset.
	''' </summary>
	Protected Sub New(ByVal licenseDoc As XmlDocument)
		InitializeLicense(licenseDoc)
	End Sub

	' Initialize Data Document
	Private Sub InitializeLicense(ByVal licenseDoc As XmlDocument)

		If licenseDoc Is Nothing Then
			Throw New ArgumentNullException("licenseDoc")
		End If

		_LicenseDocument = licenseDoc
	End Sub

	' Check License if licensed
	Public Function IsLicensed() As Boolean

		Dim result As Boolean = Nothing

		Return result
	End Function

	' Check License Duration
	Private Function CheckDuration() As Boolean

		' Worked case: with Day and length 45, the expiration is set to 45 days after a point one
		' month before now, leaving about two weeks, so the result is True. An unrecognised type
		' leaves the expiration at that start point, giving negative remaining days and False.
		Dim result As Boolean = Nothing

		If Not IsEmpty(_DurationStartDate) Then
			Dim dateFormat As String = "dd/MM/yyyy HH:mm:ss"
			Dim startDate As DateTime = DateTime.Now.AddMonths(-1)
			Dim currentDate As DateTime = DateTime.Now

			If CType(TimeSpan.FromDays(currentDate.ToOADate), TimeSpan) < CType(TimeSpan.FromDays(startDate.ToOADate), TimeSpan) Then Return False

			Dim durationLength As Double = _DurationLength
			Dim expirationDate As DateTime = startDate

			Select Case _DurationType

				Case DURATION_TYPE_Unlimited : Return True
				Case DURATION_TYPE_Day : expirationDate = expirationDate.AddDays(durationLength)
				Case DURATION_TYPE_Week : expirationDate = expirationDate.AddDays(durationLength * 7.0R)
				Case DURATION_TYPE_Month : expirationDate = expirationDate.AddMonths(CInt(durationLength))
				Case DURATION_TYPE_Year : expirationDate = expirationDate.AddYears(CInt(durationLength))

			End Select

			Dim remainingDays As TimeSpan = expirationDate - currentDate
			' Only whole days count, so less than one full remaining day yields False.
			If (remainingDays.Days > 0) Then Return True
		Else
			Return result
		End If

		Return False
	End Function


	' Check MacAddress Info.
	Private Function CheckMacAddress() As Boolean

		' _MacAddress is filled only by CheckCurrentLicense, so calling this earlier sees an empty
		' value and returns False.
		If IsEmpty(_MacAddress) Then Return False


		Dim ispMgr As New SystemManager()
		Dim macAddress As Object = ispMgr.MacAddress

		' Check MacAddress Info.
		If (_MacAddress = macAddress) Then
			Return True
		End If

		' MacAddress Info. is Wrong
		Return False
	End Function

	' Validating Customer Info. 
	Private Sub ValidateCustomerXml(ByVal sender As Object, ByVal e As ValidationEventArgs)

		' Only errors are handled and warnings are ignored. An error on an element whose name is
		' not among the five listed leaves _InvalidMessage False, so ValidateXmlNode continues
		' with the next element.
		Select Case e.Severity
			Case XmlSeverityType.Error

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


	' Validating Xml Node
	Public Sub ValidateXmlNode(ByVal root As String)

		Dim nodeList As XmlNodeList
		Dim node As XmlNode = Nothing

		Dim expression As Object = "//*"
		' Every element in the document, in document order; requires the document's Schemas to be
		' set for Validate to work.
		nodeList = _LicenseDocument.SelectNodes(CType(expression, String))

		Dim eventHandler As ValidationEventHandler = AddressOf ValidateCustomerXml
		' Reset so that only errors from this call stop the loop.
		_InvalidMessage = False

		Try
			' Validate checks the given node together with its subtree. An error inside a nested
			' element is therefore first reported under the outermost non-root element that
			' contains it, and the loop then stops.
			For Each node In nodeList

				If Not node.Name.Equals(root) Then
					' Set before Validate so the callback can map the error to the element being
					' validated.
					_CurrentNode = node.Name
					_LicenseDocument.Validate(eventHandler, node)
				End If

				If _InvalidMessage Then Exit For

			Next

		Catch ex As Exception
			' Any exception during the loop is reported as a malformed request instead of
			' propagating to the caller.
			RaiseEvent SetInvalidMessage(XmlMessageState.InvalidRequestDocumen)
		End Try
	End Sub


	' Check Current License
	Public Function CheckCurrentLicense() As LicenseMessageState

		Dim expression As Object = "//*"
		Dim status As LicenseMessageState = LicenseMessageState.None
		Dim nodeList As XmlNodeList

		If Not IsEmpty(LicenseDocument) Then

			nodeList = LicenseDocument.SelectNodes(CType(expression, String))

			' Integer attributes are converted with CType, so a non-numeric CustomerId, Length or
			' FeatureId throws InvalidCastException out of this method.
			For Each node As XmlNode In nodeList
				For Each attribute As XmlAttribute In node.Attributes
					Select Case attribute.Name
						Case ATTRIBUTE_Version
							_Version = attribute.Value

						Case ATTRIBUTE_CustomerId
							_CustomerId = CType(attribute.Value, Integer)

						Case ATTRIBUTE_NODE_ClientType
							_ClientType = attribute.Value

						Case ATTRIBUTE_NODE_Type
							_NodeType = attribute.Value

						Case ATTRIBUTE_NODE_MacAddress
							_MacAddress = attribute.Value

						Case ATTRIBUTE_DURATION_Type
							_DurationType = attribute.Value

						Case ATTRIBUTE_DURATION_Length
							_DurationLength = CType(attribute.Value, Integer)

						Case ATTRIBUTE_DURATION_StartDate
							_DurationStartDate = attribute.Value

						Case ATTRIBUTE_FEATURE_Id
							_FeatureId = CType(attribute.Value, Integer)
					End Select
				Next
			Next

			' Legal when a licence node's dates cover today and its node names this machine.
			If LicenseDocument.SelectSingleNode(String.Format("//License/Node[not(Limits/Duration) or Limits/Duration[@StartDate <= {0} and @EndDate >= {0}]]", DateTime.Now.ToString(DATE_FORMAT_yyyyMMdd))) Is Nothing Then
				' No Node without a Duration limit, and no Node whose limit spans today, was
				' found. A Node with no Limits/Duration passes as unlimited.
				status = LicenseMessageState.Expired
			ElseIf CheckMacAddress() Then
				status = LicenseMessageState.Legal
			Else
				status = LicenseMessageState.MacAddressWrong
			End If
		Else
			' Reached only for an instance built with the parameterless constructor, since the
			' other constructor rejects Nothing.
			status = LicenseMessageState.NoLicense
		End If

		Return status
	End Function

#End Region

End Class
