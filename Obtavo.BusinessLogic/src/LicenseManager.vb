' Reads license XML documents and decides whether a feature may be used now by running XPath
' queries against the loaded license document. Shared properties lazily build and cache one
' instance each for the main, response and temporary license documents. The main one falls back to
' the temporary document and records that it did. Feature checks combine a date window on each
' license node with a per-feature grant or deny rule and, for counted features, a comparison of
' the allowed amount with a live count. New licenses are requested through a cached license access
' manager.
Imports Obtavo.Common
Imports System.Xml
Imports Obtavo.DataAccess
Imports System.Globalization

Public Class LicenseManager : Inherits Obtavo.Common.GenericLicenseManager

    Private _CreatedWithoutCode As Boolean = False

    Public Sub New(licenseDoc As XmlDocument)
        MyBase.New(licenseDoc)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Private Shared _WebAccess As LicenseAccessManager

    Private Shared _License As LicenseManager
    ''' <summary>
    ''' Set to True by AcquireLicense when it falls back to the temporary license document.
    ''' </summary>
    Private Shared _IsTempLicense As Boolean = False

    Public Shared ReadOnly Property CurrentLicense As LicenseManager
        Get
            Dim license As LicenseManager = _License
            ' A failed acquisition is not cached, so later reads try again; a successful one is
            ' kept, and later changes to UseEncryption do not reload it.
            If IsNull(license) Then
                license = AcquireLicense(_UseEncryption)
                _License = license
            End If
            Return license
        End Get
    End Property

    Public Shared ReadOnly Property IsTempLicense As Boolean
        Get
            Return _IsTempLicense
        End Get
    End Property

    Private Shared _LicenseResponse As LicenseManager
    Public Shared ReadOnly Property CurrentResponse As LicenseManager
        Get
            Dim LicenseResponse As LicenseManager = _LicenseResponse
            ' Same lazy cache as CurrentLicense, over the response document; a Nothing result is
            ' retried on the next read.
            If IsNull(LicenseResponse) Then
                LicenseResponse = AcquireLicenseResponse()
                _LicenseResponse = LicenseResponse
            End If
            Return LicenseResponse
        End Get
    End Property

    Private Shared _LicenseTemp As LicenseManager
    Public Shared ReadOnly Property CurrentTempLicense As LicenseManager
        Get
            Dim LicenseTemp As LicenseManager = _LicenseTemp
            ' Cached apart from CurrentLicense, so even when the main license was itself built
            ' from the temporary document, the two are separate instances.
            If IsNull(LicenseTemp) Then
                LicenseTemp = AcquireTempLicense()
                _LicenseTemp = LicenseTemp
            End If
            Return LicenseTemp
        End Get
    End Property

    Public Function CreateLicenseXml(customerInfoDoc As String) As String

        ' The signature is built from the customer id and the current session access mode, then
        ' sent with the customer document; the web service's reply is returned unchanged.
        Dim signatureString As String = Basic.RequestInfo(CustomerId, SessionManager.CurrentSessionAccessModeName)
        Return WebAccess.CreateLicenseWS(customerInfoDoc, signatureString)

    End Function

    Public Function CreateLicense(customerInfoDoc As String) As String
        Dim license As XmlDocument
        Dim query As String
        Dim xmlNode As XmlNode

        license = New XmlDocument
        license.LoadXml(customerInfoDoc)

        query = "//*/Licenses"
        xmlNode = license.SelectSingleNode(query)

        Return xmlNode.OuterXml

    End Function


    Public Function GetExpiringLicenses() As ArrayList

        Dim expiringLicenses As ArrayList = Nothing

        Dim nodes As XmlNodeList
        Dim node As XmlNode
        Dim query, startStr, endStr, expDateStr As String
        Dim expDateTime As DateTime
        Dim expTimeSpan As TimeSpan
        Dim expInfo As LicenseInfo

        ' Dates are yyyyMMdd stamps, which XPath comparisons treat as numbers and which therefore
        ' order like the dates themselves.
        startStr = DateTime.Now.ToString("yyyyMMdd")
        endStr = (DateTime.Now.Add(New TimeSpan(30, 0, 0, 0)).ToString("yyyyMMdd"))

        ' Selects each License element that has a Node/Limits/Duration which has started by today
        ' and has not yet ended.
        query = String.Format(
            "//License[" &
            " Node/Limits/Duration[" &
            "@StartDate <= '{0}' and @EndDate >= '{1}' and @EndDate >={2} " &
            "] ]", startStr.ToString, startStr.ToString, startStr.ToString)

        nodes = _LicenseDocument.SelectNodes(query)
        ' With no match the result is Nothing rather than an empty list, so callers must test for
        ' Nothing.
        If nodes.Count > 0 Then
            expiringLicenses = New ArrayList
            query = String.Format("Node/Limits/Duration")

            Dim version As String
            For Each node In nodes
                ' Only the first Duration of each license is read, and its end date parses to
                ' midnight of that day: an end date of tomorrow read at 18:00 leaves 6 hours, so
                ' TimeSpan.Days gives 0 days left.
                expDateStr = node.SelectNodes(query).Item(0).Attributes(
                    "EndDate").Value
                expDateTime = DateTime.ParseExact(expDateStr,
                    "yyyyMMdd", CultureInfo.InvariantCulture)
                expTimeSpan = expDateTime.Subtract(DateTime.Now)
                ' A license without an Edition attribute fails here, because Value is read on a
                ' missing attribute.
                version = node.Attributes(
                    "Edition").Value
                expInfo = New LicenseInfo(expTimeSpan.Days, version)

                expiringLicenses.Add(expInfo)
            Next
        End If

        Return expiringLicenses
    End Function

    ''' <summary>
    ''' Unknown feature names match no case and return False. Every case except AddOrder allows the
    ''' feature when its query matches at least one node.
    ''' </summary>
    Public Function IsLegal(Feature As String) As Boolean
        Dim paths As String = String.Empty

        Dim legalCase As Boolean = False

        Dim node As XmlNode
        Dim nodes As XmlNodeList

        Dim dateStamp As String

        Dim filterCondition As FilterCondition
        Dim workOrderDuration As TimeSpan
        Dim amount As Integer
        Dim timeSpanLength As Integer

        Dim timeSpanDuration As String

        dateStamp = DateTime.Now.ToString("yyyyMMdd")
        amount = 0
        Select Case Feature
            Case "OpenWMSmart"
                ' A license Node is in effect when it has no Duration limit or today lies between
                ' its start and end dates; that is the whole test for this feature.
                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]",
                    dateStamp.ToString, dateStamp.ToString)
                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If

            Case "AddUser"
                ' Counts the users returned for editing whose IsSystemUser flag is True; the
                ' license limit is compared with that count.
                filterCondition = New FilterCondition(
                        "IsSystemUser", FilterCondition.EqualityCondition.Equals, True)
                amount = UserEntity.CurrentUser.GetUsersForEdit.Select(
                    filterCondition).Count

                ' A Features element allows the feature when MissingFeatures is Grant, or when
                ' MissingFeatures is absent or Deny and the named Feature is listed with either no
                ' Amount limit or an AllowedAmount strictly above the count. With AllowedAmount 5,
                ' 4 existing users allow one more and 5 do not.
                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" & "/Features[@MissingFeatures = 'Grant' or " &
                        "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                        " Feature[@Name = 'AddUser' and ( not(Limits/Amount)  or " &
                        " (Limits/Amount[@AllowedAmount > {2}]))])]",
                    dateStamp.ToString, dateStamp.ToString,
                    amount)
                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If

            Case "AddManager"
                amount = ManagerEntity.Managers.Count

                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" & "/Features[@MissingFeatures = 'Grant' or " &
                        "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                        " Feature[@Name = 'AddManager' and " &
                        " ( not(Limits/Amount)  or " &
                        " (Limits/Amount[@AllowedAmount > {2}]))])]",
                    dateStamp.ToString, dateStamp.ToString,
                    amount)
                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If

            Case "Financial"
                amount = 0

                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" & "/Features[@MissingFeatures = 'Grant' or " &
                        "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                        " Feature[@Name = 'Financial'])]",
                    dateStamp.ToString, dateStamp.ToString)

                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If

            Case "AddAccount"
                amount = ManagerEntity.CurrentManager.Owners.Count
                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" & "/Features[@MissingFeatures = 'Grant' or " &
                        "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                        " Feature[@Name = 'AddAccount'" &
                        "and ( not(Limits/Amount)  or " &
                        " (Limits/Amount[@AllowedAmount > {2}]))])]",
                    dateStamp.ToString, dateStamp.ToString,
                    amount)

                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If
            Case "AddStorage"
                ' Warehouses and stores share one limit, so 3 warehouses and 2 stores count as 5
                ' against AllowedAmount.
                amount = ManagerEntity.CurrentManager.Warehouses.Count + ManagerEntity.CurrentManager.Stores.Count

                paths = String.Format(
                        "//License/Node[not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" &
                        "/Features[@MissingFeatures = 'Grant' or " &
                        "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                        " Feature[@Name = 'AddStorage' and ( not(Limits/Amount)  or " &
                        " (Limits/Amount[@AllowedAmount > {2}]))])]",
                    dateStamp.ToString, dateStamp.ToString, amount)

                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True

                End If
            Case "AddOrder"
                amount = 0
                'No limitation license
                paths = String.Format(
                    "//License/Node[not(Limits/Duration) or " &
                    "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" &
                    "/Features[@MissingFeatures = 'Grant' or " &
                    "((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                    " Feature[@Name = 'AddOrder' and not(Limits/Amount) ])]",
                    dateStamp.ToString, dateStamp.ToString)

                ' First accepts a Grant or an AddOrder feature with no Amount limit; only when
                ' that fails are the time-windowed limits below examined.
                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                    Exit Select
                End If
                ' Grant is left out because the first query already accepted it. This query
                ' returns each AddOrder Amount element under Features that list the feature
                ' explicitly.
                paths = String.Format(
                    "//License/Node[not(Limits/Duration) or " &
                    "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])]" &
                    "/Features[((not(@MissingFeatures) or @MissingFeatures = 'Deny') and " &
                    "Feature[@Name = 'AddOrder' and Limits/Amount])]/Feature[@Name = 'AddOrder']/Limits/Amount",
                    dateStamp.ToString, dateStamp.ToString, amount)
                nodes = _LicenseDocument.SelectNodes(paths)
                For Each node In nodes
                    timeSpanLength = AsInteger(node.Attributes("TimeSpanLength").Value, 0)
                    timeSpanDuration = node.Attributes("TimeSpanDuration").Value
                    amount = CInt(node.Attributes("AllowedAmount").Value)

                    ' The window uses 30-day months and 360-day years, unlike BuildDuration's
                    ' 365-day year: Month with a length of 2 gives 60 days. A length not above
                    ' zero gives a 36500-day window.
                    If timeSpanLength > 0 Then
                        Select Case timeSpanDuration
                            Case "Year"
                                workOrderDuration = TimeSpan.FromDays(12 * timeSpanLength * 30)
                            Case "Month"
                                workOrderDuration = TimeSpan.FromDays(30 * timeSpanLength)
                            Case "Day"
                                workOrderDuration = TimeSpan.FromDays(timeSpanLength)
                        End Select
                    Else
                        workOrderDuration = TimeSpan.FromDays(365 * 100)
                    End If
                    ' Allowed when AllowedAmount is strictly above the current owner's posted work
                    ' orders in that window: 100 allowed with 99 posted passes, and 100 posted
                    ' fails. The first limit that passes ends the loop.
                    If amount > WorkOrderEntity.GetWorkOrdersCountByTimeSpan(OwnerEntity.CurrentOwner,
                                                                             WorkOrderEntity.PostType.Posted,
                                                                             workOrderDuration) Then
                        legalCase = True
                        Exit For
                    End If
                Next
            Case "MacAddress"
                ' Requires a node in effect that either has no Limits/Node or has one whose
                ' MacAddress equals this machine's, as reported by SystemManager.
                paths = String.Format(
                        "//License/Node[(not(Limits/Duration) or " &
                        "(Limits/Duration[@StartDate <= '{0}' and @EndDate >= '{1}'])) and " &
                        "((not(Limits/Node) or " &
                        "(Limits/Node[@MacAddress = '{2}'])))]",
                    dateStamp.ToString, dateStamp.ToString, New SystemManager().MacAddress)
                nodes = _LicenseDocument.SelectNodes(paths)
                If nodes.Count > 0 Then
                    legalCase = True
                End If


        End Select

        Return legalCase
    End Function

    Private Shared ReadOnly Property WebAccess As LicenseAccessManager
        Get
            ' Created once from LicenseAccessManager.CurrentManager and then shared by every
            ' instance.
            If _WebAccess Is Nothing Then
                _WebAccess = LicenseAccessManager.CurrentManager
            End If

            Return _WebAccess
        End Get
    End Property

    Public Shared Function IssueUnregistredLicense(customerFName As String,
                                                   customerLName As String,
                                                   companyName As String) As String

        Dim status As String = "Unregistered"
        Dim customerNumber As Integer = AsInteger(CustomerId, -1)
        Dim licenseVersion As String = ProductVersion
        Dim macAddress As String = (New SystemManager()).MacAddress

        Dim xmlDoc As New XmlDocument
        Dim node As XmlElement

        ' The returned text is appended inside a new Licenses root with Version 1.0; it must be
        ' well-formed XML content, or setting InnerXml throws.
        node = xmlDoc.CreateElement("Licenses")
        node.SetAttribute("Version", "1.0")
        xmlDoc.AppendChild(node)
        Dim licensesString As String = WebAccess.CreateLicense(status, customerNumber,
            licenseVersion, macAddress, customerFName, customerLName, companyName)


        node.InnerXml += licensesString


        Return xmlDoc.OuterXml
    End Function

    Public ReadOnly Property CreatedWithoutCode
        Get
            Return _CreatedWithoutCode
        End Get

    End Property

    ''' <summary>
    ''' Although this is an instance property, it writes a shared field, so setting it on any
    ''' instance changes which document the next AcquireLicense call reads; an already cached
    ''' CurrentLicense is unaffected. The value goes through CBool, so input that cannot convert
    ''' throws.
    ''' </summary>
    Public Property UseEncryption
        Get
            Return _UseEncryption
        End Get
        Set(value)
            _UseEncryption = CBool(value)
        End Set
    End Property
    Private Shared _UseEncryption As Boolean = True


    Protected Shared Function AcquireLicense(useEncryption As Boolean) As Obtavo.Common.GenericLicenseManager
        Dim doc As XmlDocument
        Dim license As Obtavo.Common.GenericLicenseManager = Nothing

        ' Picks the encrypted or the plain license file by the flag; the temporary document is
        ' tried only when that one is empty.
        If useEncryption Then
            doc = LicenseFileXml
        Else
            doc = LicenseFileXmlNoEncryption
        End If

        If Not IsEmpty(doc) Then
            license = New LicenseManager(doc)
        Else
            doc = LicenseTempXml
            If Not IsEmpty(doc) Then
                license = New LicenseManager(doc)
                _IsTempLicense = True
            End If
        End If
        Return license
    End Function

    Protected Shared Function AcquireLicenseResponse() As Obtavo.Common.GenericLicenseManager
        Dim doc As XmlDocument
        Dim license As Obtavo.Common.GenericLicenseManager = Nothing
        doc = LicenseResponseXml
        If Not IsEmpty(doc) Then
            license = New LicenseManager(doc)
        End If
        Return license
    End Function

    Protected Shared Function AcquireTempLicense() As Obtavo.Common.GenericLicenseManager
        Dim doc As XmlDocument
        Dim license As Obtavo.Common.GenericLicenseManager = Nothing
        doc = LicenseTempXml

        ' Returns Nothing when the temporary document is empty, leaving CurrentTempLicense to try
        ' again on its next read.
        If Not IsEmpty(doc) Then
            license = New LicenseManager(doc)
        End If
        Return license
    End Function

    ''' <summary>
    ''' Converts a count of Day, Week, Month or Year units into days, using 7-day weeks, 30-day
    ''' months and 365-day years: Month with 3 gives 90 days. Any other period reaches the end with
    ''' no Return, so the default zero TimeSpan is returned.
    ''' </summary>
    Public Function BuildDuration(Period As String, amount As Integer) As TimeSpan
        Select Case Period
            Case "Day"
                Return TimeSpan.FromDays(amount)
            Case "Week"
                Return TimeSpan.FromDays(amount * 7)
            Case "Month"
                Return TimeSpan.FromDays(amount * 30)
            Case "Year"
                Return TimeSpan.FromDays(amount * 365)
        End Select
    End Function
End Class
