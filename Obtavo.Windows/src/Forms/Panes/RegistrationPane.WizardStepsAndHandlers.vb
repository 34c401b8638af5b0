' Drives a six-page tabbed registration wizard. The Next and Back handlers move between tab pages
' by index, and the tab-changed handler resets button text, captions, validation rules and
' step-label highlighting for the newly selected page. Submitting sends registration XML to a
' service, and DisableClock handles the reply on the UI thread, passing the server's message code
' through CheckMessage to decide whether to go on to code entry or back to an input page.
' Activation sends a code document through CheckResponse and writes a license file on success. Two
' counters, one for submits and one for activation attempts, switch the flow to a temporary
' license after repeated failures, and the fields _Response, _LicenseXml and _License carry data
' between these steps.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common.Basic
Imports Obtavo.Common.WebServices
Imports Obtavo.Common.Web
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Tasks
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.Tab
Imports System.IO

Namespace Forms.Panes
    Partial Public Class RegistrationPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Const & Enumeration "

        ''' <summary>
        ''' Outcome of the wizard as held in _RegistrationSuccess; ContinueToLogIn sets Success when
        ''' the user finishes.
        ''' </summary>
        Public Enum RegistrationSuccessState
            None
            Success
            Failure
            Canceled
        End Enum

#End Region

#Region " Privte Methods "

        ''' <summary>
        ''' Maps a server message code to UI state and returns True when registration may continue.
        ''' Accepted codes write a Step5Label message and enable Next. Rejected codes write an
        ''' explanation to Step4Label, disable Next unless the user can simply retry, and for bad
        ''' input select the tab page holding the faulty fields. Callers decide navigation from the
        ''' return value: DisableClock moves to code entry on True, and CheckResponse writes the
        ''' license on True.
        ''' </summary>
        Private Function CheckMessage(ByVal msg As String) As Boolean
            Dim Result As Boolean = False
            Select Case msg
                Case MESSAGE_CUSTOMER_Exist
                    Step5Label.Text = Me.GenerateValidLicenseFoundMessage()
                    Me.NextButton.Enabled = True
                    Result = True
                Case MESSAGE_CUSTOMER_NotExist
                    Step5Label.Text = Me.GenerateCreatingNewLicenseMessage()
                    Me.NextButton.Enabled = True
                    Result = True
                Case MESSAGE_VerificationRequired
                    Step5Label.Text = Me.GenerateCreatingNewLicenseMessage()
                    Me.NextButton.Enabled = True
                    Result = True
                Case MESSAGE_LicenseExist
                    ' An existing license is accepted at once, without touching any label or the
                    ' Next button, so the caller's own UI updates take effect.
                    Return True
                Case MESSAGE_WrongRequestVersion
                    Step4Label.Text = Me.GenerateUpgradeRequiredMessage()
                    Me.NextButton.Enabled = False
                    ' UpgradeStep returns immediately, so this code only shows the upgrade message
                    ' and leaves Next disabled.
                    Me.UpgradeStep()
                    Result = False
                Case MESSAGE_InvalidComputerInfo
                    Step4Label.Text = Me.GenerateProblemMessage()
                    Me.NextButton.Enabled = False
                    Result = False
                ' Invalid general info and an invalid email both return the user to the
                ' personal-details page, where InitSteps re-applies the required-field rules.
                Case MESSAGE_InvalidGeneralInfo
                    Step4Label.Text = Me.GenerateInvalidGeneralInfoMessage()
                    Me.NextButton.Enabled = False
                    Me.GeneralInfoStep()
                    Result = False
                Case MESSAGE_InvalidEmailAddress
                    Step4Label.Text = Me.GenerateInvalidEmailAddressMessage()
                    Me.NextButton.Enabled = False
                    Me.GeneralInfoStep()
                    Result = False
                ' Street address and phone errors both select the address page.
                Case MESSAGE_InvalidStreetAddress
                    Step4Label.Text = Me.GenerateInvalidStreetAddressMessage()
                    Me.NextButton.Enabled = False
                    Me.StreetAddressStep()
                    Result = False
                Case MESSAGE_InvalidPhoneNumber
                    Step4Label.Text = Me.GenerateInvalidPhoneNumberMessage()
                    Me.NextButton.Enabled = False
                    Me.StreetAddressStep()
                    Result = False

                Case MESSAGE_InvalidRequestDocumen
                    Step4Label.Text = Me.GenerateProblemMessage()
                    Me.NextButton.Enabled = False
                    Result = False
                ' A mismatched verification code keeps Next enabled, so the user can correct the
                ' code and activate again from the same page.
                Case MESSAGE_VerificationMismatch
                    Step4Label.Text = Me.GenerateInvalidCodeMessage()
                    Me.NextButton.Enabled = True
                    Result = False
                ' Unknown or empty codes fall back to the generic problem message with Next
                ' disabled.
                Case Else
                    Step4Label.Text = Me.GenerateProblemMessage()
                    Me.NextButton.Enabled = False
                    Result = False
            End Select
            Return Result
        End Function

        ''' <summary>
        ''' Called by CheckMessage for the wrong-request-version code; it returns without changing
        ''' the selected page.
        ''' </summary>
        Private Sub UpgradeStep()
            Return
        End Sub

        ''' <summary>
        ''' Selects the personal-details page, then calls InitSteps so that page's required-field
        ''' and list constraints are in place before the user edits again.
        ''' </summary>
        Private Sub GeneralInfoStep()
            Step2TabPage.Selected = True
            Me.InitSteps()
        End Sub

        Private Sub StreetAddressStep()
            Step3TabPage.Selected = True
        End Sub

        ''' <summary>
        ''' Shows the code-entry page with the caret in the code box and Back disabled, so the user
        ''' cannot return to the submit page from a failed activation.
        ''' </summary>
        Private Sub InsertCodeStep()
            Step5TabPage.Selected = True
            Me.CodeEditBox.Focus()
            Me.BackButton.Enabled = False
        End Sub


        ''' <summary>
        ''' Closes the hosting TaskForm with an Abort result. ParentForm must be a TaskForm, or the
        ''' CType conversion fails; CancelButton_Click relies on this to end the wizard.
        ''' </summary>
        Private Sub ExitRegistration()
            Dim task As Obtavo.Windows.TaskForm
            task = CType(ParentForm, Obtavo.Windows.TaskForm)
            task.SetModalResult(DialogResult.Abort)
            task.Close()
        End Sub

        Private Sub ContinueToLogIn()
            _RegistrationSuccess = RegistrationSuccessState.Success
        End Sub

        ''' <summary>
        ''' Sets Back button behaviour and validator rules for the currently selected tab. Pages
        ''' other than the two input pages clear every requirement, so fields on hidden pages cannot
        ''' block validation there. ValidatePane runs after each change so the error markers match
        ''' the new rules at once.
        ''' </summary>
        Private Sub InitSteps()
            Dim CurrentSelectedTab As UITabPage = MainUiTab.SelectedTab

            If CurrentSelectedTab Is Step1TabPage Then
                ' When a temporary license is in play, Back is relabelled Skip. It is enabled only
                ' while trial days remain; for example, _RemainingDays = 0 leaves Skip greyed out,
                ' and the user must register.
                If _RegistrationState = WMSmartApplicationContext.RegistrationState.TempLicense OrElse _
                   _RegistrationState = WMSmartApplicationContext.RegistrationState.ActivationAndTempLicense Then
                    BackButton.Text = BUTTON_TEXT_Skip
                    If _RemainingDays <> 0 Then
                        BackButton.Enabled = True

                    Else
                        BackButton.Enabled = False

                    End If
                Else
                    BackButton.Enabled = False
                End If
            ElseIf CurrentSelectedTab Is Step2TabPage Then
                MainErrorTextBoxValidator.SetRequired(Me.FirstNameEditBox, True)
                MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, True)
                MainErrorTextBoxValidator.SetRequired(Me.CompanyEditBox, True)
                MainErrorTextBoxValidator.SetRequired(Me.EmailAddressEditBox, True)
                MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
                ' Constraining the country combo to its list rejects free-typed text, which
                ' CountryComboBox_ValueSelected would have no AlphaCode for.
                MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)

                ValidatePane(MainErrorTextBoxValidator)
            ElseIf CurrentSelectedTab Is Step3TabPage Then
                ' Only the region constraint is added here; the personal-details requirements set
                ' on the previous page stay active.
                MainErrorTextBoxValidator.SetConstrainToList(Me.RegionComboBox, True)


                ValidatePane(MainErrorTextBoxValidator)
            Else
                MainErrorTextBoxValidator.SetRequired(Me.FirstNameEditBox, False)
                MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
                MainErrorTextBoxValidator.SetRequired(Me.CompanyEditBox, False)
                MainErrorTextBoxValidator.SetRequired(Me.EmailAddressEditBox, False)
                MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, False)
                MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, False)
                MainErrorTextBoxValidator.SetConstrainToList(Me.RegionComboBox, False)

                ValidatePane(MainErrorTextBoxValidator)
                ' Restores the Back caption, since the first page may have changed it to Skip.
                Me.BackButton.Text = Me.BUTTON_TEXT_Back
            End If


        End Sub

        ''' <summary>
        ''' Highlights the sidebar label for the current tab index. The active label gets image 0
        ''' and a light background, and the labels handled in that case branch get image 1 and the
        ''' inactive colours. Only indexes 0, 1, 4 and 5 are handled, so on indexes 2 and 3 the
        ''' labels keep their previous look; arriving from index 1, RegisterLabel stays highlighted
        ''' through the address and submit pages.
        ''' </summary>
        Private Sub InitStepLables()
            Select Case MainUiTab.SelectedTab.Index

                ' Index 0 highlights the welcome step and resets every other label to the inactive
                ' style.
                Case 0
                    'WelcomeStepLabel

                    WelcomeStepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(237, Byte), Integer))
                    WelcomeStepLabel.ImageIndex = 0
                    WelcomeStepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))


                    'VerifyEmailLabel
                    VerifyEmailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    VerifyEmailLabel.ImageIndex = 1
                    VerifyEmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
                    'RegisterLabel
                    RegisterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    RegisterLabel.ImageIndex = 1
                    RegisterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))

                    'FinishLabel
                    FinishLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    FinishLabel.ImageIndex = 1
                    FinishLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))

                ' Index 1 highlights RegisterLabel and dims only WelcomeStepLabel, leaving the
                ' other two labels unchanged.
                Case 1

                    'RegisterLabel
                    RegisterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(237, Byte), Integer))
                    RegisterLabel.ImageIndex = 0
                    RegisterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))


                    'WelcomeStepLabel
                    WelcomeStepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    WelcomeStepLabel.ImageIndex = 1
                    WelcomeStepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))

                ' Index 4, code entry, highlights VerifyEmailLabel and dims the welcome and
                ' register labels.
                Case 4
                    'VerifyEmailLabel

                    VerifyEmailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(237, Byte), Integer))
                    VerifyEmailLabel.ImageIndex = 0
                    VerifyEmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))


                    'WelcomeStepLabel
                    WelcomeStepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    WelcomeStepLabel.ImageIndex = 1
                    WelcomeStepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
                    'RegisterLabel
                    RegisterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    RegisterLabel.ImageIndex = 1
                    RegisterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))

                ' Index 5, the final page, highlights FinishLabel and dims the other three.
                Case 5
                    'FinishLabel
                    FinishLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(237, Byte), Integer))
                    FinishLabel.ImageIndex = 0
                    FinishLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))


                    'VerifyEmailLabel
                    VerifyEmailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    VerifyEmailLabel.ImageIndex = 1
                    VerifyEmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
                    'RegisterLabel
                    RegisterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    RegisterLabel.ImageIndex = 1
                    RegisterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
                    WelcomeStepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
                    WelcomeStepLabel.ImageIndex = 1
                    WelcomeStepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))

            End Select
        End Sub
        ''' <summary>
        ''' Compares the typed code with _LicenseCode in a case-sensitive comparison and records the
        ''' result in _CodeSame, which the final page reads to choose between the full and temporary
        ''' success messages. A match enables Next, but a mismatch leaves Next in whatever state it
        ''' was in. The argument is not read; the method uses CodeEditBox.Text directly.
        ''' </summary>
        Private Function CompareCode(ByVal str As String)
            If String.Compare(_LicenseCode, CodeEditBox.Text) = 0 Then
                NextButton.Enabled = True
                _CodeSame = True
            Else
                _CodeSame = False
            End If

            Return _CodeSame

        End Function
        ''' <summary>
        ''' Sends the activation code document and processes the reply synchronously. The res
        ''' argument is not read; the reply is stored in _Response. The code document is built on
        ''' first use and reused on later attempts, so repeated Activate clicks resend the same XML.
        ''' </summary>
        Private Function CheckResponse(ByVal res As String) As Boolean
            Dim Result As Boolean = False

            If Common.Basic.IsNull(_CodeDataXml) = True Then
                _CodeDataXml = CreateCodeXmlDocument()
            End If

            _Response = SendXmlDocument(_CodeDataXml)


            ' An empty reply is treated as a timeout. It shows the submit page with the timeout
            ' message and Back and Cancel enabled, and returns False without parsing.
            If Common.Basic.IsEmpty(_Response) = True Then
                MainUiTab.SelectedTab = MainUiTab.TabPages(3)
                Step4Label.Text = GenerateTimeOutErrorMessage()
                Step4Label.Refresh()
                Me.NextButton.Enabled = False
                CancelButton.Enabled = True
                BackButton.Enabled = True
                _CodeSame = False
                Return False
            End If

            _LicenseXml = New Xml.XmlDocument()
            ' Clearing XmlResolver stops LoadXml from fetching external DTDs or entities named in
            ' the server reply.
            _LicenseXml.XmlResolver = Nothing
            _LicenseXml.LoadXml(_Response)
            Dim msg As String
            ' InitialiseLicenseState reads the license XML and returns the message code that
            ' CheckMessage switches on.
            msg = Me.InitialiseLicenseState(_LicenseXml)

            If CheckMessage(msg) = True Then
                Step5Label.Text = Me.GenerateCreatingNewLicenseMessage()
                Dim MessageChar As String
                ' The license manager converts the reply XML into license text, which is written
                ' to the registered license file; _CodeSame = True then makes the final page show
                ' the full success message.
                MessageChar = _License.CreateLicense(_LicenseXml.OuterXml)
                SetLicenseFile("WMSmart.lic", MessageChar)
                _CodeSame = True
                Result = True
            Else
                ' On rejection the code label is cleared and InsertCodeStep returns focus to the
                ' code box for another attempt; NextButton_Click counts the failure.
                Step5Label.Text = Me.GenerateInvalidCodeMessage()
                Step5CodeLabel.Text = String.Empty
                Me.InsertCodeStep()
                Result = False
                _CodeSame = False

            End If

            Return Result
        End Function

        ''' <summary>
        ''' Sends the registration document and stores the reply in _Response for DisableClock to
        ''' read. The ParamArray signature accepts any arguments and ignores them.
        ''' </summary>
        Public Sub SendXmlDoc(ByVal ParamArray args() As Object)
            _Response = SendXmlDocument(_RegistrationDataXml)
        End Sub
        ''' <summary>
        ''' Has the AsyncCallback shape and may run off the UI thread, so it uses Control.Invoke to
        ''' run DisableClock on the thread that owns the controls, passing the IAsyncResult through.
        ''' </summary>
        Protected Sub SendXmlDocCallBack(ByVal i As IAsyncResult)
            Dim invokeHandler As New BinderHandler(AddressOf DisableClock)
            Dim args() As Object = {i}
            Me.Invoke(invokeHandler, args)
        End Sub

        ''' <summary>
        ''' Handles the end of a submit on the UI thread: it hides the busy indicator, then picks
        ''' one of three outcomes. Repeated submits fall back to a temporary license, an empty reply
        ''' offers a retry, and otherwise the reply is parsed and checked. The order matters: the
        ''' counter test comes before the reply test, so on the second submit the temporary-license
        ''' path runs even when a reply arrived.
        ''' </summary>
        Public Sub DisableClock(ByVal i As IAsyncResult)

            WaitingPictureBox.Visible = False


            ' _SubmitClickCounter is incremented before each submit. A value of 2 (second attempt)
            ' or anything above 5 (for example 6) triggers the fallback; 3, 4 and 5 go through
            ' normal reply handling.
            If _SubmitClickCounter = 2 OrElse _SubmitClickCounter > 5 Then
                ' A temporary license is created and saved only once; afterwards the existing one
                ' from LicenseManager.CurrentTempLicense is reused.
                If _TempLicenseAlreadyCreated = False Then
                    _LicenseXml = New Xml.XmlDocument()
                    _LicenseXml.LoadXml(CreateTempLicenseDocument())
                    SetLicenseFile("Unregistered.lic", _LicenseXml.OuterXml)
                    _License = New LicenseManager(_LicenseXml)
                Else
                    _License = LicenseManager.CurrentTempLicense
                End If


                ' With no trial days left, the user is kept on the submit page, which shows a
                ' contact message and a Finish button. The temporary license is dropped so it
                ' cannot be used.
                If _RemainingDays = 0 Then
                    MainUiTab.SelectedTab = Step4TabPage
                    Me.InitStepLables()
                    Step4Label.Text = GenerateContactUsMessage()
                    NextButton.Enabled = True
                    NextButton.Text = BUTTON_TEXT_Finish
                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Finish
                    CancelButton.Enabled = True
                    _License = Nothing
                Else
                    ' Trial days remain, so the wizard jumps to the final page. _CodeSame is still
                    ' False there, so the temporary-success message is shown.
                    MainUiTab.SelectedTab = Step6TabPage
                    Me.InitStepLables()
                    Me.InitSteps()
                End If
                Return

            ElseIf _Response = String.Empty Then
                MainUiTab.SelectedTab = MainUiTab.TabPages(3)
                Step4Label.Text = GenerateTimeOutErrorMessage()
                Step4Label.Refresh()
                ' Next is disabled and then re-enabled with the Try Again caption; clicking it
                ' runs the submit branch of NextButton_Click again and raises the counter.
                Me.NextButton.Enabled = False
                CancelButton.Enabled = True
                BackButton.Enabled = True

                NextButton.Text = BUTTON_TEXT_TryAgain
                NextButton.Enabled = True
            Else
                _LicenseXml = New Xml.XmlDocument()
                _LicenseXml.XmlResolver = Nothing
                _LicenseXml.LoadXml(_Response)
                Dim msg As String
                msg = InitialiseLicenseState(_LicenseXml)

                ' If CheckMessage rejects the code it has already set the explanation and possibly
                ' moved to an input page, so nothing more is done here.
                If CheckMessage(msg) = True Then
                    ' When the server asks for verification, Next is relabelled for submitting the
                    ' emailed code.
                    If _VerificationRequired Then

                        NextButton.Enabled = True
                        MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_CodeSubmit
                        NextButton.Text = BUTTON_TEXT_Submit

                    End If
                    ' Index 4 is the code-entry page; its tab-changed handling sets the Activate
                    ' caption.
                    MainUiTab.SelectedTab = MainUiTab.TabPages(4)


                End If
            End If
            ' Repeated from the top so the indicator stays hidden and Cancel usable on the reply
            ' paths that fall through to here.
            WaitingPictureBox.Visible = False
            CancelButton.Enabled = True

        End Sub

#Region "This Region is Handling RichMainUI Main CommandBar"

        ''' <summary>
        ''' Save closes the host with OK only when SaveData succeeds, leaving the pane open
        ''' otherwise; Close always closes it with Cancel.
        ''' </summary>
        Private Sub AssetCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs)
            Select Case e.Command.Key
                Case COMMAND_Save
                    If SaveData() Then
                        Dim task As Obtavo.Windows.TaskForm
                        task = CType(ParentForm, Obtavo.Windows.TaskForm)
                        task.SetModalResult(DialogResult.OK)
                        task.Close()
                    End If
                Case COMMAND_Close
                    Dim task As Obtavo.Windows.TaskForm
                    task = CType(ParentForm, Obtavo.Windows.TaskForm)
                    task.SetModalResult(DialogResult.Cancel)
                    task.Close()
            End Select
        End Sub

#End Region

#End Region

#Region " Handlers "

        ''' <summary>
        ''' Advances the wizard according to the current tab index. Each index either validates and
        ''' moves forward, submits, activates or finishes. The CurrentIndex &lt; CurrentTabPageCount
        ''' guards keep TabPages lookups within range.
        ''' </summary>
        Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
            Dim CurrentIndex As Integer = Me.MainUiTab.SelectedTab.Index
            Dim CurrentTabPageCount As Integer = Me.MainUiTab.TabPages.Count


            Select Case CurrentIndex
                Case 0
                    If CurrentIndex < CurrentTabPageCount Then
                        ' With both activation and a temporary license pending, the input pages
                        ' are skipped and the user goes straight to code entry at index 4.
                        If _RegistrationState = WMSmartApplicationContext.RegistrationState.ActivationAndTempLicense Then
                            Me.MainUiTab.SelectedTab = MainUiTab.TabPages(4)
                        Else
                            Me.MainUiTab.SelectedTab = MainUiTab.TabPages((CurrentIndex + 1))
                        End If
                    End If


                Case 1
                    If CurrentIndex < CurrentTabPageCount Then
                        Dim IsInputDataValid As Boolean
                        ' PaneValidator checks the whole pane. On failure the user stays on the
                        ' page and gets an error dialog pointing to the field markers.
                        IsInputDataValid = ValidatePane(PaneValidator)
                        If IsInputDataValid Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages((CurrentIndex + 1))

                        Else

                            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "WMSmart Registration", "Some of the fields contain invalid data", "Drag the mouse over the red exclamation marks near the fields for more information.", "Please note that all the fields on this form must be filled.")

                        End If

                    End If


                Case 2
                    Dim IsInputDataValid = ValidatePane(PaneValidator)
                    If IsInputDataValid Then
                        If CurrentIndex < CurrentTabPageCount Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages((CurrentIndex + 1))
                            Step4Label.Text = GenerateSubmitRegistrationMessage()

                        End If
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "WMSmart Registration", "Some of the fields contain invalid data", "Drag the mouse over the red exclamation marks near the fields for more information.")

                    End If

                Case 3
                    ' With no trial days left, a Next click after two submits or two activation
                    ' attempts acts as Cancel. This matches the Finish caption shown on the
                    ' contact message.
                    If _RemainingDays = 0 Then
                        If _SubmitClickCounter = 2 OrElse _ActivateClickCounter = 2 Then
                            Me.CancelButton.PerformClick()
                            Exit Sub

                        End If
                    End If

                    ' The counter is raised before sending, so DisableClock sees 1 on the first
                    ' attempt and 2 on the second.
                    _SubmitClickCounter = _SubmitClickCounter + 1
                    BackButton.Enabled = False 'To avoid setting timer events simultaneously disable the back button

                    WaitingPictureBox.Visible = True
                    Step4Label.Text = GenerateWaitingMessage()
                    Step4Label.Refresh()
                    WaitingPictureBox.Refresh()
                    ' Next and Cancel stay disabled until DisableClock re-enables them, which
                    ' prevents overlapping submits.
                    Me.NextButton.Enabled = False
                    CancelButton.Enabled = False

                    Me.SubmitRegistration()

                Case 4
                    If CurrentIndex < CurrentTabPageCount Then

                        ' CheckResponse sends the code and, on success, writes the license; the
                        ' wizard then moves to the final page at index 5.
                        If CheckResponse(_Response) = True Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages((CurrentIndex + 1))

                        Else
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages((CurrentIndex))

                            Step5Label.Text = GenerateInvalidCodeMessage()
                            Step5Label.Refresh()
                            ' Each failed activation raises the counter. The first failure shows
                            ' Try Again, and the second switches to the temporary-license
                            ' fallback, using the same rules as DisableClock.
                            _ActivateClickCounter = _ActivateClickCounter + 1
                            If _ActivateClickCounter > 0 Then
                                NextButton.Text = BUTTON_TEXT_TryAgain
                            End If

                            If _ActivateClickCounter = 2 Then
                                If _TempLicenseAlreadyCreated = False Then
                                    _LicenseXml = New Xml.XmlDocument()
                                    _LicenseXml.LoadXml(CreateTempLicenseDocument())
                                    SetLicenseFile("Unregistered.lic", _LicenseXml.OuterXml)
                                    _License = New LicenseManager(_LicenseXml)
                                Else
                                    _License = LicenseManager.CurrentTempLicense
                                End If

                                ' No trial days left: show the contact message with Finish and
                                ' Back disabled, and discard the temporary license.
                                If _RemainingDays = 0 Then
                                    MainUiTab.SelectedTab = Step4TabPage
                                    Me.InitStepLables()
                                    Step4Label.Text = GenerateContactUsMessage()
                                    NextButton.Enabled = True
                                    NextButton.Text = BUTTON_TEXT_Finish
                                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Finish
                                    CancelButton.Enabled = True
                                    BackButton.Enabled = False
                                    _License = Nothing
                                Else
                                    ' Trial days remain, so the wizard finishes on the temporary
                                    ' license.
                                    MainUiTab.SelectedTab = Step6TabPage
                                End If
                            End If


                        End If
                    End If

                ' The final page's Finish closes the host with OK and marks the outcome as
                ' success.
                Case 5
                    Me.FinishRegistration()

            End Select
        End Sub

        ''' <summary>
        ''' SendToBack lowers the host window before ExitRegistration closes it. ExitRegistration
        ''' then passes Abort, so Abort is the last modal result set.
        ''' </summary>
        Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
            Dim task As Obtavo.Windows.TaskForm
            task = CType(ParentForm, Obtavo.Windows.TaskForm)

            task.SetModalResult(DialogResult.Cancel)
            task.SendToBack()
            Me.ExitRegistration()
        End Sub

        ''' <summary>
        ''' Moves one page back, except on the first page. There, when a temporary license applies,
        ''' the button acts as Skip: it finishes the wizard and installs the current temporary
        ''' license.
        ''' </summary>
        Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
            Dim CurrentIndex As Integer = Me.MainUiTab.SelectedTab.Index
            Dim CurrentTabPageCount As Integer = Me.MainUiTab.TabPages.Count

            Select Case CurrentIndex
                Case 0


                    If CurrentIndex = 0 Then
                        If _RegistrationState = WMSmartApplicationContext.RegistrationState.TempLicense OrElse _RegistrationState = WMSmartApplicationContext.RegistrationState.ActivationAndTempLicense Then
                            Me.FinishRegistration()

                            SetLicense(LicenseManager.CurrentTempLicense)
                        End If

                    End If

                Case 1
                    If CurrentIndex < CurrentTabPageCount Then
                        If CurrentIndex > 0 Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages(CurrentIndex - 1)
                        End If
                    End If

                Case 2
                    If CurrentIndex < CurrentTabPageCount Then
                        If CurrentIndex > 0 Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages(CurrentIndex - 1)
                        End If

                    End If

                Case 3

                    If CurrentIndex < CurrentTabPageCount Then
                        If CurrentIndex > 0 Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages(CurrentIndex - 1)
                        End If
                    End If
                Case 4

                    If CurrentIndex < CurrentTabPageCount Then
                        If CurrentIndex > 0 Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages(CurrentIndex - 1)
                        End If
                    End If
                Case 5

                    If CurrentIndex < CurrentTabPageCount Then
                        If CurrentIndex > 0 Then
                            Me.MainUiTab.SelectedTab = Me.MainUiTab.TabPages(CurrentIndex - 1)
                        End If
                    End If
            End Select


        End Sub


        ''' <summary>
        ''' Closes the host with an OK result and then sets the success state; _RegistrationSuccess
        ''' changes only after Close has returned.
        ''' </summary>
        Private Sub FinishRegistration()
            Dim task As Obtavo.Windows.TaskForm
            task = CType(ParentForm, Obtavo.Windows.TaskForm)
            task.SetModalResult(DialogResult.OK)
            task.Close()
            Me.ContinueToLogIn()
        End Sub

        ''' <summary>
        ''' Configures buttons, captions, validation rules and labels for the newly selected page.
        ''' Pages are matched by their Name strings, so renaming a tab page in the designer means
        ''' updating the matching Case here.
        ''' </summary>
        Private Sub MainUiTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles MainUiTab.SelectedTabChanged
            Select Case e.Page.Name
                Case "Step1TabPage"
                    NextButton.Enabled = True
                    NextButton.Text = BUTTON_TEXT_Next
                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_NextStep
                    InitSteps()
                    InitStepLables()
                Case "Step2TabPage"
                    ' Returning to either input page resets the submit counter, so a later submit
                    ' starts again with two attempts before the fallback.
                    Me._SubmitClickCounter = 0 ' If page is back further than the tab with submit button, reset the submit click counter
                    NextButton.Enabled = True
                    BackButton.Enabled = True
                    BackButton.Text = BUTTON_TEXT_Back
                    NextButton.Text = BUTTON_TEXT_Next
                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_NextStep
                    InitSteps()
                    InitStepLables()
                Case "Step3TabPage"

                    Me._SubmitClickCounter = 0 ' If page is back further than the tab with submit button, reset the submit click counter
                    NextButton.Enabled = True
                    BackButton.Enabled = True
                    NextButton.Text = BUTTON_TEXT_Next
                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_NextStep
                    InitSteps()
                    InitStepLables()
                Case "Step4TabPage"

                    ' The submit page has two modes. After two failed submits with no trial days
                    ' left, it is the contact dead end with Finish. Otherwise it offers Submit and
                    ' re-applies the page setup.
                    If _RemainingDays = 0 Then
                        If Me._SubmitClickCounter = 2 Then
                            NextButton.Enabled = True
                            NextButton.Text = BUTTON_TEXT_Finish
                            MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Finish
                            CancelButton.Enabled = True
                        Else
                            NextButton.Enabled = True
                            BackButton.Enabled = True
                            NextButton.Text = BUTTON_TEXT_Submit
                            MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Submit
                            InitSteps()
                            InitStepLables()

                        End If

                    Else
                        NextButton.Enabled = True
                        BackButton.Enabled = True
                        NextButton.Text = BUTTON_TEXT_Submit
                        MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Submit
                        InitSteps()
                        InitStepLables()

                    End If


                ' Back is disabled on code entry, so the user can only activate or cancel.
                Case "Step5TabPage"
                    NextButton.Enabled = True
                    BackButton.Enabled = False
                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Activate
                    NextButton.Text = BUTTON_TEXT_Activate
                    InitSteps()
                    InitStepLables()
                Case "Step6TabPage"

                    NextButton.Enabled = True
                    BackButton.Enabled = False

                    NextButton.Text = BUTTON_TEXT_Finish

                    ' After a confirmed code, the stored response file and the unregistered
                    ' license file are deleted, because the registered license replaces them.
                    ' Otherwise the temporary license files stay in place.
                    If _CodeSame Then
                        DeleteLicenseFile("WSMmart.rsp")
                        DeleteLicenseFile("Unregistered.lic")
                        Step6Label.Text = GenerateSuccessMessage()
                    Else
                        Step6Label.Text = GenerateTempSuccessMessage()

                    End If

                    MainErrorBox.Caption = MESSAGESUMMARY_CAPTION_Activate
                    InitSteps()
                    InitStepLables()
            End Select
        End Sub

        ''' <summary>
        ''' Rechecks the code on every keystroke, so Next becomes enabled as soon as the typed text
        ''' matches _LicenseCode.
        ''' </summary>
        Private Sub CodeEditBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodeEditBox.TextChanged
            CompareCode(CodeEditBox.Text)
        End Sub

        ''' <summary>
        ''' Limits the region list to the selected country. Regions whose AlphaCode starts with the
        ''' country code and a hyphen are kept; for example, the value US gives the filter AlphaCode
        ''' LIKE 'US-%'. Single quotes are doubled so the RowFilter expression stays valid.
        ''' DefaultView belongs to the table, so the sort and filter persist on it between
        ''' selections.
        ''' </summary>
        Private Sub CountryComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles CountryComboBox.ValueSelected
            Dim value As String = Common.Basic.AsString(e.Cells("AlphaCode").Text)
            Dim regionsData As DataView = _RegionsTable.DefaultView
            regionsData.Sort = "Description"
            regionsData.RowFilter = "AlphaCode LIKE '" & Strings.Replace(value, "'", "''") & "-%'"
            RegionComboBox.DataSource = regionsData

        End Sub

        Private Sub HelpLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
            'Show the help file
            Dim helpFileText As String = String.Concat(System.Windows.Forms.Application.StartupPath, "\", PATH_HelpFile)
            ' Opens the help file from the application's startup folder; if PATH_HelpFile points
            ' to a missing file, ShowHelp cannot display it.
            System.Windows.Forms.Help.ShowHelp(Me, helpFileText)
        End Sub

#End Region

    End Class

End Namespace
