Imports Obtavo.WinControls

Namespace Forms.Panes

    Partial Public Class InvoiceAddPane
        Inherits GenericPane

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceAddPane))
            Me.UiTabGeneral = New Janus.Windows.UI.Tab.UITab
            Me.GeneralInfoTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.WODetailsPanel = New System.Windows.Forms.Panel
            Me.ShippingInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.EditBox4 = New Janus.Windows.GridEX.EditControls.EditBox
            Me.Label7 = New System.Windows.Forms.Label
            Me.AttentionBillingInfoEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AttentionShippedFromEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AttentionShipToEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AttentioLabel2 = New System.Windows.Forms.Label
            Me.AttentionLabel1 = New System.Windows.Forms.Label
            Me.AttentionLabel3 = New System.Windows.Forms.Label
            Me.CollapseButton4 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton4 = New Janus.Windows.EditControls.UIButton
            Me.CustomerComboBox = New ComboBox
            Me.VendorEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.Label12 = New System.Windows.Forms.Label
            Me.ShipToComboBox = New ComboBox
            Me.BilltoComboBox = New ComboBox
            Me.ShipFromComboBox = New ComboBox
            Me.ShipFromEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelShipFrom = New System.Windows.Forms.Label
            Me.BillToEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ShipToEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.LabelShipTo = New System.Windows.Forms.Label
            Me.LabelBillTo = New System.Windows.Forms.Label
            Me.WOandShippRefPanel = New System.Windows.Forms.Panel
            Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
            Me.UiButtonRemoveShippingReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonEditShippingReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonAddShippingReference = New Janus.Windows.EditControls.UIButton
            Me.DataGridShippingReferences = New DataGrid
            Me.CollapseButton3 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton3 = New Janus.Windows.EditControls.UIButton
            Me.UiGroupBoxWorkOrderData = New Janus.Windows.EditControls.UIGroupBox
            Me.UiButtonDeleteReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonEditReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonAddReference = New Janus.Windows.EditControls.UIButton
            Me.DataGridReferences = New DataGrid
            Me.PurchaseOrderInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.TotalComboBox = New ComboBox
            Me.PaymentTermsComboBox = New ComboBox
            Me.AuthorizedByComboBox = New ComboBox
            Me.ComboBoxRequestor = New ComboBox
            Me.POStatusComboBox = New ComboBox
            Me.HandlingComboBox = New ComboBox
            Me.FreightComboBox = New ComboBox
            Me.TaxComboBox = New ComboBox
            Me.SubtotalComboBox = New ComboBox
            Me.SalesPersonComboBox = New ComboBox
            Me.TotalLabel = New System.Windows.Forms.Label
            Me.PaymentTermsLabel = New System.Windows.Forms.Label
            Me.TaxLabel = New System.Windows.Forms.Label
            Me.SubtotalLabel = New System.Windows.Forms.Label
            Me.FreightLabel = New System.Windows.Forms.Label
            Me.HandlingLabel = New System.Windows.Forms.Label
            Me.POStatusLabel = New System.Windows.Forms.Label
            Me.SalesPersonLabel = New System.Windows.Forms.Label
            Me.RequestorLabel = New System.Windows.Forms.Label
            Me.AuthorizedByLabel = New System.Windows.Forms.Label
            Me.CollapseButton2 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton2 = New Janus.Windows.EditControls.UIButton
            Me.GeneralInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.EditBoxOrderNumber = New Obtavo.Windows.Forms.EditBoxControl
            Me.EditBoxEnteredBy = New Obtavo.Windows.Forms.EditBoxControl
            Me.CalendarComboCompletedDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.CalendarComboWorkOrderDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.LabelWorkOrderdate = New System.Windows.Forms.Label
            Me.LabelOrderNumber = New System.Windows.Forms.Label
            Me.LabelEnteredBy = New System.Windows.Forms.Label
            Me.LabelCompletedDate = New System.Windows.Forms.Label
            Me.EditBoxRemarks = New Obtavo.Windows.Forms.EditBoxControl
            Me.EditBoxOwner = New Obtavo.Windows.Forms.EditBoxControl
            Me.Label1 = New System.Windows.Forms.Label
            Me.LabelOwner = New System.Windows.Forms.Label
            Me.CollapseButton1 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton1 = New Janus.Windows.EditControls.UIButton
            Me.InvoiceTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.POItemsPanel = New System.Windows.Forms.Panel
            Me.TotalsGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.NumericEditBox1 = New Janus.Windows.GridEX.EditControls.NumericEditBox
            Me.EditBox5 = New Janus.Windows.GridEX.EditControls.EditBox
            Me.EditBox2 = New Janus.Windows.GridEX.EditControls.EditBox
            Me.EditBox1 = New Janus.Windows.GridEX.EditControls.EditBox
            Me.Label2 = New System.Windows.Forms.Label
            Me.Label3 = New System.Windows.Forms.Label
            Me.Label4 = New System.Windows.Forms.Label
            Me.Label5 = New System.Windows.Forms.Label
            Me.Label6 = New System.Windows.Forms.Label
            Me.NumericEditBox2 = New Janus.Windows.GridEX.EditControls.NumericEditBox
            Me.AddItemGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.POEntriesDataGrid = New DataGrid
            Me.SelectItemGroupBox4 = New Janus.Windows.EditControls.UIGroupBox
            Me.ItemsMultiColumnCombo = New ComboBox
            Me.Label13 = New System.Windows.Forms.Label
            Me.SearchByComboBox = New ComboBox
            Me.Label14 = New System.Windows.Forms.Label
            Me.SelectPIGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.PriceListComboBox = New ComboBox
            Me.CurrencyComboBox = New ComboBox
            Me.Label15 = New System.Windows.Forms.Label
            Me.Label16 = New System.Windows.Forms.Label
            Me.UiTabPageReferenceAndShippingInfo = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelReferences = New System.Windows.Forms.Panel
            Me.PanelShippingInfo = New System.Windows.Forms.Panel
            Me.UiTabPagePricing = New Janus.Windows.UI.Tab.UITabPage
            Me.DeleteServiceButton = New Janus.Windows.EditControls.UIButton
            Me.GridServicePrice = New DataGrid
            Me.EditServiceButton = New Janus.Windows.EditControls.UIButton
            Me.AddServiceButton = New Janus.Windows.EditControls.UIButton
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.WorkOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
            Me.CommandPost1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandRefersh1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRefersh")
            Me.CommandExit2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator6 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.Separator4 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandClear = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Clear)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
            Me.CommandPostWithPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_WithPrint)
            Me.CommandPostNoPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_NoPrint)
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.CommandShippingReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandShippingReference")
            Me.CommandWOReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandWOReference")
            Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
            Me.CommandPostWithPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_WithPrint)
            Me.CommandPostNoPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post_NoPrint)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.CommandPrintSipingReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintSipingReference")
            Me.CommandPreintWOReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPreintWOReference")
            Me.CommandRefersh = New Janus.Windows.UI.CommandBars.UICommand("CommandRefersh")
            Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
            Me.CommandPrintSipingReference = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintSipingReference")
            Me.CommandPreintWOReference = New Janus.Windows.UI.CommandBars.UICommand("CommandPreintWOReference")
            Me.CommandWOReference = New Janus.Windows.UI.CommandBars.UICommand("CommandWOReference")
            Me.CommandShippingReference = New Janus.Windows.UI.CommandBars.UICommand("CommandShippingReference")
            Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
            Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
            Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.WorkOrderTypeUiGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.AddWorkOrderOutUiButton = New Janus.Windows.EditControls.UIButton
            Me.AddWorkOrderInUiButton = New Janus.Windows.EditControls.UIButton
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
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
            Me.UiTabPageDetails = New Janus.Windows.UI.Tab.UITabPage
            Me.UiTabPageGeneral = New Janus.Windows.UI.Tab.UITabPage
            Me.CommandSubmit1 = New Janus.Windows.UI.CommandBars.UICommand("CommandSubmit")
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandClear1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Clear)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument
            CType(Me.UiTabGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiTabGeneral.SuspendLayout()
            Me.GeneralInfoTabPage.SuspendLayout()
            Me.WODetailsPanel.SuspendLayout()
            CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ShippingInfoGroupBox.SuspendLayout()
            Me.WOandShippRefPanel.SuspendLayout()
            CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBox2.SuspendLayout()
            CType(Me.DataGridShippingReferences, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiGroupBoxWorkOrderData, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxWorkOrderData.SuspendLayout()
            CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PurchaseOrderInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PurchaseOrderInfoGroupBox.SuspendLayout()
            CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GeneralInfoGroupBox.SuspendLayout()
            Me.InvoiceTabPage.SuspendLayout()
            Me.POItemsPanel.SuspendLayout()
            CType(Me.TotalsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TotalsGroupBox.SuspendLayout()
            CType(Me.AddItemGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.AddItemGroupBox.SuspendLayout()
            CType(Me.POEntriesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.SelectItemGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SelectItemGroupBox4.SuspendLayout()
            CType(Me.SelectPIGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SelectPIGroupBox.SuspendLayout()
            Me.UiTabPageReferenceAndShippingInfo.SuspendLayout()
            Me.UiTabPagePricing.SuspendLayout()
            CType(Me.GridServicePrice, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            CType(Me.WorkOrderTypeUiGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.WorkOrderTypeUiGroupBox.SuspendLayout()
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
            'UiTabGeneral
            '
            Me.UiTabGeneral.Controls.Add(Me.GeneralInfoTabPage)
            Me.UiTabGeneral.Controls.Add(Me.InvoiceTabPage)
            Me.UiTabGeneral.Controls.Add(Me.UiTabPageReferenceAndShippingInfo)
            Me.UiTabGeneral.Controls.Add(Me.UiTabPagePricing)
            Me.UiTabGeneral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UiTabGeneral.Location = New System.Drawing.Point(0, 0)
            Me.UiTabGeneral.Name = "UiTabGeneral"
            Me.UiTabGeneral.Size = New System.Drawing.Size(832, 677)
            Me.UiTabGeneral.TabIndex = 5
            Me.UiTabGeneral.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.GeneralInfoTabPage, Me.InvoiceTabPage, Me.UiTabPageReferenceAndShippingInfo, Me.UiTabPagePricing})
            Me.UiTabGeneral.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
            '
            'GeneralInfoTabPage
            '
            Me.GeneralInfoTabPage.AutoScroll = True
            Me.GeneralInfoTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size(740, 630)
            Me.GeneralInfoTabPage.Controls.Add(Me.WODetailsPanel)
            Me.GeneralInfoTabPage.Key = "General"
            Me.GeneralInfoTabPage.Location = New System.Drawing.Point(1, 21)
            Me.GeneralInfoTabPage.Name = "GeneralInfoTabPage"
            Me.GeneralInfoTabPage.Padding = New System.Windows.Forms.Padding(5)
            Me.GeneralInfoTabPage.Size = New System.Drawing.Size(830, 655)
            Me.GeneralInfoTabPage.TabIndex = 0
            Me.GeneralInfoTabPage.Text = "General"
            '
            'WODetailsPanel
            '
            Me.WODetailsPanel.Controls.Add(Me.ShippingInfoGroupBox)
            Me.WODetailsPanel.Controls.Add(Me.WOandShippRefPanel)
            Me.WODetailsPanel.Controls.Add(Me.PurchaseOrderInfoGroupBox)
            Me.WODetailsPanel.Controls.Add(Me.GeneralInfoGroupBox)
            Me.WODetailsPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.WODetailsPanel.Location = New System.Drawing.Point(5, 5)
            Me.WODetailsPanel.Name = "WODetailsPanel"
            Me.WODetailsPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.WODetailsPanel.Size = New System.Drawing.Size(820, 645)
            Me.WODetailsPanel.TabIndex = 0
            '
            'ShippingInfoGroupBox
            '
            Me.ShippingInfoGroupBox.Controls.Add(Me.EditBox4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.Label7)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionBillingInfoEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionShippedFromEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionShipToEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentioLabel2)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionLabel1)
            Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionLabel3)
            Me.ShippingInfoGroupBox.Controls.Add(Me.CollapseButton4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ExpandButton4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.CustomerComboBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.VendorEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.Label12)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShipToComboBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.BilltoComboBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShipFromComboBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShipFromEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelShipFrom)
            Me.ShippingInfoGroupBox.Controls.Add(Me.BillToEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShipToEditBox)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelShipTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelBillTo)
            Me.ShippingInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.ShippingInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShippingInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            Me.ShippingInfoGroupBox.Location = New System.Drawing.Point(5, 435)
            Me.ShippingInfoGroupBox.Name = "ShippingInfoGroupBox"
            Me.ShippingInfoGroupBox.Size = New System.Drawing.Size(810, HEIGHT_SHIPPING_INFO)
            Me.ShippingInfoGroupBox.TabIndex = 2
            Me.ShippingInfoGroupBox.Text = "   Shipping Info"
            '
            'EditBox4
            '
            Me.EditBox4.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBox4.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox4, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox4, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox4, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox4, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox4, "")
            Me.EditBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBox4.Location = New System.Drawing.Point(572, 32)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox4, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox4, "")
            Me.EditBox4.Name = "EditBox4"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox4, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox4, False)
            Me.EditBox4.Size = New System.Drawing.Size(180, 20)
            Me.EditBox4.TabIndex = 16
            Me.EditBox4.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'Label7
            '
            Me.Label7.BackColor = System.Drawing.Color.Transparent
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label7.Location = New System.Drawing.Point(576, 18)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(100, 16)
            Me.Label7.TabIndex = 15
            Me.Label7.Text = "Attention:"
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AttentionBillingInfoEditBox
            '
            Me.AttentionBillingInfoEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionBillingInfoEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionBillingInfoEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionBillingInfoEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionBillingInfoEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionBillingInfoEditBox, "")
            Me.AttentionBillingInfoEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionBillingInfoEditBox.Location = New System.Drawing.Point(384, 32)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionBillingInfoEditBox, "")
            Me.AttentionBillingInfoEditBox.Name = "AttentionBillingInfoEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionBillingInfoEditBox, False)
            Me.AttentionBillingInfoEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionBillingInfoEditBox.TabIndex = 11
            Me.AttentionBillingInfoEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AttentionShippedFromEditBox
            '
            Me.AttentionShippedFromEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionShippedFromEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShippedFromEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShippedFromEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShippedFromEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShippedFromEditBox, "")
            Me.AttentionShippedFromEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionShippedFromEditBox.Location = New System.Drawing.Point(196, 32)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShippedFromEditBox, "")
            Me.AttentionShippedFromEditBox.Name = "AttentionShippedFromEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShippedFromEditBox, False)
            Me.AttentionShippedFromEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionShippedFromEditBox.TabIndex = 6
            Me.AttentionShippedFromEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AttentionShipToEditBox
            '
            Me.AttentionShipToEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionShipToEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShipToEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShipToEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShipToEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShipToEditBox, "")
            Me.AttentionShipToEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionShipToEditBox.Location = New System.Drawing.Point(8, 32)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShipToEditBox, "")
            Me.AttentionShipToEditBox.Name = "AttentionShipToEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShipToEditBox, False)
            Me.AttentionShipToEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionShipToEditBox.TabIndex = 1
            Me.AttentionShipToEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AttentioLabel2
            '
            Me.AttentioLabel2.BackColor = System.Drawing.Color.Transparent
            Me.AttentioLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentioLabel2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AttentioLabel2.Location = New System.Drawing.Point(196, 18)
            Me.AttentioLabel2.Name = "AttentioLabel2"
            Me.AttentioLabel2.Size = New System.Drawing.Size(100, 16)
            Me.AttentioLabel2.TabIndex = 5
            Me.AttentioLabel2.Text = "Attention:"
            Me.AttentioLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AttentionLabel1
            '
            Me.AttentionLabel1.BackColor = System.Drawing.Color.Transparent
            Me.AttentionLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionLabel1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AttentionLabel1.Location = New System.Drawing.Point(8, 18)
            Me.AttentionLabel1.Name = "AttentionLabel1"
            Me.AttentionLabel1.Size = New System.Drawing.Size(100, 16)
            Me.AttentionLabel1.TabIndex = 0
            Me.AttentionLabel1.Text = "Attention:"
            Me.AttentionLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AttentionLabel3
            '
            Me.AttentionLabel3.BackColor = System.Drawing.Color.Transparent
            Me.AttentionLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionLabel3.Location = New System.Drawing.Point(384, 18)
            Me.AttentionLabel3.Name = "AttentionLabel3"
            Me.AttentionLabel3.Size = New System.Drawing.Size(100, 16)
            Me.AttentionLabel3.TabIndex = 10
            Me.AttentionLabel3.Text = "Attention:"
            Me.AttentionLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CollapseButton4
            '
            Me.CollapseButton4.Icon = CType(resources.GetObject("CollapseButton4.Icon"), System.Drawing.Icon)
            Me.CollapseButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton4.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton4.Name = "CollapseButton4"
            Me.CollapseButton4.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton4.TabIndex = 0
            Me.CollapseButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
            '
            'ExpandButton4
            '
            Me.ExpandButton4.Icon = CType(resources.GetObject("ExpandButton4.Icon"), System.Drawing.Icon)
            Me.ExpandButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton4.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton4.Name = "ExpandButton4"
            Me.ExpandButton4.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton4.TabIndex = 165
            Me.ExpandButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
            '
            'CustomerComboBox
            '
            Me.CustomerComboBox.AllowDelete = False
            Me.CustomerComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.CustomerComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CustomerComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CustomerComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CustomerComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.CustomerComboBox.DesignTimeLayout = GridEXLayout1
            Me.CustomerComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CustomerComboBox, "General==>Customer")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CustomerComboBox, "")
            Me.CustomerComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CustomerComboBox.Location = New System.Drawing.Point(572, 72)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CustomerComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CustomerComboBox, "")
            Me.CustomerComboBox.Name = "CustomerComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CustomerComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CustomerComboBox, False)
            Me.CustomerComboBox.SelectedItem = Nothing
            Me.CustomerComboBox.SelectedObject = Nothing
            Me.CustomerComboBox.Size = New System.Drawing.Size(180, 20)
            Me.CustomerComboBox.SortName = Nothing
            Me.CustomerComboBox.TabIndex = 18
            Me.CustomerComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.CustomerComboBox.Value = Nothing
            Me.CustomerComboBox.ValueMember = "RealIdentity"
            '
            'VendorEditBox
            '
            Me.VendorEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.VendorEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.VendorEditBox.ButtonFont = CType(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte)), System.Drawing.Font)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.VendorEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.VendorEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.VendorEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.VendorEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.VendorEditBox, "")
            Me.VendorEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.VendorEditBox.Location = New System.Drawing.Point(572, 88)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.VendorEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.VendorEditBox, "")
            Me.VendorEditBox.Multiline = True
            Me.VendorEditBox.Name = "VendorEditBox"
            Me.VendorEditBox.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.VendorEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.VendorEditBox, False)
            Me.VendorEditBox.Size = New System.Drawing.Size(180, 80)
            Me.VendorEditBox.TabIndex = 19
            Me.VendorEditBox.TabStop = False
            Me.VendorEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'Label12
            '
            Me.Label12.BackColor = System.Drawing.Color.Transparent
            Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label12.Location = New System.Drawing.Point(572, 56)
            Me.Label12.Name = "Label12"
            Me.Label12.Size = New System.Drawing.Size(100, 16)
            Me.Label12.TabIndex = 17
            Me.Label12.Text = "Customer:"
            Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ShipToComboBox
            '
            Me.ShipToComboBox.AllowDelete = False
            Me.ShipToComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ShipToComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShipToComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShipToComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ShipToComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.ShipToComboBox.DesignTimeLayout = GridEXLayout2
            Me.ShipToComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShipToComboBox, "General==>Consigned To")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShipToComboBox, "")
            Me.ShipToComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ShipToComboBox.Location = New System.Drawing.Point(8, 72)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShipToComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ShipToComboBox, "")
            Me.ShipToComboBox.Name = "ShipToComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShipToComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ShipToComboBox, False)
            Me.ShipToComboBox.SelectedItem = Nothing
            Me.ShipToComboBox.SelectedObject = Nothing
            Me.ShipToComboBox.Size = New System.Drawing.Size(180, 20)
            Me.ShipToComboBox.SortName = Nothing
            Me.ShipToComboBox.TabIndex = 3
            Me.ShipToComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ShipToComboBox.Value = Nothing
            Me.ShipToComboBox.ValueMember = "RealIdentity"
            '
            'BilltoComboBox
            '
            Me.BilltoComboBox.AllowDelete = False
            Me.BilltoComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BilltoComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BilltoComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BilltoComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BilltoComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.BilltoComboBox.DesignTimeLayout = GridEXLayout3
            Me.BilltoComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BilltoComboBox, "General==>Billing Information")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BilltoComboBox, "")
            Me.BilltoComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BilltoComboBox.Location = New System.Drawing.Point(384, 72)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BilltoComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BilltoComboBox, "")
            Me.BilltoComboBox.Name = "BilltoComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BilltoComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BilltoComboBox, False)
            Me.BilltoComboBox.SelectedItem = Nothing
            Me.BilltoComboBox.SelectedObject = Nothing
            Me.BilltoComboBox.Size = New System.Drawing.Size(180, 20)
            Me.BilltoComboBox.SortName = Nothing
            Me.BilltoComboBox.TabIndex = 13
            Me.BilltoComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.BilltoComboBox.Value = Nothing
            Me.BilltoComboBox.ValueMember = "RealIdentity"
            '
            'ShipFromComboBox
            '
            Me.ShipFromComboBox.AllowDelete = False
            Me.ShipFromComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ShipFromComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShipFromComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShipFromComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ShipFromComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            Me.ShipFromComboBox.DesignTimeLayout = GridEXLayout4
            Me.ShipFromComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShipFromComboBox, "General==>Shipped From")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShipFromComboBox, "")
            Me.ShipFromComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ShipFromComboBox.Location = New System.Drawing.Point(196, 72)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShipFromComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ShipFromComboBox, "")
            Me.ShipFromComboBox.Name = "ShipFromComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShipFromComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ShipFromComboBox, False)
            Me.ShipFromComboBox.SelectedItem = Nothing
            Me.ShipFromComboBox.SelectedObject = Nothing
            Me.ShipFromComboBox.Size = New System.Drawing.Size(180, 20)
            Me.ShipFromComboBox.SortName = Nothing
            Me.ShipFromComboBox.TabIndex = 8
            Me.ShipFromComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ShipFromComboBox.Value = Nothing
            Me.ShipFromComboBox.ValueMember = "RealIdentity"
            '
            'ShipFromEditBox
            '
            Me.ShipFromEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ShipFromEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.ShipFromEditBox.ButtonFont = CType(New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte)), System.Drawing.Font)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShipFromEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShipFromEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ShipFromEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShipFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShipFromEditBox, "")
            Me.ShipFromEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            InitializeComponentPart2()
            InitializeComponentPart3()
            InitializeComponentPart4()
            InitializeComponentPart5()
        End Sub

    End Class

End Namespace
