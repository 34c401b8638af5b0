Namespace Forms.Panes
Partial Class DeliveryOptionPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarAlias As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandBlank As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents DisplayOptionsGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents PrinterDataPanel As System.Windows.Forms.Panel
    Friend WithEvents PreviewPrintCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents CopiesNumberComboBoxIntegerUpDown As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PrinterNameComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents ReportRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents MailRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents EmailDataPanel As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ExcelRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents PdfRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents WordRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents SubjectEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PreviewSendCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EmailEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeliveryOptionPane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.DisplayOptionsGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.ReportRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.MailRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.PrinterDataPanel = New System.Windows.Forms.Panel
        Me.PreviewPrintCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.CopiesNumberComboBoxIntegerUpDown = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PrinterNameComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.EmailDataPanel = New System.Windows.Forms.Panel
        Me.EmailEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.ExcelRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.PdfRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.WordRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.SubjectEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.PreviewSendCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandBlank = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayOptionsGroupBox.SuspendLayout()
        Me.PrinterDataPanel.SuspendLayout()
        Me.EmailDataPanel.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.AllowDrop = True
        Me.MainPanel.AutoScroll = True
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(328, 230)
        Me.MainPanel.TabIndex = 139
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.DisplayOptionsGroupBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(328, 207)
        Me.ContentPanel.TabIndex = 142
        '
        'DisplayOptionsGroupBox
        '
        Me.DisplayOptionsGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DisplayOptionsGroupBox.Controls.Add(Me.ReportRadioButton)
        Me.DisplayOptionsGroupBox.Controls.Add(Me.MailRadioButton)
        Me.DisplayOptionsGroupBox.Controls.Add(Me.PrinterDataPanel)
        Me.DisplayOptionsGroupBox.Controls.Add(Me.EmailDataPanel)
        Me.DisplayOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DisplayOptionsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DisplayOptionsGroupBox.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
        Me.DisplayOptionsGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.DisplayOptionsGroupBox.Name = "DisplayOptionsGroupBox"
        Me.DisplayOptionsGroupBox.Size = New System.Drawing.Size(318, 197)
        Me.DisplayOptionsGroupBox.TabIndex = 3
        Me.DisplayOptionsGroupBox.Text = "Delivery Options"
        '
        'ReportRadioButton
        '
        Me.ReportRadioButton.Checked = True
        Me.ReportRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ReportRadioButton.Location = New System.Drawing.Point(11, 24)
        Me.ReportRadioButton.Name = "ReportRadioButton"
        Me.ReportRadioButton.Size = New System.Drawing.Size(104, 23)
        Me.ReportRadioButton.TabIndex = 1
        Me.ReportRadioButton.TabStop = True
        Me.ReportRadioButton.Text = "Print Report"
        '
        'MailRadioButton
        '
        Me.MailRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MailRadioButton.Location = New System.Drawing.Point(155, 24)
        Me.MailRadioButton.Name = "MailRadioButton"
        Me.MailRadioButton.Size = New System.Drawing.Size(104, 23)
        Me.MailRadioButton.TabIndex = 2
        Me.MailRadioButton.Text = "Send by Email"
        '
        'PrinterDataPanel
        '
        Me.PrinterDataPanel.Controls.Add(Me.PreviewPrintCheckBox)
        Me.PrinterDataPanel.Controls.Add(Me.CopiesNumberComboBoxIntegerUpDown)
        Me.PrinterDataPanel.Controls.Add(Me.Label1)
        Me.PrinterDataPanel.Controls.Add(Me.Label3)
        Me.PrinterDataPanel.Controls.Add(Me.PrinterNameComboBox)
        Me.PrinterDataPanel.Location = New System.Drawing.Point(11, 56)
        Me.PrinterDataPanel.Name = "PrinterDataPanel"
        Me.PrinterDataPanel.Size = New System.Drawing.Size(296, 113)
        Me.PrinterDataPanel.TabIndex = 3
        '
        'PreviewPrintCheckBox
        '
        Me.PreviewPrintCheckBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PreviewPrintCheckBox.Checked = True
        Me.PreviewPrintCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreviewPrintCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PreviewPrintCheckBox.Location = New System.Drawing.Point(5, 80)
        Me.PreviewPrintCheckBox.Name = "PreviewPrintCheckBox"
        Me.PreviewPrintCheckBox.Size = New System.Drawing.Size(259, 20)
        Me.PreviewPrintCheckBox.TabIndex = 11
        Me.PreviewPrintCheckBox.Text = "Preview report before printing"
        '
        'CopiesNumberComboBoxIntegerUpDown
        '
        Me.CopiesNumberComboBoxIntegerUpDown.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CopiesNumberComboBoxIntegerUpDown.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.CopiesNumberComboBoxIntegerUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CopiesNumberComboBoxIntegerUpDown.Location = New System.Drawing.Point(204, 48)
        Me.CopiesNumberComboBoxIntegerUpDown.Minimum = 1
        Me.CopiesNumberComboBoxIntegerUpDown.Name = "CopiesNumberComboBoxIntegerUpDown"
        Me.CopiesNumberComboBoxIntegerUpDown.Size = New System.Drawing.Size(64, 20)
        Me.CopiesNumberComboBoxIntegerUpDown.TabIndex = 10
        Me.CopiesNumberComboBoxIntegerUpDown.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.CopiesNumberComboBoxIntegerUpDown.Value = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Printer Name:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Number of Copies:"
        '
        'PrinterNameComboBox
        '
        Me.PrinterNameComboBox.AllowDelete = False
        Me.PrinterNameComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrinterNameComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PrinterNameComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PrinterNameComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PrinterNameComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.PrinterNameComboBox.DesignTimeLayout = GridEXLayout1
        Me.PrinterNameComboBox.DisplayMember = "PrinterName"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PrinterNameComboBox, "Printer name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PrinterNameComboBox, "No printer has been detected")
        Me.MainErrorProvider.SetError(Me.PrinterNameComboBox, "Printer name is required.")
        Me.PrinterNameComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PrinterNameComboBox.IsMouseWheelEnabled = True
        Me.PrinterNameComboBox.Location = New System.Drawing.Point(88, 11)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PrinterNameComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PrinterNameComboBox, "")
        Me.PrinterNameComboBox.Name = "PrinterNameComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PrinterNameComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PrinterNameComboBox, False)
        Me.PrinterNameComboBox.SelectedItem = Nothing
        Me.PrinterNameComboBox.SelectedObject = Nothing
        Me.PrinterNameComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PrinterNameComboBox.SortName = "Name"
        Me.PrinterNameComboBox.TabIndex = 9
        Me.PrinterNameComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PrinterNameComboBox.Value = Nothing
        Me.PrinterNameComboBox.ValueMember = "PrinterName"
        Me.PrinterNameComboBox.WasSelected = False
        '
        'EmailDataPanel
        '
        Me.EmailDataPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.EmailDataPanel.Controls.Add(Me.EmailEditBox)
        Me.EmailDataPanel.Controls.Add(Me.Label4)
        Me.EmailDataPanel.Controls.Add(Me.UiGroupBox1)
        Me.EmailDataPanel.Controls.Add(Me.SubjectEditBox)
        Me.EmailDataPanel.Controls.Add(Me.PreviewSendCheckBox)
        Me.EmailDataPanel.Controls.Add(Me.Label2)
        Me.EmailDataPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EmailDataPanel.Location = New System.Drawing.Point(11, 48)
        Me.EmailDataPanel.Name = "EmailDataPanel"
        Me.EmailDataPanel.Size = New System.Drawing.Size(296, 144)
        Me.EmailDataPanel.TabIndex = 3
        Me.EmailDataPanel.Visible = False
        '
        'EmailEditBox
        '
        Me.EmailEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EmailEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EmailEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EmailEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EmailEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EmailEditBox, "email")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EmailEditBox, "")
        Me.MainErrorProvider.SetError(Me.EmailEditBox, "Email is required.")
        Me.EmailEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EmailEditBox.Location = New System.Drawing.Point(64, 8)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EmailEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EmailEditBox, "")
        Me.EmailEditBox.Name = "EmailEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EmailEditBox, Me.REGULAR_EMAIL_Expression)
        Me.MainErrorTextBoxValidator.SetRequired(Me.EmailEditBox, True)
        Me.EmailEditBox.Size = New System.Drawing.Size(200, 20)
        Me.EmailEditBox.TabIndex = 3
        Me.EmailEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 1006
        Me.Label4.Text = "Email:"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.UiGroupBox1.Controls.Add(Me.ExcelRadioButton)
        Me.UiGroupBox1.Controls.Add(Me.PdfRadioButton)
        Me.UiGroupBox1.Controls.Add(Me.WordRadioButton)
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox1.Location = New System.Drawing.Point(5, 64)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(259, 46)
        Me.UiGroupBox1.TabIndex = 1005
        Me.UiGroupBox1.Text = "Send As"
        Me.UiGroupBox1.UseThemes = False
        '
        'ExcelRadioButton
        '
        Me.ExcelRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ExcelRadioButton.Location = New System.Drawing.Point(200, 18)
        Me.ExcelRadioButton.Name = "ExcelRadioButton"
        Me.ExcelRadioButton.Size = New System.Drawing.Size(56, 16)
        Me.ExcelRadioButton.TabIndex = 7
        Me.ExcelRadioButton.Text = "Excel"
        '
        'PdfRadioButton
        '
        Me.PdfRadioButton.Checked = True
        Me.PdfRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PdfRadioButton.Location = New System.Drawing.Point(13, 18)
        Me.PdfRadioButton.Name = "PdfRadioButton"
        Me.PdfRadioButton.Size = New System.Drawing.Size(56, 16)
        Me.PdfRadioButton.TabIndex = 5
        Me.PdfRadioButton.TabStop = True
        Me.PdfRadioButton.Text = "PDF"
        '
        'WordRadioButton
        '
        Me.WordRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordRadioButton.Location = New System.Drawing.Point(104, 18)
        Me.WordRadioButton.Name = "WordRadioButton"
        Me.WordRadioButton.Size = New System.Drawing.Size(56, 16)
        Me.WordRadioButton.TabIndex = 6
        Me.WordRadioButton.Text = "Word"
        '
        'SubjectEditBox
        '
        Me.SubjectEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SubjectEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SubjectEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SubjectEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SubjectEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SubjectEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SubjectEditBox, "")
        Me.SubjectEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SubjectEditBox.Location = New System.Drawing.Point(64, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SubjectEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SubjectEditBox, "")
        Me.SubjectEditBox.Name = "SubjectEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SubjectEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SubjectEditBox, False)
        Me.SubjectEditBox.Size = New System.Drawing.Size(200, 20)
        Me.SubjectEditBox.TabIndex = 4
        Me.SubjectEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'PreviewSendCheckBox
        '
        Me.PreviewSendCheckBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PreviewSendCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PreviewSendCheckBox.Location = New System.Drawing.Point(5, 120)
        Me.PreviewSendCheckBox.Name = "PreviewSendCheckBox"
        Me.PreviewSendCheckBox.Size = New System.Drawing.Size(259, 20)
        Me.PreviewSendCheckBox.TabIndex = 8
        Me.PreviewSendCheckBox.Text = "Preview report before sending"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Subject:"
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(328, 1)
        Me.MainErrorSplitter.TabIndex = 143
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is now valid."
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(328, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 140
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(328, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.AllowDelete = True
        Me.UiCommandBar1.CommandManager = Me.MainCommandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2})
        Me.UiCommandBar1.Key = "CommandBarAlias"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBar1.TabIndex = 0
        Me.UiCommandBar1.Text = "CommandBarAlias"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandBlank})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("c7a1e9fa-28da-4827-b2fa-a03461aeea09")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 480)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(344, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window "
        '
        'CommandBlank
        '
        Me.CommandBlank.CommandType = CType(0, Janus.Windows.UI.CommandBars.CommandType)
        Me.CommandBlank.Key = "CommandBlank"
        Me.CommandBlank.Name = "CommandBlank"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 454)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(344, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 454)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = Me.COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        '
        'CommandClose2
        '
        Me.CommandClose2.Key = Me.COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Text = "Cancel"
        Me.CommandClose2.ToolTipText = "Cancel Window"
        '
        'TopRebar15
        '
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar15.TabIndex = 0
        '
        'LeftRebar15
        '
        Me.LeftRebar15.CommandManager = Me.MainCommandManager
        Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar15.Name = "LeftRebar15"
        Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar15.TabIndex = 0
        '
        'RightRebar15
        '
        Me.RightRebar15.CommandManager = Me.MainCommandManager
        Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar15.Name = "RightRebar15"
        Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar15.TabIndex = 0
        '
        'TopRebar14
        '
        Me.TopRebar14.CommandManager = Me.MainCommandManager
        Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar14.Name = "TopRebar14"
        Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar14.TabIndex = 0
        '
        'LeftRebar14
        '
        Me.LeftRebar14.CommandManager = Me.MainCommandManager
        Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar14.Name = "LeftRebar14"
        Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar14.TabIndex = 0
        '
        'RightRebar14
        '
        Me.RightRebar14.CommandManager = Me.MainCommandManager
        Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar14.Name = "RightRebar14"
        Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar14.TabIndex = 0
        '
        'TopRebar13
        '
        Me.TopRebar13.CommandManager = Me.MainCommandManager
        Me.TopRebar13.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar13.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar13.Name = "TopRebar13"
        Me.TopRebar13.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar13.TabIndex = 0
        '
        'LeftRebar13
        '
        Me.LeftRebar13.CommandManager = Me.MainCommandManager
        Me.LeftRebar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar13.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar13.Name = "LeftRebar13"
        Me.LeftRebar13.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar13.TabIndex = 0
        '
        'RightRebar13
        '
        Me.RightRebar13.CommandManager = Me.MainCommandManager
        Me.RightRebar13.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar13.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar13.Name = "RightRebar13"
        Me.RightRebar13.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar13.TabIndex = 0
        '
        'TopRebar12
        '
        Me.TopRebar12.CommandManager = Me.MainCommandManager
        Me.TopRebar12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar12.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar12.Name = "TopRebar12"
        Me.TopRebar12.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar12.TabIndex = 0
        '
        'LeftRebar12
        '
        Me.LeftRebar12.CommandManager = Me.MainCommandManager
        Me.LeftRebar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar12.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar12.Name = "LeftRebar12"
        Me.LeftRebar12.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar12.TabIndex = 0
        '
        'RightRebar12
        '
        Me.RightRebar12.CommandManager = Me.MainCommandManager
        Me.RightRebar12.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar12.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar12.Name = "RightRebar12"
        Me.RightRebar12.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar12.TabIndex = 0
        '
        'TopRebar11
        '
        Me.TopRebar11.CommandManager = Me.MainCommandManager
        Me.TopRebar11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar11.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar11.Name = "TopRebar11"
        Me.TopRebar11.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar11.TabIndex = 0
        '
        'LeftRebar11
        '
        Me.LeftRebar11.CommandManager = Me.MainCommandManager
        Me.LeftRebar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar11.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar11.Name = "LeftRebar11"
        Me.LeftRebar11.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar11.TabIndex = 0
        '
        'RightRebar11
        '
        Me.RightRebar11.CommandManager = Me.MainCommandManager
        Me.RightRebar11.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar11.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar11.Name = "RightRebar11"
        Me.RightRebar11.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar11.TabIndex = 0
        '
        'TopRebar10
        '
        Me.TopRebar10.CommandManager = Me.MainCommandManager
        Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar10.Name = "TopRebar10"
        Me.TopRebar10.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar10.TabIndex = 0
        '
        'LeftRebar10
        '
        Me.LeftRebar10.CommandManager = Me.MainCommandManager
        Me.LeftRebar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar10.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar10.Name = "LeftRebar10"
        Me.LeftRebar10.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar10.TabIndex = 0
        '
        'RightRebar10
        '
        Me.RightRebar10.CommandManager = Me.MainCommandManager
        Me.RightRebar10.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar10.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar10.Name = "RightRebar10"
        Me.RightRebar10.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar10.TabIndex = 0
        '
        'TopRebar9
        '
        Me.TopRebar9.CommandManager = Me.MainCommandManager
        Me.TopRebar9.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar9.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar9.Name = "TopRebar9"
        Me.TopRebar9.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar9.TabIndex = 0
        '
        'LeftRebar9
        '
        Me.LeftRebar9.CommandManager = Me.MainCommandManager
        Me.LeftRebar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar9.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar9.Name = "LeftRebar9"
        Me.LeftRebar9.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar9.TabIndex = 0
        '
        'RightRebar9
        '
        Me.RightRebar9.CommandManager = Me.MainCommandManager
        Me.RightRebar9.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar9.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar9.Name = "RightRebar9"
        Me.RightRebar9.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar9.TabIndex = 0
        '
        'TopRebar8
        '
        Me.TopRebar8.CommandManager = Me.MainCommandManager
        Me.TopRebar8.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar8.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar8.Name = "TopRebar8"
        Me.TopRebar8.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar8.TabIndex = 0
        '
        'LeftRebar8
        '
        Me.LeftRebar8.CommandManager = Me.MainCommandManager
        Me.LeftRebar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar8.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar8.Name = "LeftRebar8"
        Me.LeftRebar8.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar8.TabIndex = 0
        '
        'RightRebar8
        '
        Me.RightRebar8.CommandManager = Me.MainCommandManager
        Me.RightRebar8.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar8.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar8.Name = "RightRebar8"
        Me.RightRebar8.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar8.TabIndex = 0
        '
        'TopRebar7
        '
        Me.TopRebar7.CommandManager = Me.MainCommandManager
        Me.TopRebar7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar7.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar7.Name = "TopRebar7"
        Me.TopRebar7.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar7.TabIndex = 0
        '
        'LeftRebar7
        '
        Me.LeftRebar7.CommandManager = Me.MainCommandManager
        Me.LeftRebar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar7.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar7.Name = "LeftRebar7"
        Me.LeftRebar7.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar7.TabIndex = 0
        '
        'RightRebar7
        '
        Me.RightRebar7.CommandManager = Me.MainCommandManager
        Me.RightRebar7.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar7.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar7.Name = "RightRebar7"
        Me.RightRebar7.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar7.TabIndex = 0
        '
        'TopRebar6
        '
        Me.TopRebar6.CommandManager = Me.MainCommandManager
        Me.TopRebar6.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar6.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar6.Name = "TopRebar6"
        Me.TopRebar6.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar6.TabIndex = 0
        '
        'LeftRebar6
        '
        Me.LeftRebar6.CommandManager = Me.MainCommandManager
        Me.LeftRebar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar6.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar6.Name = "LeftRebar6"
        Me.LeftRebar6.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar6.TabIndex = 0
        '
        'RightRebar6
        '
        Me.RightRebar6.CommandManager = Me.MainCommandManager
        Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar6.Name = "RightRebar6"
        Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar6.TabIndex = 0
        '
        'TopRebar5
        '
        Me.TopRebar5.CommandManager = Me.MainCommandManager
        Me.TopRebar5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar5.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar5.Name = "TopRebar5"
        Me.TopRebar5.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar5.TabIndex = 0
        '
        'LeftRebar5
        '
        Me.LeftRebar5.CommandManager = Me.MainCommandManager
        Me.LeftRebar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar5.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar5.Name = "LeftRebar5"
        Me.LeftRebar5.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar5.TabIndex = 0
        '
        'RightRebar5
        '
        Me.RightRebar5.CommandManager = Me.MainCommandManager
        Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar5.Name = "RightRebar5"
        Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar5.TabIndex = 0
        '
        'TopRebar4
        '
        Me.TopRebar4.CommandManager = Me.MainCommandManager
        Me.TopRebar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar4.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar4.Name = "TopRebar4"
        Me.TopRebar4.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar4.TabIndex = 0
        '
        'LeftRebar4
        '
        Me.LeftRebar4.CommandManager = Me.MainCommandManager
        Me.LeftRebar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar4.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar4.Name = "LeftRebar4"
        Me.LeftRebar4.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar4.TabIndex = 0
        '
        'RightRebar4
        '
        Me.RightRebar4.CommandManager = Me.MainCommandManager
        Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar4.Name = "RightRebar4"
        Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar4.TabIndex = 0
        '
        'TopRebar3
        '
        Me.TopRebar3.CommandManager = Me.MainCommandManager
        Me.TopRebar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar3.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar3.Name = "TopRebar3"
        Me.TopRebar3.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar3.TabIndex = 0
        '
        'LeftRebar3
        '
        Me.LeftRebar3.CommandManager = Me.MainCommandManager
        Me.LeftRebar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar3.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar3.Name = "LeftRebar3"
        Me.LeftRebar3.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar3.TabIndex = 0
        '
        'RightRebar3
        '
        Me.RightRebar3.CommandManager = Me.MainCommandManager
        Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar3.Name = "RightRebar3"
        Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar3.TabIndex = 0
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandManager = Me.MainCommandManager
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar2.TabIndex = 0
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.MainCommandManager
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar2.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.MainCommandManager
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar2.TabIndex = 0
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = Me.COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'DeliveryOptionPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.ReportRadioButton
        Me.Name = "DeliveryOptionPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(328, 256)
        Me.Title = "Delivery Options"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayOptionsGroupBox.ResumeLayout(False)
        Me.PrinterDataPanel.ResumeLayout(False)
        Me.EmailDataPanel.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
