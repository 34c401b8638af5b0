' Produces license XML for customers in two ways. CreateLicenseWS forwards encrypted request and
' customer data to a remote license service and decrypts the reply, while CreateLicense builds the
' XML locally. The local path runs CreateLicenseElement, which assembles a License element holding
' customer details and a Node with MAC-address and optional duration limits. The same Node also
' carries a Features list whose amount caps depend on the edition string. Callers reach the single
' instance through CurrentManager, and the service proxy is created on first use and then reused.
Imports Obtavo.Common

Public Class LicenseAccessManager
    Inherits GenericWebServicesManager

    Private _LicenseService As Global.Obtavo.DataAccess.Obtavo.DataServices.LicenseReference.LicenseServiceWse
    ''' <summary>
    ''' Holds the one instance handed out by CurrentManager; the private constructor keeps other
    ''' code from making more.
    ''' </summary>
    Private Shared _LicenseAccessManager As LicenseAccessManager
    Public Shared ReadOnly Property CurrentManager() As LicenseAccessManager
        Get
            ' The first read creates the instance, and later reads return the same object for the
            ' life of the process.
            If IsEmpty(_LicenseAccessManager) Then
                _LicenseAccessManager = New LicenseAccessManager
            End If
            Return _LicenseAccessManager
        End Get
    End Property


    Private Sub New()
    End Sub

    Private ReadOnly Property LicenseService() As Global.Obtavo.DataAccess.Obtavo.DataServices.LicenseReference.LicenseServiceWse
        Get
            ' Built once, through the base-class factory: the type is resolved by name, and the
            ' LicenseServicesUrl setting, if present, replaces the built-in default address.
            If IsNull(_LicenseService) Then
                _LicenseService = CType(CreateDataAccessService("Obtavo.DataAccess.Obtavo.DataServices.LicenseReference.LicenseServiceWse", _
                                    "http://license.obtavo.example/LicenseService.asmx", _
                                    "LicenseServicesUrl"), _
                    Global.Obtavo.DataAccess.Obtavo.DataServices.LicenseReference.LicenseServiceWse)
            End If
            Return _LicenseService
        End Get
    End Property

    Public Function CreateLicenseWS(ByVal customerInfoXml As String, ByVal requestInfo As String) As String
        ' Both inputs are encrypted with the base Encryptor before leaving the process, and the
        ' reply is decrypted and cast to String.
        requestInfo = EncryptData(requestInfo)
        customerInfoXml = EncryptData(customerInfoXml)
        ' The service takes the request info first and the customer XML second, the reverse of
        ' this method's parameter order.
        Dim strLicense As String = LicenseService.CreateLicense(requestInfo, customerInfoXml)
        Dim xmlText As String = CStr(DecryptData(strLicense))
        Return xmlText
    End Function

    ''' <summary>
    ''' Builds the license without contacting the service. The application name, client type and
    ''' access mode are fixed (Locked, Standalone), and the caller's LicenseType becomes the Edition
    ''' that drives every limit.
    ''' </summary>
    Public Function CreateLicense(ByVal LicenseType As String, ByVal customerId As Integer, ByVal CurrentVersion As String, ByVal MacAddress As String, ByVal customerFName As String, ByVal customerLName As String, ByVal companyName As String) As String

        Dim xmlDoc As New System.Xml.XmlDocument
        Dim licenseElement As System.Xml.XmlElement = CreateLicenseElement(xmlDoc, LicenseType, "WMSmart", CurrentVersion, customerId, "Locked", "Standalone", MacAddress, customerFName, customerLName, companyName)
        ' The License element becomes the document root and no declaration node is added, so
        ' OuterXml returns just that element tree.
        xmlDoc.AppendChild(licenseElement)
        Return xmlDoc.OuterXml
    End Function


    ''' <summary>
    ''' Attribute names for the MAC address and the customer name and company fields written into
    ''' the nested Node and Customer elements.
    ''' </summary>
    Private Const MACADDRESS_Column As String = "MacAddress"
    Private Const FIRST_NAME_Column As String = "FirstName"
    Private Const LAST_NAME_Column As String = "LastName"
    Private Const COMPANY_Column As String = "CompanyName"

    ''' <summary>
    ''' Duration dates keep only year, month and day digits, so the time of day is dropped.
    ''' </summary>
    Private Const DATE_Format As String = "yyyyMMdd"
    Public Const SchemaVersion As String = "1.0"

    ''' <summary>
    ''' Unit for CreateDurationLimitElement; None and Unlimited match no case there, so their end
    ''' date equals the start date.
    ''' </summary>
    Protected Enum DateTimeUnit
        None
        Unlimited
        Day
        Week
        Month
        Year
    End Enum

#Region " Private Functions "

    ''' <summary>
    ''' Assembles License &gt; Customer, License &gt; Node &gt; Limits &gt; Node(MacAddress) plus an
    ''' optional Duration, and Node &gt; Features &gt; Feature entries, each with optional Limits
    ''' &gt; Amount. An edition other than Free, Trial and Unregistered gets no duration and only
    ''' the AddManager cap.
    ''' </summary>
    Private Function CreateLicenseElement(ByVal doc As System.Xml.XmlDocument, ByVal edition As String, ByVal appName As String, ByVal appVersion As String, ByVal customerId As Integer, ByVal clientType As String, ByVal accessMode As String, ByVal macAddress As String, ByVal customerFName As String, ByVal customerLName As String, ByVal companyName As String) As System.Xml.XmlElement

        Dim licElement As System.Xml.XmlElement = CreateElement(doc, "License")
        licElement.SetAttribute("Edition", edition)
        licElement.SetAttribute("AppName", appName)
        licElement.SetAttribute("AppVersion", appVersion)

        Dim customerElement As System.Xml.XmlElement = CreateCustomerElement(doc, customerId, customerFName, customerLName, companyName)
        licElement.AppendChild(customerElement)

        Dim nodeElement As System.Xml.XmlElement = CreateNodeElement(doc, clientType, accessMode)
        licElement.AppendChild(nodeElement)

        Dim limitsElement As System.Xml.XmlElement = CreateLimitsElement(doc)
        ' Limits hangs under Node, so the MAC-address and duration restrictions apply to the node
        ' as a whole rather than to one feature.
        nodeElement.AppendChild(limitsElement)

        Dim nodeLimitElement As System.Xml.XmlElement = CreateNodeLimitElement(doc, macAddress)
        limitsElement.AppendChild(nodeLimitElement)

        'limit the length of edition in [Trial,Unregistered]
        Dim durationLimitElement As System.Xml.XmlElement = Nothing
        ' Unregistered runs five days and Trial one calendar month from now; a Trial started on
        ' the 31st ends on the last day of a shorter next month, because AddMonths clamps the day.
        If edition = "Unregistered" OrElse edition = "Trial" Then
            Select Case edition
                Case "Unregistered"
                    durationLimitElement = CreateDurationLimitElement(doc, Date.Now, DateTimeUnit.Day, 5)
                Case "Trial"
                    durationLimitElement = CreateDurationLimitElement(doc, Date.Now, DateTimeUnit.Month, 1)
            End Select
            limitsElement.AppendChild(durationLimitElement)
        End If

        'restrict all features in [Free,Trial,Unregistered]
        Dim missingFeatures As String = Nothing

        Dim AmountLimitElement As System.Xml.XmlElement = Nothing
        If edition = "Free" OrElse edition = "Trial" OrElse edition = "Unregistered" Then
            limitsElement = CreateLimitsElement(doc)

            AmountLimitElement = Nothing
            Select Case edition
                Case "Free"
                    AmountLimitElement = CreateAmountLimitElement(doc, 1)
                Case "Trial"
                    AmountLimitElement = CreateAmountLimitElement(doc, 3)
                Case "Unregistered"
                    AmountLimitElement = CreateAmountLimitElement(doc, 3)
            End Select

        End If

        'add Basic
        Dim featureElement As System.Xml.XmlElement
        ' Features is appended to Node, beside its Limits, rather than directly to License.
        Dim featuresElement As System.Xml.XmlElement = CreateFeaturesElement(doc, missingFeatures)
        nodeElement.AppendChild(featuresElement)
        ' Basic carries no Limits, so every edition gets it without an amount cap.
        featureElement = CreateFeatureElement(doc, "Basic")
        featuresElement.AppendChild(featureElement)


        'restrict AddUser in [Free,Trial,Unregistered]
        featureElement = CreateFeatureElement(doc, "AddUser")
        ' Free, Trial and Unregistered may add one user; other editions get AddUser with no cap.
        If edition = "Free" OrElse edition = "Trial" OrElse edition = "Unregistered" Then
            limitsElement = CreateLimitsElement(doc)
            featureElement.AppendChild(limitsElement)
            AmountLimitElement = CreateAmountLimitElement(doc, 1)
            limitsElement.AppendChild(AmountLimitElement)
        End If
        featuresElement.AppendChild(featureElement)

        'restrict AddManager in all editions
        featureElement = CreateFeatureElement(doc, "AddManager")
        featuresElement.AppendChild(featureElement)
        limitsElement = CreateLimitsElement(doc)
        featureElement.AppendChild(limitsElement)
        AmountLimitElement = CreateAmountLimitElement(doc, 1)
        limitsElement.AppendChild(AmountLimitElement)

        'restrict AddAccount only in [Free]
        featureElement = CreateFeatureElement(doc, "AddAccount")
        featuresElement.AppendChild(featureElement)
        ' A capped feature reads Feature Name=AddAccount > Limits > Amount AllowedAmount=1; other
        ' editions get the bare Feature element.
        If edition = "Free" Then
            limitsElement = CreateLimitsElement(doc)
            featureElement.AppendChild(limitsElement)
            AmountLimitElement = CreateAmountLimitElement(doc, 1)
            limitsElement.AppendChild(AmountLimitElement)
        End If

        'restrict AddStorage only in [Free]
        featureElement = CreateFeatureElement(doc, "AddStorage")
        featuresElement.AppendChild(featureElement)
        If edition = "Free" Then
            limitsElement = CreateLimitsElement(doc)
            featureElement.AppendChild(limitsElement)
            AmountLimitElement = CreateAmountLimitElement(doc, 1)
            limitsElement.AppendChild(AmountLimitElement)
        End If

        'restrict AddOrder in [Free,Unregistered]
        featureElement = CreateFeatureElement(doc, "AddOrder")
        featuresElement.AppendChild(featureElement)
        ' Orders get a windowed cap rather than a total one: Free allows 50 with a Month window of
        ' length 1, Unregistered 50 with a Day window of length 5.
        If edition = "Free" OrElse edition = "Unregistered" Then
            limitsElement = CreateLimitsElement(doc)
            featureElement.AppendChild(limitsElement)
            Select Case edition
                Case "Free"
                    AmountLimitElement = CreateAmountLimitElement(doc, 50, "Month", 1)
                Case "Unregistered"
                    AmountLimitElement = CreateAmountLimitElement(doc, 50, "Day", 5)
            End Select
            limitsElement.AppendChild(AmountLimitElement)
        End If

        Return licElement

    End Function

    ''' <summary>
    ''' The id and the strings pass through AsString before becoming attributes; the company and
    ''' name attribute names come from the column constants.
    ''' </summary>
    Private Function CreateCustomerElement(ByVal doc As System.Xml.XmlDocument, ByVal customerId As Integer, ByVal customerFName As String, ByVal customerLName As String, ByVal companyName As String) As System.Xml.XmlElement
        Dim customerElement As System.Xml.XmlElement = CreateElement(doc, "Customer")
        customerElement.SetAttribute("CustomerId", AsString(customerId))
        customerElement.SetAttribute(COMPANY_Column, AsString(companyName))
        customerElement.SetAttribute(FIRST_NAME_Column, AsString(customerFName))
        customerElement.SetAttribute(LAST_NAME_Column, AsString(customerLName))
        Return customerElement
    End Function

    ''' <summary>
    ''' Makes a Licenses wrapper whose Version attribute comes from the caller's schemaVersion.
    ''' </summary>
    Private Function CreateLicensesElement(ByVal doc As System.Xml.XmlDocument, ByVal schemaVersion As String) As System.Xml.XmlElement
        Dim licensesElement As System.Xml.XmlElement = CreateElement(doc, "Licenses")
        licensesElement.SetAttribute("Version", schemaVersion)
        Return licensesElement
    End Function

    ''' <summary>
    ''' Each element is created by the given document so it can be appended into that document's
    ''' tree; AppendChild rejects nodes owned by another XmlDocument.
    ''' </summary>
    Private Function CreateElement(ByVal doc As System.Xml.XmlDocument, ByVal name As String) As System.Xml.XmlElement
        Dim element As System.Xml.XmlElement = doc.CreateElement(name)
        Return element
    End Function

    Private Function CreateNodeElement(ByVal doc As System.Xml.XmlDocument, ByVal clientType As String, ByVal accessMode As String) As System.Xml.XmlElement
        Dim nodeElement As System.Xml.XmlElement = CreateElement(doc, "Node")
        nodeElement.SetAttribute("ClientType", clientType)
        nodeElement.SetAttribute("AccessMode", accessMode)
        Return nodeElement
    End Function

    ''' <summary>
    ''' The MissingFeatures attribute is added only when IsEmpty says the value is not empty;
    ''' CreateLicenseElement passes Nothing.
    ''' </summary>
    Private Function CreateFeaturesElement(ByVal doc As System.Xml.XmlDocument, ByVal missingFeatures As String) As System.Xml.XmlElement
        Dim featuresElement As System.Xml.XmlElement = CreateElement(doc, "Features")
        If Not IsEmpty(missingFeatures) Then
            featuresElement.SetAttribute("MissingFeatures", missingFeatures)
        End If
        Return featuresElement
    End Function

    Private Function CreateFeatureElement(ByVal doc As System.Xml.XmlDocument, ByVal name As String) As System.Xml.XmlElement
        Dim featureElement As System.Xml.XmlElement = CreateElement(doc, "Feature")
        featureElement.SetAttribute("Name", name)
        Return featureElement
    End Function

    Private Function CreateLimitsElement(ByVal doc As System.Xml.XmlDocument) As System.Xml.XmlElement
        Dim limitsElement As System.Xml.XmlElement = CreateElement(doc, "Limits")
        Return limitsElement
    End Function

    ''' <summary>
    ''' An Amount with only AllowedAmount and no time-window attributes, unlike the four-argument
    ''' overload below.
    ''' </summary>
    Private Function CreateAmountLimitElement(ByVal doc As System.Xml.XmlDocument, ByVal amount As Integer) As System.Xml.XmlElement

        Dim AmountElement As System.Xml.XmlElement = CreateElement(doc, "Amount")
        AmountElement.SetAttribute("AllowedAmount", AsString(amount))
        Return AmountElement

    End Function

    ''' <summary>
    ''' Reuses the element name Node, but this one sits inside Limits and carries only the
    ''' MacAddress attribute.
    ''' </summary>
    Private Function CreateNodeLimitElement(ByVal doc As System.Xml.XmlDocument, ByVal macAddress As String) As System.Xml.XmlElement

        Dim nodeElement As System.Xml.XmlElement = CreateElement(doc, "Node")
        nodeElement.SetAttribute(MACADDRESS_Column, macAddress)
        Return nodeElement

    End Function

    ''' <summary>
    ''' For example, Day with length 5 puts EndDate five days past StartDate, Week with length 2
    ''' puts it 14 days past, and Year uses AddYears.
    ''' </summary>
    Private Function CreateDurationLimitElement(ByVal doc As System.Xml.XmlDocument, ByVal startDate As DateTime, ByVal unit As DateTimeUnit, ByVal length As Integer) As System.Xml.XmlElement

        Dim durationElement As System.Xml.XmlElement = CreateElement(doc, "Duration")
        durationElement.SetAttribute("StartDate", startDate.ToString(DATE_Format))
        Dim endDate As Date = startDate
        Select Case unit
            Case DateTimeUnit.Day
                endDate = endDate.AddDays(length)
            Case DateTimeUnit.Week
                endDate = endDate.AddDays(length * 7)
            Case DateTimeUnit.Month
                endDate = endDate.AddMonths(length)
            Case DateTimeUnit.Year
                endDate = endDate.AddYears(length)
        End Select
        durationElement.SetAttribute("EndDate", endDate.ToString(DATE_Format))
        Return durationElement

    End Function

    ''' <summary>
    ''' Adds TimeSpanDuration and TimeSpanLength beside AllowedAmount; CreateLicenseElement passes
    ''' 50, Month, 1 for Free and 50, Day, 5 for Unregistered.
    ''' </summary>
    Private Function CreateAmountLimitElement(ByVal doc As System.Xml.XmlDocument, ByVal amount As Integer, ByVal timeSpanDuration As String, ByVal timeSpanLength As Integer) As System.Xml.XmlElement

        Dim AmountElement As System.Xml.XmlElement = CreateElement(doc, "Amount")
        AmountElement.SetAttribute("AllowedAmount", AsString(amount))
        AmountElement.SetAttribute("TimeSpanDuration", timeSpanDuration)
        AmountElement.SetAttribute("TimeSpanLength", AsString(timeSpanLength))
        Return AmountElement

    End Function

#End Region


End Class
