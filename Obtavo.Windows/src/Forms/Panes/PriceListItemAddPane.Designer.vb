Namespace Forms.Panes
Partial Class PriceListItemAddPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriceListItemAddPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.PriceListItemCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandRefresh2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandRepackage = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repackage)
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
        Me.CommandGroupByVisible = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByVisible")
        Me.CommandGroupByCurrentInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandGroupByCurrentInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByCurrentInventory")
        Me.CommandGroupByWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWorkOrder")
        Me.CommandEditMethod = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Method)
        Me.CommandEditModal1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditModal)
        Me.CommandEditGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Grid)
        Me.CommandEditModal = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditModal)
        Me.CommandEditGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit_Grid)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
        Me.CommandPrintWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PendingWorkOrder)
        Me.CommandPrintInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintInventory")
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.AddEditItemPanel = New System.Windows.Forms.Panel
        Me.PricesGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.PricesDataGrid = New Obtavo.Windows.Forms.DataGrid
        Me.RemoveEntryButton = New Janus.Windows.EditControls.UIButton
        Me.SelectItemGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.SearchByComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.ItemsMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListItemCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.AddEditItemPanel.SuspendLayout()
        CType(Me.PricesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PricesGroupBox.SuspendLayout()
        CType(Me.PricesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectItemGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectItemGroupBox.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListItemCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2, Me.CommandSaveAndClose, Me.CommandRefresh2, Me.CommandRepackage})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("cc759b26-fe92-43f6-81df-792bbcce7784")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar2
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar2
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar2
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.MainCommandManager
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar2.TabIndex = 0
        '
        'PriceListItemCommandBar
        '
        Me.PriceListItemCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListItemCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListItemCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListItemCommandBar.CommandManager = Me.MainCommandManager
        Me.PriceListItemCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1})
        Me.PriceListItemCommandBar.FloatingSize = New System.Drawing.Size(249, 32)
        Me.PriceListItemCommandBar.Key = "PriceListItemBar"
        Me.PriceListItemCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.PriceListItemCommandBar.Name = "PriceListItemCommandBar"
        Me.PriceListItemCommandBar.RowIndex = 0
        Me.PriceListItemCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListItemCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListItemCommandBar.Size = New System.Drawing.Size(106, 26)
        Me.PriceListItemCommandBar.TabIndex = 0
        Me.PriceListItemCommandBar.Text = "PriceListItemBar"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Image = CType(resources.GetObject("CommandSaveAndClose1.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose1.Text = "O&K"
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.Text = "Cancel"
        Me.CommandClose1.ToolTipText = "Close Window"
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.ToolTipText = "Save"
        '
        'CommandClose2
        '
        Me.CommandClose2.Image = CType(resources.GetObject("CommandClose2.Image"), System.Drawing.Image)
        Me.CommandClose2.Key = COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSaveAndClose.Text = "O&K"
        Me.CommandSaveAndClose.ToolTipText = "Save Data and Close Window"
        '
        'CommandRefresh2
        '
        Me.CommandRefresh2.Image = CType(resources.GetObject("CommandRefresh2.Image"), System.Drawing.Image)
        Me.CommandRefresh2.Key = COMMAND_Refresh
        Me.CommandRefresh2.Name = "CommandRefresh2"
        Me.CommandRefresh2.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh2.Text = "Refresh"
        Me.CommandRefresh2.ToolTipText = "Referesh"
        '
        'CommandRepackage
        '
        Me.CommandRepackage.Key = COMMAND_Repackage
        Me.CommandRepackage.Name = COMMAND_Repackage
        Me.CommandRepackage.Text = "Repackage"
        Me.CommandRepackage.ToolTipText = "Repackage _Item"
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
        'TopRebar2
        '
        Me.TopRebar2.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListItemCommandBar})
        Me.TopRebar2.CommandManager = Me.MainCommandManager
        Me.TopRebar2.Controls.Add(Me.PriceListItemCommandBar)
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(898, 26)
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
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save Work Order"
        '
        'CommandClose
        '
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close Window"
        '
        'CommandPost
        '
        Me.CommandPost.Key = COMMAND_Post
        Me.CommandPost.Name = COMMAND_Post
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
        Me.CommandEditMethod.Key = COMMAND_Edit_Method
        Me.CommandEditMethod.Name = COMMAND_Edit_Method
        Me.CommandEditMethod.Text = "Edit Method"
        '
        'CommandEditModal1
        '
        Me.CommandEditModal1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEditModal1.Key = COMMAND_EditModal
        Me.CommandEditModal1.Name = "CommandEditModal1"
        '
        'CommandEditGrid1
        '
        Me.CommandEditGrid1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEditGrid1.Key = COMMAND_Edit_Grid
        Me.CommandEditGrid1.Name = "CommandEditGrid1"
        '
        'CommandEditModal
        '
        Me.CommandEditModal.Key = COMMAND_EditModal
        Me.CommandEditModal.Name = COMMAND_EditModal
        Me.CommandEditModal.Text = "Edit Each Entry"
        '
        'CommandEditGrid
        '
        Me.CommandEditGrid.Key = COMMAND_Edit_Grid
        Me.CommandEditGrid.Name = COMMAND_Edit_Grid
        Me.CommandEditGrid.Text = "Edit in Grid"
        '
        'CommandPrint
        '
        Me.CommandPrint.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintWorkOrder1, Me.CommandPrintInventory1})
        Me.CommandPrint.Key = COMMAND_Print
        Me.CommandPrint.Name = COMMAND_Print
        Me.CommandPrint.Text = "Print Grid"
        '
        'CommandPrintWorkOrder1
        '
        Me.CommandPrintWorkOrder1.Key = COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder1.Name = "CommandPrintWorkOrder1"
        '
        'CommandPrintInventory1
        '
        Me.CommandPrintInventory1.Key = "CommandPrintInventory"
        Me.CommandPrintInventory1.Name = "CommandPrintInventory1"
        '
        'CommandPrintWorkOrder
        '
        Me.CommandPrintWorkOrder.Key = COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Name = COMMAND_PendingWorkOrder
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
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandRefresh.Text = "&Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh Data"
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
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(848, 0)
        Me.TopRebar1.TabIndex = 1
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelMain.Controls.Add(Me.ContentPanel)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 26)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.PanelMain.Size = New System.Drawing.Size(898, 550)
        Me.PanelMain.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ContentPanel.AutoScrollMinSize = New System.Drawing.Size(798, 532)
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.AddEditItemPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(5, 0)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(888, 545)
        Me.ContentPanel.TabIndex = 2
        '
        'AddEditItemPanel
        '
        Me.AddEditItemPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AddEditItemPanel.Controls.Add(Me.PricesGroupBox)
        Me.AddEditItemPanel.Controls.Add(Me.SelectItemGroupBox)
        Me.AddEditItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddEditItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.AddEditItemPanel.Name = "AddEditItemPanel"
        Me.AddEditItemPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.AddEditItemPanel.Size = New System.Drawing.Size(888, 545)
        Me.AddEditItemPanel.TabIndex = 0
        '
        'PricesGroupBox
        '
        Me.PricesGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PricesGroupBox.Controls.Add(Me.PricesDataGrid)
        Me.PricesGroupBox.Controls.Add(Me.RemoveEntryButton)
        Me.PricesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.PricesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PricesGroupBox.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
        Me.PricesGroupBox.Location = New System.Drawing.Point(5, 56)
        Me.PricesGroupBox.Name = "PricesGroupBox"
        Me.PricesGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 26)
        Me.PricesGroupBox.Size = New System.Drawing.Size(878, 379)
        Me.PricesGroupBox.TabIndex = 1
        Me.PricesGroupBox.Text = "2. Enter currency and price"
        '
        'PricesDataGrid
        '
        Me.PricesDataGrid.ByWhichColumnToSort = Nothing
        Me.PricesDataGrid.ColumnAutoResize = True
        Me.PricesDataGrid.ColumnToSort = Nothing
        Me.PricesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PricesDataGrid.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
        Me.PricesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.PricesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PricesDataGrid.GroupByBoxVisible = False
        Me.PricesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PricesDataGrid.HeaderFormatStyle.TextAlignment = CType(2, Janus.Windows.GridEX.TextAlignment)
        Me.PricesDataGrid.HideSelection = CType(1, Janus.Windows.GridEX.HideSelection)
        Me.PricesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PricesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "AddPriceList"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        GridEXLayout2.Key = "EditPriceList"
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.PricesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1, GridEXLayout2})
        Me.PricesDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.PricesDataGrid.Name = "PricesDataGrid"
        Me.PricesDataGrid.NewRowFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PricesDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PricesDataGrid.ShowEmptyMessage = False
        Me.PricesDataGrid.Size = New System.Drawing.Size(868, 327)
        Me.PricesDataGrid.TabIndex = 0
        Me.PricesDataGrid.UpdateMode = CType(1, Janus.Windows.GridEX.UpdateMode)
        Me.PricesDataGrid.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        '
        'RemoveEntryButton
        '
        Me.RemoveEntryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveEntryButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveEntryButton.Image = CType(resources.GetObject("RemoveEntryButton.Image"), System.Drawing.Image)
        Me.RemoveEntryButton.Location = New System.Drawing.Point(10, 356)
        Me.RemoveEntryButton.Name = "RemoveEntryButton"
        Me.RemoveEntryButton.Size = New System.Drawing.Size(124, 22)
        Me.RemoveEntryButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveEntryButton.TabIndex = 1
        Me.RemoveEntryButton.Text = "Remove Entry"
        '
        'SelectItemGroupBox
        '
        Me.SelectItemGroupBox.Controls.Add(Me.SearchByComboBox)
        Me.SelectItemGroupBox.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.SelectItemGroupBox.Controls.Add(Me.Label2)
        Me.SelectItemGroupBox.Controls.Add(Me.Label1)
        Me.SelectItemGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.SelectItemGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SelectItemGroupBox.FrameStyle = CType(1, Janus.Windows.EditControls.FrameStyle)
        Me.SelectItemGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.SelectItemGroupBox.Name = "SelectItemGroupBox"
        Me.SelectItemGroupBox.Size = New System.Drawing.Size(878, 51)
        Me.SelectItemGroupBox.TabIndex = 0
        Me.SelectItemGroupBox.Text = "1. Select an item"
        '
        'SearchByComboBox
        '
        Me.SearchByComboBox.AllowDelete = False
        Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, CType(0, Obtavo.Windows.Forms.DataTypeConstants))
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.SearchByComboBox.DesignTimeLayout = GridEXLayout3
        Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "Search By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchByComboBox.Location = New System.Drawing.Point(72, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Name = "SearchByComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
        Me.SearchByComboBox.SelectedItem = Nothing
        Me.SearchByComboBox.SelectedObject = Nothing
        Me.SearchByComboBox.Size = New System.Drawing.Size(180, 20)
        Me.SearchByComboBox.SortName = Nothing
        Me.SearchByComboBox.TabIndex = 1
        Me.SearchByComboBox.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.SearchByComboBox.Value = Nothing
        Me.SearchByComboBox.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        Me.SearchByComboBox.WasSelected = False
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, CType(0, Obtavo.Windows.Forms.DataTypeConstants))
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout4
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Select an Item")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(356, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(180, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 2
        Me.ItemsMultiColumnCombo.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.ItemsMultiColumnCombo.Value = Nothing
        Me.ItemsMultiColumnCombo.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        Me.ItemsMultiColumnCombo.WasSelected = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(275, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Select an Item:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search By:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'ComboFocusTimer
        '
        Me.ComboFocusTimer.Interval = 15
        '
        'PriceListItemAddPane
        '
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.AutoScrollMinSize = New System.Drawing.Size(760, 550)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.TopRebar2)
        Me.FirstFocusControl = Me.ItemsMultiColumnCombo
        Me.Name = "PriceListItemAddPane"
        Me.Size = New System.Drawing.Size(898, 576)
        Me.Title = "Add/Edit Price List Items"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListItemCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.AddEditItemPanel.ResumeLayout(False)
        CType(Me.PricesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PricesGroupBox.ResumeLayout(False)
        CType(Me.PricesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectItemGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectItemGroupBox.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByVisible As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByCurrentInventory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByCurrentInventory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditMethod As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditModal As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditModal1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWorkOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintInventory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddEditItemPanel As System.Windows.Forms.Panel
    Friend WithEvents ItemsMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandRepackage As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents PricesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SelectItemGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SearchByComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PriceListItemCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents RemoveEntryButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
    Friend WithEvents PricesDataGrid As Obtavo.Windows.Forms.DataGrid
End Class
End Namespace
