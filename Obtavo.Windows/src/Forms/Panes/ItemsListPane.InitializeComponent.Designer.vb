Imports Obtavo.WinControls
Imports Obtavo.WinControls.Panes
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls.Messaging
Imports Obtavo.Windows.Forms.CommandHelper
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.BusinessObjects
Namespace Forms.Panes
Partial Class ItemsListPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemsListPane))
        Dim InventoryItems_Design_Time_Layout_Inventory As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim PropertySetDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.MainCommandManager = New UICommandManager(Me.components)
        Me.BottomRebar2 = New UIRebar()
        Me.UiCommandBarSearch = New UICommandBar()
        Me.CommandAdd3 = New UICommand(COMMAND_Add)
        Me.CommandEditItem3 = New UICommand(COMMAND_Edit)
        Me.CommandRefresh1 = New UICommand(COMMAND_Refresh)
        Me.CommandClose1 = New UICommand(COMMAND_Close)
        Me.Separator22 = New UICommand("Separator")
        Me.CommandPrintGrid1 = New UICommand(COMMAND_PrintGrid)
        Me.Separator23 = New UICommand("Separator")
        Me.CommandItemCode1 = New UICommand("CommandItemCode")
        Me.CommandTextBoxItemCode1 = New UICommand("CommandTextBoxItemCode")
        Me.UiCommandBarExpandCollapse = New UICommandBar()
        Me.CommandExpand1 = New UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy2 = New UICommand(COMMAND_GroupBy)
        Me.UiCommandBarAdd = New UICommandBar()
        Me.CommandAddCategory4 = New UICommand(COMMAND_Category_Add)
        Me.CommandEditCategory4 = New UICommand(COMMAND_Category_Edit)
        Me.Separator24 = New UICommand("Separator")
        Me.CommandRemoveCategory1 = New UICommand(COMMAND_Category_Remove)
        Me.CommandLabelSearch = New UICommand("CommandLabelSearch")
        Me.CommandTextBoxItem = New UICommand("CommandTextBoxItem")
        Me.CommandLabelCategory = New UICommand("CommandLabelCategory")
        Me.CommandTextBoxCategory = New UICommand("CommandTextBoxCategory")
        Me.CommandLabelEntryDate = New UICommand("CommandLabelEntryDate")
        Me.CommandEntryDate = New UICommand("CommandEntryDate")
        Me.CommandSubmit = New UICommand(COMMAND_Save)
        Me.CommandCategoryView = New UICommand("CommandCategoryView")
        Me.CommandAddItem = New UICommand(COMMAND_Add)
        Me.CommandAddCategory = New UICommand(COMMAND_Category_Add)
        Me.CommandEditItem = New UICommand(COMMAND_Edit)
        Me.CommandEditCategory = New UICommand(COMMAND_Category_Edit)
        Me.CommandClose = New UICommand(COMMAND_Close)
        Me.CommandViewInventory = New UICommand("CommandViewInventory")
        Me.CommandViewGroupBy = New UICommand(COMMAND_GroupBy)
        Me.CommandRemoveCategory = New UICommand(COMMAND_Category_Remove)
        Me.CommandItemCode = New UICommand("CommandItemCode")
        Me.CommandTextBoxItemCode = New UICommand("CommandTextBoxItemCode")
        Me.CommandUpcNumber = New UICommand("CommandUpcNumber")
        Me.CommandTextBoxUpcNumber = New UICommand("CommandTextBoxUpcNumber")
        Me.CommandSearch = New UICommand(COMMAND_Search)
        Me.CommandPrintGrid = New UICommand(COMMAND_PrintGrid)
        Me.CommandRefresh = New UICommand(COMMAND_Refresh)
        Me.CommandExpand = New UICommand(COMMAND_Expand_All)
        Me.CommandCollapse = New UICommand(COMMAND_Collapse_All)
        Me.LeftRebar1 = New UIRebar()
        Me.RightRebar1 = New UIRebar()
        Me.TopRebar1 = New UIRebar()
        Me.CommandExpandAll1 = New UICommand("CommandExpandAll")
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.uiPanelGridView = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelGridViewContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.ItemsUiTab = New Janus.Windows.UI.Tab.UITab()
        Me.ItemListTabPage = New Janus.Windows.UI.Tab.UITabPage()
        Me.InventoryItemsDataGrid = New DataGrid()
        Me.PropertySetTabPage = New Janus.Windows.UI.Tab.UITabPage()
        Me.PropertySetDataGrid = New DataGrid()
        Me.uiPanelTreeView = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelTreeViewContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.CategoriesTreeView = New TreeView(Me.components)
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New MessageSummary()
        Me.BottomRebar1 = New UIRebar()
        Me.TopRebar18 = New UIRebar()
        Me.LeftRebar18 = New UIRebar()
        Me.RightRebar18 = New UIRebar()
        Me.TopRebar17 = New UIRebar()
        Me.LeftRebar17 = New UIRebar()
        Me.RightRebar17 = New UIRebar()
        Me.TopRebar16 = New UIRebar()
        Me.LeftRebar16 = New UIRebar()
        Me.RightRebar16 = New UIRebar()
        Me.TopRebar15 = New UIRebar()
        Me.LeftRebar15 = New UIRebar()
        Me.RightRebar15 = New UIRebar()
        Me.TopRebar14 = New UIRebar()
        Me.LeftRebar14 = New UIRebar()
        Me.RightRebar14 = New UIRebar()
        Me.TopRebar13 = New UIRebar()
        Me.LeftRebar13 = New UIRebar()
        Me.RightRebar13 = New UIRebar()
        Me.TopRebar12 = New UIRebar()
        Me.LeftRebar12 = New UIRebar()
        Me.RightRebar12 = New UIRebar()
        Me.TopRebar11 = New UIRebar()
        Me.LeftRebar11 = New UIRebar()
        Me.RightRebar11 = New UIRebar()
        Me.TopRebar10 = New UIRebar()
        Me.LeftRebar10 = New UIRebar()
        Me.RightRebar10 = New UIRebar()
        Me.TopRebar9 = New UIRebar()
        Me.LeftRebar9 = New UIRebar()
        Me.RightRebar9 = New UIRebar()
        Me.TopRebar8 = New UIRebar()
        Me.LeftRebar8 = New UIRebar()
        Me.RightRebar8 = New UIRebar()
        Me.TopRebar7 = New UIRebar()
        Me.LeftRebar7 = New UIRebar()
        Me.RightRebar7 = New UIRebar()
        Me.TopRebar6 = New UIRebar()
        Me.LeftRebar6 = New UIRebar()
        Me.RightRebar6 = New UIRebar()
        Me.TopRebar5 = New UIRebar()
        Me.LeftRebar5 = New UIRebar()
        Me.RightRebar5 = New UIRebar()
        Me.TopRebar4 = New UIRebar()
        Me.LeftRebar4 = New UIRebar()
        Me.RightRebar4 = New UIRebar()
        Me.TopRebar3 = New UIRebar()
        Me.LeftRebar3 = New UIRebar()
        Me.RightRebar3 = New UIRebar()
        Me.TopRebar2 = New UIRebar()
        Me.LeftRebar2 = New UIRebar()
        Me.RightRebar2 = New UIRebar()
        Me.CommandAdd2 = New UICommand(COMMAND_Add)
        Me.Separator14 = New UICommand("Separator")
        Me.CommandEditItem2 = New UICommand("CommandEditItem")
        Me.Separator12 = New UICommand("Separator")
        Me.CommandViewInventory1 = New UICommand("CommandViewInventory")
        Me.Separator15 = New UICommand("Separator")
        Me.CommandBlank1 = New UICommand("CommandBlank")
        Me.CommandBlank2 = New UICommand("CommandBlank")
        Me.Separator17 = New UICommand("Separator")
        Me.CommandLabel_Search = New UICommand("CommandLabelSearch")
        Me.CommandTextBox_Item = New UICommand("CommandTextBoxItem")
        Me.Separator16 = New UICommand("Separator")
        Me.CommandCategoryView1 = New UICommand("CommandCategoryView")
        Me.Separator5 = New UICommand("Separator")
        Me.CommandExit1 = New UICommand(COMMAND_Close)
        Me.CommandAddCategory2 = New UICommand(COMMAND_Category_Add)
        Me.Separator18 = New UICommand("Separator")
        Me.CommandEditCategory2 = New UICommand(COMMAND_Category_Edit)
        Me.Separator19 = New UICommand("Separator")
        Me.CommandSave1 = New UICommand(COMMAND_Save)
        Me.CommandAddCategory1 = New UICommand(COMMAND_Category_Add)
        Me.Separator11 = New UICommand("Separator")
        Me.CommandEditCategory1 = New UICommand(COMMAND_Category_Edit)
        Me.Separator13 = New UICommand("Separator")
        Me.CommandSubmit1 = New UICommand(COMMAND_Save)
        Me.Separator6 = New UICommand("")
        Me.Separator8 = New UICommand("")
        Me.CommandBlank4 = New UICommand("")
        Me.Separator7 = New UICommand("")
        Me.CommandBlank3 = New UICommand("")
        Me.Separator10 = New UICommand("")
        Me.Separator9 = New UICommand("Separator")
        Me.Separator1 = New UICommand("Separator")
        Me.Separator2 = New UICommand("Separator")
        Me.Separator3 = New UICommand("Separator")
        Me.Command06 = New UICommand("Command0")
        Me.Separator4 = New UICommand("Separator")
        Me.InventoryPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.CommandAdd1 = New UICommand(COMMAND_Add)
        Me.CommandEditItem1 = New UICommand("CommandEditItem")
        Me.CommandViewInventory2 = New UICommand("CommandViewInventory")
        Me.Separator20 = New UICommand("Separator")
        Me.CommandLabelSearch1 = New UICommand("CommandLabelSearch")
        Me.CommandTextBoxItem1 = New UICommand("CommandTextBoxItem")
        Me.Separator21 = New UICommand("Separator")
        Me.CommandAddCategory3 = New UICommand(COMMAND_Category_Add)
        Me.CommandEditCategory3 = New UICommand(COMMAND_Category_Edit)
        Me.CommandSave2 = New UICommand(COMMAND_Save)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarExpandCollapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.uiPanelGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelGridView.SuspendLayout()
        Me.uiPanelGridViewContainer.SuspendLayout()
        CType(Me.ItemsUiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsUiTab.SuspendLayout()
        Me.ItemListTabPage.SuspendLayout()
        CType(Me.InventoryItemsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PropertySetTabPage.SuspendLayout()
        CType(Me.PropertySetDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelTreeView.SuspendLayout()
        Me.uiPanelTreeViewContainer.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.InventoryPanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarSearch, Me.UiCommandBarExpandCollapse, Me.UiCommandBarAdd})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandLabelSearch, Me.CommandTextBoxItem, Me.CommandLabelCategory, Me.CommandTextBoxCategory, Me.CommandLabelEntryDate, Me.CommandEntryDate, Me.CommandSubmit, Me.CommandCategoryView, Me.CommandAddItem, Me.CommandAddCategory, Me.CommandEditItem, Me.CommandEditCategory, Me.CommandClose, Me.CommandViewInventory, Me.CommandViewGroupBy, Me.CommandRemoveCategory, Me.CommandItemCode, Me.CommandTextBoxItemCode, Me.CommandUpcNumber, Me.CommandTextBoxUpcNumber, Me.CommandSearch, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandExpand, Me.CommandCollapse})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("f5a6dcfb-662d-4972-99e9-42a9b428825f")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.MainCommandManager
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 608)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(856, 0)
        Me.BottomRebar2.TabIndex = 4
        '
        'UiCommandBarSearch
        '
        Me.UiCommandBarSearch.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarSearch.CommandManager = Me.MainCommandManager
        Me.UiCommandBarSearch.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd3, Me.CommandEditItem3, Me.CommandRefresh1, Me.CommandClose1, Me.Separator22, Me.CommandPrintGrid1, Me.Separator23, Me.CommandItemCode1, Me.CommandTextBoxItemCode1})
        Me.UiCommandBarSearch.Key = "CommandBarSearch"
        Me.UiCommandBarSearch.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarSearch.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarSearch.Name = "UiCommandBarSearch"
        Me.UiCommandBarSearch.RowIndex = 0
        Me.UiCommandBarSearch.Size = New System.Drawing.Size(856, 26)
        Me.UiCommandBarSearch.TabIndex = 0
        Me.UiCommandBarSearch.Text = "CommandBar1"
        Me.UiCommandBarSearch.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAdd3
        '
        Me.CommandAdd3.Key = COMMAND_Add
        Me.CommandAdd3.Name = "CommandAdd3"
        Me.CommandAdd3.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd3.ToolTipText = "Add New Item"
        '
        'CommandEditItem3
        '
        Me.CommandEditItem3.Key = COMMAND_Edit
        Me.CommandEditItem3.Name = "CommandEditItem3"
        Me.CommandEditItem3.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEditItem3.Text = "&Edit Item"
        Me.CommandEditItem3.ToolTipText = "Edit Selected Item"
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
        'Separator22
        '
        Me.Separator22.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator22.Key = "Separator"
        Me.Separator22.Name = "Separator22"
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
        'CommandItemCode1
        '
        Me.CommandItemCode1.Key = "CommandItemCode"
        Me.CommandItemCode1.Name = "CommandItemCode1"
        '
        'CommandTextBoxItemCode1
        '
        Me.CommandTextBoxItemCode1.ControlValue = ""
        Me.CommandTextBoxItemCode1.Key = "CommandTextBoxItemCode"
        Me.CommandTextBoxItemCode1.Name = "CommandTextBoxItemCode1"
        Me.CommandTextBoxItemCode1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'UiCommandBarExpandCollapse
        '
        Me.UiCommandBarExpandCollapse.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarExpandCollapse.CommandManager = Me.MainCommandManager
        Me.UiCommandBarExpandCollapse.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy2})
        Me.UiCommandBarExpandCollapse.Key = "CommandBarExpandCollapse"
        Me.UiCommandBarExpandCollapse.Location = New System.Drawing.Point(0, 26)
        Me.UiCommandBarExpandCollapse.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarExpandCollapse.Name = "UiCommandBarExpandCollapse"
        Me.UiCommandBarExpandCollapse.RowIndex = 1
        Me.UiCommandBarExpandCollapse.Size = New System.Drawing.Size(123, 26)
        Me.UiCommandBarExpandCollapse.TabIndex = 2
        Me.UiCommandBarExpandCollapse.Text = "Expand Collapse"
        Me.UiCommandBarExpandCollapse.Wrappable = Janus.Windows.UI.InheritableBoolean.[False]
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
        'CommandViewGroupBy2
        '
        Me.CommandViewGroupBy2.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy2.Name = "CommandViewGroupBy2"
        Me.CommandViewGroupBy2.Text = "&Group By "
        Me.CommandViewGroupBy2.ToolTipText = "Show Group By Box "
        '
        'UiCommandBarAdd
        '
        Me.UiCommandBarAdd.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBarAdd.CommandManager = Me.MainCommandManager
        Me.UiCommandBarAdd.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddCategory4, Me.CommandEditCategory4, Me.Separator24, Me.CommandRemoveCategory1})
        Me.UiCommandBarAdd.Key = "CommandBarAdd"
        Me.UiCommandBarAdd.Location = New System.Drawing.Point(123, 26)
        Me.UiCommandBarAdd.Name = "UiCommandBarAdd"
        Me.UiCommandBarAdd.RowIndex = 1
        Me.UiCommandBarAdd.Size = New System.Drawing.Size(318, 26)
        Me.UiCommandBarAdd.TabIndex = 1
        Me.UiCommandBarAdd.Text = "CommandBar1"
        Me.UiCommandBarAdd.Wrappable = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandAddCategory4
        '
        Me.CommandAddCategory4.Key = COMMAND_Category_Add
        Me.CommandAddCategory4.Name = "CommandAddCategory4"
        Me.CommandAddCategory4.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.CommandAddCategory4.Text = "Add &Category"
        Me.CommandAddCategory4.ToolTipText = "Add New Category"
        '
        'CommandEditCategory4
        '
        Me.CommandEditCategory4.Key = COMMAND_Category_Edit
        Me.CommandEditCategory4.Name = "CommandEditCategory4"
        Me.CommandEditCategory4.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandEditCategory4.Text = "Edit Catego&ry"
        Me.CommandEditCategory4.ToolTipText = "Edit the selected category and its property sets."
        '
        'Separator24
        '
        Me.Separator24.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator24.Key = "Separator"
        Me.Separator24.Name = "Separator24"
        '
        'CommandRemoveCategory1
        '
        Me.CommandRemoveCategory1.Image = CType(resources.GetObject("CommandRemoveCategory1.Image"), System.Drawing.Image)
        Me.CommandRemoveCategory1.Key = COMMAND_Category_Remove
        Me.CommandRemoveCategory1.Name = "CommandRemoveCategory1"
        Me.CommandRemoveCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.CommandRemoveCategory1.Text = "&Remove  Category"
        Me.CommandRemoveCategory1.ToolTipText = "Remove Category From Category Tree"
        '
        'CommandLabelSearch
        '
        Me.CommandLabelSearch.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandLabelSearch.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandLabelSearch.Image = CType(resources.GetObject("CommandLabelSearch.Image"), System.Drawing.Image)
        Me.CommandLabelSearch.Key = "CommandLabelSearch"
        Me.CommandLabelSearch.Name = "CommandLabelSearch"
        Me.CommandLabelSearch.Text = "Search"
        '
        'CommandTextBoxItem
        '
        Me.CommandTextBoxItem.CommandType = Janus.Windows.UI.CommandBars.CommandType.ComboBox
        Me.CommandTextBoxItem.ControlValue = ""
        Me.CommandTextBoxItem.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandTextBoxItem.Key = "CommandTextBoxItem"
        Me.CommandTextBoxItem.Name = "CommandTextBoxItem"
        Me.CommandTextBoxItem.Text = "TextBoxItem"
        '
        'CommandLabelCategory
        '
        Me.CommandLabelCategory.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandLabelCategory.Key = "CommandLabelCategory"
        Me.CommandLabelCategory.MdiList = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandLabelCategory.Name = "CommandLabelCategory"
        Me.CommandLabelCategory.Text = "Category"
        '
        'CommandTextBoxCategory
        '
        Me.CommandTextBoxCategory.CommandType = Janus.Windows.UI.CommandBars.CommandType.ComboBox
        Me.CommandTextBoxCategory.ControlValue = ""
        Me.CommandTextBoxCategory.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandTextBoxCategory.Key = "CommandTextBoxCategory"
        Me.CommandTextBoxCategory.Name = "CommandTextBoxCategory"
        Me.CommandTextBoxCategory.Text = "TextBoxCategory"
        '
        'CommandLabelEntryDate
        '
        Me.CommandLabelEntryDate.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandLabelEntryDate.Key = "CommandLabelEntryDate"
        Me.CommandLabelEntryDate.Name = "CommandLabelEntryDate"
        Me.CommandLabelEntryDate.Text = "Entry Date"
        '
        'CommandEntryDate
        '
        Me.CommandEntryDate.CommandType = Janus.Windows.UI.CommandBars.CommandType.CalendarCombo
        Me.CommandEntryDate.Key = "CommandEntryDate"
        Me.CommandEntryDate.Name = "CommandEntryDate"
        Me.CommandEntryDate.Text = "EntryDate"
        '
        'CommandSubmit
        '
        Me.CommandSubmit.Image = CType(resources.GetObject("CommandSubmit.Image"), System.Drawing.Image)
        Me.CommandSubmit.Key = COMMAND_Save
        Me.CommandSubmit.Name = "CommandSubmit"
        Me.CommandSubmit.Text = "Save"
        '
        'CommandCategoryView
        '
        Me.CommandCategoryView.Image = CType(resources.GetObject("CommandCategoryView.Image"), System.Drawing.Image)
        Me.CommandCategoryView.Key = "CommandCategoryView"
        Me.CommandCategoryView.Name = "CommandCategoryView"
        Me.CommandCategoryView.Text = "View Categories"
        '
        'CommandAddItem
        '
        Me.CommandAddItem.Image = CType(resources.GetObject("CommandAddItem.Image"), System.Drawing.Image)
        Me.CommandAddItem.Key = COMMAND_Add
        Me.CommandAddItem.Name = "CommandAddItem"
        Me.CommandAddItem.Text = "&Add Item"
        '
        'CommandAddCategory
        '
        Me.CommandAddCategory.Image = CType(resources.GetObject("CommandAddCategory.Image"), System.Drawing.Image)
        Me.CommandAddCategory.Key = COMMAND_Category_Add
        Me.CommandAddCategory.Name = COMMAND_Category_Add
        Me.CommandAddCategory.Text = "&Add Ca&tegory"
        '
        'CommandEditItem
        '
        Me.CommandEditItem.Image = CType(resources.GetObject("CommandEditItem.Image"), System.Drawing.Image)
        Me.CommandEditItem.Key = COMMAND_Edit
        Me.CommandEditItem.Name = "CommandEditItem"
        Me.CommandEditItem.Text = "&Edit Item"
        '
        'CommandEditCategory
        '
        Me.CommandEditCategory.Image = CType(resources.GetObject("CommandEditCategory.Image"), System.Drawing.Image)
        Me.CommandEditCategory.Key = COMMAND_Category_Edit
        Me.CommandEditCategory.Name = COMMAND_Category_Edit
        Me.CommandEditCategory.Text = "E&dit Category"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandViewInventory
        '
        Me.CommandViewInventory.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandViewInventory.Key = "CommandViewInventory"
        Me.CommandViewInventory.Name = "CommandViewInventory"
        Me.CommandViewInventory.Text = "View Items"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "&Group By "
        '
        'CommandRemoveCategory
        '
        Me.CommandRemoveCategory.Key = COMMAND_Category_Remove
        Me.CommandRemoveCategory.Name = COMMAND_Category_Remove
        Me.CommandRemoveCategory.Text = "Re&move Category"
        '
        'CommandItemCode
        '
        Me.CommandItemCode.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandItemCode.Key = "CommandItemCode"
        Me.CommandItemCode.Name = "CommandItemCode"
        Me.CommandItemCode.Text = "Item Code:"
        Me.CommandItemCode.ToolTipText = "Look for Item Code"
        '
        'CommandTextBoxItemCode
        '
        Me.CommandTextBoxItemCode.CommandType = Janus.Windows.UI.CommandBars.CommandType.ComboBox
        Me.CommandTextBoxItemCode.ControlValue = ""
        Me.CommandTextBoxItemCode.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandTextBoxItemCode.Key = "CommandTextBoxItemCode"
        Me.CommandTextBoxItemCode.Name = "CommandTextBoxItemCode"
        '
        'CommandUpcNumber
        '
        Me.CommandUpcNumber.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandUpcNumber.Key = "CommandUpcNumber"
        Me.CommandUpcNumber.Name = "CommandUpcNumber"
        Me.CommandUpcNumber.Text = "UPC Number"
        '
        'CommandTextBoxUpcNumber
        '
        Me.CommandTextBoxUpcNumber.CommandType = Janus.Windows.UI.CommandBars.CommandType.ComboBox
        Me.CommandTextBoxUpcNumber.ControlValue = ""
        Me.CommandTextBoxUpcNumber.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandTextBoxUpcNumber.Key = "CommandTextBoxUpcNumber"
        Me.CommandTextBoxUpcNumber.Name = "CommandTextBoxUpcNumber"
        '
        'CommandSearch
        '
        Me.CommandSearch.Image = CType(resources.GetObject("CommandSearch.Image"), System.Drawing.Image)
        Me.CommandSearch.Key = COMMAND_Search
        Me.CommandSearch.Name = COMMAND_Search
        Me.CommandSearch.Text = "Search"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "&Print"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = COMMAND_Expand_All
        Me.CommandExpand.Name = COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = COMMAND_Collapse_All
        Me.CommandCollapse.Name = COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 52)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 556)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(856, 52)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 556)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarSearch, Me.UiCommandBarAdd, Me.UiCommandBarExpandCollapse})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarSearch)
        Me.TopRebar1.Controls.Add(Me.UiCommandBarAdd)
        Me.TopRebar1.Controls.Add(Me.UiCommandBarExpandCollapse)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(856, 52)
        Me.TopRebar1.TabIndex = 0
        '
        'CommandExpandAll1
        '
        Me.CommandExpandAll1.Key = "CommandExpandAll"
        Me.CommandExpandAll1.Name = "CommandExpandAll1"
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
        Me.MainPanel.Size = New System.Drawing.Size(856, 556)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.uiPanelGridView)
        Me.ContentPanel.Controls.Add(Me.uiPanelTreeView)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(856, 533)
        Me.ContentPanel.TabIndex = 1
        '
        'uiPanelGridView
        '
        Me.uiPanelGridView.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelGridView.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelGridView.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelGridView.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelGridView.InnerContainer = Me.uiPanelGridViewContainer
        Me.uiPanelGridView.Location = New System.Drawing.Point(203, 3)
        Me.uiPanelGridView.Name = "uiPanelGridView"
        Me.uiPanelGridView.Size = New System.Drawing.Size(650, 527)
        Me.uiPanelGridView.TabIndex = 4
        Me.uiPanelGridView.Text = "Item List"
        '
        'uiPanelGridViewContainer
        '
        Me.uiPanelGridViewContainer.Controls.Add(Me.ItemsUiTab)
        Me.uiPanelGridViewContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiPanelGridViewContainer.Name = "uiPanelGridViewContainer"
        Me.uiPanelGridViewContainer.Size = New System.Drawing.Size(648, 525)
        Me.uiPanelGridViewContainer.TabIndex = 0
        '
        'ItemsUiTab
        '
        Me.ItemsUiTab.Controls.Add(Me.ItemListTabPage)
        Me.ItemsUiTab.Controls.Add(Me.PropertySetTabPage)
        Me.ItemsUiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsUiTab.Location = New System.Drawing.Point(0, 0)
        Me.ItemsUiTab.Name = "ItemsUiTab"
        Me.ItemsUiTab.Size = New System.Drawing.Size(648, 525)
        Me.ItemsUiTab.TabIndex = 1
        Me.ItemsUiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.ItemListTabPage, Me.PropertySetTabPage})
        Me.ItemsUiTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'ItemListTabPage
        '
        Me.ItemListTabPage.Controls.Add(Me.InventoryItemsDataGrid)
        Me.ItemListTabPage.Location = New System.Drawing.Point(1, 21)
        Me.ItemListTabPage.Name = TABPAGE_ItemList
        Me.ItemListTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.ItemListTabPage.Size = New System.Drawing.Size(646, 503)
        Me.ItemListTabPage.TabIndex = 0
        Me.ItemListTabPage.Text = "Item List"
        '
        'InventoryItemsDataGrid
        '
        Me.InventoryItemsDataGrid.ByWhichColumnToSort = Nothing
        Me.InventoryItemsDataGrid.CardSpacing = 20
        Me.InventoryItemsDataGrid.ColumnAutoResize = True
        Me.InventoryItemsDataGrid.ColumnToSort = Nothing
        Me.InventoryItemsDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InventoryItemsDataGrid.DynamicFiltering = True
        Me.InventoryItemsDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.InventoryItemsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.InventoryItemsDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.InventoryItemsDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.InventoryItemsDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.InventoryItemsDataGrid.GroupByBoxVisible = False
        Me.InventoryItemsDataGrid.GroupIndent = 20
        Me.InventoryItemsDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Automatic
        Me.InventoryItemsDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.InventoryItemsDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
        Me.InventoryItemsDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.InventoryItemsDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.InventoryItemsDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.InventoryItemsDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.WithoutFocus
        Me.InventoryItemsDataGrid.Hierarchical = True
        Me.InventoryItemsDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InventoryItemsDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        InventoryItems_Design_Time_Layout_Inventory.IsCurrentLayout = True
        InventoryItems_Design_Time_Layout_Inventory.Key = "Inventory"
        InventoryItems_Design_Time_Layout_Inventory.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.InventoryItemsDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {InventoryItems_Design_Time_Layout_Inventory})
        Me.InventoryItemsDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.InventoryItemsDataGrid.Name = "InventoryItemsDataGrid"
        Me.InventoryItemsDataGrid.RecordNavigator = True
        Me.InventoryItemsDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.InventoryItemsDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryItemsDataGrid.ShowEmptyMessage = False
        Me.InventoryItemsDataGrid.Size = New System.Drawing.Size(636, 493)
        Me.InventoryItemsDataGrid.TabIndex = 1
        Me.InventoryItemsDataGrid.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.InventoryItemsDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.InventoryItemsDataGrid.TotalRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Tile
        Me.InventoryItemsDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.ProgrammaticOnly
        Me.InventoryItemsDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'PropertySetTabPage
        '
        Me.PropertySetTabPage.Controls.Add(Me.PropertySetDataGrid)
        Me.PropertySetTabPage.Location = New System.Drawing.Point(1, 21)
        Me.PropertySetTabPage.Name = TABPAGE_PropertySet
        Me.PropertySetTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.PropertySetTabPage.Size = New System.Drawing.Size(646, 503)
        Me.PropertySetTabPage.TabIndex = 1
        Me.PropertySetTabPage.Text = "Property Sets"
        '
        'PropertySetDataGrid
        '
        Me.PropertySetDataGrid.ByWhichColumnToSort = Nothing
        Me.PropertySetDataGrid.ColumnAutoResize = True
        Me.PropertySetDataGrid.ColumnToSort = Nothing
        PropertySetDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.PropertySetDataGrid.DesignTimeLayout = PropertySetDataGrid_DesignTimeLayout
        Me.PropertySetDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertySetDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.PropertySetDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.PropertySetDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.PropertySetDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PropertySetDataGrid.GroupByBoxVisible = False
        Me.PropertySetDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.PropertySetDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.PropertySetDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.WithoutFocus
        Me.PropertySetDataGrid.Hierarchical = True
        Me.PropertySetDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PropertySetDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.PropertySetDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.PropertySetDataGrid.Name = "PropertySetDataGrid"
        Me.PropertySetDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.PropertySetDataGrid.ShowEmptyMessage = False
        Me.PropertySetDataGrid.Size = New System.Drawing.Size(636, 493)
        Me.PropertySetDataGrid.TabIndex = 2
        Me.PropertySetDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.PropertySetDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'uiPanelTreeView
        '
        Me.uiPanelTreeView.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelTreeView.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelTreeView.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uiPanelTreeView.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Collapse
        Me.uiPanelTreeView.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelTreeView.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelTreeView.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.uiPanelTreeView.InnerContainer = Me.uiPanelTreeViewContainer
        Me.uiPanelTreeView.Location = New System.Drawing.Point(3, 3)
        Me.uiPanelTreeView.Name = "uiPanelTreeView"
        Me.uiPanelTreeView.Size = New System.Drawing.Size(200, 527)
        Me.uiPanelTreeView.TabIndex = 4
        Me.uiPanelTreeView.TabStateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelTreeView.Text = "Categories"
        Me.uiPanelTreeView.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'uiPanelTreeViewContainer
        '
        Me.uiPanelTreeViewContainer.Controls.Add(Me.CategoriesTreeView)
        Me.uiPanelTreeViewContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelTreeViewContainer.Name = "uiPanelTreeViewContainer"
        Me.uiPanelTreeViewContainer.Size = New System.Drawing.Size(193, 503)
        Me.uiPanelTreeViewContainer.TabIndex = 0
        '
        'CategoriesTreeView
        '
        Me.CategoriesTreeView.AllowDrop = True
        Me.CategoriesTreeView.AllowSelect = False
        Me.CategoriesTreeView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CategoriesTreeView.CurrentDropTarget = Nothing
        Me.CategoriesTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CategoriesTreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoriesTreeView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CategoriesTreeView.HideSelection = False
        Me.CategoriesTreeView.HotTracking = True
        Me.CategoriesTreeView.ImageIndex = 0
        Me.CategoriesTreeView.ImageList = Me.MainImageList
        Me.CategoriesTreeView.Location = New System.Drawing.Point(0, 0)
        Me.CategoriesTreeView.Name = "CategoriesTreeView"
        Me.CategoriesTreeView.SelectedImageIndex = 1
        Me.CategoriesTreeView.Size = New System.Drawing.Size(193, 503)
        Me.CategoriesTreeView.TabIndex = 1
        '
        'MainImageList
        '
        Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MainImageList.Images.SetKeyName(0, "")
        Me.MainImageList.Images.SetKeyName(1, "")
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(856, 1)
        Me.MainErrorSplitter.TabIndex = 5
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
        Me.MainErrorBox.Size = New System.Drawing.Size(856, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 6
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'BottomRebar1
        '
        Me.BottomRebar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 556)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(856, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'TopRebar18
        '
        Me.TopRebar18.CommandManager = Me.MainCommandManager
        Me.TopRebar18.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar18.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar18.Name = "TopRebar18"
        Me.TopRebar18.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar18.TabIndex = 0
        '
        'LeftRebar18
        '
        Me.LeftRebar18.CommandManager = Me.MainCommandManager
        Me.LeftRebar18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar18.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar18.Name = "LeftRebar18"
        Me.LeftRebar18.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar18.TabIndex = 0
        '
        'RightRebar18
        '
        Me.RightRebar18.CommandManager = Me.MainCommandManager
        Me.RightRebar18.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar18.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar18.Name = "RightRebar18"
        Me.RightRebar18.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar18.TabIndex = 0
        '
        'TopRebar17
        '
        Me.TopRebar17.CommandManager = Me.MainCommandManager
        Me.TopRebar17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar17.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar17.Name = "TopRebar17"
        Me.TopRebar17.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar17.TabIndex = 0
        '
        'LeftRebar17
        '
        Me.LeftRebar17.CommandManager = Me.MainCommandManager
        Me.LeftRebar17.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar17.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar17.Name = "LeftRebar17"
        Me.LeftRebar17.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar17.TabIndex = 0
        '
        'RightRebar17
        '
        Me.RightRebar17.CommandManager = Me.MainCommandManager
        Me.RightRebar17.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar17.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar17.Name = "RightRebar17"
        Me.RightRebar17.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar17.TabIndex = 0
        '
        'TopRebar16
        '
        Me.TopRebar16.CommandManager = Me.MainCommandManager
        Me.TopRebar16.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar16.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar16.Name = "TopRebar16"
        Me.TopRebar16.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar16.TabIndex = 0
        '
        'LeftRebar16
        '
        Me.LeftRebar16.CommandManager = Me.MainCommandManager
        Me.LeftRebar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar16.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar16.Name = "LeftRebar16"
        Me.LeftRebar16.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar16.TabIndex = 0
        '
        'RightRebar16
        '
        Me.RightRebar16.CommandManager = Me.MainCommandManager
        Me.RightRebar16.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar16.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar16.Name = "RightRebar16"
        Me.RightRebar16.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar16.TabIndex = 0
        '
        'TopRebar15
        '
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar15.TabIndex = 0
        '
        'LeftRebar15
        '
        Me.LeftRebar15.CommandManager = Me.MainCommandManager
        Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar15.Name = "LeftRebar15"
        Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar15.TabIndex = 0
        '
        'RightRebar15
        '
        Me.RightRebar15.CommandManager = Me.MainCommandManager
        Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar15.Name = "RightRebar15"
        Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar15.TabIndex = 0
        '
        'TopRebar14
        '
        Me.TopRebar14.CommandManager = Me.MainCommandManager
        Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar14.Name = "TopRebar14"
        Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar14.TabIndex = 0
        '
        'LeftRebar14
        '
        Me.LeftRebar14.CommandManager = Me.MainCommandManager
        Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar14.Name = "LeftRebar14"
        Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar14.TabIndex = 0
        '
        'RightRebar14
        '
        Me.RightRebar14.CommandManager = Me.MainCommandManager
        Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar14.Name = "RightRebar14"
        Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar14.TabIndex = 0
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
        Me.CommandAddCategory2.Key = COMMAND_Category_Add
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
        Me.CommandEditCategory2.Key = COMMAND_Category_Edit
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
        Me.CommandAddCategory1.Key = COMMAND_Category_Add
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
        Me.CommandEditCategory1.Key = COMMAND_Category_Edit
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
        'Command06
        '
        Me.Command06.Key = "Command0"
        Me.Command06.Name = "Command06"
        '
        'Separator4
        '
        Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator4.Key = "Separator"
        Me.Separator4.Name = "Separator4"
        '
        'InventoryPanelManager
        '
        Me.InventoryPanelManager.BackColorGradientAutoHideStrip = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.InventoryPanelManager.ContainerControl = Me.ContentPanel
        Me.InventoryPanelManager.DefaultPanelSettings.UseActiveCaptionStyle = False
        Me.InventoryPanelManager.SplitterSize = 5
        Me.uiPanelTreeView.Id = New System.Guid("ad8494c2-d375-4d0f-a105-a6628e5f0ead")
        Me.InventoryPanelManager.Panels.Add(Me.uiPanelTreeView)
        Me.uiPanelGridView.Id = New System.Guid("bd4cbc16-7725-43cb-a4e3-785bb0d1b407")
        Me.InventoryPanelManager.Panels.Add(Me.uiPanelGridView)
        Me.InventoryPanelManager.BeginPanelInfo()
        Me.InventoryPanelManager.AddDockPanelInfo(New System.Guid("ad8494c2-d375-4d0f-a105-a6628e5f0ead"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(200, 527), True)
        Me.InventoryPanelManager.AddDockPanelInfo(New System.Guid("bd4cbc16-7725-43cb-a4e3-785bb0d1b407"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(650, 527), True)
        Me.InventoryPanelManager.AddFloatingPanelInfo(New System.Guid("ad8494c2-d375-4d0f-a105-a6628e5f0ead"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(200, 200), False)
        Me.InventoryPanelManager.AddFloatingPanelInfo(New System.Guid("bd4cbc16-7725-43cb-a4e3-785bb0d1b407"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.InventoryPanelManager.EndPanelInfo()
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
        Me.CommandAddCategory3.Key = COMMAND_Category_Add
        Me.CommandAddCategory3.Name = "CommandAddCategory3"
        '
        'CommandEditCategory3
        '
        Me.CommandEditCategory3.Key = COMMAND_Category_Edit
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
        'ItemsListPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.CategoriesTreeView
        Me.Name = "ItemsListPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(856, 608)
        Me.Title = "Item Catalog"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarExpandCollapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.uiPanelGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelGridView.ResumeLayout(False)
        Me.uiPanelGridViewContainer.ResumeLayout(False)
        CType(Me.ItemsUiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsUiTab.ResumeLayout(False)
        Me.ItemListTabPage.ResumeLayout(False)
        CType(Me.InventoryItemsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PropertySetTabPage.ResumeLayout(False)
        CType(Me.PropertySetDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelTreeView.ResumeLayout(False)
        Me.uiPanelTreeViewContainer.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.InventoryPanelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
