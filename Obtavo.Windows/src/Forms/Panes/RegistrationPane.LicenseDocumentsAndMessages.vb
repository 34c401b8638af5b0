' Drives the license registration wizard pane. Loading picks the starting step from the
' registration state and reads any verification id from the stored license response. It then loads
' country and region lists from encrypted files into DataTables and binds them to the combo boxes.
' From the form fields it builds license request and activation-code XML documents, sends them
' through LicenseManager with limited retries, and reads the response XML into shared fields
' (_License, _VerificationId, _LicenseCode, _MessageType, _VerificationRequired). The remaining
' functions build the text shown on each wizard step.
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Windows.Forms
Imports System.Web
Imports System.Data
Imports Janus.Windows.GridEX
Imports Obtavo.BusinessLogic
Imports System.Xml
Imports Obtavo.Common

Namespace Forms.Panes
    Partial Public Class RegistrationPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Methods "

        ''' <summary>
        ''' Wires the pane's error box, error provider and validator, then sets up the first step
        ''' from the registration state. The tab strip is hidden, so the code moves between steps by
        ''' setting SelectedTab, not by user clicks.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            MainUiTab.ShowTabs = False
            Me.IsAsyncMethod = True

            Me.PaneErrorBox = MainErrorBox
            Me.PaneErrorProvider = MainErrorProvider
            Me.PaneValidator = MainErrorTextBoxValidator

            ' The state is taken only from the first load argument, and only when it is a
            ' RegistrationState; otherwise _RegistrationState keeps whatever value it already had.
            If loadArgs.Length > 0 AndAlso TypeOf loadArgs(0) Is WMSmartApplicationContext.RegistrationState Then
                _RegistrationState = loadArgs(0)
            End If

            ' Activation state: the user already submitted registration and now only needs to
            ' enter the emailed code, so the pane jumps straight to the code-entry step.
            If _RegistrationState = WMSmartApplicationContext.RegistrationState.Activation Then
                MainUiTab.SelectedTab = Step5TabPage

                ' The verification id comes from the license response XML that
                ' GenericLicenseManager holds. It is sent back later with the code in
                ' CreateCodeXmlDocument. If no VerificationInfo node exists, _VerificationId is
                ' left unchanged.
                Dim verificationNode As XmlNode = GenericLicenseManager.LicenseResponseXml.SelectSingleNode("//VerificationInfo")

                If Not IsNull(verificationNode) Then
                    _VerificationId = CType(verificationNode, XmlElement).GetAttribute("VerificationId")
                End If

                Step5Label.Text = GenerateInsertCodeMessage()
            ElseIf _RegistrationState = WMSmartApplicationContext.RegistrationState.TempLicense Then
                ' TempLicense state: a time-limited license already exists, so the welcome text
                ' with the remaining days is shown on the first step. The flag records that a
                ' temporary license should not be issued again.
                StatusLabel.Text = GenerateWelcomeMessage()
                Step1TabPage.Refresh()
                _TempLicenseAlreadyCreated = True
            ElseIf _RegistrationState = WMSmartApplicationContext.RegistrationState.ActivationAndTempLicense Then
                ' ActivationAndTempLicense combines both branches above: welcome text, the
                ' temp-license flag, the verification id and the code prompt. Unlike Activation,
                ' it does not select Step5TabPage, so the wizard stays on the first step.
                StatusLabel.Text = GenerateWelcomeMessage()
                Step1TabPage.Refresh()
                _TempLicenseAlreadyCreated = True

                Dim verificationNode As XmlNode = GenericLicenseManager.LicenseResponseXml.SelectSingleNode("//VerificationInfo")

                If Not IsNull(verificationNode) Then
                    _VerificationId = CType(verificationNode, XmlElement).GetAttribute("VerificationId")
                End If

                Step5Label.Text = GenerateInsertCodeMessage()
            End If

            ' InitSteps runs for every state, including states that match none of the branches
            ' above.
            InitSteps()
        End Sub

        ''' <summary>
        ''' Stores the outcome that the RegistrationSuccess property exposes to callers.
        ''' </summary>
        Private Sub SetRegistrationSuccess(ByVal regSuccess As RegistrationSuccessState)
            _RegistrationSuccess = regSuccess
        End Sub

        ''' <summary>
        ''' Replaces the license that the License property returns.
        ''' </summary>
        Private Sub SetLicense(ByVal newLicense As LicenseManager)
            _License = newLicense
        End Sub

        ''' <summary>
        ''' Reads the two encrypted reference files and turns each into a two-column DataTable of
        ''' AlphaCode and Description. Both tables are stored in fields for BindDataInternal, which
        ''' must run after this method because it reads _CountriesTable and _RegionsTable directly.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Dim countryId, countryName, regionId, regionName, xpath As String
            Dim lic As New XmlDocument
            Dim xmlNode As XmlElement
            Dim enc As New SimpleEncryptionManager
            ' DecryptFile yields the XML text. LoadXml throws if the decrypted content is not
            ' well-formed XML, and nothing here catches it.
            Dim xmlData As String = enc.DecryptFile("Countries.iml")
            lic.LoadXml(xmlData)
            Dim nodes As XmlNodeList
            Dim dr As DataRow
            Dim dt As New DataTable
            Dim node As XmlNode

            'Load countries in a DataTable
            dt.Columns.Add("AlphaCode")
            dt.Columns.Add("Description")
            xpath = "//Country"

            nodes = lic.SelectNodes(xpath)

            ' Only element nodes are copied. Missing attributes become empty strings through
            ' GetAttribute, so a Country element without AlphaCode still adds a row with an empty
            ' code.
            For Each node In nodes
                If TypeOf node Is XmlElement Then
                    xmlNode = CType(node, XmlElement)
                    countryId = xmlNode.GetAttribute("AlphaCode")
                    countryName = xmlNode.GetAttribute("Description")

                    dr = dt.NewRow
                    dr.Item("AlphaCode") = countryId
                    dr.Item("Description") = countryName
                    dt.Rows.Add(dr)
                End If
            Next

            ' The sort is set on DefaultView, which is what a control bound to the table displays.
            ' Rows appear alphabetically by Description whatever the file order.
            dt.DefaultView.Sort = "Description"
            _CountriesTable = dt

            ' The same XmlDocument is reused, and LoadXml replaces its whole content, so the
            ' country nodes are gone before the regions are read.
            xmlData = enc.DecryptFile("Regions.iml")
            lic.LoadXml(xmlData)
            dt = New DataTable

            'Load regions in a DataTable
            dt.Columns.Add("AlphaCode")
            dt.Columns.Add("Description")
            xpath = "//Region"

            nodes = lic.SelectNodes(xpath)

            For Each node In nodes
                If TypeOf node Is XmlElement Then
                    xmlNode = CType(node, XmlElement)
                    regionId = xmlNode.GetAttribute("AlphaCode")
                    regionName = xmlNode.GetAttribute("Description")

                    dr = dt.NewRow
                    dr.Item("AlphaCode") = regionId
                    dr.Item("Description") = regionName
                    dt.Rows.Add(dr)
                End If
            Next

            dt.DefaultView.Sort = "Description"
            _RegionsTable = dt
        End Sub

        ''' <summary>
        ''' Binds the lists loaded by RetrieveDataInternal and preselects the user's country from
        ''' the OS regional settings.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            CountryComboBox.DataSource = _CountriesTable
            ' RegionInfo.CurrentRegion.Name is normally a two-letter code such as "US". The
            ' preselection only takes effect when that equals a country's AlphaCode.
            CountryComboBox.Value = Globalization.RegionInfo.CurrentRegion.Name

            ' Makes Enter press NextButton when the pane is hosted in a form.
            If Not Parent Is Nothing Then CType(Parent, Form).AcceptButton = NextButton

            Dim currentCountryCode As String = Globalization.RegionInfo.CurrentRegion.Name
            Dim dv As DataView = _RegionsTable.DefaultView

            dv.Sort = "Description"
            ' Shows only the regions of the preselected country. For example, with
            ' currentCountryCode "US" the filter is AlphaCode LIKE 'US-%', which keeps "US-CA" and
            ' drops "CA-ON". The filter is applied to the table's shared DefaultView, so it stays
            ' on that view after binding.
            dv.RowFilter = "AlphaCode LIKE '" & currentCountryCode & "-%'"
            RegionComboBox.DataSource = dv
        End Sub

        ''' <summary>
        ''' Nothing is persisted through the generic save path; the pane always reports success.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' The same fixed identifier is returned whatever the load arguments are.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "REGISTER"
        End Function

        ''' <summary>
        ''' Builds the registration request sent to the license service. The root element is in the
        ''' request namespace and carries the product version. The children are ComputerInfo (MAC
        ''' address), CustomerInfo (general, email and street-address elements) and ApplicationInfo.
        ''' </summary>
        Private Function CreateXmlDocument() As XmlDocument
            Dim firstName As String = FirstNameEditBox.Text.Trim
            Dim lastName As String = LastNameEditBox.Text.Trim
            Dim company As String = CompanyEditBox.Text.Trim
            Dim email As String = EmailAddressEditBox.Text.Trim
            Dim address As String = AddressEditBox.Text.Trim
            Dim countryCode As String = CountryComboBox.Value
            Dim city As String = CityEditBox.Text.Trim
            Dim regionCode As String = RegionComboBox.Value
            Dim zipCode As String = ZipCodeEditBox.Text.Trim
            Dim sysManager As New SystemManager
            Dim macAddress As Object = sysManager.MacAddress
            Dim LicenseRequestDocument As XmlDocument = New XmlDocument
            ' Child elements below are created with no namespace URI, unlike this root element.
            Dim LicenseRequest As XmlElement = LicenseRequestDocument.CreateElement(XML_ROOT_Element, XML_SPACE_NAME_LicenseRequest)
            LicenseRequest.SetAttribute("Version", Application.ProductVersion)
            LicenseRequestDocument.AppendChild(LicenseRequest)

            ' Each element is appended even when all its values are blank; only the empty
            ' attributes are left out. For example, an empty company field gives a general-info
            ' element with just the name attributes.
            Dim computerInfo As XmlElement = LicenseRequestDocument.CreateElement(XML_COMPUTER_INFO_Element)
            If Not IsEmpty(macAddress) Then
                computerInfo.SetAttribute(XML_MACADDRESS_Attribute, macAddress)
            End If
            LicenseRequest.AppendChild(computerInfo)

            ' Country and region are sent as the AlphaCode values selected in the combo boxes, not
            ' their descriptions.
            Dim CustomerInfo As XmlElement = LicenseRequestDocument.CreateElement("CustomerInfo")

            Dim generalInfo As XmlElement = LicenseRequestDocument.CreateElement(XML_GENERAL_INFO_Element)
            If Not IsEmpty(firstName) Then
                generalInfo.SetAttribute(XML_FIRST_NAME_Attribute, firstName)
            End If
            If Not IsEmpty(lastName) Then
                generalInfo.SetAttribute(XML_LAST_NAME_Attribute, lastName)
            End If
            If Not IsEmpty(company) Then
                generalInfo.SetAttribute(XML_COMPANY_Attribute, company)
            End If
            CustomerInfo.AppendChild(generalInfo)

            Dim emailInfo As XmlElement = LicenseRequestDocument.CreateElement(XML_EMAIL_ADDRESS_Element)
            If Not IsEmpty(email) Then
                emailInfo.SetAttribute(XML_ADDRESS_Attribute, email)
            End If
            CustomerInfo.AppendChild(emailInfo)

            Dim addressInfo As XmlElement = LicenseRequestDocument.CreateElement(XML_STREET_ADDRESS_Element)
            If Not IsEmpty(address) Then
                addressInfo.SetAttribute(XML_ADDRESS_Attribute, address)
            End If
            If Not IsEmpty(countryCode) Then
                addressInfo.SetAttribute("CountryCode", countryCode)
            End If
            If Not IsEmpty(city) Then
                addressInfo.SetAttribute(XML_CITY_Attribute, city)
            End If
            If Not IsEmpty(regionCode) Then
                addressInfo.SetAttribute("RegionCode", regionCode)
            End If
            If Not IsEmpty(zipCode) Then
                addressInfo.SetAttribute(XML_ZIPCODE_Attribute, zipCode)
            End If
            CustomerInfo.AppendChild(addressInfo)
            LicenseRequest.AppendChild(CustomerInfo)

            ' ApplicationInfo always reports the running product's name and version, and a fixed
            ' "Standalone" access mode.
            Dim ApplicationInfo As XmlElement
            ApplicationInfo = LicenseRequestDocument.CreateElement("ApplicationInfo")
            ApplicationInfo.SetAttribute("AppVersion", Application.ProductVersion)
            ApplicationInfo.SetAttribute("AppName", Application.ProductName)
            ApplicationInfo.SetAttribute("AccessMode", "Standalone")
            LicenseRequest.AppendChild(ApplicationInfo)

            Return LicenseRequestDocument
        End Function

        ''' <summary>
        ''' Builds the activation request. It uses the same root element and version as the
        ''' registration request and holds a single VerificationInfo element. That element carries
        ''' the customer id, the trimmed code the user typed, and the verification id taken from the
        ''' response or the stored license XML.
        ''' </summary>
        Private Function CreateCodeXmlDocument() As XmlDocument
            Dim code As String = CodeEditBox.Text.Trim

            Dim CodeDocument As XmlDocument = New XmlDocument
            Dim codeRequest As XmlElement = CodeDocument.CreateElement(XML_ROOT_Element, XML_SPACE_NAME_LicenseRequest)
            codeRequest.SetAttribute("Version", Application.ProductVersion)
            CodeDocument.AppendChild(codeRequest)

            ' Any of the three attributes is left out when its value is empty. For example, before
            ' any response has set _VerificationId, only CustomerId and Code are sent.
            Dim codeInfo As XmlElement = CodeDocument.CreateElement("VerificationInfo")
            If Not IsEmpty(_CustomerId) Then
                codeInfo.SetAttribute("CustomerId", _CustomerId)
            End If
            If Not IsEmpty(code) Then
                codeInfo.SetAttribute("Code", code)
            End If
            If Not IsEmpty(_VerificationId) Then
                codeInfo.SetAttribute("VerificationId", _VerificationId)
            End If
            codeRequest.AppendChild(codeInfo)

            Return CodeDocument
        End Function

        ''' <summary>
        ''' Asks LicenseManager for an unregistered (temporary) license for the trimmed name and
        ''' company fields and returns it as a string. The form values are passed unchecked and may
        ''' be empty.
        ''' </summary>
        Private Function CreateTempLicenseDocument() As String
            Dim firstName As String = FirstNameEditBox.Text.Trim
            Dim lastName As String = LastNameEditBox.Text.Trim
            Dim company As String = CompanyEditBox.Text.Trim
            Dim TemplicenseString As String = String.Empty

            TemplicenseString = LicenseManager.IssueUnregistredLicense(firstName, lastName, company)

            Return TemplicenseString
        End Function

        ''' <summary>
        ''' Builds the request on the UI thread from the edit boxes and keeps it in
        ''' _RegistrationDataXml. The send is then started through ThreadManager, with SendXmlDoc as
        ''' the work and SendXmlDocCallBack as the completion handler.
        ''' </summary>
        Private Sub SubmitRegistration()
            _RegistrationDataXml = CreateXmlDocument()
            ThreadManager.ThreadStart(Nothing, Nothing, AddressOf SendXmlDoc, AddressOf SendXmlDocCallBack, Nothing)
        End Sub

        ''' <summary>
        ''' Sends the request XML to LicenseManager.CreateLicenseXml and returns the response
        ''' string, or Nothing if every attempt failed. Timeouts and SOAP faults are retried up to
        ''' three attempts in total. Any other exception ends the loop at once, because canProceed
        ''' stays False.
        ''' </summary>
        Private Function SendXmlDocument(ByVal doc As XmlDocument) As Object
            Dim xmlLic As Object = Nothing
            Dim canProceed As Boolean = True
            Dim counter As Integer = 0

            ' Example: a timeout on attempt 1 sets counter to 1, a SOAP fault on attempt 2 sets it
            ' to 2, and a success on attempt 3 leaves canProceed False and returns the string. If
            ' attempt 3 also fails, counter reaches 3 and Nothing is returned.
            While ((canProceed) And (counter < 3))
                Try
                    ' canProceed is cleared before the call, so a successful attempt or a
                    ' non-retryable exception exits the loop. Only the two retry catches set it
                    ' back to True.
                    canProceed = False
                    Dim licManager As New LicenseManager
                    Dim licenseXml As String = licManager.CreateLicenseXml(doc.InnerXml)
                    xmlLic = licenseXml
                    ' A non-empty response resets the submit click counter kept elsewhere on the
                    ' pane.
                    If Not IsEmpty(xmlLic) Then
                        _SubmitClickCounter = 0
                    End If
                Catch ex As TimeoutException
                    xmlLic = Nothing
                    canProceed = True
                    counter = counter + 1
                Catch ex As Web.Services.Protocols.SoapException
                    xmlLic = Nothing
                    canProceed = True
                    counter = counter + 1
                Catch ex As Exception
                    ' Unexpected exceptions are not retried; Nothing is returned after this single
                    ' failure.
                    xmlLic = Nothing

                End Try
            End While

            Return xmlLic
        End Function

        ''' <summary>
        ''' Reads the server response into pane state and returns its message type. A License
        ''' element becomes _License. A VerificationInfo element supplies _LicenseCode and
        ''' _VerificationId and is saved to an encrypted file. Message elements set _MessageType,
        ''' and the first listed validation or version error returns at once.
        ''' </summary>
        Private Function InitialiseLicenseState(ByVal licDoc As XmlDocument) As String
            Dim status As String
            Dim xpath As String = "//License"
            Dim messageXpath As String = "//Message"
            Dim licenseCodeXpath As String = "//VerificationInfo"
            Dim messageNodes As XmlNodeList = licDoc.SelectNodes(messageXpath)
            Dim licenseNode As XmlNode = licDoc.SelectSingleNode(xpath)
            Dim codeNode As XmlNode = licDoc.SelectSingleNode(licenseCodeXpath)
            Dim messageType As String = String.Empty
            Dim licenseCode As String = String.Empty

            ' Test to see if there is a license and set the license object
            If Not IsEmpty(licenseNode) AndAlso licenseNode.Name = XML_LICENSE_ROOT_Element Then
                ' Only the License node's own XML is loaded into a new document, so LicenseManager
                ' receives the license without the surrounding response.
                Dim licenseDoc As New XmlDocument
                licenseDoc.LoadXml(licenseNode.OuterXml)
                _License = New LicenseManager(licenseDoc)
                If Not IsEmpty(_License) Then
                    messageType = MESSAGE_LicenseExist
                End If
            End If

            'Check for message
            If Not IsEmpty(codeNode) AndAlso TypeOf codeNode Is Xml.XmlElement Then
                ' GetAttribute returns an empty string for a missing Code or VerificationId, which
                ' then overwrites any earlier value of these fields.
                _LicenseCode = CType(codeNode, XmlElement).GetAttribute("Code")
                _VerificationId = CType(codeNode, XmlElement).GetAttribute("VerificationId")
                ' The VerificationInfo XML is saved encrypted in the application folder so
                ' activation can resume later. The Boolean result of SetLicenseFile is ignored, so
                ' a failed write does not stop processing.
                SetLicenseFile("WSMmart.rsp", codeNode.OuterXml)
            End If

            ' Only attributes named ATTRIBUTE_Type matter. With several Message elements, later
            ' non-error types overwrite earlier ones, and the last one is what is returned at the
            ' end.
            For Each message As XmlNode In messageNodes
                For Each attribute As Xml.XmlAttribute In message.Attributes

                    Select Case (attribute.Name)
                        Case ATTRIBUTE_Type
                            messageType = attribute.Value
                            _MessageType = messageType
                            ' This flag is set before the error checks, so it stays True even if a
                            ' later message returns an error.
                            If _MessageType = MESSAGE_VerificationRequired Then
                                _VerificationRequired = True
                            End If

                            ' Each of these types is returned at once. Example: Messages typed
                            ' VerificationRequired then InvalidEmailAddress return
                            ' MESSAGE_InvalidEmailAddress, with _VerificationRequired already
                            ' True.
                            If _MessageType = MESSAGE_InvalidRequestDocumen Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_InvalidComputerInfo Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_InvalidEmailAddress Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_InvalidStreetAddress Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_VerificationMismatch Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_WrongRequestVersion Then
                                status = messageType
                                Return status
                            ElseIf _MessageType = MESSAGE_InvalidGeneralInfo Then
                                status = messageType
                                Return status
                            End If

                    End Select
                Next
            Next
            ' Returns MESSAGE_LicenseExist when a license was read and no Message type followed
            ' it, or an empty string when the response had neither.
            Return messageType
        End Function

        ''' <summary>
        ''' Writes the encrypted text of fileContents, as UTF-8, to the named file in the
        ''' application's startup folder. Any existing file is removed first so only the new
        ''' contents remain.
        ''' </summary>
        Private Function SetLicenseFile(ByVal filename As String, ByVal fileContents As String) As Boolean
            Dim windows_install_directory As String = String.Empty

            windows_install_directory = Application.StartupPath
            Try
                If System.IO.File.Exists(windows_install_directory & "\" & filename) Then
                    System.IO.File.Delete(windows_install_directory & "\" & filename)
                End If

                Dim enc As EncryptionManager = New SimpleEncryptionManager
                Dim returnValue As String = AsString(enc.Encrypt(fileContents))

                System.IO.File.WriteAllText(windows_install_directory & "\" & filename, returnValue, System.Text.Encoding.UTF8)

                Return True

            Catch ex As Exception
                ' Any I/O or encryption exception, such as a read-only install folder, is reported
                ' as False and not thrown.
                Return False

            End Try
        End Function

        ''' <summary>
        ''' Removes the named file from the startup folder if it exists. An exception returns False.
        ''' The success path has no Return statement, so the function then yields the Boolean
        ''' default, False.
        ''' </summary>
        Private Function DeleteLicenseFile(ByVal filename As String) As Boolean
            Dim windows_install_directory As String = String.Empty

            windows_install_directory = Application.StartupPath

            Try
                If System.IO.File.Exists(windows_install_directory & "\" & filename) Then
                    System.IO.File.Delete(windows_install_directory & "\" & filename)

                End If

            Catch ex As Exception
                Return False

            End Try
        End Function

        ''' <summary>
        ''' Text for the step before submission, telling the user to press Submit while online.
        ''' </summary>
        Private Function GenerateSubmitRegistrationMessage() As String
            Dim messageString As String = ""

            messageString = "The wizard has all the information it needs for registration." & Environment.NewLine & _
                Environment.NewLine & _
                "Press Submit to send the registration info and acquire a license." & Environment.NewLine & _
                Environment.NewLine & _
                "Please make sure you are connected to the internet before pressing Submit." & Environment.NewLine & _
                Environment.NewLine & _
                "All the information is encrypted for submittal and will be stored on our secure servers."

            Return messageString
        End Function

        ''' <summary>
        ''' Text used when an existing registration is found but its license has expired.
        ''' </summary>
        Private Function GenerateLicenseExpiredMessage() As String
            Dim messageString As String = ""

            messageString = "The wizard has found your registration, but your license has expired." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "If you would like to purchase an unlimited edition, please contact sales@obtavo.com." & _
                Environment.NewLine & _
                "If you believe this is an error or would like more information on this message, please contact support@obtavo.com."

            Return messageString
        End Function

        ''' <summary>
        ''' Text used when the server recognizes an existing registration and has emailed an
        ''' activation code to re-activate it.
        ''' </summary>
        Private Function GenerateValidLicenseFoundMessage() As String
            Dim messageString As String = ""

            messageString = "The wizard has found your current registration. WMSmart will be reactivated according to the conditions in your existing license." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "An activation code has been sent to the email address you provided. It may take a few minutes for the message to arrive. If it does not arrive, please contact support@obtavo.com." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please check your email and copy the activation code into the text box below." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Activate when you are finished. If you are unable to retrieve your code at this time, you may safely close the wizard and resume at a later date. The wizard will continue from this point when you next open WMSmart."

            Return messageString
        End Function

        ''' <summary>
        ''' Final-step text after successful registration and activation. It tells the user how to
        ''' set the administrator password at first login.
        ''' </summary>
        Private Function GenerateSuccessMessage() As String
            Dim messageString As String = ""

            messageString = "Congratualtions! WMSmart has been successfully registered and activated." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "You will be presented with the login form. Simply press Login on the login form without entering a " & _
                "password, and you will be instructed to create a password for the administrator." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Finish to close this wizard and start using WMSmart."

            Return messageString
        End Function

        ''' <summary>
        ''' Text for a new registration: an activation code has been emailed and should be entered
        ''' in the code box.
        ''' </summary>
        Private Function GenerateCreatingNewLicenseMessage() As String
            Dim messageString As String = ""

            messageString = "You have been registered successfully." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "An activation code has been sent to the email address you provided. It may take a few minutes for the message to arrive. If it does not arrive, please contact support@obtavo.com." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please check your email and copy the activation code into the text box below." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Activate when you are finished. If you are unable to retrieve your code at this time, you may safely close the wizard and resume at a later date. The wizard will continue from this point when you next open WMSmart."

            Return messageString
        End Function

        ''' <summary>
        ''' Text used when the request version is out of date, pointing the user to the update flow
        ''' on the next step.
        ''' </summary>
        Private Function GenerateUpgradeRequiredMessage() As String
            Dim messageString As String = ""

            messageString = "The wizard is unable to register your product because you are using an outdated version of the application and some of the registration requirements may have changed." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "The wizard can help you download and install the newest version of the application. Updates are generally very fast." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please press Next to begin the update process."

            Return messageString
        End Function

        ''' <summary>
        ''' Text shown while a request to the server is in progress.
        ''' </summary>
        Private Function GenerateWaitingMessage() As String
            Dim messageString As String = ""

            messageString = "The wizard is currently communicating with Obtavo's servers." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please wait a few moments while the server processes the information." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "This process is secure and all information sent to or from the server is encrypted."

            Return messageString
        End Function

        ''' <summary>
        ''' Text for a failed server call caused by a timeout, inviting the user to press Submit
        ''' again.
        ''' </summary>
        Private Function GenerateTimeOutErrorMessage() As String
            Dim messageString As String = ""

            messageString = "A timeout error has occurred while trying to communicate with the server." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please make sure you are connected to the internet and that WMSmart is not blocked by your firewall and then press Submit to try again." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "If the problem persists, please contact support@obtavo.com."

            Return messageString
        End Function

        ''' <summary>
        ''' Generic error text; the caller is expected to append problem details after it.
        ''' </summary>
        Private Function GenerateProblemMessage() As String
            Dim messageString As String = ""

            messageString = "A problem has been encountered." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please contact support@obtavo.com with details of the problem and any information at the end of this message."

            Return messageString
        End Function

#Region " Validation Messages "

        ''' <summary>
        ''' Text for a response that rejects the name or company details.
        ''' </summary>
        Private Function GenerateInvalidGeneralInfoMessage() As String
            Dim messageString As String = ""

            messageString = "Some of the contact information you entered seems to be invalid." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please check your info and then try again." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "If this message is in error, please contact support@obtavo.com."

            Return messageString
        End Function

        ''' <summary>
        ''' Text for a response that rejects the email address.
        ''' </summary>
        Private Function GenerateInvalidEmailAddressMessage() As String
            Dim messageString As String = ""

            messageString = "The email address you entered is invalid. Please make sure the full address was entered correctly."

            Return messageString
        End Function

        ''' <summary>
        ''' Text for a response that rejects the street address details.
        ''' </summary>
        Private Function GenerateInvalidStreetAddressMessage() As String
            Dim messageString As String = ""

            messageString = "Some of the address information you entered seems to be invalid." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please check your info and then try again." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "If this message is in error, please contact support@obtavo.com."

            Return messageString
        End Function

        ''' <summary>
        ''' Text for an activation code the server did not accept.
        ''' </summary>
        Private Function GenerateInvalidCodeMessage() As String
            Dim messageString As String = ""

            messageString = "The code you entered is invalid." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Make sure you entered the code exactly as you received it (we recommend copying and pasting) and then try again." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please note that only the activation code generated for this registration process is valid."

            Return messageString
        End Function

        Private Function GenerateInvalidPhoneNumberMessage() As String
            Dim messageString As String = ""

            messageString = "Invalid Phone Number." & Environment.NewLine & _
                "Invalid Phone Number Message."

            Return messageString
        End Function

        ''' <summary>
        ''' Prompt placed on the code-entry step during load for both activation states.
        ''' </summary>
        Private Function GenerateInsertCodeMessage() As String
            Dim messageString As String = ""

            messageString = "Please enter the product activation code in the text box below."

            Return messageString
        End Function

        ''' <summary>
        ''' Builds the welcome text for users on a temporary license. It adds a remaining-days
        ''' sentence only when an unregistered license with zero or more days left is found among
        ''' the current license's expiring licenses.
        ''' </summary>
        Private Function GenerateWelcomeMessage() As String
            Dim i As Integer = 0
            Dim expiringLicenses As ArrayList
            Dim licInfo As LicenseInfo
            ' -1 marks "not found yet" and also stops the loop once a non-negative value is
            ' stored.
            Dim expirationDate As Integer = -1
            Dim item As Object
            Dim messageString As String = ""

            expiringLicenses = LicenseManager.CurrentLicense.GetExpiringLicenses

            If Not IsNull(expiringLicenses) Then
                item = Nothing

                ' The scan stops at the first Unregistered entry that has zero or more days left.
                ' Example: entries [Standard, 30] and [Unregistered, 4] give 4 at index 1 and then
                ' stop. An Unregistered entry with negative days leaves the value below zero, so
                ' the scan moves on to the next entry.
                Do While ((i < expiringLicenses.Count) And expirationDate < 0)

                    item = expiringLicenses(i)
                    licInfo = CType(item, LicenseInfo)
                    ' The edition is matched as the exact, case-sensitive string "Unregistered".
                    If licInfo.LicenseEdition = "Unregistered" Then
                        expirationDate = licInfo.RemainingDays
                    End If
                    i = i + 1

                Loop

            End If

            messageString = "You are currently using a time-limited unregistered license of WMSmart, which enables you to use the program while registration and activation issues are resolved." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "To promptly resolve these issues, please contact the Obtavo Support Team at support@obtavo.com." & _
                Environment.NewLine & _
                Environment.NewLine

            ' A remaining value of 0 still shows the sentence ("only 0 days"). With no matching
            ' license, the sentence is left out and the text goes straight to the
            ' skip-registration paragraph.
            If expirationDate >= 0 Then
                messageString = messageString & "You have only " & _
                    AsString(expirationDate) & _
                    " days remaining on your unregistered license." & _
                    Environment.NewLine & _
                    Environment.NewLine

            End If

            ' The closing paragraphs are always added, whether or not the days sentence was
            ' included.
            messageString = messageString & "You may skip registration and activation at this time and continue using WMSmart. However, we recommend you try registering again as soon as possible, as the program will become unusable once the unregistered license expires." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Registration grants you a free license to use for as long as you want, as well as support and updates." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Next to register WMSmart."

            Return messageString
        End Function

        ''' <summary>
        ''' Text used once the temporary license has run out, telling the user the program stays
        ''' unusable until registered.
        ''' </summary>
        Private Function GenerateContactUsMessage() As String
            Dim messageString As String = ""

            messageString = "Your time-limited unregistered license has expired." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "WMSmart will be unusable until you are provided with a registered license." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "To resolve your registration and activation issues, please contact Obtavo's Support Team at support@obtavo.com." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Registration grants you a free license to use for as long as you want, as well as support and updates." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Next to register WMSmart."

            Return messageString
        End Function

        ''' <summary>
        ''' Text shown when a temporary license was issued automatically after registration or
        ''' activation failed.
        ''' </summary>
        Private Function GenerateTempSuccessMessage() As String
            Dim messageString As String = ""

            messageString = "Some problem interefered with registration or activation." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "In order to enable you to start using WMSmart while the issue is resolved, you have been automatically granted a time-limited unregistered license which will expire in five (5) days. During this period, the registration wizard will be opened automatically every time you start WMSmart." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Please contact Obtavo's Support Team at support@obtavo.com and we will assist you in the registration and activation process." & _
                Environment.NewLine & _
                Environment.NewLine & _
                Environment.NewLine & _
                Environment.NewLine & _
                "You will be presented with the login form. Simply press Login on the login form without entering a " & _
                "password, and you will be instructed to create a password for the administrator." & _
                Environment.NewLine & _
                Environment.NewLine & _
                "Press Finish to close this wizard and start using WMSmart."

            Return messageString
        End Function

#End Region ' Validation Messages

#End Region ' Methods

#Region " Properties "

        ''' <summary>
        ''' The license set by InitialiseLicenseState or SetLicense. It is Nothing until one of them
        ''' runs.
        ''' </summary>
        Public ReadOnly Property License() As LicenseManager
            Get
                Return _License

            End Get
        End Property

        ''' <summary>
        ''' The outcome last stored through SetRegistrationSuccess.
        ''' </summary>
        Public ReadOnly Property RegistrationSuccess() As RegistrationSuccessState
            Get
                Return _RegistrationSuccess
            End Get
        End Property

#End Region

    End Class
End Namespace
