Namespace Forms.Panes
Partial Class ComboListViewPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents CommonPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ComboListCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandAdd2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ComboListDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComboListViewPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.ComboListCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit)
        Me.CommandDelete1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Delete)
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandDelete = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Delete)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.CommonPanel = New System.Windows.Forms.Panel()
        Me.ComboListDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.CommandAdd2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        Me.CommandAdd3 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboListCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommonPanel.SuspendLayout()
        CType(Me.ComboListDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboListCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd, Me.CommandEdit, Me.CommandClose, Me.CommandDelete, Me.CommandSaveAndClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("a970b0a9-891b-4257-8537-f04d429a843b")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.ShowToolTipOnMenus = True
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
        'ComboListCommandBar
        '
        Me.ComboListCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ComboListCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ComboListCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ComboListCommandBar.CommandManager = Me.MainCommandManager
        Me.ComboListCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1, Me.Separator1, Me.CommandAdd1, Me.CommandEdit1, Me.CommandDelete1})
        Me.ComboListCommandBar.Key = "ComboListCommandBar"
        Me.ComboListCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.ComboListCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.ComboListCommandBar.Name = "ComboListCommandBar"
        Me.ComboListCommandBar.RowIndex = 0
        Me.ComboListCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ComboListCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ComboListCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.[True]
        Me.ComboListCommandBar.Size = New System.Drawing.Size(329, 26)
        Me.ComboListCommandBar.TabIndex = 0
        Me.ComboListCommandBar.Text = "ComboListCommandBar"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose1.Text = "&Save and Close"
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.ToolTipText = "Close Window"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.[Separator]
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandAdd1
        '
        Me.CommandAdd1.Key = Me.COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        Me.CommandAdd1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd1.Text = "&Add"
        Me.CommandAdd1.ToolTipText = "Add New Entry"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEdit1.Key = Me.COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.Text = "&Edit"
        Me.CommandEdit1.ToolTipText = "Edit Selected Entry"
        '
        'CommandDelete1
        '
        Me.CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandDelete1.Key = Me.COMMAND_Delete
        Me.CommandDelete1.Name = "CommandDelete1"
        Me.CommandDelete1.Text = "&Remove"
        '
        'CommandAdd
        '
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.Key = Me.COMMAND_Add
        Me.CommandAdd.Name = Me.COMMAND_Add
        Me.CommandAdd.Text = "&Add"
        '
        'CommandEdit
        '
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = Me.COMMAND_Edit
        Me.CommandEdit.Name = Me.COMMAND_Edit
        Me.CommandEdit.Text = "&Edit"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandDelete
        '
        Me.CommandDelete.Image = CType(resources.GetObject("CommandDelete.Image"), System.Drawing.Image)
        Me.CommandDelete.Key = Me.COMMAND_Delete
        Me.CommandDelete.Name = Me.COMMAND_Delete
        Me.CommandDelete.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.CommandDelete.Text = "&Delete"
        Me.CommandDelete.ToolTipText = "Delete Entry"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "&Save And Close"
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
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboListCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.ComboListCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(330, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "Print Grid"
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Nothing
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 26)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(330, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 5
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(330, 1)
        Me.MainErrorSplitter.TabIndex = 6
        Me.MainErrorSplitter.TabStop = False
        '
        'CommonPanel
        '
        Me.CommonPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CommonPanel.Controls.Add(Me.ComboListDataGrid)
        Me.CommonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommonPanel.Location = New System.Drawing.Point(0, 49)
        Me.CommonPanel.Name = "CommonPanel"
        Me.CommonPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.CommonPanel.Size = New System.Drawing.Size(330, 197)
        Me.CommonPanel.TabIndex = 7
        '
        'ComboListDataGrid
        '
        Me.ComboListDataGrid.ByWhichColumnToSort = Nothing
        Me.ComboListDataGrid.ColumnAutoResize = True
        Me.ComboListDataGrid.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.ComboListDataGrid.ColumnToSort = Nothing
        Me.ComboListDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboListDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ComboListDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.ComboListDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ComboListDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboListDataGrid.GroupByBoxVisible = False
        Me.ComboListDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.ComboListDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.ComboListDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
        Me.ComboListDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboListDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ComboListDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ComboListDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.ComboListDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboListDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "MastercartonGrid"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ComboListDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.ComboListDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.ComboListDataGrid.Name = "ComboListDataGrid"
        Me.ComboListDataGrid.RecordNavigator = True
        Me.ComboListDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ComboListDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboListDataGrid.ShowEmptyMessage = False
        Me.ComboListDataGrid.Size = New System.Drawing.Size(320, 187)
        Me.ComboListDataGrid.TabIndex = 36
        Me.ComboListDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ComboListDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'CommandAdd2
        '
        Me.CommandAdd2.Key = Me.COMMAND_Add
        Me.CommandAdd2.Name = "CommandAdd2"
        '
        'CommandAdd3
        '
        Me.CommandAdd3.Key = Me.COMMAND_Add
        Me.CommandAdd3.Name = "CommandAdd3"
        '
        'ComboListViewPane
        '
        Me.Controls.Add(Me.CommonPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me
        Me.Name = "ComboListViewPane"
        Me.Size = New System.Drawing.Size(330, 246)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboListCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommonPanel.ResumeLayout(False)
        CType(Me.ComboListDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
