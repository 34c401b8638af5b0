Namespace Forms.Panes
Partial Public Class RegistrationPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.WizardPanel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.MainUiTab = New Janus.Windows.UI.Tab.UITab
        Me.Step1TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.WelcomeLabel = New System.Windows.Forms.Label
        Me.Step2TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CountryComboBox = New ComboBox
        Me.FirstNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.EmailAddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CompanyEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LastNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.FirstNameLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.StepImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Step3TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ZipCodeEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.RegionComboBox = New ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Step4TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.WaitingPictureBox = New System.Windows.Forms.PictureBox
        Me.Step4Label = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Step5TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CodeEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Step5CodeLabel = New System.Windows.Forms.Label
        Me.Step5Label = New System.Windows.Forms.Label
        Me.Step5HeaderLabel = New System.Windows.Forms.Label
        Me.Step6TabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.Step6Label = New System.Windows.Forms.Label
        Me.Step6HeaderLabel = New System.Windows.Forms.Label
        Me.StepPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.WelcomeStepLabel = New System.Windows.Forms.Label
        Me.RegisterLabel = New System.Windows.Forms.Label
        Me.VerifyEmailLabel = New System.Windows.Forms.Label
        Me.FinishLabel = New System.Windows.Forms.Label
        Me.ButtonPanel = New System.Windows.Forms.Panel
        Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel
        Me.NextButton = New Janus.Windows.EditControls.UIButton
        Me.CancelButton = New Janus.Windows.EditControls.UIButton
        Me.BackButton = New Janus.Windows.EditControls.UIButton
        Me.MainErrorBox = New MessageSummary
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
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
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.WizardPanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.MainUiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainUiTab.SuspendLayout()
        Me.Step1TabPage.SuspendLayout()
        Me.Step2TabPage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Step3TabPage.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Step4TabPage.SuspendLayout()
        CType(Me.WaitingPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Step5TabPage.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Step6TabPage.SuspendLayout()
        Me.StepPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(629, 353)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.WizardPanel)
        Me.ContentPanel.Controls.Add(Me.ButtonPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 1)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(18, 18, 18, 8)
        Me.ContentPanel.Size = New System.Drawing.Size(629, 352)
        Me.ContentPanel.TabIndex = 14
        '
        'WizardPanel
        '
        Me.WizardPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.WizardPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WizardPanel.Controls.Add(Me.Panel4)
        Me.WizardPanel.Controls.Add(Me.StepPanel)
        Me.WizardPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardPanel.Location = New System.Drawing.Point(18, 18)
        Me.WizardPanel.Name = "WizardPanel"
        Me.WizardPanel.Padding = New System.Windows.Forms.Padding(2)
        Me.WizardPanel.Size = New System.Drawing.Size(593, 297)
        Me.WizardPanel.TabIndex = 15
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel4.Controls.Add(Me.MainUiTab)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(137, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel4.Size = New System.Drawing.Size(452, 291)
        Me.Panel4.TabIndex = 14
        '
        'MainUiTab
        '
        Me.MainUiTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MainUiTab.Controls.Add(Me.Step1TabPage)
        Me.MainUiTab.Controls.Add(Me.Step2TabPage)
        Me.MainUiTab.Controls.Add(Me.Step3TabPage)
        Me.MainUiTab.Controls.Add(Me.Step4TabPage)
        Me.MainUiTab.Controls.Add(Me.Step5TabPage)
        Me.MainUiTab.Controls.Add(Me.Step6TabPage)
        Me.MainUiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainUiTab.Location = New System.Drawing.Point(10, 10)
        Me.MainUiTab.Name = "MainUiTab"
        Me.MainUiTab.PanelFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.MainUiTab.PanelFormatStyle.BackColorGradient = System.Drawing.Color.Transparent
        Me.MainUiTab.ShowTabs = False
        Me.MainUiTab.Size = New System.Drawing.Size(432, 271)
        Me.MainUiTab.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.OutlookView
        Me.MainUiTab.TabIndex = 13
        Me.MainUiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.Step1TabPage, Me.Step2TabPage, Me.Step3TabPage, Me.Step4TabPage, Me.Step5TabPage, Me.Step6TabPage})
        Me.MainUiTab.TabStripAlignment = Janus.Windows.UI.Tab.TabStripAlignment.Far
        Me.MainUiTab.UseThemes = False
        Me.MainUiTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.OutlookNavigationPane
        '
        'Step1TabPage
        '
        Me.Step1TabPage.Controls.Add(Me.StatusLabel)
        Me.Step1TabPage.Controls.Add(Me.WelcomeLabel)
        Me.Step1TabPage.Location = New System.Drawing.Point(1, 1)
        Me.Step1TabPage.Name = "Step1TabPage"
        Me.Step1TabPage.Size = New System.Drawing.Size(430, 269)
        Me.Step1TabPage.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Step1TabPage.TabIndex = 0
        Me.Step1TabPage.Text = "Step 1"
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusLabel.Location = New System.Drawing.Point(0, 38)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.StatusLabel.Size = New System.Drawing.Size(430, 231)
        Me.StatusLabel.TabIndex = 32
        Me.StatusLabel.Text = resources.GetString("StatusLabel.Text")
        '
        'WelcomeLabel
        '
        Me.WelcomeLabel.BackColor = System.Drawing.Color.Transparent
        Me.WelcomeLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.WelcomeLabel.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WelcomeLabel.ForeColor = System.Drawing.Color.Navy
        Me.WelcomeLabel.Location = New System.Drawing.Point(0, 0)
        Me.WelcomeLabel.Name = "WelcomeLabel"
        Me.WelcomeLabel.Size = New System.Drawing.Size(430, 38)
        Me.WelcomeLabel.TabIndex = 31
        Me.WelcomeLabel.Text = "Welcome to WMSmart!"
        Me.WelcomeLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Step2TabPage
        '
        Me.Step2TabPage.Controls.Add(Me.Panel1)
        Me.Step2TabPage.Controls.Add(Me.Label13)
        Me.Step2TabPage.Controls.Add(Me.Label2)
        Me.Step2TabPage.Controls.Add(Me.Label12)
        Me.Step2TabPage.Location = New System.Drawing.Point(23, 1)
        Me.Step2TabPage.Name = "Step2TabPage"
        Me.Step2TabPage.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Step2TabPage.Size = New System.Drawing.Size(408, 269)
        Me.Step2TabPage.TabIndex = 1
        Me.Step2TabPage.Text = "Step 2"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CountryComboBox)
        Me.Panel1.Controls.Add(Me.FirstNameEditBox)
        Me.Panel1.Controls.Add(Me.EmailAddressEditBox)
        Me.Panel1.Controls.Add(Me.CompanyEditBox)
        Me.Panel1.Controls.Add(Me.LastNameEditBox)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.FirstNameLabel)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 163)
        Me.Panel1.TabIndex = 37
        '
        'CountryComboBox
        '
        Me.CountryComboBox.AllowDelete = False
        Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, DataTypeConstants.String)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.CountryComboBox.DesignTimeLayout = GridEXLayout1
        Me.CountryComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "Country")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
        Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CountryComboBox.IsMouseWheelEnabled = True
        Me.CountryComboBox.Location = New System.Drawing.Point(131, 117)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
        Me.CountryComboBox.Name = "CountryComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, False)
        Me.CountryComboBox.SelectedItem = Nothing
        Me.CountryComboBox.SelectedObject = Nothing
        Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CountryComboBox.SortName = Nothing
        Me.CountryComboBox.TabIndex = 26
        Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CountryComboBox.Value = Nothing
        Me.CountryComboBox.ValueMember = "AlphaCode"
        Me.CountryComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.CountryComboBox.WasSelected = False
        '
        'FirstNameEditBox
        '
        Me.FirstNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.FirstNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FirstNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FirstNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.FirstNameEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.FirstNameEditBox, "First Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.FirstNameEditBox, "")
        Me.FirstNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FirstNameEditBox.Location = New System.Drawing.Point(131, 5)
        Me.FirstNameEditBox.MaxLength = 12
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.FirstNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.FirstNameEditBox, "")
        Me.FirstNameEditBox.Name = "FirstNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FirstNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.FirstNameEditBox, False)
        Me.FirstNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.FirstNameEditBox.TabIndex = 0
        Me.FirstNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.FirstNameEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'EmailAddressEditBox
        '
        Me.EmailAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EmailAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EmailAddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EmailAddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EmailAddressEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EmailAddressEditBox, "Email Address")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EmailAddressEditBox, "")
        Me.EmailAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EmailAddressEditBox.Location = New System.Drawing.Point(131, 89)
        Me.EmailAddressEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EmailAddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EmailAddressEditBox, "")
        Me.EmailAddressEditBox.Name = "EmailAddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EmailAddressEditBox, Me.REGULAR_EMAIL_Expression)
        Me.MainErrorTextBoxValidator.SetRequired(Me.EmailAddressEditBox, False)
        Me.EmailAddressEditBox.Size = New System.Drawing.Size(180, 20)
        Me.EmailAddressEditBox.TabIndex = 3
        Me.EmailAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.EmailAddressEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CompanyEditBox
        '
        Me.CompanyEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CompanyEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CompanyEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CompanyEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CompanyEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CompanyEditBox, "Company")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CompanyEditBox, "")
        Me.CompanyEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CompanyEditBox.Location = New System.Drawing.Point(131, 61)
        Me.CompanyEditBox.MaxLength = 28
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CompanyEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CompanyEditBox, "")
        Me.CompanyEditBox.Name = "CompanyEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CompanyEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CompanyEditBox, False)
        Me.CompanyEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CompanyEditBox.TabIndex = 2
        Me.CompanyEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CompanyEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'LastNameEditBox
        '
        Me.LastNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LastNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LastNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LastNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LastNameEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "Last Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LastNameEditBox.Location = New System.Drawing.Point(131, 33)
        Me.LastNameEditBox.MaxLength = 18
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Name = "LastNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
        Me.LastNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LastNameEditBox.TabIndex = 1
        Me.LastNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.LastNameEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(49, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 20)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Email Address:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(49, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Company:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(49, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Last Name:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FirstNameLabel
        '
        Me.FirstNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FirstNameLabel.Location = New System.Drawing.Point(49, 5)
        Me.FirstNameLabel.Name = "FirstNameLabel"
        Me.FirstNameLabel.Size = New System.Drawing.Size(100, 20)
        Me.FirstNameLabel.TabIndex = 0
        Me.FirstNameLabel.Text = "First Name:"
        Me.FirstNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(49, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Country:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label13.ImageKey = "security-lock_16.gif"
        Me.Label13.ImageList = Me.StepImageList
        Me.Label13.Location = New System.Drawing.Point(0, 236)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(408, 33)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "       All information submitted is secure and is protected by " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       Invenol" & _
            "ogy's Privacy Policy (accessible at www.obtavo.example)."
        '
        'StepImageList
        '
        Me.StepImageList.ImageStream = CType(resources.GetObject("StepImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.StepImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.StepImageList.Images.SetKeyName(0, "arrow 4 right.ico")
        Me.StepImageList.Images.SetKeyName(1, "diamond 3 blue.ico")
        Me.StepImageList.Images.SetKeyName(2, "security-lock_16.gif")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(0, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 33)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "   Please enter your contact information." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   All fields on this form" & _
            " are mandatory."
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic)
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(0, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(408, 38)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Registration Info"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Step3TabPage
        '
        Me.Step3TabPage.Controls.Add(Me.Panel2)
        Me.Step3TabPage.Controls.Add(Me.Label6)
        Me.Step3TabPage.Controls.Add(Me.Label18)
        Me.Step3TabPage.Controls.Add(Me.Label19)
        Me.Step3TabPage.Location = New System.Drawing.Point(23, 1)
        Me.Step3TabPage.Name = "Step3TabPage"
        Me.Step3TabPage.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Step3TabPage.Size = New System.Drawing.Size(408, 269)
        Me.Step3TabPage.TabIndex = 2
        Me.Step3TabPage.Text = "Step 3"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ZipCodeEditBox)
        Me.Panel2.Controls.Add(Me.CityEditBox)
        Me.Panel2.Controls.Add(Me.AddressEditBox)
        Me.Panel2.Controls.Add(Me.RegionComboBox)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 163)
        Me.Panel2.TabIndex = 40
        '
        'ZipCodeEditBox
        '
        Me.ZipCodeEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ZipCodeEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipCodeEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipCodeEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ZipCodeEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipCodeEditBox, "Zip Code")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipCodeEditBox, "")
        Me.ZipCodeEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ZipCodeEditBox.Location = New System.Drawing.Point(131, 117)
        Me.ZipCodeEditBox.MaxLength = 15
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipCodeEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipCodeEditBox, "")
        Me.ZipCodeEditBox.Name = "ZipCodeEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipCodeEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ZipCodeEditBox, False)
        Me.ZipCodeEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ZipCodeEditBox.TabIndex = 4
        Me.ZipCodeEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.ZipCodeEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CityEditBox
        '
        Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, Me.XML_CITY_Attribute)
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
        Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CityEditBox.Location = New System.Drawing.Point(131, 61)
        Me.CityEditBox.MaxLength = 20
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
        Me.CityEditBox.Name = "CityEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, False)
        Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CityEditBox.TabIndex = 1
        Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CityEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'AddressEditBox
        '
        Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, Me.XML_ADDRESS_Attribute)
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
        Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddressEditBox.Location = New System.Drawing.Point(131, 5)
        Me.AddressEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
        Me.AddressEditBox.Multiline = True
        Me.AddressEditBox.Name = "AddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, False)
        Me.AddressEditBox.Size = New System.Drawing.Size(180, 48)
        Me.AddressEditBox.TabIndex = 0
        Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.AddressEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'RegionComboBox
        '
        Me.RegionComboBox.AllowDelete = False
        Me.RegionComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RegionComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RegionComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RegionComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RegionComboBox, DataTypeConstants.String)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.RegionComboBox.DesignTimeLayout = GridEXLayout2
        Me.RegionComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RegionComboBox, "State/Region")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RegionComboBox, "")
        Me.RegionComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RegionComboBox.IsMouseWheelEnabled = True
        Me.RegionComboBox.Location = New System.Drawing.Point(131, 89)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RegionComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RegionComboBox, "")
        Me.RegionComboBox.Name = "RegionComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RegionComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RegionComboBox, False)
        Me.RegionComboBox.SelectedItem = Nothing
        Me.RegionComboBox.SelectedObject = Nothing
        Me.RegionComboBox.Size = New System.Drawing.Size(180, 20)
        Me.RegionComboBox.SortName = Nothing
        Me.RegionComboBox.TabIndex = 3
        Me.RegionComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.RegionComboBox.Value = Nothing
        Me.RegionComboBox.ValueMember = "AlphaCode"
        Me.RegionComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.RegionComboBox.WasSelected = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(55, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "City:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(55, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Zip Code:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(55, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Address:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(55, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "State/Region:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.ImageKey = "security-lock_16.gif"
        Me.Label6.ImageList = Me.StepImageList
        Me.Label6.Location = New System.Drawing.Point(0, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(408, 33)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "       All information submitted is secure and is protected by " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       Invenol" & _
            "ogy's Privacy Policy (accessible at www.obtavo.example)."
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(0, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(408, 33)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "   Please enter your contact information." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   All fields on this form" & _
            " are optional."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic)
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(0, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(408, 38)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Registration Info"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Step4TabPage
        '
        Me.Step4TabPage.Controls.Add(Me.WaitingPictureBox)
        Me.Step4TabPage.Controls.Add(Me.Step4Label)
        Me.Step4TabPage.Controls.Add(Me.Label20)
        Me.Step4TabPage.Controls.Add(Me.Label4)
        Me.Step4TabPage.Location = New System.Drawing.Point(23, 1)
        Me.Step4TabPage.Name = "Step4TabPage"
        Me.Step4TabPage.Size = New System.Drawing.Size(408, 269)
        Me.Step4TabPage.TabIndex = 3
        Me.Step4TabPage.Text = "Step 4"
        '
        'WaitingPictureBox
        '
        Me.WaitingPictureBox.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.WaitingPictureBox.Image = CType(resources.GetObject("WaitingPictureBox.Image"), System.Drawing.Image)
        Me.WaitingPictureBox.Location = New System.Drawing.Point(143, 202)
        Me.WaitingPictureBox.Name = "WaitingPictureBox"
        Me.WaitingPictureBox.Size = New System.Drawing.Size(145, 16)
        Me.WaitingPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.WaitingPictureBox.TabIndex = 42
        Me.WaitingPictureBox.TabStop = False
        Me.WaitingPictureBox.Visible = False
        '
        'Step4Label
        '
        Me.Step4Label.BackColor = System.Drawing.Color.Transparent
        Me.Step4Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Step4Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Step4Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Step4Label.Location = New System.Drawing.Point(0, 38)
        Me.Step4Label.Name = "Step4Label"
        Me.Step4Label.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Step4Label.Size = New System.Drawing.Size(408, 198)
        Me.Step4Label.TabIndex = 32
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label20.ImageKey = "security-lock_16.gif"
        Me.Label20.ImageList = Me.StepImageList
        Me.Label20.Location = New System.Drawing.Point(0, 236)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(408, 33)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "       All information submitted is secure and is protected by " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       Invenol" & _
            "ogy's Privacy Policy (accessible at www.obtavo.example)."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(408, 38)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Submit Registration"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Step5TabPage
        '
        Me.Step5TabPage.Controls.Add(Me.Panel3)
        Me.Step5TabPage.Controls.Add(Me.Step5CodeLabel)
        Me.Step5TabPage.Controls.Add(Me.Step5Label)
        Me.Step5TabPage.Controls.Add(Me.Step5HeaderLabel)
        Me.Step5TabPage.Location = New System.Drawing.Point(1, 1)
        Me.Step5TabPage.Name = "Step5TabPage"
        Me.Step5TabPage.Size = New System.Drawing.Size(430, 269)
        Me.Step5TabPage.TabIndex = 4
        Me.Step5TabPage.Text = "Step 5"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CodeEditBox)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 185)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(430, 36)
        Me.Panel3.TabIndex = 40
        '
        'CodeEditBox
        '
        Me.CodeEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CodeEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.CodeEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CodeEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CodeEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CodeEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CodeEditBox, "Fax")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CodeEditBox, "")
        Me.CodeEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CodeEditBox.ForeColor = System.Drawing.Color.Navy
        Me.CodeEditBox.Location = New System.Drawing.Point(65, 8)
        Me.CodeEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CodeEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CodeEditBox, "")
        Me.CodeEditBox.Name = "CodeEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CodeEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CodeEditBox, False)
        Me.CodeEditBox.Size = New System.Drawing.Size(300, 20)
        Me.CodeEditBox.TabIndex = 38
        Me.CodeEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CodeEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Step5CodeLabel
        '
        Me.Step5CodeLabel.AutoEllipsis = True
        Me.Step5CodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.Step5CodeLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Step5CodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Step5CodeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Step5CodeLabel.Location = New System.Drawing.Point(0, 170)
        Me.Step5CodeLabel.Name = "Step5CodeLabel"
        Me.Step5CodeLabel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Step5CodeLabel.Size = New System.Drawing.Size(430, 15)
        Me.Step5CodeLabel.TabIndex = 39
        '
        'Step5Label
        '
        Me.Step5Label.BackColor = System.Drawing.Color.Transparent
        Me.Step5Label.Dock = System.Windows.Forms.DockStyle.Top
        Me.Step5Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Step5Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Step5Label.Location = New System.Drawing.Point(0, 38)
        Me.Step5Label.Name = "Step5Label"
        Me.Step5Label.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Step5Label.Size = New System.Drawing.Size(430, 132)
        Me.Step5Label.TabIndex = 32
        '
        'Step5HeaderLabel
        '
        Me.Step5HeaderLabel.BackColor = System.Drawing.Color.Transparent
        Me.Step5HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Step5HeaderLabel.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic)
        Me.Step5HeaderLabel.ForeColor = System.Drawing.Color.Navy
        Me.Step5HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.Step5HeaderLabel.Name = "Step5HeaderLabel"
        Me.Step5HeaderLabel.Size = New System.Drawing.Size(430, 38)
        Me.Step5HeaderLabel.TabIndex = 31
        Me.Step5HeaderLabel.Text = "Product Activation"
        Me.Step5HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Step6TabPage
        '
        Me.Step6TabPage.Controls.Add(Me.Step6Label)
        Me.Step6TabPage.Controls.Add(Me.Step6HeaderLabel)
        Me.Step6TabPage.Location = New System.Drawing.Point(23, 1)
        Me.Step6TabPage.Name = "Step6TabPage"
        Me.Step6TabPage.Size = New System.Drawing.Size(339, 269)
        Me.Step6TabPage.TabIndex = 5
        Me.Step6TabPage.Text = "Step 6"
        '
        'Step6Label
        '
        Me.Step6Label.AutoEllipsis = True
        Me.Step6Label.BackColor = System.Drawing.Color.Transparent
        Me.Step6Label.Dock = System.Windows.Forms.DockStyle.Top
        Me.Step6Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Step6Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Step6Label.ForeColor = System.Drawing.Color.Black
        Me.Step6Label.Location = New System.Drawing.Point(0, 38)
        Me.Step6Label.Name = "Step6Label"
        Me.Step6Label.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Step6Label.Size = New System.Drawing.Size(339, 145)
        Me.Step6Label.TabIndex = 34
        Me.Step6Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Step6HeaderLabel
        '
        Me.Step6HeaderLabel.BackColor = System.Drawing.Color.Transparent
        Me.Step6HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Step6HeaderLabel.Font = New System.Drawing.Font("Gill Sans MT", 18.0!, System.Drawing.FontStyle.Italic)
        Me.Step6HeaderLabel.ForeColor = System.Drawing.Color.Navy
        Me.Step6HeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.Step6HeaderLabel.Name = "Step6HeaderLabel"
        Me.Step6HeaderLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Step6HeaderLabel.Size = New System.Drawing.Size(339, 38)
        Me.Step6HeaderLabel.TabIndex = 33
        Me.Step6HeaderLabel.Text = "Registration Complete"
        Me.Step6HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StepPanel
        '
        Me.StepPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.StepPanel.Controls.Add(Me.PictureBox1)
        Me.StepPanel.Controls.Add(Me.WelcomeStepLabel)
        Me.StepPanel.Controls.Add(Me.RegisterLabel)
        Me.StepPanel.Controls.Add(Me.VerifyEmailLabel)
        Me.StepPanel.Controls.Add(Me.FinishLabel)
        Me.StepPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.StepPanel.Location = New System.Drawing.Point(2, 2)
        Me.StepPanel.Name = "StepPanel"
        Me.StepPanel.Padding = New System.Windows.Forms.Padding(1, 1, 2, 10)
        Me.StepPanel.Size = New System.Drawing.Size(135, 291)
        Me.StepPanel.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(28, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'WelcomeStepLabel
        '
        Me.WelcomeStepLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.WelcomeStepLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WelcomeStepLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WelcomeStepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.WelcomeStepLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WelcomeStepLabel.ImageIndex = 0
        Me.WelcomeStepLabel.ImageList = Me.StepImageList
        Me.WelcomeStepLabel.Location = New System.Drawing.Point(1, 213)
        Me.WelcomeStepLabel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.WelcomeStepLabel.Name = "WelcomeStepLabel"
        Me.WelcomeStepLabel.Size = New System.Drawing.Size(132, 17)
        Me.WelcomeStepLabel.TabIndex = 5
        Me.WelcomeStepLabel.Text = "Welcome"
        Me.WelcomeStepLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RegisterLabel
        '
        Me.RegisterLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RegisterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RegisterLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.RegisterLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RegisterLabel.ImageList = Me.StepImageList
        Me.RegisterLabel.Location = New System.Drawing.Point(1, 230)
        Me.RegisterLabel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.RegisterLabel.Name = "RegisterLabel"
        Me.RegisterLabel.Size = New System.Drawing.Size(132, 17)
        Me.RegisterLabel.TabIndex = 6
        Me.RegisterLabel.Text = "Registration"
        Me.RegisterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VerifyEmailLabel
        '
        Me.VerifyEmailLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VerifyEmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.VerifyEmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.VerifyEmailLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VerifyEmailLabel.ImageList = Me.StepImageList
        Me.VerifyEmailLabel.Location = New System.Drawing.Point(1, 247)
        Me.VerifyEmailLabel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.VerifyEmailLabel.Name = "VerifyEmailLabel"
        Me.VerifyEmailLabel.Size = New System.Drawing.Size(132, 17)
        Me.VerifyEmailLabel.TabIndex = 7
        Me.VerifyEmailLabel.Text = "Activation"
        Me.VerifyEmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FinishLabel
        '
        Me.FinishLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FinishLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FinishLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FinishLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.FinishLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FinishLabel.ImageList = Me.StepImageList
        Me.FinishLabel.Location = New System.Drawing.Point(1, 264)
        Me.FinishLabel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.FinishLabel.Name = "FinishLabel"
        Me.FinishLabel.Size = New System.Drawing.Size(132, 17)
        Me.FinishLabel.TabIndex = 8
        Me.FinishLabel.Text = "Finish"
        Me.FinishLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.HelpLinkLabel)
        Me.ButtonPanel.Controls.Add(Me.NextButton)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Controls.Add(Me.BackButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(18, 315)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(593, 29)
        Me.ButtonPanel.TabIndex = 14
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HelpLinkLabel.AutoSize = True
        Me.HelpLinkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HelpLinkLabel.LinkColor = System.Drawing.SystemColors.HighlightText
        Me.HelpLinkLabel.Location = New System.Drawing.Point(3, 8)
        Me.HelpLinkLabel.Name = "HelpLinkLabel"
        Me.HelpLinkLabel.Size = New System.Drawing.Size(69, 13)
        Me.HelpLinkLabel.TabIndex = 3
        Me.HelpLinkLabel.TabStop = True
        Me.HelpLinkLabel.Text = "Read More..."
        Me.HelpLinkLabel.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'NextButton
        '
        Me.NextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextButton.Location = New System.Drawing.Point(505, 3)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(75, 23)
        Me.NextButton.TabIndex = 0
        Me.NextButton.Text = Me.BUTTON_TEXT_Next
        Me.NextButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(343, 3)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = "&Exit"
        Me.CancelButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'BackButton
        '
        Me.BackButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackButton.Enabled = False
        Me.BackButton.Location = New System.Drawing.Point(424, 3)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(75, 23)
        Me.BackButton.TabIndex = 1
        Me.BackButton.Text = "< &Back"
        Me.BackButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = Me.MESSAGESUMMARY_CAPTION_NextStep
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(629, 1)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.IconAndText
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("09946356-1179-4f39-b217-69129908c4f8")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.ShowToolTipOnMenus = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 353)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(629, 0)
        Me.BottomRebar1.TabIndex = 8
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.ShowTextInContainers = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandSave.Text = "O&K"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 353)
        Me.LeftRebar1.TabIndex = 6
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(629, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 353)
        Me.RightRebar1.TabIndex = 7
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(629, 0)
        Me.TopRebar1.TabIndex = 0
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
        'RegistrationPane
        '
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.NextButton
        Me.Name = "RegistrationPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(629, 353)
        Me.Title = "WMSmart Registration"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.WizardPanel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.MainUiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainUiTab.ResumeLayout(False)
        Me.Step1TabPage.ResumeLayout(False)
        Me.Step2TabPage.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Step3TabPage.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Step4TabPage.ResumeLayout(False)
        Me.Step4TabPage.PerformLayout()
        CType(Me.WaitingPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Step5TabPage.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Step6TabPage.ResumeLayout(False)
        Me.StepPanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
