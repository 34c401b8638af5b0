Namespace Forms.Panes
Partial Class PrinterSettingsPane
    Inherits GenericPane

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrinterSettingsPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandMailReport = New Janus.Windows.UI.CommandBars.UICommand("CommandMailReport")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.DisplayOptionsPanel = New System.Windows.Forms.Panel
        Me.FiltersGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.PrintersMultiColumnCombo = New Obtavo.Windows.Forms.MultiColumnComboBox
        Me.ItemsLabel = New System.Windows.Forms.Label
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.DisplayOptionsPanel.SuspendLayout()
        CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FiltersGroupBox.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandPrint, Me.CommandMailReport})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("1486e45f-d6cf-4241-a545-ee2dcff73550")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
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
        'MainCommandBar
        '
        Me.MainCommandBar.CommandManager = Me.MainCommandManager
        Me.MainCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose1, Me.Separator1, Me.CommandPrint1})
        Me.MainCommandBar.Key = "CommandBar1"
        Me.MainCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.MainCommandBar.Name = "MainCommandBar"
        Me.MainCommandBar.RowIndex = 0
        Me.MainCommandBar.Size = New System.Drawing.Size(113, 26)
        Me.MainCommandBar.TabIndex = 0
        Me.MainCommandBar.Text = "CommandBar1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Icon = CType(resources.GetObject("CommandClose1.Icon"), System.Drawing.Icon)
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.ToolTipText = "Close Window"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandPrint1
        '
        Me.CommandPrint1.Image = CType(resources.GetObject("CommandPrint1.Image"), System.Drawing.Image)
        Me.CommandPrint1.Key = Me.COMMAND_Print
        Me.CommandPrint1.Name = "CommandPrint1"
        Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrint1.Text = "&Print"
        Me.CommandPrint1.ToolTipText = "Print Table"
        '
        'CommandClose
        '
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandPrint
        '
        Me.CommandPrint.Key = Me.COMMAND_Print
        Me.CommandPrint.Name = Me.COMMAND_Print
        Me.CommandPrint.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandPrint.Text = "Generate Re&port"
        '
        'CommandMailReport
        '
        Me.CommandMailReport.Image = CType(resources.GetObject("CommandMailReport.Image"), System.Drawing.Image)
        Me.CommandMailReport.Key = "CommandMailReport"
        Me.CommandMailReport.Name = "CommandMailReport"
        Me.CommandMailReport.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.CommandMailReport.Text = "&Mail Report"
        Me.CommandMailReport.ToolTipText = "Mail Inventory Report"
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
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.MainCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(352, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.DisplayOptionsPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 26)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(352, 126)
        Me.ContentPanel.TabIndex = 3
        '
        'DisplayOptionsPanel
        '
        Me.DisplayOptionsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DisplayOptionsPanel.Controls.Add(Me.FiltersGroupBox)
        Me.DisplayOptionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DisplayOptionsPanel.Location = New System.Drawing.Point(5, 5)
        Me.DisplayOptionsPanel.Name = "DisplayOptionsPanel"
        Me.DisplayOptionsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.DisplayOptionsPanel.Size = New System.Drawing.Size(342, 116)
        Me.DisplayOptionsPanel.TabIndex = 4
        '
        'FiltersGroupBox
        '
        Me.FiltersGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.FiltersGroupBox.Controls.Add(Me.PrintersMultiColumnCombo)
        Me.FiltersGroupBox.Controls.Add(Me.ItemsLabel)
        Me.FiltersGroupBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.FiltersGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiltersGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FiltersGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.FiltersGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.FiltersGroupBox.Name = "FiltersGroupBox"
        Me.FiltersGroupBox.Size = New System.Drawing.Size(332, 106)
        Me.FiltersGroupBox.TabIndex = 0
        Me.FiltersGroupBox.Text = "Printers Setting"
        '
        'PrintersMultiColumnCombo
        '
        Me.PrintersMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintersMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.PrintersMultiColumnCombo.DesignTimeLayout = GridEXLayout1
        Me.PrintersMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PrintersMultiColumnCombo.Location = New System.Drawing.Point(26, 51)
        Me.PrintersMultiColumnCombo.Name = "PrintersMultiColumnCombo"
        Me.PrintersMultiColumnCombo.SelectedItem = Nothing
        Me.PrintersMultiColumnCombo.SetText = ""
        Me.PrintersMultiColumnCombo.Size = New System.Drawing.Size(280, 20)
        Me.PrintersMultiColumnCombo.TabIndex = 1
        Me.PrintersMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PrintersMultiColumnCombo.Value = Nothing
        '
        'ItemsLabel
        '
        Me.ItemsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsLabel.Location = New System.Drawing.Point(26, 35)
        Me.ItemsLabel.Name = "ItemsLabel"
        Me.ItemsLabel.Size = New System.Drawing.Size(100, 23)
        Me.ItemsLabel.TabIndex = 3
        Me.ItemsLabel.Text = "Select Printer:"
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'PrinterSettingsPane
        '
        Me.AutoExpand = True
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.PrintersMultiColumnCombo
        Me.Name = "PrinterSettingsPane"
        Me.Size = New System.Drawing.Size(352, 152)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.DisplayOptionsPanel.ResumeLayout(False)
        CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FiltersGroupBox.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandMailReport As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FiltersGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ItemsLabel As System.Windows.Forms.Label
    Friend WithEvents DisplayOptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintersMultiColumnCombo As Obtavo.Windows.Forms.MultiColumnComboBox
End Class
End Namespace
