Namespace Forms.Panes
Partial Class RepackageOrderViewPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RepackageOrderViewPane))
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBarPostedWO = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandAddRepackageOrder1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddRepackage)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator5 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandLookFor1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandLookForTxt1 = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.UiCommandBarWOReports = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
        Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
        Me.CommandAddRepackageOrder = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_AddRepackage)
        Me.CommandEditRepackageOrder = New Janus.Windows.UI.CommandBars.UICommand("CommandEditRepackageOrder")
        Me.CommandLookFor = New Janus.Windows.UI.CommandBars.UICommand("CommandLookFor")
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
        Me.CommandRefesh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandPrintRepackageOrder = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandView = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_View)
        Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_BillOfLading)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
        Me.CommandLookForTxt = New Janus.Windows.UI.CommandBars.UICommand("CommandLookForTxt")
        Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Search)
        Me.CommandPackingList = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PackingList)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.DataGridWorkOrders = New DataGrid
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
        CType(Me.UiCommandBarPostedWO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarWOReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridWorkOrders, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarPostedWO, Me.UiCommandBarWOReports, Me.CollapseExpandCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddRepackageOrder, Me.CommandEditRepackageOrder, Me.CommandLookFor, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandRefesh, Me.CommandPrintRepackageOrder, Me.CommandView, Me.CommandBillOfLading, Me.CommandPrintGrid, Me.CommandLookForTxt, Me.CommandSearch, Me.CommandPackingList, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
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
        'UiCommandBarPostedWO
        '
        Me.UiCommandBarPostedWO.CommandManager = Me.MainCommandManager
        Me.UiCommandBarPostedWO.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddRepackageOrder1, Me.CommandRefresh1, Me.CommandExit1, Me.Separator5, Me.CommandLookFor1, Me.CommandLookForTxt1})
        Me.UiCommandBarPostedWO.Key = "CommandBarPostedWO"
        Me.UiCommandBarPostedWO.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarPostedWO.Name = "UiCommandBarPostedWO"
        Me.UiCommandBarPostedWO.RowIndex = 0
        Me.UiCommandBarPostedWO.Size = New System.Drawing.Size(856, 26)
        Me.UiCommandBarPostedWO.TabIndex = 0
        Me.UiCommandBarPostedWO.Text = "CommandBar1"
        Me.UiCommandBarPostedWO.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAddRepackageOrder1
        '
        Me.CommandAddRepackageOrder1.Image = CType(resources.GetObject("CommandAddRepackageOrder1.Image"), System.Drawing.Image)
        Me.CommandAddRepackageOrder1.Key = Me.COMMAND_AddRepackage
        Me.CommandAddRepackageOrder1.Name = "CommandAddRepackageOrder1"
        Me.CommandAddRepackageOrder1.Text = "&Add"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Image = CType(resources.GetObject("CommandRefresh1.Image"), System.Drawing.Image)
        Me.CommandRefresh1.Key = Me.COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        '
        'CommandExit1
        '
        Me.CommandExit1.Image = CType(resources.GetObject("CommandExit1.Image"), System.Drawing.Image)
        Me.CommandExit1.Key = Me.COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        '
        'Separator5
        '
        Me.Separator5.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator5.Key = "Separator"
        Me.Separator5.Name = "Separator5"
        '
        'CommandLookFor1
        '
        Me.CommandLookFor1.Key = "CommandLookFor"
        Me.CommandLookFor1.Name = "CommandLookFor1"
        '
        'CommandLookForTxt1
        '
        Me.CommandLookForTxt1.ControlValue = ""
        Me.CommandLookForTxt1.Key = "CommandLookForTxt"
        Me.CommandLookForTxt1.Name = "CommandLookForTxt1"
        '
        'UiCommandBarWOReports
        '
        Me.UiCommandBarWOReports.CommandManager = Me.MainCommandManager
        Me.UiCommandBarWOReports.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrint1, Me.Separator1, Me.CommandDeliveryOptions1})
        Me.UiCommandBarWOReports.Key = "CommandBarRepackageOrdderReports"
        Me.UiCommandBarWOReports.Location = New System.Drawing.Point(120, 26)
        Me.UiCommandBarWOReports.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarWOReports.Name = "UiCommandBarWOReports"
        Me.UiCommandBarWOReports.RowIndex = 1
        Me.UiCommandBarWOReports.Size = New System.Drawing.Size(227, 26)
        Me.UiCommandBarWOReports.TabIndex = 1
        Me.UiCommandBarWOReports.Text = "CommandBar1"
        '
        'CommandPrint1
        '
        Me.CommandPrint1.Image = CType(resources.GetObject("CommandPrint1.Image"), System.Drawing.Image)
        Me.CommandPrint1.Key = Me.COMMAND_Print
        Me.CommandPrint1.Name = "CommandPrint1"
        Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrint1.Text = "Generate Re&port"
        Me.CommandPrint1.ToolTipText = "Generate Repackage Order Report"
        Me.CommandPrint1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'Separator1
        '
        Me.Separator1.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.AllowDrop = True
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
        Me.CommandExpand1.Key = Me.COMMAND_Expand_All
        Me.CommandExpand1.Name = "CommandExpand1"
        '
        'CommandCollapse1
        '
        Me.CommandCollapse1.Key = Me.COMMAND_Collapse_All
        Me.CommandCollapse1.Name = "CommandCollapse1"
        '
        'CommandViewGroupBy1
        '
        Me.CommandViewGroupBy1.Key = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
        Me.CommandViewGroupBy1.Text = "&Group By"
        '
        'CommandAddRepackageOrder
        '
        Me.CommandAddRepackageOrder.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandAddRepackageOrder.Key = Me.COMMAND_AddRepackage
        Me.CommandAddRepackageOrder.Name = Me.COMMAND_AddRepackage
        Me.CommandAddRepackageOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAddRepackageOrder.Text = "&Add Repackage Order"
        Me.CommandAddRepackageOrder.ToolTipText = "Add New Repackage Order"
        '
        'CommandEditRepackageOrder
        '
        Me.CommandEditRepackageOrder.Key = "CommandEditRepackageOrder"
        Me.CommandEditRepackageOrder.Name = "CommandEditRepackageOrder"
        Me.CommandEditRepackageOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEditRepackageOrder.Text = "&Edit Repackage Order"
        Me.CommandEditRepackageOrder.ToolTipText = "Edit Selected Repackage Order"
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
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close "
        Me.CommandClose.ToolTipText = "Close  Window"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Icon = CType(resources.GetObject("CommandViewGroupBy.Icon"), System.Drawing.Icon)
        Me.CommandViewGroupBy.Key = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = Me.COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "Group By"
        Me.CommandViewGroupBy.ToolTipText = "Show Group By Box"
        '
        'CommandRefesh
        '
        Me.CommandRefesh.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandRefesh.Key = Me.COMMAND_Refresh
        Me.CommandRefesh.Name = "CommandRefesh"
        Me.CommandRefesh.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.CommandRefesh.Text = "Refresh"
        Me.CommandRefesh.ToolTipText = "Refresh"
        '
        'CommandPrintRepackageOrder
        '
        Me.CommandPrintRepackageOrder.Key = Me.COMMAND_Print
        Me.CommandPrintRepackageOrder.Name = "CommandPrintRepackageOrder"
        Me.CommandPrintRepackageOrder.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintRepackageOrder.Text = "P&rint Repackage Order"
        Me.CommandPrintRepackageOrder.ToolTipText = "Print Selected Repackage Order"
        Me.CommandPrintRepackageOrder.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandView
        '
        Me.CommandView.Key = Me.COMMAND_View
        Me.CommandView.Name = Me.COMMAND_View
        Me.CommandView.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.CommandView.Text = "&View Repackage Order"
        Me.CommandView.ToolTipText = "View Repackage Order Details"
        '
        'CommandBillOfLading
        '
        Me.CommandBillOfLading.Key = Me.COMMAND_BillOfLading
        Me.CommandBillOfLading.Name = Me.COMMAND_BillOfLading
        Me.CommandBillOfLading.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.CommandBillOfLading.Text = "&Bill of Lading"
        Me.CommandBillOfLading.ToolTipText = "Print Bill of Lading"
        Me.CommandBillOfLading.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Key = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = Me.COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.CommandPrintGrid.Text = "&Print "
        Me.CommandPrintGrid.ToolTipText = "Print Table"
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
        Me.CommandSearch.Key = Me.COMMAND_Search
        Me.CommandSearch.Name = Me.COMMAND_Search
        Me.CommandSearch.Text = "Search"
        Me.CommandSearch.ToolTipText = "Search Item"
        '
        'CommandPackingList
        '
        Me.CommandPackingList.Key = Me.COMMAND_PackingList
        Me.CommandPackingList.Name = Me.COMMAND_PackingList
        Me.CommandPackingList.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.CommandPackingList.Text = "Packing Lis&t"
        Me.CommandPackingList.ToolTipText = "Print Packing List"
        Me.CommandPackingList.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = Me.COMMAND_Collapse_All
        Me.CommandCollapse.Name = Me.COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        Me.CommandCollapse.ToolTipText = "Collapse All"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = Me.COMMAND_Expand_All
        Me.CommandExpand.Name = Me.COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        Me.CommandExpand.ToolTipText = "Expand All"
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery &Options"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.Panel2)
        Me.MainPanel.Controls.Add(Me.TopRebar1)
        Me.MainPanel.Controls.Add(Me.BottomRebar1)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(856, 632)
        Me.MainPanel.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Panel2.Controls.Add(Me.DataGridWorkOrders)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(856, 580)
        Me.Panel2.TabIndex = 4
        '
        'DataGridWorkOrders
        '
        Me.DataGridWorkOrders.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.DataGridWorkOrders.ByWhichColumnToSort = Nothing
        Me.DataGridWorkOrders.ColumnAutoResize = True
        Me.DataGridWorkOrders.ColumnToSort = Nothing
        Me.DataGridWorkOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridWorkOrders.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
        Me.DataGridWorkOrders.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.DataGridWorkOrders.FilterMode = CType(2, Janus.Windows.GridEX.FilterMode)
        Me.DataGridWorkOrders.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridWorkOrders.FilterRowFormatStyle.BackColorGradient = System.Drawing.Color.BlanchedAlmond
        Me.DataGridWorkOrders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridWorkOrders.GroupByBoxVisible = False
        Me.DataGridWorkOrders.GroupMode = CType(2, Janus.Windows.GridEX.GroupMode)
        Me.DataGridWorkOrders.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.DataGridWorkOrders.GroupRowFormatStyle.TextAlignment = CType(0, Janus.Windows.GridEX.TextAlignment)
        Me.DataGridWorkOrders.GroupRowVisualStyle = CType(1, Janus.Windows.GridEX.GroupRowVisualStyle)
        Me.DataGridWorkOrders.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DataGridWorkOrders.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.DataGridWorkOrders.HeaderFormatStyle.TextAlignment = CType(2, Janus.Windows.GridEX.TextAlignment)
        Me.DataGridWorkOrders.HideSelection = CType(1, Janus.Windows.GridEX.HideSelection)
        Me.DataGridWorkOrders.Hierarchical = True
        Me.DataGridWorkOrders.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
    End Sub

End Class
End Namespace
