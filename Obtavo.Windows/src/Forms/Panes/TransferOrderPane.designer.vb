Namespace Forms.Panes
Partial Public Class TransferOrderPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransferOrderPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBarWorkOrderOut = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandAddQuickRatio1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddQuickRatio")
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandCalculator1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Calculator)
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandRefresh2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandAddQuickRatio = New Janus.Windows.UI.CommandBars.UICommand("CommandAddQuickRatio")
        Me.CommandCalculator = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Calculator)
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
        Me.CommandGroupByVisible = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByVisible")
        Me.CommandGroupByCurrentInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandGroupByCurrentInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandEditMethod = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Method)
        Me.CommandEditModal1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditModal)
        Me.CommandEditGrid1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Grid)
        Me.CommandEditModal = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditModal)
        Me.CommandEditGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit_Grid)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandPrintWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.AddEditEntriesGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.AddEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.EditEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.RemoveEntryButton = New Janus.Windows.EditControls.UIButton()
        Me.QuickRatioButton = New Janus.Windows.EditControls.UIButton()
        Me.DataGridWorkOrdEntries = New Obtavo.Windows.Forms.DataGrid()
        Me.TOGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.ViewInventoryDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.SearchByComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ItemsMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox()
        Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary()
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar2.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddEditEntriesGroupBox.SuspendLayout()
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TOGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TOGroupBox.SuspendLayout()
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.AllowMerge = False
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar2
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2, Me.CommandSaveAndClose, Me.CommandRefresh2, Me.CommandAddQuickRatio, Me.CommandCalculator})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.Id = New System.Guid("cc759b26-fe92-43f6-81df-792bbcce7784")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar2
        Me.UiCommandManager1.LockCommandBars = True
        Me.UiCommandManager1.RightRebar = Me.RightRebar2
        Me.UiCommandManager1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandManager1.ShowQuickCustomizeMenu = False
        Me.UiCommandManager1.ShowShortcutInToolTips = True
        Me.UiCommandManager1.TopRebar = Me.TopRebar2
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.UiCommandManager1
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar2.TabIndex = 0
        '
        'UiCommandBarWorkOrderOut
        '
        Me.UiCommandBarWorkOrderOut.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWorkOrderOut.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWorkOrderOut.AllowMerge = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWorkOrderOut.CommandManager = Me.UiCommandManager1
        Me.UiCommandBarWorkOrderOut.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandAddQuickRatio1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandCalculator1})
        Me.UiCommandBarWorkOrderOut.Key = "CommandBarWorkOrderOut"
        Me.UiCommandBarWorkOrderOut.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarWorkOrderOut.Name = "UiCommandBarWorkOrderOut"
        Me.UiCommandBarWorkOrderOut.RowIndex = 0
        Me.UiCommandBarWorkOrderOut.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWorkOrderOut.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWorkOrderOut.Size = New System.Drawing.Size(295, 26)
        Me.UiCommandBarWorkOrderOut.TabIndex = 0
        Me.UiCommandBarWorkOrderOut.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandAddQuickRatio1
        '
        Me.CommandAddQuickRatio1.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandAddQuickRatio1.Key = "CommandAddQuickRatio"
        Me.CommandAddQuickRatio1.Name = "CommandAddQuickRatio1"
        Me.CommandAddQuickRatio1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAddQuickRatio1.Text = "&Add Item Ratio"
        Me.CommandAddQuickRatio1.ToolTipText = "Add New Master Package Definition to the Selected Item"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = Me.COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh1.ToolTipText = "Referesh"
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
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandCalculator1
        '
        Me.CommandCalculator1.Key = Me.COMMAND_Calculator
        Me.CommandCalculator1.Name = "CommandCalculator1"
        '
        'CommandSave2
        '
        Me.CommandSave2.Image = CType(resources.GetObject("CommandSave2.Image"), System.Drawing.Image)
        Me.CommandSave2.Key = Me.COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Text = "Save"
        '
        'CommandClose2
        '
        Me.CommandClose2.Image = CType(resources.GetObject("CommandClose2.Image"), System.Drawing.Image)
        Me.CommandClose2.Key = Me.COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Text = "Close"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSaveAndClose.Text = "O&K"
        Me.CommandSaveAndClose.ToolTipText = "Save Data and Close Window"
        '
        'CommandRefresh2
        '
        Me.CommandRefresh2.Image = CType(resources.GetObject("CommandRefresh2.Image"), System.Drawing.Image)
        Me.CommandRefresh2.Key = Me.COMMAND_Refresh
        Me.CommandRefresh2.Name = "CommandRefresh2"
        Me.CommandRefresh2.Text = "Refresh"
        '
        'CommandAddQuickRatio
        '
        Me.CommandAddQuickRatio.Image = CType(resources.GetObject("CommandAddQuickRatio.Image"), System.Drawing.Image)
        Me.CommandAddQuickRatio.Key = "CommandAddQuickRatio"
        Me.CommandAddQuickRatio.Name = "CommandAddQuickRatio"
        Me.CommandAddQuickRatio.Text = "Add Item Ratio"
        '
        'CommandCalculator
        '
        Me.CommandCalculator.Image = CType(resources.GetObject("CommandCalculator.Image"), System.Drawing.Image)
        Me.CommandCalculator.Key = Me.COMMAND_Calculator
        Me.CommandCalculator.Name = Me.COMMAND_Calculator
        Me.CommandCalculator.ToolTipText = "Calculator"
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.UiCommandManager1
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar2.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.UiCommandManager1
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar2.TabIndex = 0
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarWorkOrderOut})
        Me.TopRebar2.CommandManager = Me.UiCommandManager1
        Me.TopRebar2.Controls.Add(Me.UiCommandBarWorkOrderOut)
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(856, 26)
        Me.TopRebar2.TabIndex = 0
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Nothing
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar1.TabIndex = 0
        '
        'CommandSave
        '
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save Work Order"
        '
        'CommandClose
        '
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close Window"
        '
        'CommandPost
        '
        Me.CommandPost.Key = Me.COMMAND_Post
        Me.CommandPost.Name = Me.COMMAND_Post
        Me.CommandPost.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandPost.Text = "P&ost"
        Me.CommandPost.ToolTipText = "Post Work Order"
        '
        'CommandGroupByVisible
        '
        Me.CommandGroupByVisible.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGroupByCurrentInventory1, Me.CommandGroupByWorkOrder1})
        Me.CommandGroupByVisible.Key = "CommandGroupByVisible"
        Me.CommandGroupByVisible.Name = "CommandGroupByVisible"
        Me.CommandGroupByVisible.Text = "Group By "
        Me.CommandGroupByVisible.ToolTipText = "Group By Box Visible"
        '
        'CommandGroupByCurrentInventory1
        '
        Me.CommandGroupByCurrentInventory1.Key = "CommandGroupByCurrentInventory"
        Me.CommandGroupByCurrentInventory1.Name = "CommandGroupByCurrentInventory1"
        '
        'CommandGroupByWorkOrder1
        '
        Me.CommandGroupByWorkOrder1.Key = "CommandGroupByWorkOrder"
        Me.CommandGroupByWorkOrder1.Name = "CommandGroupByWorkOrder1"
        '
        'CommandGroupByCurrentInventory
        '
        Me.CommandGroupByCurrentInventory.Key = "CommandGroupByCurrentInventory"
        Me.CommandGroupByCurrentInventory.Name = "CommandGroupByCurrentInventory"
        Me.CommandGroupByCurrentInventory.Text = "Current Inventory Grid"
        '
        'CommandGroupByWorkOrder
        '
        Me.CommandGroupByWorkOrder.Key = "CommandGroupByWorkOrder"
        Me.CommandGroupByWorkOrder.Name = "CommandGroupByWorkOrder"
        Me.CommandGroupByWorkOrder.Text = "Work Order Grid"
        '
        'CommandEditMethod
        '
        Me.CommandEditMethod.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandEditModal1, Me.CommandEditGrid1})
        Me.CommandEditMethod.Key = Me.COMMAND_Edit_Method
        Me.CommandEditMethod.Name = Me.COMMAND_Edit_Method
        Me.CommandEditMethod.Text = "Edit Method"
        '
        'CommandEditModal1
        '
        Me.CommandEditModal1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEditModal1.Key = Me.COMMAND_EditModal
        Me.CommandEditModal1.Name = "CommandEditModal1"
        '
        'CommandEditGrid1
        '
        Me.CommandEditGrid1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEditGrid1.Key = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid1.Name = "CommandEditGrid1"
        '
        'CommandEditModal
        '
        Me.CommandEditModal.Key = Me.COMMAND_EditModal
        Me.CommandEditModal.Name = Me.COMMAND_EditModal
        Me.CommandEditModal.Text = "Edit Each Entry"
        '
        'CommandEditGrid
        '
        Me.CommandEditGrid.Key = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid.Name = Me.COMMAND_Edit_Grid
        Me.CommandEditGrid.Text = "Edit in Grid"
        '
        'CommandPrint
        '
        Me.CommandPrint.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintWorkOrder1, Me.CommandPrintInventory1})
        Me.CommandPrint.Key = Me.COMMAND_Print
        Me.CommandPrint.Name = Me.COMMAND_Print
        Me.CommandPrint.Text = "Print Grid"
        '
        'CommandPrintWorkOrder1
        '
        Me.CommandPrintWorkOrder1.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder1.Name = "CommandPrintWorkOrder1"
        '
        'CommandPrintInventory1
        '
        Me.CommandPrintInventory1.Key = "CommandPrintInventory"
        Me.CommandPrintInventory1.Name = "CommandPrintInventory1"
        '
        'CommandPrintWorkOrder
        '
        Me.CommandPrintWorkOrder.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Name = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Text = "Work Order"
        '
        'CommandPrintInventory
        '
        Me.CommandPrintInventory.Key = "CommandPrintInventory"
        Me.CommandPrintInventory.Name = "CommandPrintInventory"
        Me.CommandPrintInventory.Text = "Inventory"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Key = Me.COMMAND_Refresh
        Me.CommandRefresh.Name = Me.COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandRefresh.Text = "&Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh Data"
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
        Me.TopRebar1.CommandManager = Me.UiCommandManager1
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 26)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(856, 0)
        Me.TopRebar1.TabIndex = 1
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.ContentPanel)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 26)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(856, 526)
        Me.PanelMain.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ContentPanel.AutoScrollMinSize = New System.Drawing.Size(764, 446)
        Me.ContentPanel.Controls.Add(Me.AddEditEntriesGroupBox)
        Me.ContentPanel.Controls.Add(Me.TOGroupBox)
        Me.ContentPanel.Controls.Add(Me.UiGroupBox2)
        Me.ContentPanel.Controls.Add(Me.MessageSummary)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(856, 526)
        Me.ContentPanel.TabIndex = 2
        '
        'AddEditEntriesGroupBox
        '
        Me.AddEditEntriesGroupBox.Controls.Add(Me.AddEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.EditEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.RemoveEntryButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.QuickRatioButton)
        Me.AddEditEntriesGroupBox.Controls.Add(Me.DataGridWorkOrdEntries)
        Me.AddEditEntriesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddEditEntriesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEditEntriesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.AddEditEntriesGroupBox.Location = New System.Drawing.Point(5, 332)
        Me.AddEditEntriesGroupBox.Name = "AddEditEntriesGroupBox"
        Me.AddEditEntriesGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 10, 28)
        Me.AddEditEntriesGroupBox.Size = New System.Drawing.Size(846, 172)
        Me.AddEditEntriesGroupBox.TabIndex = 9
        '
        'AddEntryButton
        '
        Me.AddEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddEntryButton.Image = CType(resources.GetObject("AddEntryButton.Image"), System.Drawing.Image)
        Me.AddEntryButton.Location = New System.Drawing.Point(8, 148)
        Me.AddEntryButton.Name = "AddEntryButton"
        Me.AddEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.AddEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.AddEntryButton.TabIndex = 1
        Me.AddEntryButton.Text = "Add Entries"
        '
        'EditEntryButton
        '
        Me.EditEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditEntryButton.Image = CType(resources.GetObject("EditEntryButton.Image"), System.Drawing.Image)
        Me.EditEntryButton.Location = New System.Drawing.Point(404, 148)
        Me.EditEntryButton.Name = "EditEntryButton"
        Me.EditEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.EditEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.EditEntryButton.TabIndex = 4
        Me.EditEntryButton.Text = "Edit Entry..."
        Me.EditEntryButton.Visible = False
        '
        'RemoveEntryButton
        '
        Me.RemoveEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveEntryButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RemoveEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveEntryButton.Image = CType(resources.GetObject("RemoveEntryButton.Image"), System.Drawing.Image)
        Me.RemoveEntryButton.Location = New System.Drawing.Point(140, 148)
        Me.RemoveEntryButton.Name = "RemoveEntryButton"
        Me.RemoveEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.RemoveEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveEntryButton.TabIndex = 2
        Me.RemoveEntryButton.Text = "Remove Entry"
        '
        'QuickRatioButton
        '
        Me.QuickRatioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QuickRatioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.QuickRatioButton.Image = CType(resources.GetObject("QuickRatioButton.Image"), System.Drawing.Image)
        Me.QuickRatioButton.Location = New System.Drawing.Point(272, 148)
        Me.QuickRatioButton.Name = "QuickRatioButton"
        Me.QuickRatioButton.Size = New System.Drawing.Size(124, 22)
        Me.QuickRatioButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.QuickRatioButton.TabIndex = 3
        Me.QuickRatioButton.Text = "Add Item Ratio"
        '
        'DataGridWorkOrdEntries
        '
        Me.DataGridWorkOrdEntries.AlternatingColors = True
        Me.DataGridWorkOrdEntries.ByWhichColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.ColumnAutoResize = True
        Me.DataGridWorkOrdEntries.ColumnToSort = Nothing
        Me.DataGridWorkOrdEntries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridWorkOrdEntries.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGridWorkOrdEntries.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.DataGridWorkOrdEntries.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.TabToNextCell
        Me.DataGridWorkOrdEntries.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.DataGridWorkOrdEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridWorkOrdEntries.GroupByBoxVisible = False
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.DataGridWorkOrdEntries.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridWorkOrdEntries.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridWorkOrdEntries.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "AddWoEntity"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.DataGridWorkOrdEntries.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.DataGridWorkOrdEntries.Location = New System.Drawing.Point(10, 7)
        Me.DataGridWorkOrdEntries.Name = "DataGridWorkOrdEntries"
        Me.DataGridWorkOrdEntries.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.DataGridWorkOrdEntries.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
        Me.DataGridWorkOrdEntries.ShowEmptyMessage = False
        Me.DataGridWorkOrdEntries.Size = New System.Drawing.Size(826, 134)
        Me.DataGridWorkOrdEntries.TabIndex = 0
        Me.DataGridWorkOrdEntries.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.DataGridWorkOrdEntries.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DataGridWorkOrdEntries.UpdateMode = Janus.Windows.GridEX.UpdateMode.Manual
        Me.DataGridWorkOrdEntries.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TOGroupBox
        '
        Me.TOGroupBox.Controls.Add(Me.ViewInventoryDataGrid)
        Me.TOGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TOGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.TOGroupBox.Location = New System.Drawing.Point(5, 73)
        Me.TOGroupBox.Name = "TOGroupBox"
        Me.TOGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.TOGroupBox.Size = New System.Drawing.Size(846, 259)
        Me.TOGroupBox.TabIndex = 8
        '
        'ViewInventoryDataGrid
        '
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
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColorGradient = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.ViewInventoryDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook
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
        Me.ViewInventoryDataGrid.Location = New System.Drawing.Point(10, 7)
        Me.ViewInventoryDataGrid.Name = "ViewInventoryDataGrid"
        Me.ViewInventoryDataGrid.RecordNavigator = True
        Me.ViewInventoryDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[Default]
        Me.ViewInventoryDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.ViewInventoryDataGrid.ShowEmptyMessage = False
        Me.ViewInventoryDataGrid.Size = New System.Drawing.Size(826, 244)
        Me.ViewInventoryDataGrid.TabIndex = 0
        Me.ViewInventoryDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.ViewInventoryDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ViewInventoryDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.Manual
        Me.ViewInventoryDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Controls.Add(Me.SearchByComboBox)
        Me.UiGroupBox2.Controls.Add(Me.Label1)
        Me.UiGroupBox2.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(5, 29)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(846, 44)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "1. Select an item"
        '
        'SearchByComboBox
        '
        Me.SearchByComboBox.AllowDelete = False
        Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.SearchByComboBox.DesignTimeLayout = GridEXLayout3
        Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchByComboBox.Location = New System.Drawing.Point(76, 20)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Name = "SearchByComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
        Me.SearchByComboBox.SelectedItem = Nothing
        Me.SearchByComboBox.SelectedObject = Nothing
        Me.SearchByComboBox.Size = New System.Drawing.Size(128, 20)
        Me.SearchByComboBox.SortName = Nothing
        Me.SearchByComboBox.TabIndex = 1
        Me.SearchByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.SearchByComboBox.Value = Nothing
        Me.SearchByComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search By:"
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.[String])
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout4
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Item")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, EMPTYCOMBO_TEXT)
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(304, 20)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(216, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 2
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ItemsMultiColumnCombo.Value = Nothing
        Me.ItemsMultiColumnCombo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'MessageSummary
        '
        Me.MessageSummary.Caption = "Add or edit your entries and click OK to continue."
        Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
        Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageSummary.IsAlwaysVisible = True
        Me.MessageSummary.IsCaptionAlwaysVisible = True
        Me.MessageSummary.IsExpandable = True
        Me.MessageSummary.Location = New System.Drawing.Point(5, 5)
        Me.MessageSummary.Name = "MessageSummary"
        Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary.Size = New System.Drawing.Size(846, 24)
        Me.MessageSummary.Splitter = Nothing
        Me.MessageSummary.TabIndex = 11
        Me.MessageSummary.TabStop = False
        Me.MessageSummary.VisibilityTimerDelay = 100
        Me.MessageSummary.Visible = False
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MessageSummary
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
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
        Me.ComboFocusTimer.Interval = 15
        '
        'TransferOrderPane
        '
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.TopRebar2)
        Me.FirstFocusControl = Me.ItemsMultiColumnCombo
        Me.Name = "TransferOrderPane"
        Me.Size = New System.Drawing.Size(856, 552)
        Me.Title = ""
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarWorkOrderOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar2.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.AddEditEntriesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddEditEntriesGroupBox.ResumeLayout(False)
        CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TOGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOGroupBox.ResumeLayout(False)
        CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
