Imports System.Drawing
Imports System.Windows.Forms

Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Imports Obtavo.Library
Imports Obtavo.DataObjects
Imports Obtavo.WindowsControls.Panes

Namespace Forms.Panes

    Partial Public Class InventoryViewPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryViewPane))
            Dim GridEXLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.UiCommandBarSearch = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandAddOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddOrder")
            Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator25 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.Separator23 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.Separator24 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandSearchLabel1 = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchLabel")
            Me.CommandTextBoxItem2 = New Janus.Windows.UI.CommandBars.UICommand("CommandTextBoxItem")
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.CommandLabelSearch = New Janus.Windows.UI.CommandBars.UICommand("CommandLabelSearch")
            Me.CommandTextBoxItem = New Janus.Windows.UI.CommandBars.UICommand("CommandTextBoxItem")
            Me.CommandLabelCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandLabelCategory")
            Me.CommandTextBoxCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandTextBoxCategory")
            Me.CommandLabelEntryDate = New Janus.Windows.UI.CommandBars.UICommand("CommandLabelEntryDate")
            Me.CommandEntryDate = New Janus.Windows.UI.CommandBars.UICommand("CommandEntryDate")
            Me.CommandSubmit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandCategoryView = New Janus.Windows.UI.CommandBars.UICommand("CommandCategoryView")
            Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
            Me.CommandAddCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandAddCategory")
            Me.CommandEditItem = New Janus.Windows.UI.CommandBars.UICommand("CommandEditItem")
            Me.CommandEditCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandEditCategory")
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandViewInventory = New Janus.Windows.UI.CommandBars.UICommand("CommandViewInventory")
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.CommandSearchLabel = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchLabel")
            Me.CommandRepackage = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repackage)
            Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandAddOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandAddOrder")
            Me.CommandAddTransaferOrder1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddTransaferOrder")
            Me.CommandRepackage2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repackage)
            Me.Separator22 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandRepair1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repair)
            Me.CommandAddTransaferOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandAddTransaferOrder")
            Me.CommandAddRepackageOrder = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddRepackage)
            Me.CommandRepair = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Repair)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.InventoryViewDataGrid = New Obtavo.Windows.Forms.DataGrid
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar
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
            Me.CommandAddCategory4 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddCategory")
            Me.Separator29 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandEditCategory4 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditCategory")
            Me.Separator30 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandBlank7 = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
            Me.CommandBlank8 = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
            Me.Separator31 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandSave3 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandAdd2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
            Me.Separator14 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandEditItem2 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditItem")
            Me.Separator12 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandViewInventory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandViewInventory")
            Me.Separator15 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandBlank1 = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
            Me.CommandBlank2 = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
            Me.Separator17 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandLabel_Search = New Janus.Windows.UI.CommandBars.UICommand("CommandLabelSearch")
            Me.CommandTextBox_Item = New Janus.Windows.UI.CommandBars.UICommand("CommandTextBoxItem")
            Me.Separator16 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandCategoryView1 = New Janus.Windows.UI.CommandBars.UICommand("CommandCategoryView")
            Me.Separator5 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandAddCategory2 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddCategory")
            Me.Separator18 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandEditCategory2 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditCategory")
            Me.Separator19 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandAddCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddCategory")
            Me.Separator11 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandEditCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditCategory")
            Me.Separator13 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandSubmit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.Separator6 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.Separator8 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.CommandBlank4 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.Separator7 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.CommandBlank3 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.Separator10 = New Janus.Windows.UI.CommandBars.UICommand("")
            Me.Separator9 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.Separator4 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
            Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
            Me.CommandEditItem1 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditItem")
            Me.CommandViewInventory2 = New Janus.Windows.UI.CommandBars.UICommand("CommandViewInventory")
            Me.Separator20 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandLabelSearch1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLabelSearch")
            Me.CommandTextBoxItem1 = New Janus.Windows.UI.CommandBars.UICommand("CommandTextBoxItem")
            Me.Separator21 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandAddCategory3 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddCategory")
            Me.CommandEditCategory3 = New Janus.Windows.UI.CommandBars.UICommand("CommandEditCategory")
            Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiCommandBarSearch, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            CType(Me.InventoryViewDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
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
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar2
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarSearch, Me.CollapseExpandCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandLabelSearch, Me.CommandTextBoxItem, Me.CommandLabelCategory, Me.CommandTextBoxCategory, Me.CommandLabelEntryDate, Me.CommandEntryDate, Me.CommandSubmit, Me.CommandCategoryView, Me.CommandAdd, Me.CommandAddCategory, Me.CommandEditItem, Me.CommandEditCategory, Me.CommandClose, Me.CommandViewInventory, Me.CommandViewGroupBy, Me.CommandRefresh, Me.CommandPrintGrid, Me.CommandSearchLabel, Me.CommandRepackage, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions, Me.CommandAddOrder, Me.CommandAddTransaferOrder, Me.CommandAddRepackageOrder, Me.CommandRepair})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("f5a6dcfb-662d-4972-99e9-42a9b428825f")
            Me.MainCommandManager.LayoutStream = CType(resources.GetObject("MainCommandManager.LayoutStream"), System.IO.Stream)
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.ShowQuickCustomizeMenu = False
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'BottomRebar2
            '
            Me.BottomRebar2.CommandManager = Me.MainCommandManager
            Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar2.Location = New System.Drawing.Point(0, 600)
            Me.BottomRebar2.Name = "BottomRebar2"
            Me.BottomRebar2.Size = New System.Drawing.Size(808, 0)
            Me.BottomRebar2.TabIndex = 4
            '
            'UiCommandBarSearch
            '
            Me.UiCommandBarSearch.CommandManager = Me.MainCommandManager
            Me.UiCommandBarSearch.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddOrder1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator25, Me.CommandPrintGrid1, Me.Separator23, Me.CommandDeliveryOptions1, Me.Separator24, Me.CommandSearchLabel1, Me.CommandTextBoxItem2})
            Me.UiCommandBarSearch.Key = "CommandBarSearch"
            Me.UiCommandBarSearch.Location = New System.Drawing.Point(0, 0)
            Me.UiCommandBarSearch.Name = "UiCommandBarSearch"
            Me.UiCommandBarSearch.RowIndex = 0
            Me.UiCommandBarSearch.Size = New System.Drawing.Size(896, 26)
            Me.UiCommandBarSearch.TabIndex = 0
            Me.UiCommandBarSearch.Text = "CommandBar1"
            Me.UiCommandBarSearch.Wrappable = Janus.Windows.UI.InheritableBoolean.True
            '
            'CommandAddOrder1
            '
            Me.CommandAddOrder1.Key = "CommandAddOrder"
            Me.CommandAddOrder1.Name = "CommandAddOrder1"
            Me.CommandAddOrder1.ToolTipText = "Inventory Actions"
            '
            'CommandRefresh1
            '
            Me.CommandRefresh1.Key = COMMAND_Refresh
            Me.CommandRefresh1.Name = "CommandRefresh1"
            Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh1.ToolTipText = "Refresh "
            '
            'CommandClose1
            '
            Me.CommandClose1.Key = COMMAND_Close
            Me.CommandClose1.Name = "CommandClose1"
            Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandClose1.ToolTipText = "Close Window"
            '
            'Separator25
            '
            Me.Separator25.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator25.Key = "Separator"
            Me.Separator25.Name = "Separator25"
            '
            'CommandPrintGrid1
            '
            Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
            Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrintGrid1.ToolTipText = "Print Table"
            '
            'Separator23
            '
            Me.Separator23.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator23.Key = "Separator"
            Me.Separator23.Name = "Separator23"
            '
            'CommandDeliveryOptions1
            '
            Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
            Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
            Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
            Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
            '
            'Separator24
            '
            Me.Separator24.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator24.Key = "Separator"
            Me.Separator24.Name = "Separator24"
            '
            'CommandSearchLabel1
            '
            Me.CommandSearchLabel1.Key = "CommandSearchLabel"
            Me.CommandSearchLabel1.Name = "CommandSearchLabel1"
            '
            'CommandTextBoxItem2
            '
            Me.CommandTextBoxItem2.ControlValue = ""
            Me.CommandTextBoxItem2.Key = "CommandTextBoxItem"
            Me.CommandTextBoxItem2.Name = "CommandTextBoxItem2"
            Me.CommandTextBoxItem2.Visible = Janus.Windows.UI.InheritableBoolean.True
            '
            'CollapseExpandCommandBar
            '
            Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
            Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
            Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
            Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(0, 26)
            Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
            Me.CollapseExpandCommandBar.RowIndex = 1
            Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(120, 26)
            Me.CollapseExpandCommandBar.TabIndex = 1
            Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
            '
            'CommandExpand1
            '
            Me.CommandExpand1.Key = COMMAND_Expand_All
            Me.CommandExpand1.Name = "CommandExpand1"
            Me.CommandExpand1.ToolTipText = "Expand All"
            '
            'CommandCollapse1
            '
            Me.CommandCollapse1.Key = COMMAND_Collapse_All
            Me.CommandCollapse1.Name = "CommandCollapse1"
            Me.CommandCollapse1.ToolTipText = "Collapse All"
            '
            'CommandViewGroupBy1
            '
            Me.CommandViewGroupBy1.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
            Me.CommandViewGroupBy1.Text = "&Group By"
            Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
            '
            'CommandLabelSearch
            '
            Me.CommandLabelSearch.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
            Me.CommandLabelSearch.CommandType = Janus.Windows.UI.CommandBars.CommandType.Text
            Me.CommandLabelSearch.Image = CType(resources.GetObject("CommandLabelSearch.Image"), System.Drawing.Image)
            Me.CommandLabelSearch.Key = "CommandLabelSearch"
            Me.CommandLabelSearch.Name = "CommandLabelSearch"
            Me.CommandLabelSearch.Text = "Search"
            Me.CommandLabelSearch.ToolTipText = "Search Item"
            Me.CommandLabelSearch.Visible = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandTextBoxItem
            '
            Me.CommandTextBoxItem.CommandType = Janus.Windows.UI.CommandBars.CommandType.Textbox
            Me.CommandTextBoxItem.ControlValue = ""
            Me.CommandTextBoxItem.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandTextBoxItem.Key = "CommandTextBoxItem"
            Me.CommandTextBoxItem.Name = "CommandTextBoxItem"
            Me.CommandTextBoxItem.Visible = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandLabelCategory
            '
            Me.CommandLabelCategory.CommandType = Janus.Windows.UI.CommandBars.CommandType.Text
            Me.CommandLabelCategory.Key = "CommandLabelCategory"
            Me.CommandLabelCategory.MdiList = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandLabelCategory.Name = "CommandLabelCategory"
            Me.CommandLabelCategory.Text = "Category"
            '
            'CommandTextBoxCategory
            '
            Me.CommandTextBoxCategory.CommandType = Janus.Windows.UI.CommandBars.CommandType.Textbox
            Me.CommandTextBoxCategory.ControlValue = ""
            Me.CommandTextBoxCategory.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandTextBoxCategory.Key = "CommandTextBoxCategory"
            Me.CommandTextBoxCategory.Name = "CommandTextBoxCategory"
            '
            'CommandLabelEntryDate
            '
            Me.CommandLabelEntryDate.CommandType = Janus.Windows.UI.CommandBars.CommandType.Text
            Me.CommandLabelEntryDate.Key = "CommandLabelEntryDate"
            Me.CommandLabelEntryDate.Name = "CommandLabelEntryDate"
            Me.CommandLabelEntryDate.Text = "Entry Date"
            '
            'CommandEntryDate
            '
            Me.CommandEntryDate.CommandType = Janus.Windows.UI.CommandBars.CommandType.TextControl
            Me.CommandEntryDate.Key = "CommandEntryDate"
            Me.CommandEntryDate.Name = "CommandEntryDate"
            Me.CommandEntryDate.Text = "Entry Date"
            Me.CommandEntryDate.ToolTipText = "Entry Date"
            '
            'CommandSubmit
            '
            Me.CommandSubmit.Image = CType(resources.GetObject("CommandSubmit.Image"), System.Drawing.Image)
            Me.CommandSubmit.Key = COMMAND_Save
            Me.CommandSubmit.Name = "CommandSubmit"
            Me.CommandSubmit.Text = "Submit"
            Me.CommandSubmit.ToolTipText = "Submit"
            '
            'CommandCategoryView
            '
            Me.CommandCategoryView.Image = CType(resources.GetObject("CommandCategoryView.Image"), System.Drawing.Image)
            Me.CommandCategoryView.Key = "CommandCategoryView"
            Me.CommandCategoryView.Name = "CommandCategoryView"
            Me.CommandCategoryView.Text = "View Categories"
            Me.CommandCategoryView.ToolTipText = "View Categories"
            '
            'CommandAdd
            '
            Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
            Me.CommandAdd.Key = COMMAND_Add
            Me.CommandAdd.Name = COMMAND_Add
            Me.CommandAdd.Shortcut = System.Windows.Forms.Shortcut.CtrlA
            Me.CommandAdd.Text = "&Add Item"
            Me.CommandAdd.ToolTipText = "Add New Item"
            '
            'CommandAddCategory
            '
            Me.CommandAddCategory.Image = CType(resources.GetObject("CommandAddCategory.Image"), System.Drawing.Image)
            Me.CommandAddCategory.Key = "CommandAddCategory"
            Me.CommandAddCategory.Name = "CommandAddCategory"
            Me.CommandAddCategory.Text = "Add Category"
            Me.CommandAddCategory.ToolTipText = "Add New Category"
            '
            'CommandEditItem
            '
            Me.CommandEditItem.Image = CType(resources.GetObject("CommandEditItem.Image"), System.Drawing.Image)
            Me.CommandEditItem.Key = "CommandEditItem"
            Me.CommandEditItem.Name = "CommandEditItem"
            Me.CommandEditItem.Shortcut = System.Windows.Forms.Shortcut.CtrlE
            Me.CommandEditItem.Text = "&Edit Item"
            Me.CommandEditItem.ToolTipText = "Edit Selected Item"
            '
            'CommandEditCategory
            '
            Me.CommandEditCategory.Image = CType(resources.GetObject("CommandEditCategory.Image"), System.Drawing.Image)
            Me.CommandEditCategory.Key = "CommandEditCategory"
            Me.CommandEditCategory.Name = "CommandEditCategory"
            Me.CommandEditCategory.Text = "Rename Category"
            Me.CommandEditCategory.ToolTipText = "Rename Current Category"
            '
            'CommandClose
            '
            Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.None
            Me.CommandClose.Text = "Close"
            '
            'CommandViewInventory
            '
            Me.CommandViewInventory.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
            Me.CommandViewInventory.Image = CType(resources.GetObject("CommandViewInventory.Image"), System.Drawing.Image)
            Me.CommandViewInventory.Key = "CommandViewInventory"
            Me.CommandViewInventory.Name = "CommandViewInventory"
            Me.CommandViewInventory.Text = "View Items"
            Me.CommandViewInventory.ToolTipText = "View Items"
            '
            'CommandViewGroupBy
            '
            Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
            Me.CommandViewGroupBy.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy.Name = COMMAND_GroupBy
            Me.CommandViewGroupBy.Text = "&Group By"
            '
            'CommandRefresh
            '
            Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
            Me.CommandRefresh.Key = COMMAND_Refresh
            Me.CommandRefresh.Name = COMMAND_Refresh
            Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.None
            Me.CommandRefresh.Text = "Refresh"
            '
            'CommandPrintGrid
            '
            Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
            Me.CommandPrintGrid.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid.Name = COMMAND_PrintGrid
            Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.None
            Me.CommandPrintGrid.Text = "&Print"
            '
            'CommandSearchLabel
            '
            Me.CommandSearchLabel.CommandType = Janus.Windows.UI.CommandBars.CommandType.Text
            Me.CommandSearchLabel.Key = "CommandSearchLabel"
            Me.CommandSearchLabel.Name = "CommandSearchLabel"
            Me.CommandSearchLabel.Text = "Item Code:"
            Me.CommandSearchLabel.ToolTipText = "Look for Item Code"
            '
            'CommandRepackage
            '
            Me.CommandRepackage.Key = COMMAND_Repackage
            Me.CommandRepackage.Name = COMMAND_Repackage
            Me.CommandRepackage.Text = "Repackage"
            '
            'CommandCollapse
            '
            Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
            Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
            Me.CommandCollapse.Key = COMMAND_Collapse_All
            Me.CommandCollapse.Name = COMMAND_Collapse_All
            Me.CommandCollapse.Text = "Collapse All"
            '
            'CommandExpand
            '
            Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
            Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
            Me.CommandExpand.Key = COMMAND_Expand_All
            Me.CommandExpand.Name = COMMAND_Expand_All
            Me.CommandExpand.Text = "Expand All"
            '
            'CommandDeliveryOptions
            '
            Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
            Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
            Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
            Me.CommandDeliveryOptions.Shortcut = System.Windows.Forms.Shortcut.None
            Me.CommandDeliveryOptions.Text = "Delivery &Options"
            '
            'CommandAddOrder
            '
            Me.CommandAddOrder.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddTransaferOrder1, Me.CommandRepackage2, Me.Separator22, Me.CommandRepair1})
            Me.CommandAddOrder.Image = CType(resources.GetObject("CommandAddOrder.Image"), System.Drawing.Image)
            Me.CommandAddOrder.Key = "CommandAddOrder"
            Me.CommandAddOrder.Name = "CommandAddOrder"
            Me.CommandAddOrder.Text = "&Actions"
            '
            'CommandAddTransaferOrder1
            '
            Me.CommandAddTransaferOrder1.Key = "CommandAddTransaferOrder"
            Me.CommandAddTransaferOrder1.Name = "CommandAddTransaferOrder1"
            Me.CommandAddTransaferOrder1.Text = "Add &Transfer Order"
            '
            'CommandRepackage2
            '
            Me.CommandRepackage2.Key = COMMAND_Repackage
            Me.CommandRepackage2.Name = "CommandRepackage2"
            Me.CommandRepackage2.Text = "&Repackage"
            '
            'Separator22
            '
            Me.Separator22.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator22.Key = "Separator"
            Me.Separator22.Name = "Separator22"
            '
            'CommandRepair1
            '
            Me.CommandRepair1.Key = COMMAND_Repair
            Me.CommandRepair1.Name = "CommandRepair1"
            Me.CommandRepair1.Text = "Repair &Inventory"
            '
            'CommandAddTransaferOrder
            '
            Me.CommandAddTransaferOrder.Key = "CommandAddTransaferOrder"
            Me.CommandAddTransaferOrder.Name = "CommandAddTransaferOrder"
            Me.CommandAddTransaferOrder.Text = "Add Transfer Order"
            '
            'CommandAddRepackageOrder
            '
            Me.CommandAddRepackageOrder.Key = COMMAND_AddRepackage
            Me.CommandAddRepackageOrder.Name = COMMAND_AddRepackage
            Me.CommandAddRepackageOrder.Text = "Add Repackage Order"
            '
            'CommandRepair
            '
            Me.CommandRepair.Key = COMMAND_Repair
            Me.CommandRepair.Name = COMMAND_Repair
            Me.CommandRepair.Text = "Repair Inventory"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 574)
            Me.LeftRebar1.TabIndex = 1
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(808, 26)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 574)
            Me.RightRebar1.TabIndex = 2
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarSearch, Me.CollapseExpandCommandBar})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.UiCommandBarSearch)
            Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(896, 52)
            Me.TopRebar1.TabIndex = 0
            '
            'MainPanel
            '
            Me.MainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.MainPanel.Controls.Add(Me.ContentPanel)
            Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
            Me.MainPanel.Controls.Add(Me.MainErrorBox)
            Me.MainPanel.Controls.Add(Me.BottomRebar1)
            Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainPanel.Location = New System.Drawing.Point(0, 52)
            Me.MainPanel.Name = "MainPanel"
            Me.MainPanel.Size = New System.Drawing.Size(896, 548)
            Me.MainPanel.TabIndex = 0
            '
            'ContentPanel
            '
            Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
            Me.ContentPanel.Controls.Add(Me.InventoryViewDataGrid)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.ContentPanel.Size = New System.Drawing.Size(896, 525)
            Me.ContentPanel.TabIndex = 1
            '
            'InventoryViewDataGrid
            '
            Me.InventoryViewDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
            Me.InventoryViewDataGrid.ByWhichColumnToSort = Nothing
            Me.InventoryViewDataGrid.ColumnAutoResize = True
            Me.InventoryViewDataGrid.ColumnToSort = Nothing
            Me.InventoryViewDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.InventoryViewDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.InventoryViewDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.InventoryViewDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
            Me.InventoryViewDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.InventoryViewDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.InventoryViewDataGrid.GroupByBoxVisible = False
            Me.InventoryViewDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.InventoryViewDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(231, Byte), Integer))
            Me.InventoryViewDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
            Me.InventoryViewDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseGroupRowFormatStyle
            Me.InventoryViewDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.ScrollBar
            Me.InventoryViewDataGrid.GroupTotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            Me.InventoryViewDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.InventoryViewDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.InventoryViewDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.InventoryViewDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.InventoryViewDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
            Me.InventoryViewDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InventoryViewDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout.IsCurrentLayout = True
            GridEXLayout.Key = "Items"
            GridEXLayout.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.InventoryViewDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout})
            Me.InventoryViewDataGrid.Location = New System.Drawing.Point(5, 5)
            Me.InventoryViewDataGrid.Name = "InventoryViewDataGrid"
            Me.InventoryViewDataGrid.RecordNavigator = True
            Me.InventoryViewDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
            Me.InventoryViewDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.InventoryViewDataGrid.ShowEmptyMessage = False
            Me.InventoryViewDataGrid.Size = New System.Drawing.Size(886, 515)
            Me.InventoryViewDataGrid.TabIndex = 0
            Me.InventoryViewDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
            Me.InventoryViewDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.InventoryViewDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(896, 1)
            Me.MainErrorSplitter.TabIndex = 4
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
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(896, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 5
            Me.MainErrorBox.VisibilityTimerDelay = 100
            Me.MainErrorBox.Visible = False
            '
            'BottomRebar1
            '
            Me.BottomRebar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 548)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(896, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'TopRebar13
            '
            Me.TopRebar13.CommandManager = Me.MainCommandManager
            Me.TopRebar13.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar13.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar13.Name = "TopRebar13"
            Me.TopRebar13.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar13.TabIndex = 0
            '
            'LeftRebar13
            '
            Me.LeftRebar13.CommandManager = Me.MainCommandManager
            Me.LeftRebar13.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar13.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar13.Name = "LeftRebar13"
            Me.LeftRebar13.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar13.TabIndex = 0
            '
            'RightRebar13
            '
            Me.RightRebar13.CommandManager = Me.MainCommandManager
            Me.RightRebar13.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar13.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar13.Name = "RightRebar13"
            Me.RightRebar13.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar13.TabIndex = 0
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
            'TopRebar10
            '
            Me.TopRebar10.CommandManager = Me.MainCommandManager
            Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar10.Name = "TopRebar10"
            Me.TopRebar10.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar10.TabIndex = 0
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
            'CommandAddCategory4
            '
            Me.CommandAddCategory4.Key = "CommandAddCategory"
            Me.CommandAddCategory4.Name = "CommandAddCategory4"
            '
            'Separator29
            '
            Me.Separator29.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator29.Key = "Separator"
            Me.Separator29.Name = "Separator29"
            '
            'CommandEditCategory4
            '
            Me.CommandEditCategory4.Key = "CommandEditCategory"
            Me.CommandEditCategory4.Name = "CommandEditCategory4"
            '
            'Separator30
            '
            Me.Separator30.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator30.Key = "Separator"
            Me.Separator30.Name = "Separator30"
            '
            'CommandBlank7
            '
            Me.CommandBlank7.Key = "CommandBlank"
            Me.CommandBlank7.Name = "CommandBlank7"
            '
            'CommandBlank8
            '
            Me.CommandBlank8.Key = "CommandBlank"
            Me.CommandBlank8.Name = "CommandBlank8"
            '
            'Separator31
            '
            Me.Separator31.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator31.Key = "Separator"
            Me.Separator31.Name = "Separator31"
            '
            'CommandSave3
            '
            Me.CommandSave3.Key = COMMAND_Save
            Me.CommandSave3.Name = "CommandSave3"
            '
            'CommandAdd2
            '
            Me.CommandAdd2.Key = COMMAND_Add
            Me.CommandAdd2.Name = "CommandAdd2"
            '
            'Separator14
            '
            Me.Separator14.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator14.Key = "Separator"
            Me.Separator14.Name = "Separator14"
            '
            'CommandEditItem2
            '
            Me.CommandEditItem2.Key = "CommandEditItem"
            Me.CommandEditItem2.Name = "CommandEditItem2"
            '
            'Separator12
            '
            Me.Separator12.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator12.Key = "Separator"
            Me.Separator12.Name = "Separator12"
            '
            'CommandViewInventory1
            '
            Me.CommandViewInventory1.Key = "CommandViewInventory"
            Me.CommandViewInventory1.Name = "CommandViewInventory1"
            '
            'Separator15
            '
            Me.Separator15.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator15.Key = "Separator"
            Me.Separator15.Name = "Separator15"
            '
            'CommandBlank1
            '
            Me.CommandBlank1.Key = "CommandBlank"
            Me.CommandBlank1.Name = "CommandBlank1"
            '
            'CommandBlank2
            '
            Me.CommandBlank2.Key = "CommandBlank"
            Me.CommandBlank2.Name = "CommandBlank2"
            '
            'Separator17
            '
            Me.Separator17.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator17.Key = "Separator"
            Me.Separator17.Name = "Separator17"
            '
            'CommandLabel_Search
            '
            Me.CommandLabel_Search.Image = CType(resources.GetObject("CommandLabel_Search.Image"), System.Drawing.Image)
            Me.CommandLabel_Search.Key = "CommandLabelSearch"
            Me.CommandLabel_Search.Name = "CommandLabel_Search"
            '
            'CommandTextBox_Item
            '
            Me.CommandTextBox_Item.Key = "CommandTextBoxItem"
            Me.CommandTextBox_Item.Name = "CommandTextBox_Item"
            '
            'Separator16
            '
            Me.Separator16.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator16.Key = "Separator"
            Me.Separator16.Name = "Separator16"
            '
            'CommandCategoryView1
            '
            Me.CommandCategoryView1.Key = "CommandCategoryView"
            Me.CommandCategoryView1.Name = "CommandCategoryView1"
            '
            'Separator5
            '
            Me.Separator5.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator5.Key = "Separator"
            Me.Separator5.Name = "Separator5"
            '
            'CommandExit1
            '
            Me.CommandExit1.Key = COMMAND_Close
            Me.CommandExit1.Name = "CommandExit1"
            '
            'CommandAddCategory2
            '
            Me.CommandAddCategory2.Key = "CommandAddCategory"
            Me.CommandAddCategory2.Name = "CommandAddCategory2"
            '
            'Separator18
            '
            Me.Separator18.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator18.Key = "Separator"
            Me.Separator18.Name = "Separator18"
            '
            'CommandEditCategory2
            '
            Me.CommandEditCategory2.Key = "CommandEditCategory"
            Me.CommandEditCategory2.Name = "CommandEditCategory2"
            '
            'Separator19
            '
            Me.Separator19.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator19.Key = "Separator"
            Me.Separator19.Name = "Separator19"
            '
            'CommandSave1
            '
            Me.CommandSave1.Key = COMMAND_Save
            Me.CommandSave1.Name = "CommandSave1"
            '
            'CommandAddCategory1
            '
            Me.CommandAddCategory1.Key = "CommandAddCategory"
            Me.CommandAddCategory1.Name = "CommandAddCategory1"
            '
            'Separator11
            '
            Me.Separator11.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator11.Key = "Separator"
            Me.Separator11.Name = "Separator11"
            '
            'CommandEditCategory1
            '
            Me.CommandEditCategory1.Key = "CommandEditCategory"
            Me.CommandEditCategory1.Name = "CommandEditCategory1"
            '
            'Separator13
            '
            Me.Separator13.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator13.Key = "Separator"
            Me.Separator13.Name = "Separator13"
            '
            'CommandSubmit1
            '
            Me.CommandSubmit1.Key = COMMAND_Save
            Me.CommandSubmit1.Name = "CommandSubmit1"
            '
            'Separator6
            '
            Me.Separator6.Key = ""
            Me.Separator6.Name = "Separator6"
            '
            'Separator8
            '
            Me.Separator8.Key = ""
            Me.Separator8.Name = "Separator8"
            '
            'CommandBlank4
            '
            Me.CommandBlank4.Key = ""
            Me.CommandBlank4.Name = "CommandBlank4"
            '
            'Separator7
            '
            Me.Separator7.Key = ""
            Me.Separator7.Name = "Separator7"
            '
            'CommandBlank3
            '
            Me.CommandBlank3.Key = ""
            Me.CommandBlank3.Name = "CommandBlank3"
            '
            'Separator10
            '
            Me.Separator10.Key = ""
            Me.Separator10.Name = "Separator10"
            '
            'Separator9
            '
            Me.Separator9.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator9.Key = "Separator"
            Me.Separator9.Name = "Separator9"
            '
            'Separator1
            '
            Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator1.Key = "Separator"
            Me.Separator1.Name = "Separator1"
            '
            'Separator2
            '
            Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator2.Key = "Separator"
            Me.Separator2.Name = "Separator2"
            '
            'Separator3
            '
            Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator3.Key = "Separator"
            Me.Separator3.Name = "Separator3"
            '
            'Separator4
            '
            Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator4.Key = "Separator"
            Me.Separator4.Name = "Separator4"
            '
            'MainImageList
            '
            Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
            Me.MainImageList.Images.SetKeyName(0, "")
            Me.MainImageList.Images.SetKeyName(1, "")
            '
            'CommandAdd1
            '
            Me.CommandAdd1.Key = COMMAND_Add
            Me.CommandAdd1.Name = "CommandAdd1"
            '
            'CommandEditItem1
            '
            Me.CommandEditItem1.Key = "CommandEditItem"
            Me.CommandEditItem1.Name = "CommandEditItem1"
            '
            'CommandViewInventory2
            '
            Me.CommandViewInventory2.Key = "CommandViewInventory"
            Me.CommandViewInventory2.Name = "CommandViewInventory2"
            '
            'Separator20
            '
            Me.Separator20.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator20.Key = "Separator"
            Me.Separator20.Name = "Separator20"
            '
            'CommandLabelSearch1
            '
            Me.CommandLabelSearch1.Key = "CommandLabelSearch"
            Me.CommandLabelSearch1.Name = "CommandLabelSearch1"
            '
            'CommandTextBoxItem1
            '
            Me.CommandTextBoxItem1.Key = "CommandTextBoxItem"
            Me.CommandTextBoxItem1.Name = "CommandTextBoxItem1"
            '
            'Separator21
            '
            Me.Separator21.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator21.Key = "Separator"
            Me.Separator21.Name = "Separator21"
            '
            'CommandAddCategory3
            '
            Me.CommandAddCategory3.Key = "CommandAddCategory"
            Me.CommandAddCategory3.Name = "CommandAddCategory3"
            '
            'CommandEditCategory3
            '
            Me.CommandEditCategory3.Key = "CommandEditCategory"
            Me.CommandEditCategory3.Name = "CommandEditCategory3"
            '
            'CommandSave2
            '
            Me.CommandSave2.Key = COMMAND_Save
            Me.CommandSave2.Name = "CommandSave2"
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
            'InventoryViewPane
            '
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.Name = "InventoryViewPane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(896, 600)
            Me.Title = "On-Hand Inventory"
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UiCommandBarSearch, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.InventoryViewDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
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
#End Region
    End Class

End Namespace
