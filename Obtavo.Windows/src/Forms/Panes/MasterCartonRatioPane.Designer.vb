Namespace Forms.Panes
Partial Public Class MasterCartonRatioPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MasterCartonRatioPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelPackageType = New System.Windows.Forms.Label
        Me.RatioLabel = New System.Windows.Forms.Label
        Me.DefaultCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.GenericPricesGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.GenericCurrencyComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.GenericSellPriceNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.GenericBuyPriceNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.RatioDefinitionGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.MessageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelMeasurmentUnits = New System.Windows.Forms.Label
        Me.WeightNumericEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.CUFTLabel = New System.Windows.Forms.Label
        Me.RatioNumericBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.TotalSizeLabel = New System.Windows.Forms.Label
        Me.TotalCartonSizeNumEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.DescriptionEditBox = New Obtavo.Windows.Forms.EditBoxControl
        Me.PackageTypeCombo = New Obtavo.Windows.Forms.ComboBox
        Me.LabelSizeH = New System.Windows.Forms.Label
        Me.CUINLabel = New System.Windows.Forms.Label
        Me.WidthNumericEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.Label3 = New System.Windows.Forms.Label
        Me.DepthNumericEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.UiComboBoxMeasurmentUnits = New Obtavo.Windows.Forms.ComboBox
        Me.WeightLable = New System.Windows.Forms.Label
        Me.TotalCartonSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.WeightUnitsComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.SizeLable = New System.Windows.Forms.Label
        Me.HeightNumericEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.LabelWeightUnits = New System.Windows.Forms.Label
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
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
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar10.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.GenericPricesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GenericPricesGroupBox.SuspendLayout()
        CType(Me.RatioDefinitionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RatioDefinitionGroupBox.SuspendLayout()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(316, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Ratio Desc.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPackageType
        '
        Me.LabelPackageType.BackColor = System.Drawing.Color.Transparent
        Me.LabelPackageType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelPackageType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPackageType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPackageType.Location = New System.Drawing.Point(4, 46)
        Me.LabelPackageType.Name = "LabelPackageType"
        Me.LabelPackageType.Size = New System.Drawing.Size(80, 20)
        Me.LabelPackageType.TabIndex = 3
        Me.LabelPackageType.Text = "Package Type:"
        Me.LabelPackageType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RatioLabel
        '
        Me.RatioLabel.BackColor = System.Drawing.Color.Transparent
        Me.RatioLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RatioLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RatioLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RatioLabel.Location = New System.Drawing.Point(4, 18)
        Me.RatioLabel.Name = "RatioLabel"
        Me.RatioLabel.Size = New System.Drawing.Size(80, 20)
        Me.RatioLabel.TabIndex = 2
        Me.RatioLabel.Text = "Ratio:"
        Me.RatioLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefaultCheckBox
        '
        Me.DefaultCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DefaultCheckBox.Location = New System.Drawing.Point(4, 158)
        Me.DefaultCheckBox.Name = "DefaultCheckBox"
        Me.DefaultCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DefaultCheckBox.Size = New System.Drawing.Size(70, 20)
        Me.DefaultCheckBox.TabIndex = 12
        Me.DefaultCheckBox.Text = "  Default"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("9110b83c-cc34-4a13-87e9-8d7c01456835")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar10
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 386)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(618, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Me.MainCommandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandClose1})
        Me.UiCommandBar1.FloatingSize = New System.Drawing.Size(109, 32)
        Me.UiCommandBar1.Key = ""
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBar1.TabIndex = 0
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = Me.COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'CommandSave
        '
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 386)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(618, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 386)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar10
        '
        Me.TopRebar10.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar10.CommandManager = Me.MainCommandManager
        Me.TopRebar10.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar10.Name = "TopRebar10"
        Me.TopRebar10.Size = New System.Drawing.Size(618, 26)
        Me.TopRebar10.TabIndex = 92
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(618, 360)
        Me.MainPanel.TabIndex = 89
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.GenericPricesGroupBox)
        Me.ContentPanel.Controls.Add(Me.RatioDefinitionGroupBox)
        Me.ContentPanel.Controls.Add(Me.MainErrorSplitter)
        Me.ContentPanel.Controls.Add(Me.MainErrorBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(618, 360)
        Me.ContentPanel.TabIndex = 91
        '
        'GenericPricesGroupBox
        '
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericCurrencyComboBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericSellPriceNumericEditBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericBuyPriceNumericEditBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label16)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label5)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label13)
        Me.GenericPricesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GenericPricesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericPricesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.GenericPricesGroupBox.Location = New System.Drawing.Point(5, 247)
        Me.GenericPricesGroupBox.Name = "GenericPricesGroupBox"
        Me.GenericPricesGroupBox.Size = New System.Drawing.Size(608, 104)
        Me.GenericPricesGroupBox.TabIndex = 167
        Me.GenericPricesGroupBox.Text = "Ratio Generic Prices"
        Me.GenericPricesGroupBox.Visible = False
        '
        'GenericCurrencyComboBox
        '
        Me.GenericCurrencyComboBox.AllowDelete = False
        Me.GenericCurrencyComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericCurrencyComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericCurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericCurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericCurrencyComboBox, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.GenericCurrencyComboBox.DesignTimeLayout = GridEXLayout1
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericCurrencyComboBox, "Currency")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericCurrencyComboBox, "")
        Me.GenericCurrencyComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericCurrencyComboBox.Location = New System.Drawing.Point(90, 25)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericCurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericCurrencyComboBox, "")
        Me.GenericCurrencyComboBox.Name = "GenericCurrencyComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericCurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericCurrencyComboBox, False)
        Me.GenericCurrencyComboBox.SelectedItem = Nothing
        Me.GenericCurrencyComboBox.SelectedObject = Nothing
        Me.GenericCurrencyComboBox.Size = New System.Drawing.Size(180, 20)
        Me.GenericCurrencyComboBox.SortName = Nothing
        Me.GenericCurrencyComboBox.TabIndex = 20
        Me.GenericCurrencyComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.GenericCurrencyComboBox.Value = Nothing
        Me.GenericCurrencyComboBox.WasSelected = False
        '
        'GenericSellPriceNumericEditBox
        '
        Me.GenericSellPriceNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericSellPriceNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericSellPriceNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericSellPriceNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericSellPriceNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericSellPriceNumericEditBox, "Dimensions==>Item Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericSellPriceNumericEditBox, "")
        Me.GenericSellPriceNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericSellPriceNumericEditBox.Location = New System.Drawing.Point(167, 71)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericSellPriceNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericSellPriceNumericEditBox, "0")
        Me.GenericSellPriceNumericEditBox.Name = "GenericSellPriceNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericSellPriceNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericSellPriceNumericEditBox, False)
        Me.GenericSellPriceNumericEditBox.Size = New System.Drawing.Size(123, 20)
        Me.GenericSellPriceNumericEditBox.TabIndex = 22
        Me.GenericSellPriceNumericEditBox.Text = "0.00"
        Me.GenericSellPriceNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.GenericSellPriceNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'GenericBuyPriceNumericEditBox
        '
        Me.GenericBuyPriceNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericBuyPriceNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericBuyPriceNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericBuyPriceNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericBuyPriceNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericBuyPriceNumericEditBox, "Dimensions==>Item Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericBuyPriceNumericEditBox, "")
        Me.GenericBuyPriceNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericBuyPriceNumericEditBox.Location = New System.Drawing.Point(17, 71)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericBuyPriceNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericBuyPriceNumericEditBox, "0")
        Me.GenericBuyPriceNumericEditBox.Name = "GenericBuyPriceNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericBuyPriceNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericBuyPriceNumericEditBox, False)
        Me.GenericBuyPriceNumericEditBox.Size = New System.Drawing.Size(123, 20)
        Me.GenericBuyPriceNumericEditBox.TabIndex = 21
        Me.GenericBuyPriceNumericEditBox.Text = "0.00"
        Me.GenericBuyPriceNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.GenericBuyPriceNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(14, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Currency:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(164, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Generic Sell Price:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(14, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 20)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Generic Buy Price:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RatioDefinitionGroupBox
        '
        Me.RatioDefinitionGroupBox.Controls.Add(Me.Label1)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.MessageEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.LabelMeasurmentUnits)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.WeightNumericEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.CUFTLabel)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.RatioNumericBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.TotalSizeLabel)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.TotalCartonSizeNumEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.Label2)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.DescriptionEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.PackageTypeCombo)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.LabelSizeH)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.CUINLabel)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.WidthNumericEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.Label3)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.DepthNumericEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.LabelPackageType)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.UiComboBoxMeasurmentUnits)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.WeightLable)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.DefaultCheckBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.TotalCartonSizeCFEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.WeightUnitsComboBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.SizeLable)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.HeightNumericEditBox)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.RatioLabel)
        Me.RatioDefinitionGroupBox.Controls.Add(Me.LabelWeightUnits)
        Me.RatioDefinitionGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.RatioDefinitionGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RatioDefinitionGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.RatioDefinitionGroupBox.Location = New System.Drawing.Point(5, 28)
        Me.RatioDefinitionGroupBox.Name = "RatioDefinitionGroupBox"
        Me.RatioDefinitionGroupBox.Size = New System.Drawing.Size(608, 219)
        Me.RatioDefinitionGroupBox.TabIndex = 166
        Me.RatioDefinitionGroupBox.Text = "Ratio Definition "
        '
        'MessageEditBox
        '
        Me.MessageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MessageEditBox, False)
        Me.MessageEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MessageEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MessageEditBox, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MessageEditBox, "")
        Me.MessageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageEditBox.Image = CType(resources.GetObject("MessageEditBox.Image"), System.Drawing.Image)
        Me.MessageEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MessageEditBox.Location = New System.Drawing.Point(27, 182)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MessageEditBox, "")
        Me.MessageEditBox.Multiline = True
        Me.MessageEditBox.Name = "MessageEditBox"
        Me.MessageEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MessageEditBox, False)
        Me.MessageEditBox.Size = New System.Drawing.Size(456, 20)
        Me.MessageEditBox.TabIndex = 165
        Me.MessageEditBox.Text = "Please note:  The default configuration will be pre-selected when creating new or" & _
            "ders."
        Me.MessageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MessageEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'LabelMeasurmentUnits
        '
        Me.LabelMeasurmentUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LabelMeasurmentUnits.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LabelMeasurmentUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelMeasurmentUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMeasurmentUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMeasurmentUnits.Location = New System.Drawing.Point(316, 74)
        Me.LabelMeasurmentUnits.Name = "LabelMeasurmentUnits"
        Me.LabelMeasurmentUnits.Size = New System.Drawing.Size(96, 20)
        Me.LabelMeasurmentUnits.TabIndex = 105
        Me.LabelMeasurmentUnits.Text = "Measurement Unit:"
        Me.LabelMeasurmentUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WeightNumericEditBox
        '
        Me.WeightNumericEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WeightNumericEditBox, False)
        Me.WeightNumericEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WeightNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WeightNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WeightNumericEditBox, "Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WeightNumericEditBox, "")
        Me.WeightNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WeightNumericEditBox.Location = New System.Drawing.Point(90, 130)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WeightNumericEditBox, "999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WeightNumericEditBox, "")
        Me.WeightNumericEditBox.Name = "WeightNumericEditBox"
        Me.WeightNumericEditBox.ReadOnly = False
        Me.WeightNumericEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WeightNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WeightNumericEditBox, False)
        Me.WeightNumericEditBox.Size = New System.Drawing.Size(180, 20)
        Me.WeightNumericEditBox.TabIndex = 8
        Me.WeightNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.WeightNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'CUFTLabel
        '
        Me.CUFTLabel.BackColor = System.Drawing.Color.Transparent
        Me.CUFTLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CUFTLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CUFTLabel.Location = New System.Drawing.Point(198, 102)
        Me.CUFTLabel.Name = "CUFTLabel"
        Me.CUFTLabel.Size = New System.Drawing.Size(38, 20)
        Me.CUFTLabel.TabIndex = 11
        Me.CUFTLabel.Text = "CU FT"
        Me.CUFTLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RatioNumericBox
        '
        Me.RatioNumericBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RatioNumericBox, False)
        Me.RatioNumericBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RatioNumericBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RatioNumericBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RatioNumericBox, "Ratio ")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RatioNumericBox, "")
        Me.MainErrorProvider.SetError(Me.RatioNumericBox, "Ratio value is wrong.")
        Me.RatioNumericBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RatioNumericBox.Location = New System.Drawing.Point(90, 18)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RatioNumericBox, "999999999")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RatioNumericBox, "1")
        Me.RatioNumericBox.Name = "RatioNumericBox"
        Me.RatioNumericBox.ReadOnly = False
        Me.RatioNumericBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RatioNumericBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RatioNumericBox, True)
        Me.RatioNumericBox.Size = New System.Drawing.Size(180, 20)
        Me.RatioNumericBox.TabIndex = 1
        Me.RatioNumericBox.Value = 0
        Me.RatioNumericBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        '
        'TotalSizeLabel
        '
        Me.TotalSizeLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalSizeLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TotalSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalSizeLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TotalSizeLabel.Location = New System.Drawing.Point(4, 102)
        Me.TotalSizeLabel.Name = "TotalSizeLabel"
        Me.TotalSizeLabel.Size = New System.Drawing.Size(60, 20)
        Me.TotalSizeLabel.TabIndex = 5
        Me.TotalSizeLabel.Text = "Total Size:"
        Me.TotalSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalCartonSizeNumEditBox
        '
        Me.TotalCartonSizeNumEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalCartonSizeNumEditBox, False)
        Me.TotalCartonSizeNumEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalCartonSizeNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalCartonSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalCartonSizeNumEditBox, "Total Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalCartonSizeNumEditBox, "")
        Me.TotalCartonSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalCartonSizeNumEditBox.Location = New System.Drawing.Point(128, 102)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalCartonSizeNumEditBox, "999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalCartonSizeNumEditBox, "")
        Me.TotalCartonSizeNumEditBox.Name = "TotalCartonSizeNumEditBox"
        Me.TotalCartonSizeNumEditBox.ReadOnly = False
        Me.TotalCartonSizeNumEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalCartonSizeNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalCartonSizeNumEditBox, False)
        Me.TotalCartonSizeNumEditBox.Size = New System.Drawing.Size(70, 20)
        Me.TotalCartonSizeNumEditBox.TabIndex = 6
        Me.TotalCartonSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalCartonSizeNumEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(162, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "W"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "Ratio Desc.")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionEditBox.Location = New System.Drawing.Point(412, 18)
        Me.DescriptionEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Multiline = True
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.DescriptionEditBox.ReadOnly = True
        Me.DescriptionEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, True)
        Me.DescriptionEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 9
        '
        'PackageTypeCombo
        '
        Me.PackageTypeCombo.AllowDelete = False
        Me.PackageTypeCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PackageTypeCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PackageTypeCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PackageTypeCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PackageTypeCombo, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.PackageTypeCombo.DesignTimeLayout = GridEXLayout2
        Me.PackageTypeCombo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PackageTypeCombo, "Package Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PackageTypeCombo, Me.EMPTYCOMBO_TEXT)
        Me.MainErrorProvider.SetError(Me.PackageTypeCombo, "Package Type is required.")
        Me.PackageTypeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PackageTypeCombo.Image = CType(resources.GetObject("PackageTypeCombo.Image"), System.Drawing.Image)
        Me.PackageTypeCombo.Location = New System.Drawing.Point(90, 46)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PackageTypeCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PackageTypeCombo, "")
        Me.PackageTypeCombo.Name = "PackageTypeCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PackageTypeCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PackageTypeCombo, True)
        Me.PackageTypeCombo.SelectedItem = Nothing
        Me.PackageTypeCombo.SelectedObject = Nothing
        Me.PackageTypeCombo.Size = New System.Drawing.Size(180, 22)
        Me.PackageTypeCombo.SortName = Nothing
        Me.PackageTypeCombo.TabIndex = 2
        Me.PackageTypeCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PackageTypeCombo.Value = Nothing
        Me.PackageTypeCombo.ValueMember = "Id"
        Me.PackageTypeCombo.WasSelected = False
        '
        'LabelSizeH
        '
        Me.LabelSizeH.BackColor = System.Drawing.Color.Transparent
        Me.LabelSizeH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LabelSizeH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelSizeH.Location = New System.Drawing.Point(90, 74)
        Me.LabelSizeH.Name = "LabelSizeH"
        Me.LabelSizeH.Size = New System.Drawing.Size(16, 20)
        Me.LabelSizeH.TabIndex = 7
        Me.LabelSizeH.Text = "H"
        Me.LabelSizeH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CUINLabel
        '
        Me.CUINLabel.BackColor = System.Drawing.Color.Transparent
        Me.CUINLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CUINLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CUINLabel.Location = New System.Drawing.Point(90, 102)
        Me.CUINLabel.Name = "CUINLabel"
        Me.CUINLabel.Size = New System.Drawing.Size(38, 20)
        Me.CUINLabel.TabIndex = 10
        Me.CUINLabel.Text = "CU IN"
        Me.CUINLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WidthNumericEditBox
        '
        Me.WidthNumericEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WidthNumericEditBox, False)
        Me.WidthNumericEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WidthNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WidthNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WidthNumericEditBox, "Width")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WidthNumericEditBox, "")
        Me.WidthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WidthNumericEditBox.Location = New System.Drawing.Point(178, 74)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WidthNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WidthNumericEditBox, "")
        Me.WidthNumericEditBox.Name = "WidthNumericEditBox"
        Me.WidthNumericEditBox.ReadOnly = False
        Me.WidthNumericEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WidthNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WidthNumericEditBox, False)
        Me.WidthNumericEditBox.Size = New System.Drawing.Size(56, 20)
        Me.WidthNumericEditBox.TabIndex = 4
        Me.WidthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.WidthNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(234, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "D"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepthNumericEditBox
        '
        Me.DepthNumericEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DepthNumericEditBox, False)
        Me.DepthNumericEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DepthNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DepthNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DepthNumericEditBox, "Depth")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DepthNumericEditBox, "")
        Me.DepthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DepthNumericEditBox.Location = New System.Drawing.Point(250, 74)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DepthNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DepthNumericEditBox, "")
        Me.DepthNumericEditBox.Name = "DepthNumericEditBox"
        Me.DepthNumericEditBox.ReadOnly = False
        Me.DepthNumericEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DepthNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DepthNumericEditBox, False)
        Me.DepthNumericEditBox.Size = New System.Drawing.Size(56, 20)
        Me.DepthNumericEditBox.TabIndex = 5
        Me.DepthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.DepthNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'UiComboBoxMeasurmentUnits
        '
        Me.UiComboBoxMeasurmentUnits.AllowDelete = False
        Me.UiComboBoxMeasurmentUnits.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxMeasurmentUnits.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.UiComboBoxMeasurmentUnits.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxMeasurmentUnits, True)
        Me.UiComboBoxMeasurmentUnits.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxMeasurmentUnits, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxMeasurmentUnits, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.UiComboBoxMeasurmentUnits.DesignTimeLayout = GridEXLayout3
        Me.UiComboBoxMeasurmentUnits.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxMeasurmentUnits, "Measurement Unit")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxMeasurmentUnits, "")
        Me.UiComboBoxMeasurmentUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiComboBoxMeasurmentUnits.Location = New System.Drawing.Point(412, 74)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxMeasurmentUnits, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxMeasurmentUnits, "")
        Me.UiComboBoxMeasurmentUnits.Name = "UiComboBoxMeasurmentUnits"
        Me.UiComboBoxMeasurmentUnits.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxMeasurmentUnits, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxMeasurmentUnits, False)
        Me.UiComboBoxMeasurmentUnits.SelectedItem = Nothing
        Me.UiComboBoxMeasurmentUnits.SelectedObject = Nothing
        Me.UiComboBoxMeasurmentUnits.Size = New System.Drawing.Size(180, 20)
        Me.UiComboBoxMeasurmentUnits.SortName = Nothing
        Me.UiComboBoxMeasurmentUnits.TabIndex = 10
        Me.UiComboBoxMeasurmentUnits.TabStop = False
        Me.UiComboBoxMeasurmentUnits.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxMeasurmentUnits.Value = Nothing
        Me.UiComboBoxMeasurmentUnits.ValueMember = "Id"
        Me.UiComboBoxMeasurmentUnits.WasSelected = False
        '
        'WeightLable
        '
        Me.WeightLable.BackColor = System.Drawing.Color.Transparent
        Me.WeightLable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WeightLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WeightLable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.WeightLable.Location = New System.Drawing.Point(4, 130)
        Me.WeightLable.Name = "WeightLable"
        Me.WeightLable.Size = New System.Drawing.Size(48, 20)
        Me.WeightLable.TabIndex = 6
        Me.WeightLable.Text = "Weight:"
        Me.WeightLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalCartonSizeCFEditBox
        '
        Me.TotalCartonSizeCFEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalCartonSizeCFEditBox, False)
        Me.TotalCartonSizeCFEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalCartonSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalCartonSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalCartonSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalCartonSizeCFEditBox, "")
        Me.TotalCartonSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalCartonSizeCFEditBox.Location = New System.Drawing.Point(236, 102)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalCartonSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalCartonSizeCFEditBox, "")
        Me.TotalCartonSizeCFEditBox.Name = "TotalCartonSizeCFEditBox"
        Me.TotalCartonSizeCFEditBox.ReadOnly = True
        Me.TotalCartonSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalCartonSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalCartonSizeCFEditBox, False)
        Me.TotalCartonSizeCFEditBox.Size = New System.Drawing.Size(70, 20)
        Me.TotalCartonSizeCFEditBox.TabIndex = 7
        Me.TotalCartonSizeCFEditBox.TabStop = False
        Me.TotalCartonSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalCartonSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'WeightUnitsComboBox
        '
        Me.WeightUnitsComboBox.AllowDelete = False
        Me.WeightUnitsComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WeightUnitsComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.WeightUnitsComboBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WeightUnitsComboBox, True)
        Me.WeightUnitsComboBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WeightUnitsComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WeightUnitsComboBox, Obtavo.Windows.Forms.DataTypeConstants.NotValidated)
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.WeightUnitsComboBox.DesignTimeLayout = GridEXLayout4
        Me.WeightUnitsComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WeightUnitsComboBox, "Weight Unit")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WeightUnitsComboBox, "")
        Me.WeightUnitsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WeightUnitsComboBox.Location = New System.Drawing.Point(412, 102)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WeightUnitsComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WeightUnitsComboBox, "")
        Me.WeightUnitsComboBox.Name = "WeightUnitsComboBox"
        Me.WeightUnitsComboBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WeightUnitsComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WeightUnitsComboBox, False)
        Me.WeightUnitsComboBox.SelectedItem = Nothing
        Me.WeightUnitsComboBox.SelectedObject = Nothing
        Me.WeightUnitsComboBox.Size = New System.Drawing.Size(180, 20)
        Me.WeightUnitsComboBox.SortName = Nothing
        Me.WeightUnitsComboBox.TabIndex = 11
        Me.WeightUnitsComboBox.TabStop = False
        Me.WeightUnitsComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.WeightUnitsComboBox.Value = Nothing
        Me.WeightUnitsComboBox.ValueMember = "Id"
        Me.WeightUnitsComboBox.WasSelected = False
        '
        'SizeLable
        '
        Me.SizeLable.BackColor = System.Drawing.Color.Transparent
        Me.SizeLable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SizeLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SizeLable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SizeLable.Location = New System.Drawing.Point(4, 74)
        Me.SizeLable.Name = "SizeLable"
        Me.SizeLable.Size = New System.Drawing.Size(44, 20)
        Me.SizeLable.TabIndex = 4
        Me.SizeLable.Text = "Size:"
        Me.SizeLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HeightNumericEditBox
        '
        Me.HeightNumericEditBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.HeightNumericEditBox, False)
        Me.HeightNumericEditBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.HeightNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.HeightNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.SignedDecimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.HeightNumericEditBox, "Height")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.HeightNumericEditBox, "")
        Me.HeightNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HeightNumericEditBox.Location = New System.Drawing.Point(106, 74)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.HeightNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.HeightNumericEditBox, "")
        Me.HeightNumericEditBox.Name = "HeightNumericEditBox"
        Me.HeightNumericEditBox.ReadOnly = False
        Me.HeightNumericEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.HeightNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.HeightNumericEditBox, False)
        Me.HeightNumericEditBox.Size = New System.Drawing.Size(56, 20)
        Me.HeightNumericEditBox.TabIndex = 3
        Me.HeightNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.HeightNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.[Decimal]
        '
        'LabelWeightUnits
        '
        Me.LabelWeightUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.LabelWeightUnits.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LabelWeightUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelWeightUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWeightUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWeightUnits.Location = New System.Drawing.Point(316, 102)
        Me.LabelWeightUnits.Name = "LabelWeightUnits"
        Me.LabelWeightUnits.Size = New System.Drawing.Size(72, 20)
        Me.LabelWeightUnits.TabIndex = 104
        Me.LabelWeightUnits.Text = "Weight Unit:"
        Me.LabelWeightUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(5, 27)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(608, 1)
        Me.MainErrorSplitter.TabIndex = 1
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(5, 5)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(608, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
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
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(336, 0)
        Me.TopRebar1.TabIndex = 0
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
        'CommandExit1
        '
        Me.CommandExit1.Key = Me.COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'MasterCartonRatioPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar10)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.RatioNumericBox
        Me.Name = "MasterCartonRatioPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(618, 386)
        Me.Tag = "+"
        Me.Title = " Add/Edit Master Package Configuration"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar10.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.GenericPricesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GenericPricesGroupBox.ResumeLayout(False)
        CType(Me.RatioDefinitionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RatioDefinitionGroupBox.ResumeLayout(False)
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
