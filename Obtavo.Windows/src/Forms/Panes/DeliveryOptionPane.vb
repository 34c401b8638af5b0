' Shows and edits how a report is delivered: printed to a chosen printer with a copy count, or
' sent by email with an address, subject and document format, each with an optional preview.
' LoadPaneInternal reads the view status and a DeliveryOptions object from its arguments, arranges
' the controls, then has LoadDeliveryData copy the stored options into them. After load, switching
' between the report and mail radio buttons swaps the panels and reloads the fields. Save or Enter
' checks the SMTP settings for mail delivery, writes the control values into _DeliveryOptions,
' sets the caption and tooltip read through the public properties, and closes the owning TaskForm
' with OK, while Close or Escape closes it with Cancel.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls

Namespace Forms.Panes
Public Class DeliveryOptionPane
    Inherits GenericPane

    Public Enum SendedFormat
        PdfFormat
        WordFormat
        ExcelFormat
    End Enum
    ''' <summary>
    ''' Shown in the address box for print delivery, and treated as no address when mail delivery is
    ''' reloaded.
    ''' </summary>
    Private Const DEFAULT_MAIL_Address As String = "reports@mail.example"
    ''' <summary>
    ''' Positions in the load arguments: the report view status comes first and the delivery options
    ''' second.
    ''' </summary>
    Private Const REPORT_VIEW_FOR_CURRENT_Pane As Integer = 0
    Private Const DELIVERY_OPTION_FOR_CURRENT_Pane As Integer = 1
    Private _DisplayControl As MessageSummary
    Private _SendedFormat As SendedFormat = SendedFormat.PdfFormat
    Private _DefaultSubject As String
    ''' <summary>
    ''' Starts True so that a CheckedChanged raised during load only clears the flag, and load clears
    ''' it at its end. Every later change swaps the panels and reloads the fields.
    ''' </summary>
    Private _IsPostBack As Boolean = True
    Private _DescriptionButton As String
    Private _ToolTipButton As String
    Private _ReportViewStatus As GenericPane.ReportViewStatus
    ''' <summary>
    ''' Copied from the options at load; when False the printer controls stay disabled and the
    ''' printer index and copy count are not pushed into the controls.
    ''' </summary>
    Private _PrinterInstalled As Boolean

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Caption for the report button, with the ampersand marking the access key; it stays Nothing
    ''' until a save closes the form with OK.
    ''' </summary>
    Public ReadOnly Property DescriptionButton() As String
        Get
            Return _DescriptionButton
        End Get
    End Property
    ''' <summary>
    ''' Verb matching DescriptionButton, ending in a space, set in the same branch.
    ''' </summary>
    Public ReadOnly Property ToolTipButton() As String
        Get
            Return _ToolTipButton
        End Get
    End Property
    ''' <summary>
    ''' Requires loadArgs to hold the ReportViewStatus at index 0 and a DeliveryOptions at index 1.
    ''' The order matters: the printer index is clamped and the controls arranged before
    ''' LoadDeliveryData fills them, and _IsPostBack is cleared only at the end, so radio changes
    ''' made here do not reload the fields early.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        Me.IsAsyncMethod = False

        _DeliveryOptions = CType(loadArgs(DELIVERY_OPTION_FOR_CURRENT_Pane), DeliveryOptions)
        Dim printerIndex As Integer = _DeliveryOptions.SelectedPrinter
        _PrinterInstalled = _DeliveryOptions.IsPrinterInstalled
        ' When the stored index lies past the last item of a non-empty list, the first printer is selected.
        If Not Basic.IsEmpty(_DeliveryOptions.PrinterList) AndAlso printerIndex > _DeliveryOptions.PrinterList.Length - 1 Then
            ' For example, with three printers and a stored index of 5, 5 > 2 so index 0 is used;
            ' an empty list leaves the stored index as it is.
            _DeliveryOptions.SelectedPrinter = 0
        End If
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        _ReportViewStatus = CType(loadArgs(REPORT_VIEW_FOR_CURRENT_Pane), ReportViewStatus)
        PrinterNameComboBox.DataSource = _DeliveryOptions.PrinterList
        PrinterNameComboBox.DisplayMember = "PrinterName"

        If _ReportViewStatus = ReportViewStatus.CrystalReport Then
            ' Mail is selected whenever no printer is present, even if the options ask for
            ' printing; the printer controls are then disabled and show a notice instead of a
            ' list.
            If Not _PrinterInstalled OrElse _DeliveryOptions.IsSendByMail Then
                MailRadioButton.Checked = True
                If Not _PrinterInstalled Then
                    PrinterNameComboBox.Text = "No printer has been detected"
                    PrinterNameComboBox.Enabled = False
                    CopiesNumberComboBoxIntegerUpDown.Enabled = False
                    PreviewPrintCheckBox.Enabled = False
                End If
            Else
                ReportRadioButton.Checked = True
            End If
        Else
            ' Any other view status offers only printing: mail, the delivery choice and print
            ' preview are hidden, the printer panel moves up and the pane is made shorter.
            EmailDataPanel.Visible = False
            ReportRadioButton.Visible = False
            MailRadioButton.Visible = False
            PreviewPrintCheckBox.Visible = False
            PrinterDataPanel.Location = New Point(PrinterDataPanel.Location.X, 25)
            Me.Size = New Size(Me.Width, 239)
        End If
        LoadDeliveryData()
        _IsPostBack = False
    End Sub
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub
    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
        RefreshIdentityData()
    End Sub
    ''' <summary>
    ''' Always succeeds; the option values are written by the Save and Enter handlers after SaveData
    ''' returns True.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean

        Return True

    End Function
    Private Sub RefreshIdentityData()
    End Sub
    ''' <summary>
    ''' Keys the task on the UpdateId of the IdentityEntity in the first argument; an UpdateId of 42
    ''' gives IDENTITY_42.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim entity As IdentityEntity = CType(loadArgs(0), IdentityEntity)
        Return "IDENTITY_" + entity.UpdateId.ToString
    End Function
    ''' <summary>
    ''' Pushes the stored options into the controls and revalidates. It runs at load and after every
    ''' later radio change, so it reads the radio state rather than IsSendByMail. The format falls
    ''' to Excel for any value other than Pdf or Word.
    ''' </summary>
    Private Sub LoadDeliveryData()

        If _ReportViewStatus = ReportViewStatus.CrystalReport Then

            If _PrinterInstalled Then
                PrinterNameComboBox.SelectedIndex = _DeliveryOptions.SelectedPrinter
            End If
            PrinterDataPanel.Visible = ReportRadioButton.Checked
            EmailDataPanel.Visible = Not ReportRadioButton.Checked
            PreviewPrintCheckBox.Checked = _DeliveryOptions.IsPrintReportPreview
            SubjectEditBox.Text = _DeliveryOptions.SendMailSubject
            If _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PdfFormat Then
                PdfRadioButton.Checked = True
            ElseIf _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordFormat Then
                WordRadioButton.Checked = True
            Else
                ExcelRadioButton.Checked = True
            End If
            PreviewSendCheckBox.Checked = _DeliveryOptions.IsSendByMailPreview

        End If

        ' Runs for every view status, so in non-Crystal views the printer and copy count are still
        ' set when a printer exists.
        If _PrinterInstalled Then
            PrinterNameComboBox.SelectedIndex = _DeliveryOptions.SelectedPrinter
            CopiesNumberComboBoxIntegerUpDown.Value = _DeliveryOptions.CopiesNumber
        End If

        ' Print delivery fills the box with the default address. For mail, a stored address equal
        ' to the default is shown as empty, so switching from print to mail clears the box instead
        ' of offering the default for sending.
        If ReportRadioButton.Checked Then
            EmailEditBox.Text = DEFAULT_MAIL_Address
        ElseIf Not ReportRadioButton.Checked AndAlso Not _DeliveryOptions.EmailAddress.Equals(DEFAULT_MAIL_Address) Then
            EmailEditBox.Text = _DeliveryOptions.EmailAddress
        Else
            EmailEditBox.Text = String.Empty
        End If
        ValidatePane(MainErrorTextBoxValidator)
    End Sub
    ''' <summary>
    ''' Save requires every SMTP setting to be non-empty before mail delivery is allowed. If one is
    ''' empty, a message is shown and the report option is selected; that CheckedChanged swaps the
    ''' panels and reloads the fields, and the pane stays open. Otherwise, once SaveData returns
    ''' True, the control values are written into _DeliveryOptions and the form closes with OK.
    ''' </summary>
    Private Sub UiCommandBar1_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick

        Select Case e.Command.Key
            Case COMMAND_Save
                Dim username As Object = Basic.RegConfig.Settings("SmtpUserName")
                Dim server As Object = Basic.RegConfig.Settings("SmtpServer")
                Dim password As Object = Basic.RegConfig.Settings("SmtpPassword")
                Dim outPort As Object = Basic.RegConfig.Settings("SmtpOutPort")
                Dim fromAddress As Object = Basic.RegConfig.Settings("SmtpFromAddress")
                If (username = String.Empty OrElse server = String.Empty OrElse password = String.Empty OrElse outPort = String.Empty OrElse fromAddress = String.Empty) AndAlso Not ReportRadioButton.Checked Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Failed, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Send Report by Email", "Unable to send the report by email", "The email settings have not been configured for the application.", "The email settings must be configured in the Mail Administration form available to administrative users before WMSmart can send out email.")
                    ReportRadioButton.Checked = True
                ElseIf SaveData() Then
                    _DeliveryOptions.SelectedPrinter = PrinterNameComboBox.SelectedIndex
                    _DeliveryOptions.CopiesNumber = CopiesNumberComboBoxIntegerUpDown.Value
                    _DeliveryOptions.IsPrintReportPreview = PreviewPrintCheckBox.Checked
                    _DeliveryOptions.IsSendByMailPreview = PreviewSendCheckBox.Checked
                    _DeliveryOptions.SendMailSubject = SubjectEditBox.Text
                    _DeliveryOptions.IsSendByMail = MailRadioButton.Checked
                    ' The address is only overwritten for mail delivery, so choosing print keeps
                    ' the stored address rather than the default shown in the box.
                    If MailRadioButton.Checked Then _DeliveryOptions.EmailAddress = EmailEditBox.Text
                    If PdfRadioButton.Checked Then
                        _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PdfFormat
                    ElseIf WordRadioButton.Checked Then
                        _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordFormat
                    Else
                        _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.ExcelFormat
                    End If
                    ' Preview on the chosen channel gives Generate, mail without preview gives
                    ' Send, and print without preview gives Print. For example, mail with
                    ' PreviewSendCheckBox cleared fails the first test and yields Send Re&port.
                    If (Not MailRadioButton.Checked And PreviewPrintCheckBox.Checked) Or (MailRadioButton.Checked And PreviewSendCheckBox.Checked) Then
                        _DescriptionButton = "Generate Re&port"
                        _ToolTipButton = "Generate "
                    ElseIf (MailRadioButton.Checked And Not PreviewSendCheckBox.Checked) Then
                        _DescriptionButton = "Send Re&port"
                        _ToolTipButton = "Send "
                    Else
                        _DescriptionButton = "Print Re&port"
                        _ToolTipButton = "Print "
                    End If
                    ' ParentForm must be a TaskForm; the modal result is set before Close so the
                    ' caller receives OK.
                    Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    ownerForm.SetModalResult(DialogResult.OK)
                    ownerForm.Close()
                End If
            Case COMMAND_Close
                Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
                ownerForm.SetModalResult(DialogResult.Cancel)
                ownerForm.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Enter repeats the Save command and Escape repeats the Close command. Returning True for both
    ''' marks the key as handled, so Enter does not also reach the focused control, even when the
    ''' SMTP check keeps the pane open; all other keys go to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.Enter Then
            Dim username As Object = Basic.RegConfig.Settings("SmtpUserName")
            Dim server As Object = Basic.RegConfig.Settings("SmtpServer")
            Dim password As Object = Basic.RegConfig.Settings("SmtpPassword")
            Dim outPort As Object = Basic.RegConfig.Settings("SmtpOutPort")
            Dim fromAddress As Object = Basic.RegConfig.Settings("SmtpFromAddress")
            If (username = String.Empty OrElse server = String.Empty OrElse password = String.Empty OrElse outPort = String.Empty OrElse fromAddress = String.Empty) AndAlso Not ReportRadioButton.Checked Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Failed, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Send Report by Email", "Unable to send the report by email", "The email settings have not been configured for the application.", "The email settings must be configured in the Mail Administration form available to administrative users before WMSmart can send out email.")
                ReportRadioButton.Checked = True
            ElseIf Me.SaveData Then
                _DeliveryOptions.SelectedPrinter = PrinterNameComboBox.SelectedIndex
                _DeliveryOptions.CopiesNumber = CopiesNumberComboBoxIntegerUpDown.Value
                _DeliveryOptions.IsPrintReportPreview = PreviewPrintCheckBox.Checked
                _DeliveryOptions.IsSendByMailPreview = PreviewSendCheckBox.Checked
                _DeliveryOptions.SendMailSubject = SubjectEditBox.Text
                _DeliveryOptions.IsSendByMail = MailRadioButton.Checked
                If MailRadioButton.Checked Then _DeliveryOptions.EmailAddress = EmailEditBox.Text
                If PdfRadioButton.Checked Then
                    _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.PdfFormat
                ElseIf WordRadioButton.Checked Then
                    _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.WordFormat
                Else
                    _DeliveryOptions.DocumentSendedFormat = DeliveryOptions.SendedFormat.ExcelFormat
                End If
                If (Not MailRadioButton.Checked And PreviewPrintCheckBox.Checked) Or (MailRadioButton.Checked And PreviewSendCheckBox.Checked) Then
                    _DescriptionButton = "Generate Re&port"
                    _ToolTipButton = "Generate "
                ElseIf (MailRadioButton.Checked And Not PreviewSendCheckBox.Checked) Then
                    _DescriptionButton = "Send Re&port"
                    _ToolTipButton = "Send "
                Else
                    _DescriptionButton = "Print Re&port"
                    _ToolTipButton = "Print "
                End If
                Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
                ownerForm.SetModalResult(DialogResult.OK)
                ownerForm.Close()
            End If
            Return True
        ElseIf keyData = Keys.Escape Then
            Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
            ownerForm.SetModalResult(DialogResult.Cancel)
            ownerForm.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' The SMTP check on Save and Enter also ends up here when it selects the report option after
    ''' load.
    ''' </summary>
    Private Sub ReportRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportRadioButton.CheckedChanged

        If Not _IsPostBack Then
            PrinterDataPanel.Visible = ReportRadioButton.Checked
            EmailDataPanel.Visible = Not ReportRadioButton.Checked
            LoadDeliveryData()
        Else
            _IsPostBack = False
        End If

    End Sub
    ''' <summary>
    ''' Revalidates as soon as a printer is picked from the list.
    ''' </summary>
    Private Sub PrinterNameComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PrinterNameComboBox.ValueSelected
        Me.ValidatePane(MainErrorTextBoxValidator)
    End Sub
End Class
End Namespace
