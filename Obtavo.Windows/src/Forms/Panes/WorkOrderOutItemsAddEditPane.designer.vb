Namespace Forms.Panes
Partial Public Class WorkOrderOutItemsAddEditPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents CommandRepackage As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCancel As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrderOutCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCancel1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRepackage1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommonPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MessageSummary As MessageSummary
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ItemsMultiColumnCombo As ComboBox
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ViewInventoryDataGrid As DataGrid
    Friend WithEvents AddEditEntriesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemoveEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridWorkOrdEntries As DataGrid
    Friend WithEvents SearchByComboBox As ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderOutItemsAddEditPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.WorkOrderOutCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandRepackage1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repackage)
        Me.CommandCancel1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandCalculator1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Calculator)
        Me.CommandRepackage = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repackage)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandCancel = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandCalculator = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Calculator)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.CommonPanel = New System.Windows.Forms.Panel()
        Me.AddEditEntriesGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.RemoveEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.EditEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.AddEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.DataGridWorkOrdEntries = New DataGrid()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.ViewInventoryDataGrid = New DataGrid()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.SearchByComboBox = New ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ItemsMultiColumnCombo = New ComboBox()
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkOrderOutCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.CommonPanel.SuspendLayout()
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddEditEntriesGroupBox.SuspendLayout()
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderOutCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandRepackage, Me.CommandSaveAndClose, Me.CommandRefresh, Me.CommandCancel, Me.CommandCalculator})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("4784e0f3-b4f2-44d4-a335-be553f02fdb5")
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
        'WorkOrderOutCommandBar
        '
        Me.WorkOrderOutCommandBar.CommandManager = Me.MainCommandManager
        Me.WorkOrderOutCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandRefresh1, Me.Separator1, Me.CommandRepackage1, Me.CommandCancel1, Me.Separator2, Me.CommandCalculator1})
        Me.WorkOrderOutCommandBar.Key = "WorkOrderOutCommandBar"
        Me.WorkOrderOutCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.WorkOrderOutCommandBar.Name = "WorkOrderOutCommandBar"
        Me.WorkOrderOutCommandBar.RowIndex = 0
        Me.WorkOrderOutCommandBar.Size = New System.Drawing.Size(283, 26)
        Me.WorkOrderOutCommandBar.TabIndex = 0
        Me.WorkOrderOutCommandBar.Text = "WorkOrderOutCommandBar"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSaveAndClose1.ToolTipText = "Confirm"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh1.ToolTipText = "Refresh "
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandRepackage1
        '
        Me.CommandRepackage1.Key = COMMAND_Repackage
        Me.CommandRepackage1.Name = "CommandRepackage1"
        Me.CommandRepackage1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandRepackage1.ToolTipText = "Repackage Selected Entry"
        '
        'CommandCancel1
        '
        Me.CommandCancel1.Key = COMMAND_Close
        Me.CommandCancel1.Name = "CommandCancel1"
        Me.CommandCancel1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandCancel1.ToolTipText = "Close Window"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandCalculator1
        '
        Me.CommandCalculator1.Key = COMMAND_Calculator
        Me.CommandCalculator1.Name = "CommandCalculator1"
        '
        'CommandRepackage
        '
        Me.CommandRepackage.Image = CType(resources.GetObject("CommandRepackage.Image"), System.Drawing.Image)
        Me.CommandRepackage.Key = COMMAND_Repackage
        Me.CommandRepackage.Name = COMMAND_Repackage
        Me.CommandRepackage.Text = "&Repackage"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "O&K"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
        '
        'CommandCancel
        '
        Me.CommandCancel.Image = CType(resources.GetObject("CommandCancel.Image"), System.Drawing.Image)
        Me.CommandCancel.Key = COMMAND_Close
        Me.CommandCancel.Name = COMMAND_Cancel
        Me.CommandCancel.Text = "Close"
        '
        'CommandCalculator
        '
        Me.CommandCalculator.Image = CType(resources.GetObject("CommandCalculator.Image"), System.Drawing.Image)
        Me.CommandCalculator.Key = COMMAND_Calculator
        Me.CommandCalculator.Name = COMMAND_Calculator
        Me.CommandCalculator.ToolTipText = "Calculator"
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
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderOutCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.WorkOrderOutCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(800, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'MessageSummary
        '
        Me.MessageSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageSummary.Caption = "Add or edit your entries and click OK to continue."
        Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
        Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageSummary.IsCaptionAlwaysVisible = True
        Me.MessageSummary.IsExpandable = True
        Me.MessageSummary.Location = New System.Drawing.Point(0, 26)
        Me.MessageSummary.Name = "MessageSummary"
        Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary.Size = New System.Drawing.Size(800, 22)
        Me.MessageSummary.Splitter = Nothing
        Me.MessageSummary.TabIndex = 4
        Me.MessageSummary.TabStop = False
        Me.MessageSummary.VisibilityTimerDelay = 100
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(800, 1)
        Me.MainErrorSplitter.TabIndex = 5
        Me.MainErrorSplitter.TabStop = False
        '
        'CommonPanel
        '
        Me.CommonPanel.Controls.Add(Me.AddEditEntriesGroupBox)
        Me.CommonPanel.Controls.Add(Me.UiGroupBox1)
        Me.CommonPanel.Controls.Add(Me.UiGroupBox2)
        Me.CommonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommonPanel.Location = New System.Drawing.Point(0, 49)
        Me.CommonPanel.Name = "CommonPanel"
        Me.CommonPanel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.CommonPanel.Size = New System.Drawing.Size(800, 521)
        Me.CommonPanel.TabIndex = 6
        '
        'AddEditEntriesGroupBox
        '
        Me.AddEditEntriesGroupBox.Controls.Add(Me.RemoveEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.EditEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.AddEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.DataGridWorkOrdEntries)
        Me.AddEditEntriesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddEditEntriesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEditEntriesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.AddEditEntriesGroupBox.Location = New System.Drawing.Point(5, 220)
        Me.AddEditEntriesGroupBox.Name = "AddEditEntriesGroupBox"
        Me.AddEditEntriesGroupBox.Padding = New System.Windows.Forms.Padding(10, 0, 0, 28)
        Me.AddEditEntriesGroupBox.Size = New System.Drawing.Size(790, 300)
        Me.AddEditEntriesGroupBox.TabIndex = 2
        Me.AddEditEntriesGroupBox.Text = " "
        '
        'RemoveEntryButton
        '
        Me.RemoveEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveEntryButton.Image = CType(resources.GetObject("RemoveEntryButton.Image"), System.Drawing.Image)
        Me.RemoveEntryButton.Location = New System.Drawing.Point(142, 276)
        Me.RemoveEntryButton.Name = "RemoveEntryButton"
        Me.RemoveEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.RemoveEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveEntryButton.TabIndex = 2
        Me.RemoveEntryButton.Text = "Remove Entry"
        '
        'EditEntryButton
        '
        Me.EditEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditEntryButton.Image = CType(resources.GetObject("EditEntryButton.Image"), System.Drawing.Image)
        Me.EditEntryButton.Location = New System.Drawing.Point(274, 276)
        Me.EditEntryButton.Name = "EditEntryButton"
        Me.EditEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.EditEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.EditEntryButton.TabIndex = 3
        Me.EditEntryButton.Text = "Edit Entry..."
        Me.EditEntryButton.Visible = False
        '
        'AddEntryButton
        '
        Me.AddEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEntryButton.Image = CType(resources.GetObject("AddEntryButton.Image"), System.Drawing.Image)
        Me.AddEntryButton.Location = New System.Drawing.Point(10, 276)
        Me.AddEntryButton.Name = "AddEntryButton"
        Me.AddEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.AddEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.AddEntryButton.TabIndex = 1
        Me.AddEntryButton.Text = "Add Entries"
        '
        'DataGridWorkOrdEntries
        '
        Me.DataGridWorkOrdEntries.AlternatingColors = True
        Me.DataGridWorkOrdEntries.AlternatingRowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.ByWhichColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.ColumnAutoResize = True
        Me.DataGridWorkOrdEntries.ColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridWorkOrdEntries.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGridWorkOrdEntries.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.DataGridWorkOrdEntries.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.DataGridWorkOrdEntries.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.FocusCellFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridWorkOrdEntries.GroupByBoxVisible = False
        Me.DataGridWorkOrdEntries.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.DataGridWorkOrdEntries.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseGroupRowFormatStyle
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridWorkOrdEntries.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "AddWoEntity"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.DataGridWorkOrdEntries.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.DataGridWorkOrdEntries.Location = New System.Drawing.Point(10, 18)
        Me.DataGridWorkOrdEntries.Name = "DataGridWorkOrdEntries"
        Me.DataGridWorkOrdEntries.RecordNavigator = True
        Me.DataGridWorkOrdEntries.RowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.ShowEmptyMessage = False
        Me.DataGridWorkOrdEntries.Size = New System.Drawing.Size(780, 251)
        Me.DataGridWorkOrdEntries.TabIndex = 0
        Me.DataGridWorkOrdEntries.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.DataGridWorkOrdEntries.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridWorkOrdEntries.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.DataGridWorkOrdEntries.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.ViewInventoryDataGrid)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(5, 40)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 0)
        Me.UiGroupBox1.Size = New System.Drawing.Size(790, 180)
        Me.UiGroupBox1.TabIndex = 1
        '
        'ViewInventoryDataGrid
        '
        Me.ViewInventoryDataGrid.AlternatingColors = True
        Me.ViewInventoryDataGrid.BorderStyle = Janus.Windows.GridEX.BorderStyle.Flat
        Me.ViewInventoryDataGrid.ByWhichColumnToSort = Nothing
        Me.ViewInventoryDataGrid.ColumnAutoResize = True
        Me.ViewInventoryDataGrid.ColumnToSort = Nothing
        Me.ViewInventoryDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewInventoryDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ViewInventoryDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.ViewInventoryDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ViewInventoryDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ViewInventoryDataGrid.GroupByBoxVisible = False
        Me.ViewInventoryDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.ViewInventoryDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseGroupRowFormatStyle
        Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ViewInventoryDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.None
        Me.ViewInventoryDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ViewInventoryDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ViewInventoryDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.ViewInventoryDataGrid.Indent = 24
        Me.ViewInventoryDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewInventoryDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout2.IsCurrentLayout = True
        GridEXLayout2.Key = "Items"
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.ViewInventoryDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
        Me.ViewInventoryDataGrid.Location = New System.Drawing.Point(10, 12)
        Me.ViewInventoryDataGrid.Name = "ViewInventoryDataGrid"
        Me.ViewInventoryDataGrid.RecordNavigator = True
        Me.ViewInventoryDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.ViewInventoryDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ViewInventoryDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ViewInventoryDataGrid.ShowEmptyMessage = False
        Me.ViewInventoryDataGrid.Size = New System.Drawing.Size(780, 165)
        Me.ViewInventoryDataGrid.TabIndex = 0
        Me.ViewInventoryDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ViewInventoryDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ViewInventoryDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.ViewInventoryDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Controls.Add(Me.SearchByComboBox)
        Me.UiGroupBox2.Controls.Add(Me.Label1)
        Me.UiGroupBox2.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(5, 0)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(790, 40)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "Add/Edit Items"
        '
        'SearchByComboBox
        '
        Me.SearchByComboBox.AllowDelete = False
        Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, Obtavo.Windows.Forms.DataTypeConstants.GenericType)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.SearchByComboBox.DesignTimeLayout = GridEXLayout3
        Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "Search By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchByComboBox.IsMouseWheelEnabled = True
        Me.SearchByComboBox.Location = New System.Drawing.Point(78, 20)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Name = "SearchByComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
        Me.SearchByComboBox.SelectedItem = Nothing
        Me.SearchByComboBox.SelectedObject = Nothing
        Me.SearchByComboBox.Size = New System.Drawing.Size(128, 20)
        Me.SearchByComboBox.SortName = Nothing
        Me.SearchByComboBox.TabIndex = 0
        Me.SearchByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.SearchByComboBox.Value = Nothing
        Me.SearchByComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.SearchByComboBox.WasSelected = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Search By:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.GenericType)
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout4
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Item")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, EMPTYCOMBO_TEXT)
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.IsMouseWheelEnabled = True
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(304, 20)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(224, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 1
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ItemsMultiColumnCombo.Value = Nothing
        Me.ItemsMultiColumnCombo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.ItemsMultiColumnCombo.WasSelected = False
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MessageSummary
        Me.MainErrorTextBoxValidator.ErrorProvider = MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'ComboFocusTimer
        '
        Me.ComboFocusTimer.Interval = 200
        '
        'WorkOrderOutItemsAddEditPane
        '
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.AutoScrollMinSize = New System.Drawing.Size(790, 560)
        Me.Controls.Add(Me.CommonPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MessageSummary)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "WorkOrderOutItemsAddEditPane"
        Me.Size = New System.Drawing.Size(800, 570)
        Me.Title = "Work Order Out "
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkOrderOutCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.CommonPanel.ResumeLayout(False)
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddEditEntriesGroupBox.ResumeLayout(False)
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommandCalculator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCalculator As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand

End Class
End Namespace
