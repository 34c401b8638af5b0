Namespace Forms.Panes
Partial Class ComboItemAddEditPane
    Inherits GenericPane

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComboItemAddEditPane))
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.ComboItemCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainErrorBox = New MessageSummary
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.DescriptionLabel = New System.Windows.Forms.Label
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
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboItemCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose, Me.CommandClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("349c6862-3f63-479a-a4c9-91a1a7b80947")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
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
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSaveAndClose1.ToolTipText = "Confirm"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Text = "Cancel"
        Me.CommandClose1.ToolTipText = "Cancel window"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "O&K"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Cancel"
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
        Me.TopRebar1.Size = New System.Drawing.Size(307, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, DataTypeConstants.StringDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.MainErrorProvider.SetError(Me.DescriptionEditBox, "Name is required.")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionEditBox.HideSelection = False
        Me.DescriptionEditBox.Location = New System.Drawing.Point(70, 11)
        Me.DescriptionEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, True)
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 1
        Me.DescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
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
        Me.MainErrorBox.Size = New System.Drawing.Size(307, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(307, 1)
        Me.MainErrorSplitter.TabIndex = 3
        Me.MainErrorSplitter.TabStop = False
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.DescriptionEditBox)
        Me.ContentPanel.Controls.Add(Me.DescriptionLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 49)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(307, 43)
        Me.ContentPanel.TabIndex = 1
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DescriptionLabel.Location = New System.Drawing.Point(16, 11)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(100, 20)
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Name:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboItemAddEditPane
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.DescriptionEditBox
        Me.Name = "ComboItemAddEditPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(307, 92)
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
    Friend WithEvents DescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
End Class
End Namespace
