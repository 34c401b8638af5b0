Imports Obtavo.WinControls
Imports Obtavo.WinControls.TextBoxValidator
Imports Obtavo.WinControls.Combos.MultiColumnCombo

Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValuePromptPane
    Inherits GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValuePromptPane))
        GridEXLayout1 = New Janus.Windows.GridEX.GridEXLayout()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.ComboItemCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ValueEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ValuesTypesComboBox = New ComboBox
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.TypeGuiderLabel = New System.Windows.Forms.Label()
        Me.ValueTypeLabel = New System.Windows.Forms.Label()
        Me.ValueLabel = New System.Windows.Forms.Label()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboItemCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboItemCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose, Me.CommandClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("349c6862-3f63-479a-a4c9-91a1a7b80947")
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
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar1.TabIndex = 0
        '
        'ComboItemCommandBar
        '
        Me.ComboItemCommandBar.CommandManager = Me.MainCommandManager
        Me.ComboItemCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1})
        Me.ComboItemCommandBar.Key = "ComboItemCommandBar"
        Me.ComboItemCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.ComboItemCommandBar.Name = "ComboItemCommandBar"
        Me.ComboItemCommandBar.RowIndex = 0
        Me.ComboItemCommandBar.Size = New System.Drawing.Size(106, 26)
        Me.ComboItemCommandBar.TabIndex = 0
        Me.ComboItemCommandBar.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Text = "Cancel"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "O&K"
        Me.CommandSaveAndClose.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel window"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar1.TabIndex = 0
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar1.TabIndex = 0
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboItemCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.ComboItemCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(303, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'ValueEditBox
        '
        Me.ValueEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ValueEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ValueEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ValueEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ValueEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ValueEditBox, Obtavo.Windows.Forms.DataTypeConstants.StringDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ValueEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ValueEditBox, "")
        Me.MainErrorProvider.SetError(Me.ValueEditBox, "Name is required.")
        Me.ValueEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueEditBox.HideSelection = False
        Me.ValueEditBox.Location = New System.Drawing.Point(98, 29)
        Me.ValueEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ValueEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ValueEditBox, "")
        Me.ValueEditBox.Name = "ValueEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ValueEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ValueEditBox, True)
        Me.ValueEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ValueEditBox.TabIndex = 0
        Me.ValueEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ValuesTypesComboBox
        '
        Me.ValuesTypesComboBox.AllowDelete = False
        Me.ValuesTypesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ValuesTypesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ValuesTypesComboBox.BackColor = System.Drawing.Color.White
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ValuesTypesComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ValuesTypesComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ValuesTypesComboBox, Obtavo.Windows.Forms.DataTypeConstants.StringDataType)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ValuesTypesComboBox.DesignTimeLayout = GridEXLayout1
        Me.ValuesTypesComboBox.DisplayMember = "TypeName"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ValuesTypesComboBox, "Value Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ValuesTypesComboBox, "")
        Me.MainErrorProvider.SetError(Me.ValuesTypesComboBox, "Value Type is required.")
        Me.ValuesTypesComboBox.IsMouseWheelEnabled = True
        Me.ValuesTypesComboBox.Location = New System.Drawing.Point(98, 55)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ValuesTypesComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ValuesTypesComboBox, "")
        Me.ValuesTypesComboBox.Name = "ValuesTypesComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ValuesTypesComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ValuesTypesComboBox, True)
        Me.ValuesTypesComboBox.SelectedItem = Nothing
        Me.ValuesTypesComboBox.SelectedObject = Nothing
        Me.ValuesTypesComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ValuesTypesComboBox.SortName = Nothing
        Me.ValuesTypesComboBox.TabIndex = 1
        Me.ValuesTypesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ValuesTypesComboBox.Value = Nothing
        Me.ValuesTypesComboBox.ValueMember = "TypeNo"
        Me.ValuesTypesComboBox.WasSelected = False

        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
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
        Me.MainErrorBox.Size = New System.Drawing.Size(303, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 12
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(303, 1)
        Me.MainErrorSplitter.TabIndex = 13
        Me.MainErrorSplitter.TabStop = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.TypeGuiderLabel)
        Me.ContentPanel.Controls.Add(Me.ValueEditBox)
        Me.ContentPanel.Controls.Add(Me.ValuesTypesComboBox)
        Me.ContentPanel.Controls.Add(Me.ValueTypeLabel)
        Me.ContentPanel.Controls.Add(Me.ValueLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 49)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(303, 84)
        Me.ContentPanel.TabIndex = 14
        '
        'TypeGuiderLabel
        '
        Me.TypeGuiderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeGuiderLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TypeGuiderLabel.Location = New System.Drawing.Point(16, 5)
        Me.TypeGuiderLabel.Name = "TypeGuiderLabel"
        Me.TypeGuiderLabel.Size = New System.Drawing.Size(208, 18)
        Me.TypeGuiderLabel.TabIndex = 10
        Me.TypeGuiderLabel.Text = "Enter a value of type"
        Me.TypeGuiderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TypeGuiderLabel.Visible = False
        '
        'ValueTypeLabel
        '
        Me.ValueTypeLabel.BackColor = System.Drawing.Color.Transparent
        Me.ValueTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ValueTypeLabel.Location = New System.Drawing.Point(16, 55)
        Me.ValueTypeLabel.Name = "ValueTypeLabel"
        Me.ValueTypeLabel.Size = New System.Drawing.Size(88, 20)
        Me.ValueTypeLabel.TabIndex = 9
        Me.ValueTypeLabel.Text = "Value Type:"
        Me.ValueTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ValueLabel
        '
        Me.ValueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ValueLabel.Location = New System.Drawing.Point(16, 29)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(104, 20)
        Me.ValueLabel.TabIndex = 8
        Me.ValueLabel.Text = "Name:"
        Me.ValueLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ValuePromptPane
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.ValueEditBox
        Me.Name = "ValuePromptPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(303, 133)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboItemCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents ComboItemCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents ValueEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ValuesTypesComboBox As ComboBox
    Friend WithEvents TypeGuiderLabel As System.Windows.Forms.Label
    Friend WithEvents ValueTypeLabel As System.Windows.Forms.Label
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand

End Class
End Namespace
