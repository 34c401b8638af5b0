Namespace Forms.Panes
Partial Class CounterSuffixPrefixEditPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CounterSuffixPrefixEditPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.PrefixEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelCounterPrefix = New System.Windows.Forms.Label
        Me.LabelCounterSuffix = New System.Windows.Forms.Label
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.InitialNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SuffixSeparatorComboBox = New ComboBox
        Me.PrefixSeparatorComboBox = New ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.YesRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.NoRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.MessageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NextNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuffixEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.AllowMerge = False
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar1
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.Id = New System.Guid("f9cfa606-2743-4224-a7e2-d42f45553a41")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar1
        Me.UiCommandManager1.LockCommandBars = True
        Me.UiCommandManager1.RightRebar = Me.RightRebar1
        Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandManager1.ShowQuickCustomizeMenu = False
        Me.UiCommandManager1.ShowShortcutInToolTips = True
        Me.UiCommandManager1.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.UiCommandManager1
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar1.TabIndex = 0
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Me.UiCommandManager1
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandClose1})
        Me.UiCommandBar1.Key = "CommandBar1"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBar1.TabIndex = 0
        Me.UiCommandBar1.Text = "CommandBar1"
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.UiCommandManager1
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar1.TabIndex = 0
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.UiCommandManager1
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar1.TabIndex = 0
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar1.CommandManager = Me.UiCommandManager1
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(339, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'PrefixEditBox
        '
        Me.PrefixEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrefixEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PrefixEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PrefixEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PrefixEditBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PrefixEditBox, "Prefix")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PrefixEditBox, "")
        Me.PrefixEditBox.Location = New System.Drawing.Point(115, 8)
        Me.PrefixEditBox.MaxLength = 10
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PrefixEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PrefixEditBox, "")
        Me.PrefixEditBox.Name = "PrefixEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PrefixEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PrefixEditBox, False)
        Me.PrefixEditBox.Size = New System.Drawing.Size(132, 20)
        Me.PrefixEditBox.TabIndex = 0
        Me.PrefixEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelCounterPrefix
        '
        Me.LabelCounterPrefix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCounterPrefix.Location = New System.Drawing.Point(14, 8)
        Me.LabelCounterPrefix.Name = "LabelCounterPrefix"
        Me.LabelCounterPrefix.Size = New System.Drawing.Size(75, 20)
        Me.LabelCounterPrefix.TabIndex = 0
        Me.LabelCounterPrefix.Text = "Prefix:"
        Me.LabelCounterPrefix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCounterSuffix
        '
        Me.LabelCounterSuffix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCounterSuffix.Location = New System.Drawing.Point(14, 36)
        Me.LabelCounterSuffix.Name = "LabelCounterSuffix"
        Me.LabelCounterSuffix.Size = New System.Drawing.Size(75, 20)
        Me.LabelCounterSuffix.TabIndex = 3
        Me.LabelCounterSuffix.Text = "Suffix:"
        Me.LabelCounterSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 26)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(339, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.InitialNumberEditBox)
        Me.ContentPanel.Controls.Add(Me.SuffixSeparatorComboBox)
        Me.ContentPanel.Controls.Add(Me.PrefixSeparatorComboBox)
        Me.ContentPanel.Controls.Add(Me.Panel1)
        Me.ContentPanel.Controls.Add(Me.Label5)
        Me.ContentPanel.Controls.Add(Me.Label4)
        Me.ContentPanel.Controls.Add(Me.MessageEditBox)
        Me.ContentPanel.Controls.Add(Me.NextNumberEditBox)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.SuffixEditBox)
        Me.ContentPanel.Controls.Add(Me.PrefixEditBox)
        Me.ContentPanel.Controls.Add(Me.LabelCounterPrefix)
        Me.ContentPanel.Controls.Add(Me.LabelCounterSuffix)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 48)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(339, 184)
        Me.ContentPanel.TabIndex = 0
        '
        'InitialNumberEditBox
        '
        Me.InitialNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.InitialNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.InitialNumberEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.InitialNumberEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.InitialNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.InitialNumberEditBox, "Initial Number")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.InitialNumberEditBox, "")
        Me.InitialNumberEditBox.Location = New System.Drawing.Point(115, 92)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.InitialNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.InitialNumberEditBox, "1")
        Me.InitialNumberEditBox.Name = "InitialNumberEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.InitialNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.InitialNumberEditBox, False)
        Me.InitialNumberEditBox.Size = New System.Drawing.Size(198, 20)
        Me.InitialNumberEditBox.TabIndex = 5
        Me.InitialNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'SuffixSeparatorComboBox
        '
        Me.SuffixSeparatorComboBox.AllowDelete = False
        Me.SuffixSeparatorComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SuffixSeparatorComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SuffixSeparatorComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SuffixSeparatorComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SuffixSeparatorComboBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.SuffixSeparatorComboBox.DesignTimeLayout = GridEXLayout1
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SuffixSeparatorComboBox, "Suffix Separator")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SuffixSeparatorComboBox, "")
        Me.SuffixSeparatorComboBox.Location = New System.Drawing.Point(115, 36)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SuffixSeparatorComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SuffixSeparatorComboBox, "")
        Me.SuffixSeparatorComboBox.Name = "SuffixSeparatorComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SuffixSeparatorComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SuffixSeparatorComboBox, False)
        Me.SuffixSeparatorComboBox.SelectedItem = Nothing
        Me.SuffixSeparatorComboBox.SelectedObject = Nothing
        Me.SuffixSeparatorComboBox.Size = New System.Drawing.Size(60, 20)
        Me.SuffixSeparatorComboBox.SortName = Nothing
        Me.SuffixSeparatorComboBox.TabIndex = 2
        Me.SuffixSeparatorComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.SuffixSeparatorComboBox.Value = Nothing
        '
        'PrefixSeparatorComboBox
        '
        Me.PrefixSeparatorComboBox.AllowDelete = False
        Me.PrefixSeparatorComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrefixSeparatorComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PrefixSeparatorComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PrefixSeparatorComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PrefixSeparatorComboBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.PrefixSeparatorComboBox.DesignTimeLayout = GridEXLayout2
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PrefixSeparatorComboBox, "Prefix Separator")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PrefixSeparatorComboBox, "")
        Me.PrefixSeparatorComboBox.Location = New System.Drawing.Point(253, 8)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PrefixSeparatorComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PrefixSeparatorComboBox, "")
        Me.PrefixSeparatorComboBox.Name = "PrefixSeparatorComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PrefixSeparatorComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PrefixSeparatorComboBox, False)
        Me.PrefixSeparatorComboBox.SelectedItem = Nothing
        Me.PrefixSeparatorComboBox.SelectedObject = Nothing
        Me.PrefixSeparatorComboBox.Size = New System.Drawing.Size(60, 20)
        Me.PrefixSeparatorComboBox.SortName = Nothing
        Me.PrefixSeparatorComboBox.TabIndex = 1
        Me.PrefixSeparatorComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PrefixSeparatorComboBox.Value = Nothing
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Panel1.Controls.Add(Me.YesRadioButton)
        Me.Panel1.Controls.Add(Me.NoRadioButton)
        Me.Panel1.Location = New System.Drawing.Point(115, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel1.Size = New System.Drawing.Size(198, 20)
        Me.Panel1.TabIndex = 7
        '
        'YesRadioButton
        '
        Me.YesRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.YesRadioButton.Checked = True
        Me.YesRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.YesRadioButton.Location = New System.Drawing.Point(2, 1)
        Me.YesRadioButton.Name = "YesRadioButton"
        Me.YesRadioButton.Size = New System.Drawing.Size(76, 18)
        Me.YesRadioButton.TabIndex = 6
        Me.YesRadioButton.TabStop = True
        Me.YesRadioButton.Text = "Yes"
        '
        'NoRadioButton
        '
        Me.NoRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.NoRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NoRadioButton.Location = New System.Drawing.Point(78, 1)
        Me.NoRadioButton.Name = "NoRadioButton"
        Me.NoRadioButton.Size = New System.Drawing.Size(72, 18)
        Me.NoRadioButton.TabIndex = 7
        Me.NoRadioButton.Text = "No"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(14, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Show Leading Zero:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Initial Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.MainErrorTextBoxValidator.SetDataType(Me.MessageEditBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MessageEditBox, "")
        Me.MessageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageEditBox.Image = CType(resources.GetObject("MessageEditBox.Image"), System.Drawing.Image)
        Me.MessageEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MessageEditBox.Location = New System.Drawing.Point(8, 148)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MessageEditBox, "")
        Me.MessageEditBox.Multiline = True
        Me.MessageEditBox.Name = "MessageEditBox"
        Me.MessageEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MessageEditBox, False)
        Me.MessageEditBox.Size = New System.Drawing.Size(265, 36)
        Me.MessageEditBox.TabIndex = 0
        Me.MessageEditBox.Text = "Please note: Any changes made on this form may only take effect after the next lo" & _
            "gin."
        Me.MessageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MessageEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'NextNumberEditBox
        '
        Me.NextNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NextNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NextNumberEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NextNumberEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NextNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.DoubleValue)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NextNumberEditBox, "Next Number")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NextNumberEditBox, "")
        Me.NextNumberEditBox.Location = New System.Drawing.Point(115, 64)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NextNumberEditBox, "9999999999")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NextNumberEditBox, "")
        Me.NextNumberEditBox.Name = "NextNumberEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NextNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NextNumberEditBox, False)
        Me.NextNumberEditBox.Size = New System.Drawing.Size(198, 20)
        Me.NextNumberEditBox.TabIndex = 4
        Me.NextNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(14, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Next Number:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SuffixEditBox
        '
        Me.SuffixEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SuffixEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SuffixEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SuffixEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SuffixEditBox, Obtavo.Windows.Forms.DataTypeConstants.StringValue)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SuffixEditBox, "Suffix")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SuffixEditBox, "")
        Me.SuffixEditBox.Location = New System.Drawing.Point(181, 36)
        Me.SuffixEditBox.MaxLength = 10
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SuffixEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SuffixEditBox, "")
        Me.SuffixEditBox.Name = "SuffixEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SuffixEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SuffixEditBox, False)
        Me.SuffixEditBox.Size = New System.Drawing.Size(132, 20)
        Me.SuffixEditBox.TabIndex = 3
        Me.SuffixEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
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
        'CounterSuffixPrefixEditPane
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "CounterSuffixPrefixEditPane"
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(339, 232)
        Me.Title = "Edit Counter - "
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LabelCounterSuffix As System.Windows.Forms.Label
    Friend WithEvents PrefixEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LabelCounterPrefix As System.Windows.Forms.Label
    Private _Counter As Obtavo.BusinessLogic.CounterEntity
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents SuffixEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NextNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MessageEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents InitialNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents YesRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents NoRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents PrefixSeparatorComboBox As ComboBox
    Friend WithEvents SuffixSeparatorComboBox As ComboBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox3 As ComboBox
End Class
End Namespace
