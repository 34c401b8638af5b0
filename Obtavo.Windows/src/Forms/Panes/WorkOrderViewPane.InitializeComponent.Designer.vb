Namespace Forms.Panes
Partial Public Class WorkOrderViewPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderViewPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.WorkOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit)
        Me.CommandPost1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandLookFor1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandLookForTxt1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
        Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
        Me.PrintWOCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandDeliveryStatus1 = New Janus.Windows.UI.CommandBars.UICommand("CommandDeliveryStatus")
        Me.CommandPrintWorkOrder3 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandBillOfLading1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_BillOfLading)
        Me.CommandPackingList1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PackingList)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Add)
        Me.CommandAddWoIn1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddIn)
        Me.CommandAddWoOut1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddOut)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit)
        Me.CommandLookFor = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandSearchIn = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchIn")
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
        Me.CommandPostNoPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_NoPrint)
        Me.CommandPostWithPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_WithPrint)
        Me.CommandPostNoPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_NoPrint)
        Me.CommandPostWithPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_WithPrint)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
        Me.CommandLookForTxt = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Search)
        Me.CommandAddWoIn = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddIn)
        Me.CommandAddWoOut = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddOut)
        Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_BillOfLading)
        Me.CommandGenerateImmediately1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GenerateImmediately)
        Me.CommandEditBeforeGenerating1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditBeforeGenerating)
        Me.CommandConsolidateWorkOrders1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_ConsolidateWorkOrders)
        Me.CommandPackingList = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PackingList)
        Me.CommandEditBeforeGenerating = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_EditBeforeGenerating)
        Me.CommandGenerateImmediately = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GenerateImmediately)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.CommandDeliveryStatus = New Janus.Windows.UI.CommandBars.UICommand("CommandDeliveryStatus")
        Me.CommandConsolidateWorkOrders = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_ConsolidateWorkOrders)
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandPrintWorkOrder2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PendingWorkOrder)
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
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
        Me.CommandSearchInList1 = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchInList")
        Me.ContentPanel1 = New System.Windows.Forms.Panel
        Me.WorkOrdersTab = New Janus.Windows.UI.Tab.UITab
        Me.WorkOrderInTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.WorkOrdersInDataGrid = New DataGrid
        Me.WorkOrderOutTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.WorkOrdersOutDataGrid = New DataGrid
        Me.DataGrid1 = New DataGrid
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.CommandEditWorkOrder1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Edit)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintWOCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar15.SuspendLayout()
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
        Me.ContentPanel1.SuspendLayout()
        CType(Me.WorkOrdersTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkOrdersTab.SuspendLayout()
        Me.WorkOrderInTabPage.SuspendLayout()
        CType(Me.WorkOrdersInDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkOrderOutTabPage.SuspendLayout()
        CType(Me.WorkOrdersOutDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.CollapseExpandCommandBar, Me.PrintWOCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd, Me.CommandEdit, Me.CommandLookFor, Me.CommandSearchIn, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandRefresh, Me.CommandPrintWorkOrder, Me.CommandPost, Me.CommandPostNoPrint, Me.CommandPostWithPrint, Me.CommandPrintGrid, Me.CommandLookForTxt, Me.CommandSearch, Me.CommandAddWoIn, Me.CommandAddWoOut, Me.CommandBillOfLading, Me.CommandPackingList, Me.CommandEditBeforeGenerating, Me.CommandGenerateImmediately, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions, Me.CommandDeliveryStatus, Me.CommandConsolidateWorkOrders})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("eb942268-ca21-48cb-a6e0-9850744e0259")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar15
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar15
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.ShowToolTipOnMenus = True
        Me.MainCommandManager.TopRebar = Me.TopRebar15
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
        'WorkOrderCommandBar
        ' 
        Me.WorkOrderCommandBar.CommandManager = Me.MainCommandManager
        Me.WorkOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd1, Me.CommandEdit1, Me.CommandPost1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator3, Me.CommandLookFor1, Me.CommandLookForTxt1})
        Me.WorkOrderCommandBar.Key = "WorkOrderBar"
        Me.WorkOrderCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.WorkOrderCommandBar.Name = "WorkOrderCommandBar"
        Me.WorkOrderCommandBar.RowIndex = 0
        Me.WorkOrderCommandBar.Size = New System.Drawing.Size(856, 26)
        Me.WorkOrderCommandBar.TabIndex = 0
        Me.WorkOrderCommandBar.Text = "WorkOrderBar"
        Me.WorkOrderCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAdd1
        '
        Me.CommandAdd1.Key = Me.COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        Me.CommandAdd1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd1.ToolTipText = "Add New Work Order"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Key = Me.COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.ToolTipText = "Edit Selected Work Order"
        '
        'CommandPost1
        '
        Me.CommandPost1.Key = Me.COMMAND_Post
        Me.CommandPost1.Name = "CommandPost1"
        Me.CommandPost1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandPost1.Text = "Po&st "
        Me.CommandPost1.ToolTipText = "Post Selected Work Order"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = Me.COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh1.ToolTipText = "Refresh"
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
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Text = "&Print"
        Me.CommandPrintGrid1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'Separator3
        '
        Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'CommandLookFor1
        '
        Me.CommandLookFor1.Key = "CommandLookFor"
        Me.CommandLookFor1.Name = "CommandLookFor1"
        Me.CommandLookFor1.Text = "Item Code:"
        Me.CommandLookFor1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandLookForTxt1
        '
        Me.CommandLookForTxt1.ControlValue = ""
        Me.CommandLookForTxt1.Key = "CommandLookForTxt"
        Me.CommandLookForTxt1.Name = "CommandLookForTxt1"
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
        Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
        Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
        Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(0, 26)
        Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
        Me.CollapseExpandCommandBar.RowIndex = 1
        Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(123, 26)
        Me.CollapseExpandCommandBar.TabIndex = 2
        Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
        '
        'CommandExpand1
        '
        Me.CommandExpand1.Key = Me.COMMAND_Expand_All
        Me.CommandExpand1.Name = "CommandExpand1"
        Me.CommandExpand1.ToolTipText = "Expand All"
        '
        'CommandCollapse1
        '
        Me.CommandCollapse1.Key = Me.COMMAND_Collapse_All
        Me.CommandCollapse1.Name = "CommandCollapse1"
        Me.CommandCollapse1.ToolTipText = "Collapse All"
        '
        'CommandViewGroupBy1
        '
        Me.CommandViewGroupBy1.Key = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
        Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
        '
        'PrintWOCommandBar
        '
        Me.PrintWOCommandBar.CommandManager = Me.MainCommandManager
        Me.PrintWOCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandDeliveryStatus1, Me.CommandPrintWorkOrder3, Me.CommandBillOfLading1, Me.CommandPackingList1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.PrintWOCommandBar.Key = "PrintWOBar"
        Me.PrintWOCommandBar.Location = New System.Drawing.Point(123, 26)
        Me.PrintWOCommandBar.Name = "PrintWOCommandBar"
        Me.PrintWOCommandBar.RowIndex = 1
        Me.PrintWOCommandBar.Size = New System.Drawing.Size(488, 26)
        Me.PrintWOCommandBar.TabIndex = 1
        Me.PrintWOCommandBar.Text = "PrintWOBar"
        '
        'CommandDeliveryStatus1
        '
        Me.CommandDeliveryStatus1.Key = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus1.Name = "CommandDeliveryStatus1"
        '
        'CommandPrintWorkOrder3
        '
        Me.CommandPrintWorkOrder3.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder3.Name = "CommandPrintWorkOrder3"
        Me.CommandPrintWorkOrder3.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintWorkOrder3.Text = "Work Order Re&port"
        Me.CommandPrintWorkOrder3.ToolTipText = Me.REPORT_NAME
        '
        'CommandBillOfLading1
        '
        Me.CommandBillOfLading1.Key = Me.COMMAND_BillOfLading
        Me.CommandBillOfLading1.Name = "CommandBillOfLading1"
        Me.CommandBillOfLading1.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.CommandBillOfLading1.ToolTipText = "Bill of Lading Report"
        '
        'CommandPackingList1
        '
        Me.CommandPackingList1.Key = Me.COMMAND_PackingList
        Me.CommandPackingList1.Name = "CommandPackingList1"
        Me.CommandPackingList1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandPackingList1.Text = "Pac&king List"
        Me.CommandPackingList1.ToolTipText = "Packing List Report"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'CommandAdd
        '
        Me.CommandAdd.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddWoIn1, Me.CommandAddWoOut1})
        Me.CommandAdd.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandAdd.Key = Me.COMMAND_Add
        Me.CommandAdd.Name = Me.COMMAND_Add
        Me.CommandAdd.Text = "&Add "
        '
        'CommandAddWoIn1
        '
        Me.CommandAddWoIn1.Key = Me.COMMAND_AddIn
        Me.CommandAddWoIn1.Name = "CommandAddWoIn1"
        '
        'CommandAddWoOut1
        '
        Me.CommandAddWoOut1.Key = Me.COMMAND_AddOut
        Me.CommandAddWoOut1.Name = "CommandAddWoOut1"
        '
        'CommandEdit
        '
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = Me.COMMAND_Edit
        Me.CommandEdit.Name = Me.COMMAND_Edit
        Me.CommandEdit.Text = "&Edit Work Order"
        '
        'CommandLookFor
        '
        Me.CommandLookFor.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandLookFor.CommandType = Janus.Windows.UI.CommandBars.CommandType.ControlContainer
        Me.CommandLookFor.Key = "CommandLookFor"
        Me.CommandLookFor.Name = "CommandLookFor"
        Me.CommandLookFor.Text = "Item Code"
        Me.CommandLookFor.ToolTipText = "Look for Item Code"
        '
        'CommandSearchIn
        '
        Me.CommandSearchIn.Image = CType(resources.GetObject("CommandSearchIn.Image"), System.Drawing.Image)
        Me.CommandSearchIn.Key = "CommandSearchIn"
        Me.CommandSearchIn.Name = "CommandSearchIn"
        Me.CommandSearchIn.Text = "Search In"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "&Group By "
        '
        'CommandRefresh
        '
        Me.CommandRefresh.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = Me.COMMAND_Refresh
        Me.CommandRefresh.Name = Me.COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
        '
        'CommandPrintWorkOrder
        '
        Me.CommandPrintWorkOrder.Image = CType(resources.GetObject("CommandPrintWorkOrder.Image"), System.Drawing.Image)
        Me.CommandPrintWorkOrder.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Name = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder.Text = "&Print Work Order"
        '
        'CommandPost
        '
        Me.CommandPost.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPostNoPrint1, Me.CommandPostWithPrint1})
        Me.CommandPost.Icon = CType(resources.GetObject("CommandPost.Icon"), System.Drawing.Icon)
        Me.CommandPost.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandPost.Key = Me.COMMAND_Post
        Me.CommandPost.Name = Me.COMMAND_Post
        Me.CommandPost.Text = "Po&st"
        '
        'CommandPostNoPrint1
        '
        Me.CommandPostNoPrint1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandPostNoPrint1.Key = Me.COMMAND_Post_NoPrint
        Me.CommandPostNoPrint1.Name = "CommandPostNoPrint1"
        '
        'CommandPostWithPrint1
        '
        Me.CommandPostWithPrint1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandPostWithPrint1.Key = Me.COMMAND_Post_WithPrint
        Me.CommandPostWithPrint1.Name = "CommandPostWithPrint1"
        '
        'CommandPostNoPrint
        '
        Me.CommandPostNoPrint.Key = Me.COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Name = Me.COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Text = "Post &without printing"
        '
        'CommandPostWithPrint
        '
        Me.CommandPostWithPrint.Key = Me.COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Name = Me.COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Text = "&Post and print work order"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.CommandPrintGrid.Text = "&Print"
        Me.CommandPrintGrid.ToolTipText = "PrintTable"
        '
        'CommandLookForTxt
        '
        Me.CommandLookForTxt.CommandType = Janus.Windows.UI.CommandBars.CommandType.TextBoxCommand
        Me.CommandLookForTxt.ControlValue = ""
        Me.CommandLookForTxt.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandLookForTxt.Key = "CommandLookForTxt"
        Me.CommandLookForTxt.Name = "CommandLookForTxt"
        '
        'CommandSearch
        '
        Me.CommandSearch.Image = CType(resources.GetObject("CommandSearch.Image"), System.Drawing.Image)
        Me.CommandSearch.Key = Me.COMMAND_Search
        Me.CommandSearch.Name = Me.COMMAND_Search
        Me.CommandSearch.Text = "Search"
        '
        'CommandAddWoIn
        '
        Me.CommandAddWoIn.Key = Me.COMMAND_AddIn
        Me.CommandAddWoIn.Name = Me.COMMAND_AddIn
        Me.CommandAddWoIn.Text = "Work Order I&n"
        Me.CommandAddWoIn.ToolTipText = "Add Work Order In"
        '
        'CommandAddWoOut
        '
        Me.CommandAddWoOut.Key = Me.COMMAND_AddOut
        Me.CommandAddWoOut.Name = Me.COMMAND_AddOut
        Me.CommandAddWoOut.Text = "Work Order &Out"
        Me.CommandAddWoOut.ToolTipText = "Add Work Order Out"
        '
        'CommandBillOfLading
        '
        Me.CommandBillOfLading.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGenerateImmediately1, Me.CommandEditBeforeGenerating1, Me.CommandConsolidateWorkOrders1})
        Me.CommandBillOfLading.Image = CType(resources.GetObject("CommandBillOfLading.Image"), System.Drawing.Image)
        Me.CommandBillOfLading.Key = Me.COMMAND_BillOfLading
        Me.CommandBillOfLading.Name = Me.COMMAND_BillOfLading
        Me.CommandBillOfLading.Text = "&Bill of Lading"
        Me.CommandBillOfLading.ToolTipText = "Bill of Lading Report"
        '
        'CommandGenerateImmediately1
        '
        Me.CommandGenerateImmediately1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandGenerateImmediately1.Key = Me.COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately1.Name = "CommandGenerateImmediately1"
        '
        'CommandEditBeforeGenerating1
        '
        Me.CommandEditBeforeGenerating1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEditBeforeGenerating1.Key = Me.COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating1.Name = "CommandEditBeforeGenerating1"
        '
        'CommandConsolidateWorkOrders1
        '
        Me.CommandConsolidateWorkOrders1.Key = Me.COMMAND_ConsolidateWorkOrders
        Me.CommandConsolidateWorkOrders1.Name = "CommandConsolidateWorkOrders1"
        '
        'CommandPackingList
        '
        Me.CommandPackingList.Image = CType(resources.GetObject("CommandPackingList.Image"), System.Drawing.Image)
        Me.CommandPackingList.Key = Me.COMMAND_PackingList
        Me.CommandPackingList.Name = Me.COMMAND_PackingList
        Me.CommandPackingList.Text = "Packing Lis&t"
        Me.CommandPackingList.ToolTipText = "Print Packing List"
        '
        'CommandEditBeforeGenerating
        '
        Me.CommandEditBeforeGenerating.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEditBeforeGenerating.Key = Me.COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating.Name = Me.COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating.Text = "&Edit Before Generating "
        '
        'CommandGenerateImmediately
        '
        Me.CommandGenerateImmediately.Key = Me.COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately.Name = Me.COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately.Text = "&Generate Immediately"
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = Me.COMMAND_Collapse_All
        Me.CommandCollapse.Name = Me.COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = Me.COMMAND_Expand_All
        Me.CommandExpand.Name = Me.COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery &Options"
        '
        'CommandDeliveryStatus
        '
        Me.CommandDeliveryStatus.CommandType = Janus.Windows.UI.CommandBars.CommandType.ControlContainer
        Me.CommandDeliveryStatus.Key = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus.Name = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus.Text = "Generate :"
        '
        'CommandConsolidateWorkOrders
        '
        Me.CommandConsolidateWorkOrders.Key = Me.COMMAND_ConsolidateWorkOrders
        Me.CommandConsolidateWorkOrders.Name = Me.COMMAND_ConsolidateWorkOrders
        Me.CommandConsolidateWorkOrders.Text = "&Consolidate Work Orders"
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
        'TopRebar15
        '
        Me.TopRebar15.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.PrintWOCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Controls.Add(Me.WorkOrderCommandBar)
        Me.TopRebar15.Controls.Add(Me.PrintWOCommandBar)
        Me.TopRebar15.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(856, 52)
        Me.TopRebar15.TabIndex = 0
        '
        'CommandPrintWorkOrder2
        '
        Me.CommandPrintWorkOrder2.Key = Me.COMMAND_PendingWorkOrder
        Me.CommandPrintWorkOrder2.Name = "CommandPrintWorkOrder2"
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
        'CommandSearchInList1
        '
        Me.CommandSearchInList1.Key = "CommandSearchInList"
        Me.CommandSearchInList1.Name = "CommandSearchInList1"
        '
        'ContentPanel1
        '
        Me.ContentPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ContentPanel1.Controls.Add(Me.WorkOrdersTab)
        Me.ContentPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel1.Location = New System.Drawing.Point(0, 52)
        Me.ContentPanel1.Name = "ContentPanel1"
        Me.ContentPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel1.Size = New System.Drawing.Size(856, 548)
        Me.ContentPanel1.TabIndex = 1
        '
        'WorkOrdersTab
        '
        Me.WorkOrdersTab.Controls.Add(Me.WorkOrderInTabPage)
        Me.WorkOrdersTab.Controls.Add(Me.WorkOrderOutTabPage)
        Me.WorkOrdersTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersTab.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersTab.Name = "WorkOrdersTab"
        Me.WorkOrdersTab.Padding = New System.Windows.Forms.Padding(5)
        Me.WorkOrdersTab.Size = New System.Drawing.Size(846, 538)
        Me.WorkOrdersTab.TabIndex = 7
        Me.WorkOrdersTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.WorkOrderInTabPage, Me.WorkOrderOutTabPage})
        Me.WorkOrdersTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'WorkOrderInTabPage
        '
        Me.WorkOrderInTabPage.Controls.Add(Me.WorkOrdersInDataGrid)
        Me.WorkOrderInTabPage.Location = New System.Drawing.Point(1, 21)
        Me.WorkOrderInTabPage.Name = "WorkOrderInTabPage"
        Me.WorkOrderInTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.WorkOrderInTabPage.Size = New System.Drawing.Size(844, 516)
        Me.WorkOrderInTabPage.TabIndex = 0
        Me.WorkOrderInTabPage.Text = "Pending Work Order In"
        '
        'WorkOrdersInDataGrid
        '
        Me.WorkOrdersInDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersInDataGrid.ByWhichColumnToSort = Nothing
        Me.WorkOrdersInDataGrid.ColumnAutoResize = True
        Me.WorkOrdersInDataGrid.ColumnToSort = Nothing
        Me.WorkOrdersInDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersInDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.WorkOrdersInDataGrid.EmptyMessage = ""
        Me.WorkOrdersInDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.WorkOrdersInDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersInDataGrid.FilterRowFormatStyle.BackColorGradient = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersInDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Vertical
        Me.WorkOrdersInDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.WorkOrdersInDataGrid.GroupByBoxVisible = False
        Me.WorkOrdersInDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.WorkOrdersInDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.WorkOrdersInDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2003
        Me.WorkOrdersInDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.WorkOrdersInDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.WorkOrdersInDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.WorkOrdersInDataGrid.Hierarchical = True
        Me.WorkOrdersInDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrdersInDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "WorkOrderViewGrid"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.WorkOrdersInDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.WorkOrdersInDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersInDataGrid.Name = "WorkOrdersInDataGrid"
        Me.WorkOrdersInDataGrid.RecordNavigator = True
        Me.WorkOrdersInDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersInDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.WorkOrdersInDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersInDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersInDataGrid.ShowEmptyMessage = False
        Me.WorkOrdersInDataGrid.Size = New System.Drawing.Size(834, 506)
        Me.WorkOrdersInDataGrid.TabIndex = 6
        Me.WorkOrdersInDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersInDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.WorkOrdersInDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'WorkOrderOutTabPage
        '
        Me.WorkOrderOutTabPage.Controls.Add(Me.WorkOrdersOutDataGrid)
        Me.WorkOrderOutTabPage.Location = New System.Drawing.Point(1, 21)
        Me.WorkOrderOutTabPage.Name = "WorkOrderOutTabPage"
        Me.WorkOrderOutTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.WorkOrderOutTabPage.Size = New System.Drawing.Size(844, 516)
        Me.WorkOrderOutTabPage.TabIndex = 1
        Me.WorkOrderOutTabPage.Text = "Pending Work Order Out"
        '
        'WorkOrdersOutDataGrid
        '
        Me.WorkOrdersOutDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersOutDataGrid.ByWhichColumnToSort = Nothing
        Me.WorkOrdersOutDataGrid.ColumnAutoResize = True
        Me.WorkOrdersOutDataGrid.ColumnToSort = Nothing
        Me.WorkOrdersOutDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersOutDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.WorkOrdersOutDataGrid.EmptyMessage = ""
        Me.WorkOrdersOutDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.WorkOrdersOutDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersOutDataGrid.FilterRowFormatStyle.BackColorGradient = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersOutDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Vertical
        Me.WorkOrdersOutDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.WorkOrdersOutDataGrid.GroupByBoxInfoFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Fit
        Me.WorkOrdersOutDataGrid.GroupByBoxVisible = False
        Me.WorkOrdersOutDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.WorkOrdersOutDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.WorkOrdersOutDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2003
        Me.WorkOrdersOutDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.WorkOrdersOutDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.WorkOrdersOutDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.WorkOrdersOutDataGrid.Hierarchical = True
        Me.WorkOrdersOutDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrdersOutDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout2.IsCurrentLayout = True
        GridEXLayout2.Key = "WorkOrderViewGrid"
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.WorkOrdersOutDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
        Me.WorkOrdersOutDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersOutDataGrid.Name = "WorkOrdersOutDataGrid"
        Me.WorkOrdersOutDataGrid.RecordNavigator = True
        Me.WorkOrdersOutDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersOutDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.WorkOrdersOutDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersOutDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersOutDataGrid.ShowEmptyMessage = False
        Me.WorkOrdersOutDataGrid.Size = New System.Drawing.Size(834, 506)
        Me.WorkOrdersOutDataGrid.TabIndex = 7
        Me.WorkOrdersOutDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersOutDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.WorkOrdersOutDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'DataGrid1
        '
        Me.DataGrid1.ByWhichColumnToSort = Nothing
        Me.DataGrid1.ColumnToSort = Nothing
        Me.DataGrid1.ControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.DataGrid1.DesignTimeLayout = GridEXLayout3
        Me.DataGrid1.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGrid1.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGrid1.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(212, 104)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ShowEmptyMessage = False
        Me.DataGrid1.Size = New System.Drawing.Size(400, 337)
        Me.DataGrid1.TabIndex = 0
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        Me.MainErrorProvider.Icon = CType(resources.GetObject("MainErrorProvider.Icon"), System.Drawing.Icon)
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Nothing
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'CommandEditWorkOrder1
        '
        Me.CommandEditWorkOrder1.Key = Me.COMMAND_Edit
        Me.CommandEditWorkOrder1.Name = "CommandEditWorkOrder1"
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = Me.COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        '
        'FocusTimer
        '
        Me.FocusTimer.Interval = 3000
        '
        'WorkOrderViewPane
        '
        Me.Controls.Add(Me.ContentPanel1)
        Me.Controls.Add(Me.TopRebar15)
        Me.FirstFocusControl = Me.WorkOrdersInDataGrid
        Me.Name = "WorkOrderViewPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(856, 600)
        Me.Title = "Pending Work Orders"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintWOCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar15.ResumeLayout(False)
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
        Me.ContentPanel1.ResumeLayout(False)
        CType(Me.WorkOrdersTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkOrdersTab.ResumeLayout(False)
        Me.WorkOrderInTabPage.ResumeLayout(False)
        CType(Me.WorkOrdersInDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkOrderOutTabPage.ResumeLayout(False)
        CType(Me.WorkOrdersOutDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
