Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurrencyPane
    Inherits GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurrencyPane))
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.IsDefaultCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.IsBaseCheckBox = New Janus.Windows.EditControls.UICheckBox
        Me.AbbreviationEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.RateEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SymbolEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MessageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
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
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.AllowMerge = False
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar1
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.Id = New System.Guid("f9cfa606-2743-4224-a7e2-d42f45553a41")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar1
        Me.UiCommandManager1.LockCommandBars = True
        Me.UiCommandManager1.RightRebar = Me.RightRebar1
        Me.UiCommandManager1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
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
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm [Ctrl+K]"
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
        Me.TopRebar1.Size = New System.Drawing.Size(300, 26)
        Me.TopRebar1.TabIndex = 0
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
        Me.MainErrorBox.Size = New System.Drawing.Size(300, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 106
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.NameEditBox)
        Me.ContentPanel.Controls.Add(Me.Label4)
        Me.ContentPanel.Controls.Add(Me.IsDefaultCheckBox)
        Me.ContentPanel.Controls.Add(Me.IsBaseCheckBox)
        Me.ContentPanel.Controls.Add(Me.AbbreviationEditBox)
        Me.ContentPanel.Controls.Add(Me.RateEditBox)
        Me.ContentPanel.Controls.Add(Me.SymbolEditBox)
        Me.ContentPanel.Controls.Add(Me.Label3)
        Me.ContentPanel.Controls.Add(Me.Label2)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.MessageEditBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 48)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(300, 168)
        Me.ContentPanel.TabIndex = 0
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.AlphaNumeric)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.NameEditBox.Location = New System.Drawing.Point(93, 14)
        Me.NameEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        Me.NameEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, False)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 0
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(22, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IsDefaultCheckBox
        '
        Me.IsDefaultCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IsDefaultCheckBox.Location = New System.Drawing.Point(123, 96)
        Me.IsDefaultCheckBox.Name = "IsDefaultCheckBox"
        Me.IsDefaultCheckBox.Size = New System.Drawing.Size(109, 23)
        Me.IsDefaultCheckBox.TabIndex = 4
        Me.IsDefaultCheckBox.Text = "Default Currency"
        '
        'IsBaseCheckBox
        '
        Me.IsBaseCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IsBaseCheckBox.Location = New System.Drawing.Point(25, 96)
        Me.IsBaseCheckBox.Name = "IsBaseCheckBox"
        Me.IsBaseCheckBox.Size = New System.Drawing.Size(116, 23)
        Me.IsBaseCheckBox.TabIndex = 3
        Me.IsBaseCheckBox.Text = "Base Currency"
        '
        'AbbreviationEditBox
        '
        Me.AbbreviationEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AbbreviationEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AbbreviationEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AbbreviationEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AbbreviationEditBox, Obtavo.Windows.Forms.DataTypeConstants.AlphaNumeric)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AbbreviationEditBox, "Abbreviation")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AbbreviationEditBox, "")
        Me.AbbreviationEditBox.Location = New System.Drawing.Point(93, 42)
        Me.AbbreviationEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AbbreviationEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AbbreviationEditBox, "")
        Me.AbbreviationEditBox.Name = "AbbreviationEditBox"
        Me.AbbreviationEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AbbreviationEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AbbreviationEditBox, False)
        Me.AbbreviationEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AbbreviationEditBox.TabIndex = 1
        Me.AbbreviationEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'RateEditBox
        '
        Me.RateEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RateEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RateEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RateEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RateEditBox, Obtavo.Windows.Forms.DataTypeConstants.AlphaNumeric)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RateEditBox, "Rate")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RateEditBox, "")
        Me.RateEditBox.Location = New System.Drawing.Point(93, 70)
        Me.RateEditBox.MaxLength = 10
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RateEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RateEditBox, "")
        Me.RateEditBox.Name = "RateEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RateEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RateEditBox, False)
        Me.RateEditBox.Size = New System.Drawing.Size(180, 20)
        Me.RateEditBox.TabIndex = 2
        Me.RateEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'SymbolEditBox
        '
        Me.SymbolEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SymbolEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SymbolEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SymbolEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SymbolEditBox, Obtavo.Windows.Forms.DataTypeConstants.AlphaNumeric)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SymbolEditBox, "Symbol")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SymbolEditBox, "")
        Me.SymbolEditBox.Location = New System.Drawing.Point(185, 185)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SymbolEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SymbolEditBox, "")
        Me.SymbolEditBox.Name = "SymbolEditBox"
        Me.SymbolEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SymbolEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SymbolEditBox, False)
        Me.SymbolEditBox.Size = New System.Drawing.Size(88, 20)
        Me.SymbolEditBox.TabIndex = 124
        Me.SymbolEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.SymbolEditBox.Visible = False
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(22, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Abbreviation:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(120, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Symbol:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(22, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 20)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Rate:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MessageEditBox
        '
        Me.MessageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MessageEditBox, False)
        Me.MessageEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MessageEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MessageEditBox, Obtavo.Windows.Forms.DataTypeConstants.AlphaNumeric)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MessageEditBox, "")
        Me.MessageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageEditBox.Image = CType(resources.GetObject("MessageEditBox.Image"), System.Drawing.Image)
        Me.MessageEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Top
        Me.MessageEditBox.Location = New System.Drawing.Point(25, 125)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MessageEditBox, "")
        Me.MessageEditBox.Multiline = True
        Me.MessageEditBox.Name = "MessageEditBox"
        Me.MessageEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MessageEditBox, False)
        Me.MessageEditBox.Size = New System.Drawing.Size(265, 36)
        Me.MessageEditBox.TabIndex = 109
        Me.MessageEditBox.Text = "Please note: Any changes made on this form may only take effect after the next lo" & _
            "gin."
        Me.MessageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MessageEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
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
        'CurrencyPane
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "CurrencyPane"
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(300, 216)
        Me.Title = "Edit Currency - "
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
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
    Friend WithEvents IsDefaultCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents IsBaseCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents AbbreviationEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents RateEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents SymbolEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MessageEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
End Namespace
