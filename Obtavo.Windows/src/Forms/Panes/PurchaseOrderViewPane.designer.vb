Imports Obtavo.Common.MessageUtility
Imports Obtavo.WinControls

Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseOrderViewPane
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
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderViewPane))
        GridEXLayout3 = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.PurchaseOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandPost1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandLookFor1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandLookForTxt1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.PrintWOCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandDeliveryStatus1 = New Janus.Windows.UI.CommandBars.UICommand("CommandDeliveryStatus")
        Me.CommandPrintPurchaseOrder3 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintPurchaseOrder")
        Me.CommandBillOfLading1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
        Me.CommandPackingList1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PackingList)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandAddWoIn1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddIn)
        Me.CommandAddWoOut1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddOut)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandLookFor = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandSearchIn = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchIn")
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandPrintPurchaseOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintPurchaseOrder")
        Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
        Me.CommandPostWithPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_WithPrint)
        Me.CommandPostNoPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_NoPrint)
        Me.CommandPostNoPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_NoPrint)
        Me.CommandPostWithPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_WithPrint)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandLookForTxt = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.CommandAddWoIn = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddIn)
        Me.CommandAddWoOut = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_AddOut)
        Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
        Me.CommandGenerateImmediately1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GenerateImmediately)
        Me.CommandEditBeforeGenerating1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditBeforeGenerating)
        Me.CommandConsolidatePurchaseOrders1 = New Janus.Windows.UI.CommandBars.UICommand("CommandConsolidatePurchaseOrders")
        Me.CommandPackingList = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PackingList)
        Me.CommandEditBeforeGenerating = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditBeforeGenerating)
        Me.CommandGenerateImmediately = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GenerateImmediately)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.CommandDeliveryStatus = New Janus.Windows.UI.CommandBars.UICommand("CommandDeliveryStatus")
        Me.CommandConsolidatePurchaseOrders = New Janus.Windows.UI.CommandBars.UICommand("CommandConsolidatePurchaseOrders")
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandPrintPurchaseOrder2 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintPurchaseOrder")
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
        Me.PurchaseOrdersDataGrid = New Obtavo.Windows.Forms.DataGrid
        Me.EditBoxCompletedDate = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.CommandEditPurchaseOrder1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PurchaseOrderCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.PurchaseOrdersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PurchaseOrderCommandBar, Me.CollapseExpandCommandBar, Me.PrintWOCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd, Me.CommandEdit, Me.CommandLookFor, Me.CommandSearchIn, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandRefresh, Me.CommandPrintPurchaseOrder, Me.CommandPost, Me.CommandPostNoPrint, Me.CommandPostWithPrint, Me.CommandPrintGrid, Me.CommandLookForTxt, Me.CommandSearch, Me.CommandAddWoIn, Me.CommandAddWoOut, Me.CommandBillOfLading, Me.CommandPackingList, Me.CommandEditBeforeGenerating, Me.CommandGenerateImmediately, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions, Me.CommandDeliveryStatus, Me.CommandConsolidatePurchaseOrders})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("eb942268-ca21-48cb-a6e0-9850744e0259")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar15
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar15
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowShortcutInToolTips = True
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
        'PurchaseOrderCommandBar
        '
        Me.PurchaseOrderCommandBar.CommandManager = Me.MainCommandManager
        Me.PurchaseOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd1, Me.CommandEdit1, Me.CommandPost1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator3, Me.CommandLookFor1, Me.CommandLookForTxt1})
        Me.PurchaseOrderCommandBar.Key = "PurchaseOrderBar"
        Me.PurchaseOrderCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.PurchaseOrderCommandBar.Name = "PurchaseOrderCommandBar"
        Me.PurchaseOrderCommandBar.RowIndex = 0
        Me.PurchaseOrderCommandBar.Size = New System.Drawing.Size(856, 26)
        Me.PurchaseOrderCommandBar.TabIndex = 0
        Me.PurchaseOrderCommandBar.Text = "PurchaseOrderBar"
        Me.PurchaseOrderCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAdd1
        '
        Me.CommandAdd1.Key = COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        Me.CommandAdd1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd1.ToolTipText = "Add New Purchase Order"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Key = COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.ToolTipText = "Edit the Selected Purchase Order"
        '
        'CommandPost1
        '
        Me.CommandPost1.Key = COMMAND_Post
        Me.CommandPost1.Name = "CommandPost1"
        Me.CommandPost1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandPost1.Text = "Po&st "
        Me.CommandPost1.ToolTipText = "Post Selected Purchase Order"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh1.ToolTipText = "Refresh"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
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
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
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
        Me.CommandViewGroupBy1.Text = "&Group By "
        Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
        '
        'PrintWOCommandBar
        '
        Me.PrintWOCommandBar.CommandManager = Me.MainCommandManager
        Me.PrintWOCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandDeliveryStatus1, Me.CommandPrintPurchaseOrder3, Me.CommandBillOfLading1, Me.CommandPackingList1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.PrintWOCommandBar.Key = "PrintWOBar"
        Me.PrintWOCommandBar.Location = New System.Drawing.Point(123, 26)
        Me.PrintWOCommandBar.Name = "PrintWOCommandBar"
        Me.PrintWOCommandBar.RowIndex = 1
        Me.PrintWOCommandBar.Size = New System.Drawing.Size(489, 26)
        Me.PrintWOCommandBar.TabIndex = 1
        Me.PrintWOCommandBar.Text = "PrintWOBar"
        '
        'CommandDeliveryStatus1
        '
        Me.CommandDeliveryStatus1.Key = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus1.Name = "CommandDeliveryStatus1"
        '
        'CommandPrintPurchaseOrder3
        '
        Me.CommandPrintPurchaseOrder3.Key = "CommandPrintPurchaseOrder"
        Me.CommandPrintPurchaseOrder3.Name = "CommandPrintPurchaseOrder3"
        Me.CommandPrintPurchaseOrder3.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintPurchaseOrder3.Text = "Purchase Order Re&port"
        Me.CommandPrintPurchaseOrder3.ToolTipText = "Purchase Order Report"
        '
        'CommandBillOfLading1
        '
        Me.CommandBillOfLading1.Key = COMMAND_BillOfLading
        Me.CommandBillOfLading1.Name = "CommandBillOfLading1"
        Me.CommandBillOfLading1.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.CommandBillOfLading1.ToolTipText = "Bill of Lading Report"
        '
        'CommandPackingList1
        '
        Me.CommandPackingList1.Key = COMMAND_PackingList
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
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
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
        Me.CommandAdd.Key = COMMAND_Add
        Me.CommandAdd.Name = COMMAND_Add
        Me.CommandAdd.Text = "&Add "
        '
        'CommandAddWoIn1
        '
        Me.CommandAddWoIn1.Key = COMMAND_AddIn
        Me.CommandAddWoIn1.Name = "CommandAddWoIn1"
        '
        'CommandAddWoOut1
        '
        Me.CommandAddWoOut1.Key = COMMAND_AddOut
        Me.CommandAddWoOut1.Name = "CommandAddWoOut1"
        '
        'CommandEdit
        '
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Text = "&Edit Purchase Order"
        '
        'CommandLookFor
        '
        Me.CommandLookFor.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandLookFor.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandLookFor.Key = "CommandLookFor"
        Me.CommandLookFor.Name = "CommandLookFor"
        Me.CommandLookFor.Text = "Item Code"
        Me.CommandLookFor.ToolTipText = "Look for Item Code"
        '
        'CommandSearchIn
        '
        Me.CommandSearchIn.Key = "CommandSearchIn"
        Me.CommandSearchIn.Name = "CommandSearchIn"
        Me.CommandSearchIn.Text = "Search In"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "Group By "
        '
        'CommandRefresh
        '
        Me.CommandRefresh.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
        '
        'CommandPrintPurchaseOrder
        '
        Me.CommandPrintPurchaseOrder.Key = "CommandPrintPurchaseOrder"
        Me.CommandPrintPurchaseOrder.Name = "CommandPrintPurchaseOrder"
        Me.CommandPrintPurchaseOrder.Text = "&Print Purchase Order"
        '
        'CommandPost
        '
        Me.CommandPost.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPostWithPrint1, Me.CommandPostNoPrint1})
        Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
        Me.CommandPost.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandPost.Key = COMMAND_Post
        Me.CommandPost.Name = COMMAND_Post
        Me.CommandPost.Text = "P&ost"
        '
        'CommandPostWithPrint1
        '
        Me.CommandPostWithPrint1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandPostWithPrint1.Key = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint1.Name = "CommandPostWithPrint1"
        Me.CommandPostWithPrint1.Text = "Post And &Print Purchase Order"
        '
        'CommandPostNoPrint1
        '
        Me.CommandPostNoPrint1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandPostNoPrint1.Key = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint1.Name = "CommandPostNoPrint1"
        Me.CommandPostNoPrint1.Text = "Post &Without Printing"
        '
        'CommandPostNoPrint
        '
        Me.CommandPostNoPrint.Key = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Name = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Text = "Post without printing"
        '
        'CommandPostWithPrint
        '
        Me.CommandPostWithPrint.Key = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Name = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Text = "Post and print Purchase order"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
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
        Me.CommandSearch.Key = COMMAND_Search
        Me.CommandSearch.Name = COMMAND_Search
        Me.CommandSearch.Text = "Search"
        '
        'CommandAddWoIn
        '
        Me.CommandAddWoIn.Key = COMMAND_AddIn
        Me.CommandAddWoIn.Name = COMMAND_AddIn
        Me.CommandAddWoIn.Text = "Purchase Order I&n"
        '
        'CommandAddWoOut
        '
        Me.CommandAddWoOut.Key = COMMAND_AddOut
        Me.CommandAddWoOut.Name = COMMAND_AddOut
        Me.CommandAddWoOut.Text = "Purchase Order &Out"
        '
        'CommandBillOfLading
        '
        Me.CommandBillOfLading.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGenerateImmediately1, Me.CommandEditBeforeGenerating1, Me.CommandConsolidatePurchaseOrders1})
        Me.CommandBillOfLading.Image = CType(resources.GetObject("CommandBillOfLading.Image"), System.Drawing.Image)
        Me.CommandBillOfLading.Key = COMMAND_BillOfLading
        Me.CommandBillOfLading.Name = COMMAND_BillOfLading
        Me.CommandBillOfLading.Text = "&Bill of Lading"
        '
        'CommandGenerateImmediately1
        '
        Me.CommandGenerateImmediately1.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandGenerateImmediately1.Key = COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately1.Name = "CommandGenerateImmediately1"
        Me.CommandGenerateImmediately1.Text = "&Generate Immediately"
        '
        'CommandEditBeforeGenerating1
        '
        Me.CommandEditBeforeGenerating1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandEditBeforeGenerating1.Key = COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating1.Name = "CommandEditBeforeGenerating1"
        Me.CommandEditBeforeGenerating1.Text = "&Edit Before Generating"
        '
        'CommandConsolidatePurchaseOrders1
        '
        Me.CommandConsolidatePurchaseOrders1.Key = "CommandConsolidatePurchaseOrders"
        Me.CommandConsolidatePurchaseOrders1.Name = "CommandConsolidatePurchaseOrders1"
        Me.CommandConsolidatePurchaseOrders1.Text = "&Consolidate Purchase Orders"
        '
        'CommandPackingList
        '
        Me.CommandPackingList.Image = CType(resources.GetObject("CommandPackingList.Image"), System.Drawing.Image)
        Me.CommandPackingList.Key = COMMAND_PackingList
        Me.CommandPackingList.Name = COMMAND_PackingList
        Me.CommandPackingList.Text = "Packing Lis&t"
        '
        'CommandEditBeforeGenerating
        '
        Me.CommandEditBeforeGenerating.Checked = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandEditBeforeGenerating.Key = COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating.Name = COMMAND_EditBeforeGenerating
        Me.CommandEditBeforeGenerating.Text = "Edit Before Generating Report"
        '
        'CommandGenerateImmediately
        '
        Me.CommandGenerateImmediately.Key = COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately.Name = COMMAND_GenerateImmediately
        Me.CommandGenerateImmediately.Text = "Generate Immediately"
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
        Me.CommandDeliveryOptions.Text = "Delivery Options"
        '
        'CommandDeliveryStatus
        '
        Me.CommandDeliveryStatus.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandDeliveryStatus.Key = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus.Name = "CommandDeliveryStatus"
        Me.CommandDeliveryStatus.Text = "Generate :"
        '
        'CommandConsolidatePurchaseOrders
        '
        Me.CommandConsolidatePurchaseOrders.Key = "CommandConsolidatePurchaseOrders"
        Me.CommandConsolidatePurchaseOrders.Name = "CommandConsolidatePurchaseOrders"
        Me.CommandConsolidatePurchaseOrders.Text = "Consolidate Purchase Orders"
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
        Me.TopRebar15.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PurchaseOrderCommandBar, Me.PrintWOCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Controls.Add(Me.PurchaseOrderCommandBar)
        Me.TopRebar15.Controls.Add(Me.PrintWOCommandBar)
        Me.TopRebar15.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(856, 52)
        Me.TopRebar15.TabIndex = 0
        '
        'CommandPrintPurchaseOrder2
        '
        Me.CommandPrintPurchaseOrder2.Key = "CommandPrintPurchaseOrder"
        Me.CommandPrintPurchaseOrder2.Name = "CommandPrintPurchaseOrder2"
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
        Me.ContentPanel1.Controls.Add(Me.PurchaseOrdersDataGrid)
        Me.ContentPanel1.Controls.Add(Me.EditBoxCompletedDate)
        Me.ContentPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel1.Location = New System.Drawing.Point(0, 52)
        Me.ContentPanel1.Name = "ContentPanel1"
        Me.ContentPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel1.Size = New System.Drawing.Size(856, 548)
        Me.ContentPanel1.TabIndex = 1
        '
        'PurchaseOrdersDataGrid
        '
        Me.PurchaseOrdersDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.PurchaseOrdersDataGrid.ByWhichColumnToSort = Nothing
        Me.PurchaseOrdersDataGrid.ColumnAutoResize = True
        Me.PurchaseOrdersDataGrid.ColumnToSort = Nothing
        Me.PurchaseOrdersDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PurchaseOrdersDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.PurchaseOrdersDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.PurchaseOrdersDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.PurchaseOrdersDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.PurchaseOrdersDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Solid
        Me.PurchaseOrdersDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PurchaseOrdersDataGrid.GroupByBoxVisible = False
        Me.PurchaseOrdersDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.PurchaseOrdersDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.PurchaseOrdersDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseRowStyle
        Me.PurchaseOrdersDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.PurchaseOrdersDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PurchaseOrdersDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.PurchaseOrdersDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.PurchaseOrdersDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.PurchaseOrdersDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.PurchaseOrdersDataGrid.Hierarchical = True
        Me.PurchaseOrdersDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseOrdersDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout3.IsCurrentLayout = True
        GridEXLayout3.Key = "PurchaseOrderViewGrid"
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.PurchaseOrdersDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout3})
        Me.PurchaseOrdersDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.PurchaseOrdersDataGrid.Name = "PurchaseOrdersDataGrid"
        Me.PurchaseOrdersDataGrid.RecordNavigator = True
        Me.PurchaseOrdersDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.PurchaseOrdersDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.PurchaseOrdersDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PurchaseOrdersDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PurchaseOrdersDataGrid.ShowEmptyMessage = False
        Me.PurchaseOrdersDataGrid.Size = New System.Drawing.Size(846, 538)
        Me.PurchaseOrdersDataGrid.TabIndex = 6
        Me.PurchaseOrdersDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PurchaseOrdersDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.PurchaseOrdersDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'EditBoxCompletedDate
        '
        Me.EditBoxCompletedDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBoxCompletedDate.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxCompletedDate.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxCompletedDate.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxCompletedDate, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxCompletedDate, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxCompletedDate, DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxCompletedDate, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxCompletedDate, "")
        Me.EditBoxCompletedDate.Enabled = False
        Me.EditBoxCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxCompletedDate.Location = New System.Drawing.Point(544, 8)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxCompletedDate, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxCompletedDate, "")
        Me.EditBoxCompletedDate.Name = "EditBoxCompletedDate"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxCompletedDate, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxCompletedDate, False)
        Me.EditBoxCompletedDate.Size = New System.Drawing.Size(190, 20)
        Me.EditBoxCompletedDate.TabIndex = 5
        Me.EditBoxCompletedDate.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.EditBoxCompletedDate.Visible = False
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.ContainerControl = Me
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Nothing
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'CommandEditPurchaseOrder1
        '
        Me.CommandEditPurchaseOrder1.Key = COMMAND_Edit
        Me.CommandEditPurchaseOrder1.Name = "CommandEditPurchaseOrder1"
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        '
        'FocusTimer
        '
        Me.FocusTimer.Interval = 3000
        '
        'PurchaseOrderViewPane
        '
        Me.Controls.Add(Me.ContentPanel1)
        Me.Controls.Add(Me.TopRebar15)
        Me.FirstFocusControl = Me.PurchaseOrdersDataGrid
        Me.Name = "PurchaseOrderViewPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(856, 600)
        Me.Title = "Pending Purchase Orders"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PurchaseOrderCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PurchaseOrdersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommandLookFor As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchIn As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchInList1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrintPurchaseOrder As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandEditPurchaseOrder1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookForTxt As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookFor1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLookForTxt1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents EditBoxCompletedDate As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
    Friend WithEvents CommandAddWoIn As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoOut As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoIn1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddWoOut1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintPurchaseOrder2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintPurchaseOrder3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPackingList As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPackingList1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditBeforeGenerating As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGenerateImmediately As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditBeforeGenerating1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGenerateImmediately1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents PurchaseOrderCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents PrintWOCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryStatus As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryStatus1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandConsolidatePurchaseOrders As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandConsolidatePurchaseOrders1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    Friend WithEvents PurchaseOrdersDataGrid As Obtavo.Windows.Forms.DataGrid
End Class
End Namespace
