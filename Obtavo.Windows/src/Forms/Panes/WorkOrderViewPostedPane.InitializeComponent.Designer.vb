Imports Obtavo.CommonUtility
Imports Obtavo.DBUtility
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes

    Partial Public Class WorkOrderViewPostedPane
        Inherits GenericPane

#Region "INITIALIZE COMPONENT"
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderViewPostedPane))
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.PostedWOCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandView1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_View)
            Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.WorkOrdderReportsCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandStatusView1 = New Janus.Windows.UI.CommandBars.UICommand("CommandStatusView")
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandBillOfLading2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
            Me.CommandPackingList2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PackingList)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandAddWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandAddWorkOrder")
            Me.CommandEditWorkOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandEditWorkOrder")
            Me.CommandLookFor = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.CommandRefesh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandPrintWorkOrder = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandView = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_View)
            Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
            Me.CommandGenerateImmediately1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GenerateImmediately)
            Me.CommandEditBeforeGeneratingReport1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditBeforeGenerating)
            Me.CommandConsolidateWorkOrders1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ConsolidateWorkOrders)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.CommandLookForTxt = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
            Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
            Me.CommandPackingList = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PackingList)
            Me.CommandEditBeforeGeneratingReport = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_EditBeforeGenerating)
            Me.CommandGenerateImmediately = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GenerateImmediately)
            Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandStatusView = New Janus.Windows.UI.CommandBars.UICommand("CommandStatusView")
            Me.CommandConsolidateWorkOrders = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_ConsolidateWorkOrders)
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.Panel2 = New System.Windows.Forms.Panel
            Me.WorkOrdersTab = New Janus.Windows.UI.Tab.UITab
            Me.WorkOrderInTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.WorkOrdersInDataGrid = New DataGrid
            Me.WorkOrderOutTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.WorkOrdersOutDataGrid = New DataGrid
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar85 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar84 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar83 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar82 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar81 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar80 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar79 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar78 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar77 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar76 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar75 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar74 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar73 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar72 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar71 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar70 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar69 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar68 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar67 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar66 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar65 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar64 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar63 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar62 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar61 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar60 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar59 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar58 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar57 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar56 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar55 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar54 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar53 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar52 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar51 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar50 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar49 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar48 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar47 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar46 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar45 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar44 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar44 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar44 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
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
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PostedWOCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.WorkOrdderReportsCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.SuspendLayout()
            Me.Panel2.SuspendLayout()
            CType(Me.WorkOrdersTab, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.WorkOrdersTab.SuspendLayout()
            Me.WorkOrderInTabPage.SuspendLayout()
            CType(Me.WorkOrdersInDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.WorkOrderOutTabPage.SuspendLayout()
            CType(Me.WorkOrdersOutDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar85, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar84, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar83, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar82, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar81, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar80, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar79, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar78, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar77, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar76, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar75, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar74, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar73, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar72, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar71, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar70, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar69, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar68, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar67, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar66, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar65, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar64, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar63, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar62, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar61, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar60, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar59, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar58, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar57, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar56, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar55, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar54, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar53, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar52, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar51, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar50, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar49, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar48, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar47, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar46, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar45, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar44, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar44, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar44, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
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
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PostedWOCommandBar, Me.CollapseExpandCommandBar, Me.WorkOrdderReportsCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddWorkOrder, Me.CommandEditWorkOrder, Me.CommandLookFor, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandRefesh, Me.CommandPrintWorkOrder, Me.CommandView, Me.CommandBillOfLading, Me.CommandPrintGrid, Me.CommandLookForTxt, Me.CommandSearch, Me.CommandPackingList, Me.CommandEditBeforeGeneratingReport, Me.CommandGenerateImmediately, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions, Me.CommandStatusView, Me.CommandConsolidateWorkOrders})
            Me.MainCommandManager.ContainerControl = Me.MainPanel
            Me.MainCommandManager.Id = New System.Guid("eb942268-ca21-48cb-a6e0-9850744e0259")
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
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 632)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(856, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'PostedWOCommandBar
            '
            Me.PostedWOCommandBar.CommandManager = Me.MainCommandManager
            Me.PostedWOCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandView1, Me.CommandRefresh1, Me.CommandExit1})
            Me.PostedWOCommandBar.Key = "PostedWOBar"
            Me.PostedWOCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.PostedWOCommandBar.Name = "PostedWOCommandBar"
            Me.PostedWOCommandBar.RowIndex = 0
            Me.PostedWOCommandBar.Size = New System.Drawing.Size(856, 26)
            Me.PostedWOCommandBar.TabIndex = 0
            Me.PostedWOCommandBar.Text = "PostedWOBar"
            Me.PostedWOCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
            '
            'CommandView1
            '
            Me.CommandView1.Key = COMMAND_View
            Me.CommandView1.Name = "CommandView1"
            Me.CommandView1.Shortcut = System.Windows.Forms.Shortcut.CtrlV
            Me.CommandView1.ToolTipText = "View Work Order Details"
            '
            'CommandRefresh1
            '
            Me.CommandRefresh1.Key = COMMAND_Refresh
            Me.CommandRefresh1.Name = "CommandRefresh1"
            Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh1.ToolTipText = "Refresh"
            '
            'CommandExit1
            '
            Me.CommandExit1.Key = COMMAND_Close
            Me.CommandExit1.Name = "CommandExit1"
            Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandExit1.ToolTipText = "Close  Window"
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
            Me.CommandViewGroupBy1.Text = "&Group By"
            Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
            '
            'WorkOrdderReportsCommandBar
            '
            Me.WorkOrdderReportsCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
            Me.WorkOrdderReportsCommandBar.CommandManager = Me.MainCommandManager
            Me.WorkOrdderReportsCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandStatusView1, Me.CommandPrint1, Me.CommandBillOfLading2, Me.CommandPackingList2, Me.Separator2, Me.CommandDeliveryOptions1})
            Me.WorkOrdderReportsCommandBar.Key = "WorkOrdderReportsBar"
            Me.WorkOrdderReportsCommandBar.Location = New System.Drawing.Point(120, 26)
            Me.WorkOrdderReportsCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
            Me.WorkOrdderReportsCommandBar.Name = "WorkOrdderReportsCommandBar"
            Me.WorkOrdderReportsCommandBar.RowIndex = 1
            Me.WorkOrdderReportsCommandBar.Size = New System.Drawing.Size(488, 26)
            Me.WorkOrdderReportsCommandBar.TabIndex = 1
            Me.WorkOrdderReportsCommandBar.Text = "WorkOrdderReportsBar"
            '
            'CommandStatusView1
            '
            Me.CommandStatusView1.Key = "CommandStatusView"
            Me.CommandStatusView1.Name = "CommandStatusView1"
            Me.CommandStatusView1.Text = "Generate :"
            '
            'CommandPrint1
            '
            Me.CommandPrint1.Key = COMMAND_Print
            Me.CommandPrint1.Name = "CommandPrint1"
            Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrint1.Text = "Work Order Re&port"
            Me.CommandPrint1.ToolTipText = REPORT_NAME
            '
            'CommandBillOfLading2
            '
            Me.CommandBillOfLading2.Key = COMMAND_BillOfLading
            Me.CommandBillOfLading2.Name = "CommandBillOfLading2"
            Me.CommandBillOfLading2.Shortcut = System.Windows.Forms.Shortcut.CtrlB
            Me.CommandBillOfLading2.ToolTipText = "Bill of Lading Report"
            '
            'CommandPackingList2
            '
            Me.CommandPackingList2.Key = COMMAND_PackingList
            Me.CommandPackingList2.Name = "CommandPackingList2"
            Me.CommandPackingList2.Shortcut = System.Windows.Forms.Shortcut.CtrlK
            Me.CommandPackingList2.ToolTipText = "Packing List Report"
            '
            'Separator2
            '
            Me.Separator2.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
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
            'CommandAddWorkOrder
            '
            Me.CommandAddWorkOrder.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
            Me.CommandAddWorkOrder.Image = CType(resources.GetObject("CommandAddWorkOrder.Image"), System.Drawing.Image)
            Me.CommandAddWorkOrder.Key = "CommandAddWorkOrder"
            Me.CommandAddWorkOrder.Name = "CommandAddWorkOrder"
            Me.CommandAddWorkOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlA
            Me.CommandAddWorkOrder.Text = "&Add Work Order"
            Me.CommandAddWorkOrder.ToolTipText = "Add New Work Order"
            '
            'CommandEditWorkOrder
            '
            Me.CommandEditWorkOrder.Image = CType(resources.GetObject("CommandEditWorkOrder.Image"), System.Drawing.Image)
            Me.CommandEditWorkOrder.Key = "CommandEditWorkOrder"
            Me.CommandEditWorkOrder.Name = "CommandEditWorkOrder"
            Me.CommandEditWorkOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlE
            Me.CommandEditWorkOrder.Text = "&Edit Work Order"
            Me.CommandEditWorkOrder.ToolTipText = "Edit Selected Work Order"
            '
            'CommandLookFor
            '
            Me.CommandLookFor.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
            Me.CommandLookFor.CommandType = CType(0, Janus.Windows.UI.CommandBars.CommandType)
            Me.CommandLookFor.Key = "CommandLookFor"
            Me.CommandLookFor.Name = "CommandLookFor"
            Me.CommandLookFor.Text = "Item Code:"
            Me.CommandLookFor.ToolTipText = "Look for Item Code"
            '
            'CommandClose
            '
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Close "
            '
            'CommandViewGroupBy
            '
            Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
            Me.CommandViewGroupBy.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy.Name = COMMAND_GroupBy
            Me.CommandViewGroupBy.Text = "Group By"
            '
            'CommandRefesh
            '
            Me.CommandRefesh.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
            Me.CommandRefesh.Image = CType(resources.GetObject("CommandRefesh.Image"), System.Drawing.Image)
            Me.CommandRefesh.Key = COMMAND_Refresh
            Me.CommandRefesh.Name = "CommandRefesh"
            Me.CommandRefesh.Text = "Refresh"
            '
            'CommandPrintWorkOrder
            '
            Me.CommandPrintWorkOrder.Image = CType(resources.GetObject("CommandPrintWorkOrder.Image"), System.Drawing.Image)
            Me.CommandPrintWorkOrder.Key = COMMAND_Print
            Me.CommandPrintWorkOrder.Name = COMMAND_PendingWorkOrder
            Me.CommandPrintWorkOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrintWorkOrder.Text = "P&rint Work Order"
            Me.CommandPrintWorkOrder.ToolTipText = "Print Selected Work Order"
            '
            'CommandView
            '
            Me.CommandView.Image = CType(resources.GetObject("CommandView.Image"), System.Drawing.Image)
            Me.CommandView.Key = COMMAND_View
            Me.CommandView.Name = COMMAND_View
            Me.CommandView.Text = "&View Work Order"
            '
            'CommandBillOfLading
            '
            Me.CommandBillOfLading.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGenerateImmediately1, Me.CommandEditBeforeGeneratingReport1, Me.CommandConsolidateWorkOrders1})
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
            'CommandEditBeforeGeneratingReport1
            '
            Me.CommandEditBeforeGeneratingReport1.Checked = Janus.Windows.UI.InheritableBoolean.[False]
            Me.CommandEditBeforeGeneratingReport1.Key = COMMAND_EditBeforeGenerating
            Me.CommandEditBeforeGeneratingReport1.Name = "CommandEditBeforeGeneratingReport1"
            Me.CommandEditBeforeGeneratingReport1.Text = "&Edit Before Generating"
            '
            'CommandConsolidateWorkOrders1
            '
            Me.CommandConsolidateWorkOrders1.Key = COMMAND_ConsolidateWorkOrders
            Me.CommandConsolidateWorkOrders1.Name = "CommandConsolidateWorkOrders1"
            Me.CommandConsolidateWorkOrders1.Text = "&Consolidate Work Orders"
            '
            'CommandPrintGrid
            '
            Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
            Me.CommandPrintGrid.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid.Name = COMMAND_PrintGrid
            Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrintGrid.Text = "&Print "
            Me.CommandPrintGrid.ToolTipText = "PrintTable"
            '
            'CommandLookForTxt
            '
            Me.CommandLookForTxt.CommandType = CType(5, Janus.Windows.UI.CommandBars.CommandType)
            Me.CommandLookForTxt.ControlValue = ""
            Me.CommandLookForTxt.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
            Me.CommandLookForTxt.Key = "CommandLookForTxt"
            Me.CommandLookForTxt.Name = "CommandLookForTxt"
            '
            'CommandSearch
            '
            Me.CommandSearch.Image = CType(resources.GetObject("CommandSearch.Image"), System.Drawing.Image)
            Me.CommandSearch.Key = COMMAND_Search
            Me.CommandSearch.Name = COMMAND_Search
            Me.CommandSearch.Text = "Search"
            '
            'CommandPackingList
            '
            Me.CommandPackingList.Image = CType(resources.GetObject("CommandPackingList.Image"), System.Drawing.Image)
            Me.CommandPackingList.Key = COMMAND_PackingList
            Me.CommandPackingList.Name = COMMAND_PackingList
            Me.CommandPackingList.Text = "Pac&king List"
            '
            'CommandEditBeforeGeneratingReport
            '
            Me.CommandEditBeforeGeneratingReport.Key = COMMAND_EditBeforeGenerating
            Me.CommandEditBeforeGeneratingReport.Name = "CommandEditBeforeGeneratingReport"
            Me.CommandEditBeforeGeneratingReport.Text = "Edit Before Generating Report"
            '
            'CommandGenerateImmediately
            '
            Me.CommandGenerateImmediately.Key = COMMAND_GenerateImmediately
            Me.CommandGenerateImmediately.Name = COMMAND_GenerateImmediately
            Me.CommandGenerateImmediately.Text = "Generate Immediately"
            '
            'CommandCollapse
            '
            Me.CommandCollapse.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
            Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
            Me.CommandCollapse.Key = COMMAND_Collapse_All
            Me.CommandCollapse.Name = COMMAND_Collapse_All
            Me.CommandCollapse.Text = "Collapse All"
            '
            'CommandExpand
            '
            Me.CommandExpand.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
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
            Me.CommandDeliveryOptions.Text = "Delivery &Options"
            '
            'WorkOrderViewPostedPane
            '
            InitializeComponentPart2()
            InitializeComponentPart3()
            InitializeComponentPart4()
            InitializeComponentPart5()
        End Sub
#End Region

    End Class
End Namespace
