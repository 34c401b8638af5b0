#Region "Imports"

Imports Obtavo.BusinessLogic

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.Tab

Imports System.ComponentModel


#End Region

Namespace Forms.Panes
    Partial Public Class WorkOrderAddEditPane
        Inherits GenericPane

        ''' <summary>
        ''' This method created by VS.NET is not allowed to be modified
        ''' because newer changes to the Work Order Add/Edit screen make Microsoft Visual
        ''' Studio incapable of reading it and therefore corrupting WorkOrderAddEditPane.Designer.vb
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()

            Me.components = New System.ComponentModel.Container
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim ReferencesGrid9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim ReferencesGrid As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim WorkOrderItemsLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim WorkOrderItemsLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderAddEditPane))

            Me.UiTabGeneral = New Janus.Windows.UI.Tab.UITab
            Me.GeneralInfoTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.WODetailsPanel = New System.Windows.Forms.Panel
            Me.ShippingInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.ShippFromPanel = New System.Windows.Forms.Panel
            Me.AttentionShippedFromEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AttentioLabel2 = New System.Windows.Forms.Label
            Me.UiComboBoxShipFrom = New Obtavo.Windows.Forms.ComboBox
            Me.EditBoxShipFrom = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ShipFromLabel = New System.Windows.Forms.Label
            Me.BillingInfoPanel = New System.Windows.Forms.Panel
            Me.AttentionLabel3 = New System.Windows.Forms.Label
            Me.BillToLabel = New System.Windows.Forms.Label
            Me.UiComboBoxBillTo = New Obtavo.Windows.Forms.ComboBox
            Me.EditBoxBillTo = New Janus.Windows.GridEX.EditControls.EditBox
            Me.AttentionBillingInfoEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.CollapseButton4 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton4 = New Janus.Windows.EditControls.UIButton
            Me.ShipToPanel = New System.Windows.Forms.Panel
            Me.AttentionLabel1 = New System.Windows.Forms.Label
            Me.ShipToLabel = New System.Windows.Forms.Label
            Me.AttentionShipToEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.UiComboBoxShipTo = New Obtavo.Windows.Forms.ComboBox
            Me.EditBoxShipTo = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ClassPanel = New System.Windows.Forms.Panel
            Me.CarrierInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.RemoveShippingReferenceButton = New Janus.Windows.EditControls.UIButton
            Me.EditShippingReferenceButton = New Janus.Windows.EditControls.UIButton
            Me.AddShippingReferenceButton = New Janus.Windows.EditControls.UIButton
            Me.DataGridShippingReferences = New Obtavo.Windows.Forms.DataGrid
            Me.CollapseButton3 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton3 = New Janus.Windows.EditControls.UIButton
            Me.WOandClassPanel = New System.Windows.Forms.Panel
            Me.NumberOfPalletsEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
            Me.ClassInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.RemoveClassButton = New Janus.Windows.EditControls.UIButton
            Me.EditClassButton = New Janus.Windows.EditControls.UIButton
            Me.AddClassButton = New Janus.Windows.EditControls.UIButton
            Me.ClassesDataGrid = New Obtavo.Windows.Forms.DataGrid
            Me.ImporterExporterComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.NumberOfPalletsLabel = New System.Windows.Forms.Label
            Me.ImporterExporterLabel = New System.Windows.Forms.Label
            Me.UiGroupBoxWorkOrderData = New Janus.Windows.EditControls.UIGroupBox
            Me.UiButtonDeleteReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonEditReference = New Janus.Windows.EditControls.UIButton
            Me.UiButtonAddReference = New Janus.Windows.EditControls.UIButton
            Me.DataGridReferences = New Obtavo.Windows.Forms.DataGrid
            Me.CollapseButton2 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton2 = New Janus.Windows.EditControls.UIButton
            Me.GeneralInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.EditBoxOrderNumber = New Obtavo.Windows.Forms.EditBoxControl
            Me.EditBoxEnteredBy = New Obtavo.Windows.Forms.EditBoxControl
            Me.CalendarComboCompletedDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.CalendarComboWorkOrderDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.LabelOrderNumber = New System.Windows.Forms.Label
            Me.LabelEnteredBy = New System.Windows.Forms.Label
            Me.LabelCompletedDate = New System.Windows.Forms.Label
            Me.EditBoxRemarks = New Obtavo.Windows.Forms.EditBoxControl
            Me.EditBoxOwner = New Obtavo.Windows.Forms.EditBoxControl
            Me.Label1 = New System.Windows.Forms.Label
            Me.LabelOwner = New System.Windows.Forms.Label
            Me.LabelWorkOrderdate = New System.Windows.Forms.Label
            Me.CollapseButton1 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton1 = New Janus.Windows.EditControls.UIButton
            Me.UiTabPageWorkOrdersItem = New Janus.Windows.UI.Tab.UITabPage
            Me.RemoveItemButton = New Janus.Windows.EditControls.UIButton
            Me.EditItemButton = New Janus.Windows.EditControls.UIButton
            Me.AddItemButton = New Janus.Windows.EditControls.UIButton
            Me.DataGridWorkOrderItems = New Obtavo.Windows.Forms.DataGrid
            Me.UiTabPageReferenceAndShippingInfo = New Janus.Windows.UI.Tab.UITabPage
            Me.PanelReferences = New System.Windows.Forms.Panel
            Me.PanelShippingInfo = New System.Windows.Forms.Panel
            Me.UiTabPagePricing = New Janus.Windows.UI.Tab.UITabPage
            Me.DeleteServiceButton = New Janus.Windows.EditControls.UIButton
            Me.GridServicePrice = New Obtavo.Windows.Forms.DataGrid
            Me.EditServiceButton = New Janus.Windows.EditControls.UIButton
            Me.AddServiceButton = New Janus.Windows.EditControls.UIButton
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.WorkOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
            Me.CommandPost1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
            Me.CommandRefersh1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRefersh")
            Me.CommandExit2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.Separator6 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
            Me.Separator4 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
            Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
            Me.CommandClear = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Clear)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post)
            Me.CommandPostNoPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_NoPrint)
            Me.CommandPostWithPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_WithPrint)
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
            Me.CommandShippingReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandShippingReference")
            Me.CommandWOReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandWOReference")
            Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
            Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
            Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_BillOfLading)
            Me.CommandPostWithPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_WithPrint)
            Me.CommandPostNoPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Post_NoPrint)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_PrintGrid)
            Me.CommandPrintSipingReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintShipingReference")
            Me.CommandPreintWOReference1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintWOReference")
            Me.CommandRefersh = New Janus.Windows.UI.CommandBars.UICommand("CommandRefersh")
            Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
            Me.CommandPrintShipingReference = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintShipingReference")
            Me.CommandPrintWOReference = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintWOReference")
            Me.CommandWOReference = New Janus.Windows.UI.CommandBars.UICommand("CommandWOReference")
            Me.CommandShippingReference = New Janus.Windows.UI.CommandBars.UICommand("CommandShippingReference")
            Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
            Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
            Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Expand_All)
            Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Collapse_All)
            Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_GroupBy)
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
            Me.CommandClear1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Clear)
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
            Me.ShippFromPanel.SuspendLayout()
            Me.BillingInfoPanel.SuspendLayout()
            Me.ShipToPanel.SuspendLayout()
            Me.ClassPanel.SuspendLayout()
            CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.CarrierInfoGroupBox.SuspendLayout()
            CType(Me.DataGridShippingReferences, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.WOandClassPanel.SuspendLayout()
            CType(Me.ClassInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ClassInfoGroupBox.SuspendLayout()
            CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiGroupBoxWorkOrderData, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxWorkOrderData.SuspendLayout()
            CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GeneralInfoGroupBox.SuspendLayout()
            Me.UiTabPageWorkOrdersItem.SuspendLayout()
            CType(Me.DataGridWorkOrderItems, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.UiTabGeneral.Controls.Add(Me.UiTabPageWorkOrdersItem)
            Me.UiTabGeneral.Controls.Add(Me.UiTabPageReferenceAndShippingInfo)
            Me.UiTabGeneral.Controls.Add(Me.UiTabPagePricing)
            Me.UiTabGeneral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UiTabGeneral.Location = New System.Drawing.Point(0, 0)
            Me.UiTabGeneral.Name = "UiTabGeneral"
            Me.UiTabGeneral.Size = New System.Drawing.Size(736, 509)
            Me.UiTabGeneral.TabIndex = 0
            Me.UiTabGeneral.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.GeneralInfoTabPage, Me.UiTabPageWorkOrdersItem, Me.UiTabPageReferenceAndShippingInfo, Me.UiTabPagePricing})
            Me.UiTabGeneral.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
            '
            'GeneralInfoTabPage
            '
            Me.GeneralInfoTabPage.AutoScroll = True
            Me.GeneralInfoTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size(636, 555)
            Me.GeneralInfoTabPage.Controls.Add(Me.WODetailsPanel)
            Me.GeneralInfoTabPage.Key = "General"
            Me.GeneralInfoTabPage.Location = New System.Drawing.Point(1, 21)
            Me.GeneralInfoTabPage.Name = "GeneralInfoTabPage"
            Me.GeneralInfoTabPage.Padding = New System.Windows.Forms.Padding(5)
            Me.GeneralInfoTabPage.Size = New System.Drawing.Size(734, 487)
            Me.GeneralInfoTabPage.TabIndex = 0
            Me.GeneralInfoTabPage.Text = "General"
            '
            'WODetailsPanel
            '
            Me.WODetailsPanel.Controls.Add(Me.ShippingInfoGroupBox)
            Me.WODetailsPanel.Controls.Add(Me.ClassPanel)
            Me.WODetailsPanel.Controls.Add(Me.WOandClassPanel)
            Me.WODetailsPanel.Controls.Add(Me.GeneralInfoGroupBox)
            Me.WODetailsPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.WODetailsPanel.Location = New System.Drawing.Point(5, 5)
            Me.WODetailsPanel.Name = "WODetailsPanel"
            Me.WODetailsPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.WODetailsPanel.Size = New System.Drawing.Size(707, 555)
            Me.WODetailsPanel.TabIndex = 0
            '
            'ShippingInfoGroupBox
            '
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShippFromPanel)
            Me.ShippingInfoGroupBox.Controls.Add(Me.BillingInfoPanel)
            Me.ShippingInfoGroupBox.Controls.Add(Me.CollapseButton4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ExpandButton4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ShipToPanel)
            Me.ShippingInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.ShippingInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShippingInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.ShippingInfoGroupBox.Location = New System.Drawing.Point(5, 385)
            Me.ShippingInfoGroupBox.Name = "ShippingInfoGroupBox"
            Me.ShippingInfoGroupBox.Size = New System.Drawing.Size(697, Me.HEIGHT_SHIPPING_INFO)
            Me.ShippingInfoGroupBox.TabIndex = 4
            Me.ShippingInfoGroupBox.Text = "   Shipping Info"
            '
            'ShippFromPanel
            '
            Me.ShippFromPanel.BackColor = System.Drawing.Color.Transparent
            Me.ShippFromPanel.Controls.Add(Me.AttentionShippedFromEditBox)
            Me.ShippFromPanel.Controls.Add(Me.AttentioLabel2)
            Me.ShippFromPanel.Controls.Add(Me.UiComboBoxShipFrom)
            Me.ShippFromPanel.Controls.Add(Me.EditBoxShipFrom)
            Me.ShippFromPanel.Controls.Add(Me.ShipFromLabel)
            Me.ShippFromPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShippFromPanel.Location = New System.Drawing.Point(204, 20)
            Me.ShippFromPanel.Name = "ShippFromPanel"
            Me.ShippFromPanel.Size = New System.Drawing.Size(188, 148)
            Me.ShippFromPanel.TabIndex = 1
            '
            'AttentionShippedFromEditBox
            '
            Me.AttentionShippedFromEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionShippedFromEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShippedFromEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShippedFromEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShippedFromEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShippedFromEditBox, "")
            Me.AttentionShippedFromEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionShippedFromEditBox.Location = New System.Drawing.Point(8, 16)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShippedFromEditBox, "")
            Me.AttentionShippedFromEditBox.Name = "AttentionShippedFromEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShippedFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShippedFromEditBox, False)
            Me.AttentionShippedFromEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionShippedFromEditBox.TabIndex = 51
            Me.AttentionShippedFromEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AttentioLabel2
            '
            Me.AttentioLabel2.BackColor = System.Drawing.Color.Transparent
            Me.AttentioLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentioLabel2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AttentioLabel2.Location = New System.Drawing.Point(8, 0)
            Me.AttentioLabel2.Name = "AttentioLabel2"
            Me.AttentioLabel2.Size = New System.Drawing.Size(100, 16)
            Me.AttentioLabel2.TabIndex = 103
            Me.AttentioLabel2.Text = "ATTN:"
            Me.AttentioLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiComboBoxShipFrom
            '
            Me.UiComboBoxShipFrom.AllowDelete = False
            Me.UiComboBoxShipFrom.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.UiComboBoxShipFrom.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipFrom, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipFrom, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.UiComboBoxShipFrom.DesignTimeLayout = GridEXLayout2
            Me.UiComboBoxShipFrom.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipFrom, "General==>Shipped From")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipFrom, "")
            Me.UiComboBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.UiComboBoxShipFrom.IsMouseWheelEnabled = True
            Me.UiComboBoxShipFrom.Location = New System.Drawing.Point(8, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipFrom, "")
            Me.UiComboBoxShipFrom.Name = "UiComboBoxShipFrom"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipFrom, False)
            Me.UiComboBoxShipFrom.SelectedItem = Nothing
            Me.UiComboBoxShipFrom.SelectedObject = Nothing
            Me.UiComboBoxShipFrom.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxShipFrom.SortName = Nothing
            Me.UiComboBoxShipFrom.TabIndex = 52
            Me.UiComboBoxShipFrom.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.UiComboBoxShipFrom.Value = Nothing
            Me.UiComboBoxShipFrom.ValueMember = "RealIdentity"
            Me.UiComboBoxShipFrom.WasSelected = False
            '
            'EditBoxShipFrom
            '
            Me.EditBoxShipFrom.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBoxShipFrom.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.EditBoxShipFrom.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipFrom, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipFrom, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipFrom, "")
            Me.EditBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxShipFrom.Location = New System.Drawing.Point(8, 76)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipFrom, "")
            Me.EditBoxShipFrom.Multiline = True
            Me.EditBoxShipFrom.Name = "EditBoxShipFrom"
            Me.EditBoxShipFrom.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipFrom, False)
            Me.EditBoxShipFrom.Size = New System.Drawing.Size(180, 70)
            Me.EditBoxShipFrom.TabIndex = 2
            Me.EditBoxShipFrom.TabStop = False
            Me.EditBoxShipFrom.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'ShipFromLabel
            '
            Me.ShipFromLabel.BackColor = System.Drawing.Color.Transparent
            Me.ShipFromLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShipFromLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ShipFromLabel.Location = New System.Drawing.Point(8, 36)
            Me.ShipFromLabel.Name = "ShipFromLabel"
            Me.ShipFromLabel.Size = New System.Drawing.Size(100, 16)
            Me.ShipFromLabel.TabIndex = 97
            Me.ShipFromLabel.Text = "Shipped From:"
            Me.ShipFromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'BillingInfoPanel
            '
            Me.BillingInfoPanel.BackColor = System.Drawing.Color.Transparent
            Me.BillingInfoPanel.Controls.Add(Me.AttentionLabel3)
            Me.BillingInfoPanel.Controls.Add(Me.BillToLabel)
            Me.BillingInfoPanel.Controls.Add(Me.UiComboBoxBillTo)
            Me.BillingInfoPanel.Controls.Add(Me.EditBoxBillTo)
            Me.BillingInfoPanel.Controls.Add(Me.AttentionBillingInfoEditBox)
            Me.BillingInfoPanel.Location = New System.Drawing.Point(408, 20)
            Me.BillingInfoPanel.Name = "BillingInfoPanel"
            Me.BillingInfoPanel.Size = New System.Drawing.Size(188, 148)
            Me.BillingInfoPanel.TabIndex = 2
            '
            'AttentionLabel3
            '
            Me.AttentionLabel3.BackColor = System.Drawing.Color.Transparent
            Me.AttentionLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionLabel3.Location = New System.Drawing.Point(8, 0)
            Me.AttentionLabel3.Name = "AttentionLabel3"
            Me.AttentionLabel3.Size = New System.Drawing.Size(100, 16)
            Me.AttentionLabel3.TabIndex = 0
            Me.AttentionLabel3.Text = "ATTN:"
            Me.AttentionLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'BillToLabel
            '
            Me.BillToLabel.BackColor = System.Drawing.Color.Transparent
            Me.BillToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillToLabel.Location = New System.Drawing.Point(8, 36)
            Me.BillToLabel.Name = "BillToLabel"
            Me.BillToLabel.Size = New System.Drawing.Size(100, 16)
            Me.BillToLabel.TabIndex = 98
            Me.BillToLabel.Text = "Billing Information:"
            Me.BillToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiComboBoxBillTo
            '
            Me.UiComboBoxBillTo.AllowDelete = False
            Me.UiComboBoxBillTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.UiComboBoxBillTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxBillTo, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxBillTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.UiComboBoxBillTo.DesignTimeLayout = GridEXLayout3
            Me.UiComboBoxBillTo.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxBillTo, "General==>Billing Information")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxBillTo, "")
            Me.UiComboBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.UiComboBoxBillTo.IsMouseWheelEnabled = True
            Me.UiComboBoxBillTo.Location = New System.Drawing.Point(8, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxBillTo, "")
            Me.UiComboBoxBillTo.Name = "UiComboBoxBillTo"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxBillTo, False)
            Me.UiComboBoxBillTo.SelectedItem = Nothing
            Me.UiComboBoxBillTo.SelectedObject = Nothing
            Me.UiComboBoxBillTo.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxBillTo.SortName = Nothing
            Me.UiComboBoxBillTo.TabIndex = 62
            Me.UiComboBoxBillTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.UiComboBoxBillTo.Value = Nothing
            Me.UiComboBoxBillTo.ValueMember = "RealIdentity"
            Me.UiComboBoxBillTo.WasSelected = False
            '
            'EditBoxBillTo
            '
            Me.EditBoxBillTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBoxBillTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.EditBoxBillTo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxBillTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxBillTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxBillTo, "")
            Me.EditBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxBillTo.Location = New System.Drawing.Point(8, 76)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxBillTo, "")
            Me.EditBoxBillTo.Multiline = True
            Me.EditBoxBillTo.Name = "EditBoxBillTo"
            Me.EditBoxBillTo.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxBillTo, False)
            Me.EditBoxBillTo.Size = New System.Drawing.Size(180, 70)
            Me.EditBoxBillTo.TabIndex = 2
            Me.EditBoxBillTo.TabStop = False
            Me.EditBoxBillTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AttentionBillingInfoEditBox
            '
            Me.AttentionBillingInfoEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionBillingInfoEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionBillingInfoEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionBillingInfoEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionBillingInfoEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionBillingInfoEditBox, "")
            Me.AttentionBillingInfoEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionBillingInfoEditBox.Location = New System.Drawing.Point(8, 16)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionBillingInfoEditBox, "")
            Me.AttentionBillingInfoEditBox.Name = "AttentionBillingInfoEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionBillingInfoEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionBillingInfoEditBox, False)
            Me.AttentionBillingInfoEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionBillingInfoEditBox.TabIndex = 61
            Me.AttentionBillingInfoEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'CollapseButton4
            '
            Me.CollapseButton4.Icon = CType(resources.GetObject("CollapseButton4.Icon"), System.Drawing.Icon)
            Me.CollapseButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton4.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton4.Name = "CollapseButton4"
            Me.CollapseButton4.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton4.TabIndex = 0
            Me.CollapseButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ExpandButton4
            '
            Me.ExpandButton4.Icon = CType(resources.GetObject("ExpandButton4.Icon"), System.Drawing.Icon)
            Me.ExpandButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton4.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton4.Name = "ExpandButton4"
            Me.ExpandButton4.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton4.TabIndex = 0
            Me.ExpandButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ShipToPanel
            '
            Me.ShipToPanel.BackColor = System.Drawing.Color.Transparent
            Me.ShipToPanel.Controls.Add(Me.AttentionLabel1)
            Me.ShipToPanel.Controls.Add(Me.ShipToLabel)
            Me.ShipToPanel.Controls.Add(Me.AttentionShipToEditBox)
            Me.ShipToPanel.Controls.Add(Me.UiComboBoxShipTo)
            Me.ShipToPanel.Controls.Add(Me.EditBoxShipTo)
            Me.ShipToPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShipToPanel.Location = New System.Drawing.Point(0, 20)
            Me.ShipToPanel.Name = "ShipToPanel"
            Me.ShipToPanel.Size = New System.Drawing.Size(188, 148)
            Me.ShipToPanel.TabIndex = 0
            '
            'AttentionLabel1
            '
            Me.AttentionLabel1.BackColor = System.Drawing.Color.Transparent
            Me.AttentionLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionLabel1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AttentionLabel1.Location = New System.Drawing.Point(8, 0)
            Me.AttentionLabel1.Name = "AttentionLabel1"
            Me.AttentionLabel1.Size = New System.Drawing.Size(100, 16)
            Me.AttentionLabel1.TabIndex = 0
            Me.AttentionLabel1.Text = "ATTN:"
            Me.AttentionLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ShipToLabel
            '
            Me.ShipToLabel.BackColor = System.Drawing.Color.Transparent
            Me.ShipToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShipToLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ShipToLabel.Location = New System.Drawing.Point(8, 36)
            Me.ShipToLabel.Name = "ShipToLabel"
            Me.ShipToLabel.Size = New System.Drawing.Size(100, 16)
            Me.ShipToLabel.TabIndex = 0
            Me.ShipToLabel.Text = "Consigned To:"
            Me.ShipToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AttentionShipToEditBox
            '
            Me.AttentionShipToEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AttentionShipToEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShipToEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShipToEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShipToEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShipToEditBox, "")
            Me.AttentionShipToEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AttentionShipToEditBox.Location = New System.Drawing.Point(8, 16)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShipToEditBox, "")
            Me.AttentionShipToEditBox.Name = "AttentionShipToEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShipToEditBox, False)
            Me.AttentionShipToEditBox.Size = New System.Drawing.Size(180, 20)
            Me.AttentionShipToEditBox.TabIndex = 21
            Me.AttentionShipToEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'UiComboBoxShipTo
            '
            Me.UiComboBoxShipTo.AllowDelete = False
            Me.UiComboBoxShipTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.UiComboBoxShipTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipTo, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            Me.UiComboBoxShipTo.DesignTimeLayout = GridEXLayout4
            Me.UiComboBoxShipTo.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipTo, "General==>Consigned To")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipTo, "")
            Me.UiComboBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.UiComboBoxShipTo.IsMouseWheelEnabled = True
            Me.UiComboBoxShipTo.Location = New System.Drawing.Point(8, 52)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipTo, "")
            Me.UiComboBoxShipTo.Name = "UiComboBoxShipTo"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipTo, False)
            Me.UiComboBoxShipTo.SelectedItem = Nothing
            Me.UiComboBoxShipTo.SelectedObject = Nothing
            Me.UiComboBoxShipTo.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxShipTo.SortName = Nothing
            Me.UiComboBoxShipTo.TabIndex = 22
            Me.UiComboBoxShipTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.UiComboBoxShipTo.Value = Nothing
            Me.UiComboBoxShipTo.ValueMember = "RealIdentity"
            Me.UiComboBoxShipTo.WasSelected = False
            '
            'EditBoxShipTo
            '
            Me.EditBoxShipTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBoxShipTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.EditBoxShipTo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipTo, "")
            Me.EditBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxShipTo.Location = New System.Drawing.Point(8, 76)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipTo, "")
            Me.EditBoxShipTo.Multiline = True
            Me.EditBoxShipTo.Name = "EditBoxShipTo"
            Me.EditBoxShipTo.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipTo, False)
            Me.EditBoxShipTo.Size = New System.Drawing.Size(180, 70)
            Me.EditBoxShipTo.TabIndex = 2
            Me.EditBoxShipTo.TabStop = False
            Me.EditBoxShipTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'ClassPanel
            '
            Me.ClassPanel.Controls.Add(Me.CarrierInfoGroupBox)
            Me.ClassPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.ClassPanel.Location = New System.Drawing.Point(5, 281)
            Me.ClassPanel.Name = "ClassPanel"
            Me.ClassPanel.Size = New System.Drawing.Size(697, Me.HEIGHT_WO_CARRIER)
            Me.ClassPanel.TabIndex = 3
            '
            'CarrierInfoGroupBox
            '
            Me.CarrierInfoGroupBox.Controls.Add(Me.RemoveShippingReferenceButton)
            Me.CarrierInfoGroupBox.Controls.Add(Me.EditShippingReferenceButton)
            Me.CarrierInfoGroupBox.Controls.Add(Me.AddShippingReferenceButton)
            Me.CarrierInfoGroupBox.Controls.Add(Me.DataGridShippingReferences)
            Me.CarrierInfoGroupBox.Controls.Add(Me.CollapseButton3)
            Me.CarrierInfoGroupBox.Controls.Add(Me.ExpandButton3)
            Me.CarrierInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CarrierInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CarrierInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.CarrierInfoGroupBox.Location = New System.Drawing.Point(0, 0)
            Me.CarrierInfoGroupBox.Name = "CarrierInfoGroupBox"
            Me.CarrierInfoGroupBox.Padding = New System.Windows.Forms.Padding(5, 0, 67, 22)
            Me.CarrierInfoGroupBox.Size = New System.Drawing.Size(697, Me.HEIGHT_WO_CARRIER)
            Me.CarrierInfoGroupBox.TabIndex = 0
            Me.CarrierInfoGroupBox.Text = "   Carrier Info"
            '
            'RemoveShippingReferenceButton
            '
            Me.RemoveShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.RemoveShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RemoveShippingReferenceButton.Location = New System.Drawing.Point(141, 82)
            Me.RemoveShippingReferenceButton.Name = "RemoveShippingReferenceButton"
            Me.RemoveShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
            Me.RemoveShippingReferenceButton.TabIndex = 20
            Me.RemoveShippingReferenceButton.Text = "Remove"
            '
            'EditShippingReferenceButton
            '
            Me.EditShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.EditShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditShippingReferenceButton.Location = New System.Drawing.Point(73, 82)
            Me.EditShippingReferenceButton.Name = "EditShippingReferenceButton"
            Me.EditShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
            Me.EditShippingReferenceButton.TabIndex = 19
            Me.EditShippingReferenceButton.Text = "Edit..."
            '
            'AddShippingReferenceButton
            '
            Me.AddShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.AddShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddShippingReferenceButton.Location = New System.Drawing.Point(5, 82)
            Me.AddShippingReferenceButton.Name = "AddShippingReferenceButton"
            Me.AddShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
            Me.AddShippingReferenceButton.TabIndex = 18
            Me.AddShippingReferenceButton.Text = "Add..."
            '
            'DataGridShippingReferences
            '
            Me.DataGridShippingReferences.AlternatingColors = True
            Me.DataGridShippingReferences.ByWhichColumnToSort = Nothing
            Me.DataGridShippingReferences.ColumnAutoResize = True
            Me.DataGridShippingReferences.ColumnToSort = Nothing
            Me.DataGridShippingReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridShippingReferences.EmptyMessage = Me.GRID_EMPTY_MESSAGE
            Me.DataGridShippingReferences.FilterRowFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
            Me.DataGridShippingReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridShippingReferences.FilterRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Stretch
            Me.DataGridShippingReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridShippingReferences.GroupByBoxVisible = False
            Me.DataGridShippingReferences.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlStyle
            Me.DataGridShippingReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridShippingReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DataGridShippingReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridShippingReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridShippingReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            ReferencesGrid9.IsCurrentLayout = True
            ReferencesGrid9.Key = "ReferencesGrid"
            ReferencesGrid9.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.DataGridShippingReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {ReferencesGrid9})
            Me.DataGridShippingReferences.Location = New System.Drawing.Point(5, 23)
            Me.DataGridShippingReferences.Name = "DataGridShippingReferences"
            Me.DataGridShippingReferences.ShowEmptyMessage = False
            Me.DataGridShippingReferences.Size = New System.Drawing.Size(599, 55)
            Me.DataGridShippingReferences.TabIndex = 17
            Me.DataGridShippingReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.DataGridShippingReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'CollapseButton3
            '
            Me.CollapseButton3.Icon = CType(resources.GetObject("CollapseButton3.Icon"), System.Drawing.Icon)
            Me.CollapseButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton3.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton3.Name = "CollapseButton3"
            Me.CollapseButton3.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton3.TabIndex = 0
            Me.CollapseButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ExpandButton3
            '
            Me.ExpandButton3.Icon = CType(resources.GetObject("ExpandButton3.Icon"), System.Drawing.Icon)
            Me.ExpandButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton3.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton3.Name = "ExpandButton3"
            Me.ExpandButton3.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton3.TabIndex = 0
            Me.ExpandButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'WOandClassPanel
            '
            Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsEditBox)
            Me.WOandClassPanel.Controls.Add(Me.ClassInfoGroupBox)
            Me.WOandClassPanel.Controls.Add(Me.ImporterExporterComboBox)
            Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsLabel)
            Me.WOandClassPanel.Controls.Add(Me.ImporterExporterLabel)
            Me.WOandClassPanel.Controls.Add(Me.UiGroupBoxWorkOrderData)
            Me.WOandClassPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.WOandClassPanel.Location = New System.Drawing.Point(5, 139)
            Me.WOandClassPanel.Name = "WOandClassPanel"
            Me.WOandClassPanel.Size = New System.Drawing.Size(697, Me.HEIGHT_WO_REF_AND_CLASS)
            Me.WOandClassPanel.TabIndex = 2
            '
            'NumberOfPalletsEditBox
            '
            Me.NumberOfPalletsEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NumberOfPalletsEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfPalletsEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfPalletsEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfPalletsEditBox, Obtavo.Windows.Forms.DataTypeConstants.Integer)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfPalletsEditBox, "General==>Number of Pallets")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfPalletsEditBox, "")
            Me.NumberOfPalletsEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfPalletsEditBox.Location = New System.Drawing.Point(416, 112)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfPalletsEditBox, "999999999")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfPalletsEditBox, "0")
            Me.NumberOfPalletsEditBox.Name = "NumberOfPalletsEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfPalletsEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfPalletsEditBox, False)
            Me.NumberOfPalletsEditBox.Size = New System.Drawing.Size(180, 20)
            Me.NumberOfPalletsEditBox.TabIndex = 16
            Me.NumberOfPalletsEditBox.Text = "0"
            Me.NumberOfPalletsEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NumberOfPalletsEditBox.Value = 0
            Me.NumberOfPalletsEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.GeneralNumeric
            '
            'ClassInfoGroupBox
            '
            Me.ClassInfoGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ClassInfoGroupBox.Controls.Add(Me.RemoveClassButton)
            Me.ClassInfoGroupBox.Controls.Add(Me.EditClassButton)
            Me.ClassInfoGroupBox.Controls.Add(Me.AddClassButton)
            Me.ClassInfoGroupBox.Controls.Add(Me.ClassesDataGrid)
            Me.ClassInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ClassInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.ClassInfoGroupBox.Location = New System.Drawing.Point(328, 0)
            Me.ClassInfoGroupBox.Name = "ClassInfoGroupBox"
            Me.ClassInfoGroupBox.Padding = New System.Windows.Forms.Padding(0, 5, 5, 20)
            Me.ClassInfoGroupBox.Size = New System.Drawing.Size(280, 100)
            Me.ClassInfoGroupBox.TabIndex = 1
            Me.ClassInfoGroupBox.Text = "Class Info"
            '
            'RemoveClassButton
            '
            Me.RemoveClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.RemoveClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RemoveClassButton.Location = New System.Drawing.Point(136, 80)
            Me.RemoveClassButton.Name = "RemoveClassButton"
            Me.RemoveClassButton.Size = New System.Drawing.Size(60, 20)
            Me.RemoveClassButton.TabIndex = 14
            Me.RemoveClassButton.Text = "Remove"
            '
            'EditClassButton
            '
            Me.EditClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.EditClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditClassButton.Location = New System.Drawing.Point(68, 80)
            Me.EditClassButton.Name = "EditClassButton"
            Me.EditClassButton.Size = New System.Drawing.Size(60, 20)
            Me.EditClassButton.TabIndex = 13
            Me.EditClassButton.Text = "Edit..."
            '
            'AddClassButton
            '
            Me.AddClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.AddClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddClassButton.Location = New System.Drawing.Point(0, 80)
            Me.AddClassButton.Name = "AddClassButton"
            Me.AddClassButton.Size = New System.Drawing.Size(60, 20)
            Me.AddClassButton.TabIndex = 12
            Me.AddClassButton.Text = "Add..."
            '
            'ClassesDataGrid
            '
            Me.ClassesDataGrid.AlternatingColors = True
            Me.ClassesDataGrid.ByWhichColumnToSort = Nothing
            Me.ClassesDataGrid.ColumnAutoResize = True
            Me.ClassesDataGrid.ColumnToSort = Nothing
            Me.ClassesDataGrid.ControlStyle.ControlTextColor = System.Drawing.Color.Tomato
            Me.ClassesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ClassesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.ClassesDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
            Me.ClassesDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.ClassesDataGrid.FilterRowFormatStyle.ForeColor = System.Drawing.Color.Black
            Me.ClassesDataGrid.FilterRowInfoText = "Filter"
            Me.ClassesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ClassesDataGrid.GroupByBoxVisible = False
            Me.ClassesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ClassesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.ClassesDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.ClassesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ClassesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout1.IsCurrentLayout = True
            GridEXLayout1.Key = "ReferencesGrid"
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.ClassesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
            Me.ClassesDataGrid.Location = New System.Drawing.Point(0, 23)
            Me.ClassesDataGrid.Name = "ClassesDataGrid"
            Me.ClassesDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
            Me.ClassesDataGrid.ShowEmptyMessage = False
            Me.ClassesDataGrid.Size = New System.Drawing.Size(275, 54)
            Me.ClassesDataGrid.TabIndex = 11
            Me.ClassesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.ClassesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'ImporterExporterComboBox
            '
            Me.ImporterExporterComboBox.AllowDelete = False
            Me.ImporterExporterComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ImporterExporterComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ImporterExporterComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ImporterExporterComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ImporterExporterComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.ImporterExporterComboBox.DesignTimeLayout = GridEXLayout6
            Me.ImporterExporterComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ImporterExporterComboBox, "General==>Custom Broker")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ImporterExporterComboBox, "")
            Me.ImporterExporterComboBox.IsMouseWheelEnabled = True
            Me.ImporterExporterComboBox.Location = New System.Drawing.Point(88, 112)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ImporterExporterComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ImporterExporterComboBox, "")
            Me.ImporterExporterComboBox.Name = "ImporterExporterComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ImporterExporterComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ImporterExporterComboBox, False)
            Me.ImporterExporterComboBox.SelectedItem = Nothing
            Me.ImporterExporterComboBox.SelectedObject = Nothing
            Me.ImporterExporterComboBox.Size = New System.Drawing.Size(180, 20)
            Me.ImporterExporterComboBox.SortName = Nothing
            Me.ImporterExporterComboBox.TabIndex = 15
            Me.ImporterExporterComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ImporterExporterComboBox.Value = Nothing
            Me.ImporterExporterComboBox.ValueMember = "Id"
            Me.ImporterExporterComboBox.WasSelected = False
            '
            'NumberOfPalletsLabel
            '
            Me.NumberOfPalletsLabel.BackColor = System.Drawing.Color.Transparent
            Me.NumberOfPalletsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NumberOfPalletsLabel.Location = New System.Drawing.Point(325, 112)
            Me.NumberOfPalletsLabel.Name = "NumberOfPalletsLabel"
            Me.NumberOfPalletsLabel.Size = New System.Drawing.Size(110, 20)
            Me.NumberOfPalletsLabel.TabIndex = 143
            Me.NumberOfPalletsLabel.Text = "Number of Pallets:"
            Me.NumberOfPalletsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ImporterExporterLabel
            '
            Me.ImporterExporterLabel.BackColor = System.Drawing.Color.Transparent
            Me.ImporterExporterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ImporterExporterLabel.Location = New System.Drawing.Point(8, 112)
            Me.ImporterExporterLabel.Name = "ImporterExporterLabel"
            Me.ImporterExporterLabel.Size = New System.Drawing.Size(88, 20)
            Me.ImporterExporterLabel.TabIndex = Me.HEIGHT_WO_REF_AND_CLASS
            Me.ImporterExporterLabel.Text = "Custom Broker:"
            Me.ImporterExporterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiGroupBoxWorkOrderData
            '
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonDeleteReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonEditReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonAddReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.DataGridReferences)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.CollapseButton2)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.ExpandButton2)
            Me.UiGroupBoxWorkOrderData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBoxWorkOrderData.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.UiGroupBoxWorkOrderData.Location = New System.Drawing.Point(0, 0)
            Me.UiGroupBoxWorkOrderData.Name = "UiGroupBoxWorkOrderData"
            Me.UiGroupBoxWorkOrderData.Padding = New System.Windows.Forms.Padding(0, 5, 10, 20)
            Me.UiGroupBoxWorkOrderData.Size = New System.Drawing.Size(280, 100)
            Me.UiGroupBoxWorkOrderData.TabIndex = 0
            Me.UiGroupBoxWorkOrderData.Text = "   Work Order References"
            Me.UiGroupBoxWorkOrderData.Visible = False
            '
            'UiButtonDeleteReference
            '
            Me.UiButtonDeleteReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonDeleteReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonDeleteReference.Location = New System.Drawing.Point(136, 80)
            Me.UiButtonDeleteReference.Name = "UiButtonDeleteReference"
            Me.UiButtonDeleteReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonDeleteReference.TabIndex = 10
            Me.UiButtonDeleteReference.Text = "Remove"
            '
            'UiButtonEditReference
            '
            Me.UiButtonEditReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonEditReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonEditReference.Location = New System.Drawing.Point(68, 80)
            Me.UiButtonEditReference.Name = "UiButtonEditReference"
            Me.UiButtonEditReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonEditReference.TabIndex = 9
            Me.UiButtonEditReference.Text = "Edit..."
            '
            'UiButtonAddReference
            '
            Me.UiButtonAddReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonAddReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonAddReference.Location = New System.Drawing.Point(0, 80)
            Me.UiButtonAddReference.Name = "UiButtonAddReference"
            Me.UiButtonAddReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonAddReference.TabIndex = 8
            Me.UiButtonAddReference.Text = "Add..."
            '
            'DataGridReferences
            '
            Me.DataGridReferences.AlternatingColors = True
            Me.DataGridReferences.ByWhichColumnToSort = Nothing
            Me.DataGridReferences.ColumnAutoResize = True
            Me.DataGridReferences.ColumnToSort = Nothing
            Me.DataGridReferences.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridReferences.EmptyMessage = Me.GRID_EMPTY_MESSAGE
            Me.DataGridReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.GroupByBoxVisible = False
            Me.DataGridReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DataGridReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            ReferencesGrid.IsCurrentLayout = True
            ReferencesGrid.Key = "ReferencesGrid"
            ReferencesGrid.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
            Me.DataGridReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {ReferencesGrid})
            Me.DataGridReferences.Location = New System.Drawing.Point(0, 23)
            Me.DataGridReferences.Name = "DataGridReferences"
            Me.DataGridReferences.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
            Me.DataGridReferences.ShowEmptyMessage = False
            Me.DataGridReferences.Size = New System.Drawing.Size(270, 54)
            Me.DataGridReferences.TabIndex = 7
            Me.DataGridReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.DataGridReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'CollapseButton2
            '
            Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
            Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton2.Name = "CollapseButton2"
            Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton2.TabIndex = 0
            Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ExpandButton2
            '
            Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
            Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton2.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton2.Name = "ExpandButton2"
            Me.ExpandButton2.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton2.TabIndex = 0
            Me.ExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'GeneralInfoGroupBox
            '
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOrderNumber)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxEnteredBy)
            Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboCompletedDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboWorkOrderDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOrderNumber)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelEnteredBy)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelCompletedDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxRemarks)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOwner)
            Me.GeneralInfoGroupBox.Controls.Add(Me.Label1)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOwner)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelWorkOrderdate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.CollapseButton1)
            Me.GeneralInfoGroupBox.Controls.Add(Me.ExpandButton1)
            Me.GeneralInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.GeneralInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.GeneralInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.GeneralInfoGroupBox.Location = New System.Drawing.Point(5, 5)
            Me.GeneralInfoGroupBox.Name = "GeneralInfoGroupBox"
            Me.GeneralInfoGroupBox.Size = New System.Drawing.Size(697, Me.HEIGHT_GENERAL_INFO)
            Me.GeneralInfoGroupBox.TabIndex = 1
            Me.GeneralInfoGroupBox.Text = "   General Info"
            '
            'EditBoxOrderNumber
            '
            Me.EditBoxOrderNumber.BackColor = System.Drawing.SystemColors.Window
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOrderNumber, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOrderNumber, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxOrderNumber, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOrderNumber, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOrderNumber, "")
            Me.EditBoxOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxOrderNumber.Location = New System.Drawing.Point(90, 24)
            Me.EditBoxOrderNumber.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOrderNumber, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOrderNumber, "")
            Me.EditBoxOrderNumber.Multiline = True
            Me.EditBoxOrderNumber.Name = "EditBoxOrderNumber"
            Me.EditBoxOrderNumber.ReadOnly = True
            Me.EditBoxOrderNumber.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOrderNumber, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxOrderNumber, False)
            Me.EditBoxOrderNumber.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.EditBoxOrderNumber.Size = New System.Drawing.Size(180, 20)
            Me.EditBoxOrderNumber.TabIndex = 1
            Me.EditBoxOrderNumber.TabStop = False
            '
            'EditBoxEnteredBy
            '
            Me.EditBoxEnteredBy.BackColor = System.Drawing.SystemColors.Window
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxEnteredBy, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxEnteredBy, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxEnteredBy, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxEnteredBy, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxEnteredBy, "")
            Me.EditBoxEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxEnteredBy.Location = New System.Drawing.Point(90, 80)
            Me.EditBoxEnteredBy.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxEnteredBy, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxEnteredBy, "")
            Me.EditBoxEnteredBy.Multiline = True
            Me.EditBoxEnteredBy.Name = "EditBoxEnteredBy"
            Me.EditBoxEnteredBy.ReadOnly = True
            Me.EditBoxEnteredBy.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxEnteredBy, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxEnteredBy, False)
            Me.EditBoxEnteredBy.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.EditBoxEnteredBy.Size = New System.Drawing.Size(180, 20)
            Me.EditBoxEnteredBy.TabIndex = 3
            Me.EditBoxEnteredBy.TabStop = False
            '
            'CalendarComboCompletedDate
            '
            Me.CalendarComboCompletedDate.BackColor = System.Drawing.Color.White
            Me.CalendarComboCompletedDate.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
            Me.CalendarComboCompletedDate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
            Me.CalendarComboCompletedDate.DropDownCalendar.Name = ""
            Me.CalendarComboCompletedDate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
            Me.CalendarComboCompletedDate.DropDownCalendar.TabIndex = 0
            Me.CalendarComboCompletedDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
            Me.CalendarComboCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CalendarComboCompletedDate.ForeColor = System.Drawing.Color.Black
            Me.CalendarComboCompletedDate.Location = New System.Drawing.Point(90, 108)
            Me.CalendarComboCompletedDate.MaxDate = New Date(2500, 12, 31, 0, 0, 0, 0)
            Me.CalendarComboCompletedDate.MinDate = New Date(1990, 2, 1, 0, 0, 0, 0)
            Me.CalendarComboCompletedDate.Name = "CalendarComboCompletedDate"
            Me.CalendarComboCompletedDate.Size = New System.Drawing.Size(180, 20)
            Me.CalendarComboCompletedDate.TabIndex = 4
            Me.CalendarComboCompletedDate.Value = New Date(1990, 12, 31, 0, 0, 0, 0)
            Me.CalendarComboCompletedDate.Visible = False
            '
            'CalendarComboWorkOrderDate
            '
            Me.CalendarComboWorkOrderDate.BackColor = System.Drawing.SystemColors.ControlLight
            Me.CalendarComboWorkOrderDate.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
            Me.CalendarComboWorkOrderDate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
            Me.CalendarComboWorkOrderDate.DropDownCalendar.Name = ""
            Me.CalendarComboWorkOrderDate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
            Me.CalendarComboWorkOrderDate.DropDownCalendar.TabIndex = 0
            Me.CalendarComboWorkOrderDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
            Me.CalendarComboWorkOrderDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CalendarComboWorkOrderDate.ForeColor = System.Drawing.Color.Black
            Me.CalendarComboWorkOrderDate.Location = New System.Drawing.Point(90, 52)
            Me.CalendarComboWorkOrderDate.Name = "CalendarComboWorkOrderDate"
            Me.CalendarComboWorkOrderDate.ReadOnly = True
            Me.CalendarComboWorkOrderDate.Size = New System.Drawing.Size(180, 20)
            Me.CalendarComboWorkOrderDate.TabIndex = 2
            Me.CalendarComboWorkOrderDate.TabStop = False
            Me.CalendarComboWorkOrderDate.Value = New Date(2006, 4, 16, 0, 0, 0, 0)
            Me.CalendarComboWorkOrderDate.Visible = False
            '
            'LabelOrderNumber
            '
            Me.LabelOrderNumber.BackColor = System.Drawing.Color.Transparent
            Me.LabelOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelOrderNumber.Location = New System.Drawing.Point(8, 24)
            Me.LabelOrderNumber.Name = "LabelOrderNumber"
            Me.LabelOrderNumber.Size = New System.Drawing.Size(88, 20)
            Me.LabelOrderNumber.TabIndex = 0
            Me.LabelOrderNumber.Text = "Order No.:"
            Me.LabelOrderNumber.Visible = False
            '
            'LabelEnteredBy
            '
            Me.LabelEnteredBy.BackColor = System.Drawing.Color.Transparent
            Me.LabelEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelEnteredBy.Location = New System.Drawing.Point(8, 80)
            Me.LabelEnteredBy.Name = "LabelEnteredBy"
            Me.LabelEnteredBy.Size = New System.Drawing.Size(88, 20)
            Me.LabelEnteredBy.TabIndex = 0
            Me.LabelEnteredBy.Text = "Entered By:"
            Me.LabelEnteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LabelEnteredBy.Visible = False
            '
            'LabelCompletedDate
            '
            Me.LabelCompletedDate.BackColor = System.Drawing.Color.Transparent
            Me.LabelCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelCompletedDate.Location = New System.Drawing.Point(8, 108)
            Me.LabelCompletedDate.Name = "LabelCompletedDate"
            Me.LabelCompletedDate.Size = New System.Drawing.Size(88, 20)
            Me.LabelCompletedDate.TabIndex = 0
            Me.LabelCompletedDate.Text = "Completed On:"
            Me.LabelCompletedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LabelCompletedDate.Visible = False
            '
            'EditBoxRemarks
            '
            Me.EditBoxRemarks.BackColor = System.Drawing.SystemColors.Window
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxRemarks, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxRemarks, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxRemarks, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxRemarks, "General==>Remarks")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxRemarks, "")
            Me.EditBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxRemarks.Location = New System.Drawing.Point(400, 88)
            Me.EditBoxRemarks.MaxLength = "200"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxRemarks, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxRemarks, "")
            Me.EditBoxRemarks.Multiline = True
            Me.EditBoxRemarks.Name = "EditBoxRemarks"
            Me.EditBoxRemarks.ReadOnly = False
            Me.EditBoxRemarks.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxRemarks, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxRemarks, False)
            Me.EditBoxRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.EditBoxRemarks.Size = New System.Drawing.Size(180, 40)
            Me.EditBoxRemarks.TabIndex = 6
            '
            'EditBoxOwner
            '
            Me.EditBoxOwner.BackColor = System.Drawing.SystemColors.Window
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOwner, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOwner, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxOwner, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOwner, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOwner, "")
            Me.EditBoxOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxOwner.Location = New System.Drawing.Point(400, 24)
            Me.EditBoxOwner.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOwner, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOwner, "")
            Me.EditBoxOwner.Multiline = True
            Me.EditBoxOwner.Name = "EditBoxOwner"
            Me.EditBoxOwner.ReadOnly = True
            Me.EditBoxOwner.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOwner, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxOwner, False)
            Me.EditBoxOwner.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.EditBoxOwner.Size = New System.Drawing.Size(180, 60)
            Me.EditBoxOwner.TabIndex = 5
            Me.EditBoxOwner.TabStop = False
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(328, 92)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(72, 20)
            Me.Label1.TabIndex = 0
            Me.Label1.Text = "Remarks:"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelOwner
            '
            Me.LabelOwner.BackColor = System.Drawing.Color.Transparent
            Me.LabelOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelOwner.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelOwner.Location = New System.Drawing.Point(328, 24)
            Me.LabelOwner.Name = "LabelOwner"
            Me.LabelOwner.Size = New System.Drawing.Size(80, 20)
            Me.LabelOwner.TabIndex = 0
            Me.LabelOwner.Text = "Account:"
            Me.LabelOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LabelOwner.Visible = False
            '
            'LabelWorkOrderdate
            '
            Me.LabelWorkOrderdate.BackColor = System.Drawing.Color.Transparent
            Me.LabelWorkOrderdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelWorkOrderdate.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelWorkOrderdate.Location = New System.Drawing.Point(8, 52)
            Me.LabelWorkOrderdate.Name = "LabelWorkOrderdate"
            Me.LabelWorkOrderdate.Size = New System.Drawing.Size(88, 20)
            Me.LabelWorkOrderdate.TabIndex = 0
            Me.LabelWorkOrderdate.Text = "Creation Date:"
            Me.LabelWorkOrderdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LabelWorkOrderdate.Visible = False
            '
            'CollapseButton1
            '
            Me.CollapseButton1.Icon = CType(resources.GetObject("CollapseButton1.Icon"), System.Drawing.Icon)
            Me.CollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton1.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton1.Name = "CollapseButton1"
            Me.CollapseButton1.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton1.TabIndex = 0
            Me.CollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ExpandButton1
            '
            Me.ExpandButton1.Icon = CType(resources.GetObject("ExpandButton1.Icon"), System.Drawing.Icon)
            Me.ExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton1.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton1.Name = "ExpandButton1"
            Me.ExpandButton1.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton1.TabIndex = 0
            Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'UiTabPageWorkOrdersItem
            '
            Me.UiTabPageWorkOrdersItem.Controls.Add(Me.RemoveItemButton)
            Me.UiTabPageWorkOrdersItem.Controls.Add(Me.EditItemButton)
            Me.UiTabPageWorkOrdersItem.Controls.Add(Me.AddItemButton)
            Me.UiTabPageWorkOrdersItem.Controls.Add(Me.DataGridWorkOrderItems)
            Me.UiTabPageWorkOrdersItem.Key = "WorkOrderItems"
            Me.UiTabPageWorkOrdersItem.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageWorkOrdersItem.Name = "UiTabPageWorkOrdersItem"
            Me.UiTabPageWorkOrdersItem.Padding = New System.Windows.Forms.Padding(5, 5, 5, 36)
            Me.UiTabPageWorkOrdersItem.Size = New System.Drawing.Size(734, 487)
            Me.UiTabPageWorkOrdersItem.TabIndex = 5
            Me.UiTabPageWorkOrdersItem.Text = "Work Order Items"
            '
            'RemoveItemButton
            '
            Me.RemoveItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.RemoveItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RemoveItemButton.Image = CType(resources.GetObject("RemoveItemButton.Image"), System.Drawing.Image)
            Me.RemoveItemButton.Location = New System.Drawing.Point(137, 458)
            Me.RemoveItemButton.Name = "RemoveItemButton"
            Me.RemoveItemButton.Size = New System.Drawing.Size(124, 24)
            Me.RemoveItemButton.TabIndex = 2
            Me.RemoveItemButton.Text = "Remove Item"
            '
            'EditItemButton
            '
            Me.EditItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.EditItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditItemButton.Image = CType(resources.GetObject("EditItemButton.Image"), System.Drawing.Image)
            Me.EditItemButton.Location = New System.Drawing.Point(399, 457)
            Me.EditItemButton.Name = "EditItemButton"
            Me.EditItemButton.Size = New System.Drawing.Size(124, 24)
            Me.EditItemButton.TabIndex = 3
            Me.EditItemButton.Text = "Edit Items..."
            Me.EditItemButton.Visible = False
            '
            'AddItemButton
            '
            Me.AddItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.AddItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddItemButton.Image = CType(resources.GetObject("AddItemButton.Image"), System.Drawing.Image)
            Me.AddItemButton.Location = New System.Drawing.Point(5, 458)
            Me.AddItemButton.Name = "AddItemButton"
            Me.AddItemButton.Size = New System.Drawing.Size(124, 24)
            Me.AddItemButton.TabIndex = 1
            Me.AddItemButton.Text = "Add/Edit Items..."
            '
            'DataGridWorkOrderItems
            '
            Me.DataGridWorkOrderItems.ByWhichColumnToSort = Nothing
            Me.DataGridWorkOrderItems.ColumnAutoResize = True
            Me.DataGridWorkOrderItems.ColumnToSort = Nothing
            Me.DataGridWorkOrderItems.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridWorkOrderItems.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridWorkOrderItems.EmptyMessage = Me.GRID_EMPTY_MESSAGE
            Me.DataGridWorkOrderItems.FilterMode = Janus.Windows.GridEX.FilterMode.Manual
            Me.DataGridWorkOrderItems.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridWorkOrderItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridWorkOrderItems.GroupByBoxVisible = False
            Me.DataGridWorkOrderItems.GroupIndent = 10
            Me.DataGridWorkOrderItems.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.DataGridWorkOrderItems.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlStyle
            Me.DataGridWorkOrderItems.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
            Me.DataGridWorkOrderItems.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            Me.DataGridWorkOrderItems.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridWorkOrderItems.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
            Me.DataGridWorkOrderItems.Hierarchical = True
            Me.DataGridWorkOrderItems.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridWorkOrderItems.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            WorkOrderItemsLayout.Key = "WorkOrderItems"
            WorkOrderItemsLayout.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
            WorkOrderItemsLayout2.IsCurrentLayout = True
            WorkOrderItemsLayout2.Key = "WorkOrderItemsOut"
            WorkOrderItemsLayout2.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
            Me.DataGridWorkOrderItems.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {WorkOrderItemsLayout, WorkOrderItemsLayout2})
            Me.DataGridWorkOrderItems.Location = New System.Drawing.Point(5, 5)
            Me.DataGridWorkOrderItems.Name = "DataGridWorkOrderItems"
            Me.DataGridWorkOrderItems.RecordNavigator = True
            Me.DataGridWorkOrderItems.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridWorkOrderItems.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.DataGridWorkOrderItems.ShowEmptyMessage = False
            Me.DataGridWorkOrderItems.Size = New System.Drawing.Size(724, 446)
            Me.DataGridWorkOrderItems.TabIndex = 0
            Me.DataGridWorkOrderItems.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.DataGridWorkOrderItems.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'UiTabPageReferenceAndShippingInfo
            '
            Me.UiTabPageReferenceAndShippingInfo.Controls.Add(Me.PanelReferences)
            Me.UiTabPageReferenceAndShippingInfo.Controls.Add(Me.PanelShippingInfo)
            Me.UiTabPageReferenceAndShippingInfo.Key = "ReferencesAndShippingInfo"
            Me.UiTabPageReferenceAndShippingInfo.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageReferenceAndShippingInfo.Name = "UiTabPageReferenceAndShippingInfo"
            Me.UiTabPageReferenceAndShippingInfo.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageReferenceAndShippingInfo.Size = New System.Drawing.Size(698, 525)
            Me.UiTabPageReferenceAndShippingInfo.TabIndex = 3
            Me.UiTabPageReferenceAndShippingInfo.TabVisible = False
            Me.UiTabPageReferenceAndShippingInfo.Text = "References and Shipping Info"
            '
            'PanelReferences
            '
            Me.PanelReferences.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PanelReferences.Location = New System.Drawing.Point(5, 5)
            Me.PanelReferences.Name = "PanelReferences"
            Me.PanelReferences.Padding = New System.Windows.Forms.Padding(5, 5, 5, 0)
            Me.PanelReferences.Size = New System.Drawing.Size(688, 331)
            Me.PanelReferences.TabIndex = 0
            '
            'PanelShippingInfo
            '
            Me.PanelShippingInfo.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.PanelShippingInfo.Location = New System.Drawing.Point(5, 336)
            Me.PanelShippingInfo.Name = "PanelShippingInfo"
            Me.PanelShippingInfo.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
            Me.PanelShippingInfo.Size = New System.Drawing.Size(688, 184)
            Me.PanelShippingInfo.TabIndex = 1
            '
            'UiTabPagePricing
            '
            Me.UiTabPagePricing.Controls.Add(Me.DeleteServiceButton)
            Me.UiTabPagePricing.Controls.Add(Me.GridServicePrice)
            Me.UiTabPagePricing.Controls.Add(Me.EditServiceButton)
            Me.UiTabPagePricing.Controls.Add(Me.AddServiceButton)
            Me.UiTabPagePricing.Key = "Services"
            Me.UiTabPagePricing.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPagePricing.Name = "UiTabPagePricing"
            Me.UiTabPagePricing.Padding = New System.Windows.Forms.Padding(5, 5, 5, 36)
            Me.UiTabPagePricing.Size = New System.Drawing.Size(766, 539)
            Me.UiTabPagePricing.TabIndex = 4
            Me.UiTabPagePricing.TabVisible = False
            Me.UiTabPagePricing.Text = "Services"
            '
            'DeleteServiceButton
            '
            Me.DeleteServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.DeleteServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.DeleteServiceButton.Image = CType(resources.GetObject("DeleteServiceButton.Image"), System.Drawing.Image)
            Me.DeleteServiceButton.Location = New System.Drawing.Point(269, 510)
            Me.DeleteServiceButton.Name = "DeleteServiceButton"
            Me.DeleteServiceButton.Size = New System.Drawing.Size(124, 24)
            Me.DeleteServiceButton.TabIndex = 27
            Me.DeleteServiceButton.Text = "Remove Service"
            '
            'GridServicePrice
            '
            Me.GridServicePrice.AlternatingColors = True
            Me.GridServicePrice.ByWhichColumnToSort = Nothing
            Me.GridServicePrice.ColumnAutoResize = True
            Me.GridServicePrice.ColumnToSort = Nothing
            Me.GridServicePrice.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridServicePrice.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.GridServicePrice.EmptyMessage = Me.GRID_EMPTY_MESSAGE
            Me.GridServicePrice.FilterMode = Janus.Windows.GridEX.FilterMode.Manual
            Me.GridServicePrice.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.GridServicePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.GridServicePrice.GroupByBoxVisible = False
            Me.GridServicePrice.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.GridServicePrice.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
            Me.GridServicePrice.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlStyle
            Me.GridServicePrice.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
            Me.GridServicePrice.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GridServicePrice.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout10.IsCurrentLayout = True
            GridEXLayout10.Key = "OwnerService"
            GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
            Me.GridServicePrice.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout10})
            Me.GridServicePrice.Location = New System.Drawing.Point(5, 5)
            Me.GridServicePrice.Name = "GridServicePrice"
            Me.GridServicePrice.RecordNavigator = True
            Me.GridServicePrice.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
            Me.GridServicePrice.ShowEmptyMessage = False
            Me.GridServicePrice.Size = New System.Drawing.Size(756, 498)
            Me.GridServicePrice.TabIndex = 28
            Me.GridServicePrice.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.GridServicePrice.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'EditServiceButton
            '
            Me.EditServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.EditServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditServiceButton.Image = CType(resources.GetObject("EditServiceButton.Image"), System.Drawing.Image)
            Me.EditServiceButton.Location = New System.Drawing.Point(137, 510)
            Me.EditServiceButton.Name = "EditServiceButton"
            Me.EditServiceButton.Size = New System.Drawing.Size(124, 24)
            Me.EditServiceButton.TabIndex = 26
            Me.EditServiceButton.Text = "Edit Service..."
            '
            'AddServiceButton
            '
            Me.AddServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.AddServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddServiceButton.Image = CType(resources.GetObject("AddServiceButton.Image"), System.Drawing.Image)
            Me.AddServiceButton.Location = New System.Drawing.Point(5, 510)
            Me.AddServiceButton.Name = "AddServiceButton"
            Me.AddServiceButton.Size = New System.Drawing.Size(124, 24)
            Me.AddServiceButton.TabIndex = 25
            Me.AddServiceButton.Text = "Add Service..."
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.CollapseExpandCommandBar})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.WorkOrderCommandBar)
            Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(736, 52)
            Me.TopRebar1.TabIndex = 0
            '
            'CollapseExpandCommandBar
            '
            Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
            Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
            Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
            Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(0, 26)
            Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
            Me.CollapseExpandCommandBar.RowIndex = 1
            Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(134, 26)
            Me.CollapseExpandCommandBar.TabIndex = 1
            Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.CollapseExpandCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClear, Me.CommandClose, Me.CommandPost, Me.CommandViewGroupBy, Me.CommandRefresh, Me.CommandPrint, Me.CommandBillOfLading, Me.CommandPostWithPrint, Me.CommandPostNoPrint, Me.CommandPrintGrid, Me.CommandRefersh, Me.CommandSaveAndClose, Me.CommandPrintShipingReference, Me.CommandPrintWOReference, Me.CommandWOReference, Me.CommandShippingReference, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
            Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("812fbb68-3c69-4e48-8649-f98d0e807842")
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
            Me.MainCommandManager.ShowQuickCustomizeMenu = False
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'BottomRebar1
            '
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 624)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(856, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'WorkOrderCommandBar
            '
            Me.WorkOrderCommandBar.CommandManager = Me.MainCommandManager
            Me.WorkOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandPost1, Me.CommandPrint1, Me.CommandRefersh1, Me.CommandExit2, Me.Separator6, Me.CommandPrintGrid1, Me.Separator4, Me.CommandDeliveryOptions1})
            Me.WorkOrderCommandBar.Key = "WorkOrderBar"
            Me.WorkOrderCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.WorkOrderCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
            Me.WorkOrderCommandBar.Name = "WorkOrderCommandBar"
            Me.WorkOrderCommandBar.RowIndex = 0
            Me.WorkOrderCommandBar.Size = New System.Drawing.Size(736, 26)
            Me.WorkOrderCommandBar.TabIndex = 0
            Me.WorkOrderCommandBar.Text = "WorkOrderBar"
            Me.WorkOrderCommandBar.View = Janus.Windows.UI.CommandBars.View.List
            Me.WorkOrderCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.True
            '
            'CommandSaveAndClose1
            '
            Me.CommandSaveAndClose1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandSaveAndClose1.Key = Me.COMMAND_Save_and_Close
            Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
            '
            'CommandPost1
            '
            Me.CommandPost1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPost1.Key = Me.COMMAND_Post
            Me.CommandPost1.Name = "CommandPost1"
            Me.CommandPost1.Visible = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandPrint1
            '
            Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPrint1.Key = Me.COMMAND_Print
            Me.CommandPrint1.Name = "CommandPrint1"
            '
            'CommandRefersh1
            '
            Me.CommandRefersh1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandRefersh1.Key = "CommandRefersh"
            Me.CommandRefersh1.Name = "CommandRefersh1"
            '
            'CommandExit2
            '
            Me.CommandExit2.Key = Me.COMMAND_Close
            Me.CommandExit2.Name = "CommandExit2"
            '
            'Separator6
            '
            Me.Separator6.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator6.Key = "Separator"
            Me.Separator6.Name = "Separator6"
            '
            'CommandPrintGrid1
            '
            Me.CommandPrintGrid1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPrintGrid1.Key = Me.COMMAND_PrintGrid
            Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
            '
            'Separator4
            '
            Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator4.Key = "Separator"
            Me.Separator4.Name = "Separator4"
            '
            'CommandDeliveryOptions1
            '
            Me.CommandDeliveryOptions1.Key = Me.COMMAND_DeliverOptions
            Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
            Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlD
            Me.CommandDeliveryOptions1.Text = "Delivery &Options"
            Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
            '
            'CommandSave
            '
            Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
            Me.CommandSave.Key = Me.COMMAND_Save
            Me.CommandSave.Name = Me.COMMAND_Save
            Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.None
            Me.CommandSave.Text = "&Save"
            Me.CommandSave.ToolTipText = "Submit Work Order To Pending"
            '
            'CommandClear
            '
            Me.CommandClear.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.CommandClear.ControlWidth = 500
            Me.CommandClear.Image = CType(resources.GetObject("CommandClear.Image"), System.Drawing.Image)
            Me.CommandClear.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandClear.Key = Me.COMMAND_Clear
            Me.CommandClear.Name = Me.COMMAND_Clear
            Me.CommandClear.Text = "Clear"
            '
            'CommandClose
            '
            Me.CommandClose.ControlWidth = 500
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = Me.COMMAND_Close
            Me.CommandClose.Name = Me.COMMAND_Close
            Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandClose.Text = "Close"
            Me.CommandClose.ToolTipText = "Close Window"
            '
            'CommandPost
            '
            Me.CommandPost.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPostNoPrint1, Me.CommandPostWithPrint1})
            Me.CommandPost.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
            Me.CommandPost.Key = Me.COMMAND_Post
            Me.CommandPost.Name = Me.COMMAND_Post
            Me.CommandPost.Shortcut = System.Windows.Forms.Shortcut.CtrlO
            Me.CommandPost.Text = "P&ost Work Order"
            Me.CommandPost.ToolTipText = "Post Selected Work Order"
            '
            'CommandPostNoPrint1
            '
            Me.CommandPostNoPrint1.Checked = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPostNoPrint1.Key = Me.COMMAND_Post_NoPrint
            Me.CommandPostNoPrint1.Name = "CommandPostNoPrint1"
            '
            'CommandPostWithPrint1
            '
            Me.CommandPostWithPrint1.Checked = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandPostWithPrint1.Key = Me.COMMAND_Post_WithPrint
            Me.CommandPostWithPrint1.Name = "CommandPostWithPrint1"
            '
            'CommandViewGroupBy
            '
            Me.CommandViewGroupBy.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandShippingReference1, Me.CommandWOReference1})
            Me.CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
            Me.CommandViewGroupBy.Key = Me.COMMAND_GroupBy
            Me.CommandViewGroupBy.Name = Me.COMMAND_GroupBy
            Me.CommandViewGroupBy.Text = "&Group By "
            Me.CommandViewGroupBy.ToolTipText = "Show Group By Box"
            '
            'CommandShippingReference1
            '
            Me.CommandShippingReference1.Key = "CommandShippingReference"
            Me.CommandShippingReference1.Name = "CommandShippingReference1"
            '
            'CommandWOReference1
            '
            Me.CommandWOReference1.Key = "CommandWOReference"
            Me.CommandWOReference1.Name = "CommandWOReference1"
            '
            'CommandRefresh
            '
            Me.CommandRefresh.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
            Me.CommandRefresh.Key = Me.COMMAND_Refresh
            Me.CommandRefresh.Name = Me.COMMAND_Refresh
            Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh.Text = "Refresh"
            Me.CommandRefresh.ToolTipText = "Refresh "
            '
            'CommandPrint
            '
            Me.CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
            Me.CommandPrint.Key = Me.COMMAND_Print
            Me.CommandPrint.Name = Me.COMMAND_Print
            Me.CommandPrint.Shortcut = System.Windows.Forms.Shortcut.CtrlR
            Me.CommandPrint.Text = "P&rint Work Order"
            Me.CommandPrint.ToolTipText = "Print Selected Work Order"
            Me.CommandPrint.Visible = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandBillOfLading
            '
            Me.CommandBillOfLading.Image = CType(resources.GetObject("CommandBillOfLading.Image"), System.Drawing.Image)
            Me.CommandBillOfLading.Key = Me.COMMAND_BillOfLading
            Me.CommandBillOfLading.Name = Me.COMMAND_BillOfLading
            Me.CommandBillOfLading.Shortcut = System.Windows.Forms.Shortcut.CtrlB
            Me.CommandBillOfLading.Text = "&Bill Of Lading"
            Me.CommandBillOfLading.ToolTipText = "Print Bill Of Lading"
            '
            'CommandPostWithPrint
            '
            Me.CommandPostWithPrint.Key = Me.COMMAND_Post_WithPrint
            Me.CommandPostWithPrint.Name = Me.COMMAND_Post_WithPrint
            Me.CommandPostWithPrint.Text = "Post and print work order"
            '
            'CommandPostNoPrint
            '
            Me.CommandPostNoPrint.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPostNoPrint.Key = Me.COMMAND_Post_NoPrint
            Me.CommandPostNoPrint.Name = Me.COMMAND_Post_NoPrint
            Me.CommandPostNoPrint.Text = "Post without printing"
            '
            'CommandPrintGrid
            '
            Me.CommandPrintGrid.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintSipingReference1, Me.CommandPreintWOReference1})
            Me.CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
            Me.CommandPrintGrid.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandPrintGrid.Key = Me.COMMAND_PrintGrid
            Me.CommandPrintGrid.Name = Me.COMMAND_PrintGrid
            Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrintGrid.Text = "&Print "
            Me.CommandPrintGrid.ToolTipText = "Print Table"
            '
            'CommandPrintSipingReference1
            '
            Me.CommandPrintSipingReference1.Key = "CommandPrintShipingReference"
            Me.CommandPrintSipingReference1.Name = "CommandPrintSipingReference1"
            '
            'CommandPreintWOReference1
            '
            Me.CommandPreintWOReference1.Key = "CommandPrintWOReference"
            Me.CommandPreintWOReference1.Name = "CommandPreintWOReference1"
            '
            'CommandRefersh
            '
            Me.CommandRefersh.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandRefersh.Image = CType(resources.GetObject("CommandRefersh.Image"), System.Drawing.Image)
            Me.CommandRefersh.Key = "CommandRefersh"
            Me.CommandRefersh.Name = "CommandRefersh"
            Me.CommandRefersh.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefersh.Text = "Refresh"
            Me.CommandRefersh.ToolTipText = "Refresh "
            '
            'CommandSaveAndClose
            '
            Me.CommandSaveAndClose.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
            Me.CommandSaveAndClose.Key = Me.COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Name = Me.COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlS
            Me.CommandSaveAndClose.Text = "&Save and Close"
            Me.CommandSaveAndClose.ToolTipText = "Save and Close Window"
            Me.CommandSaveAndClose.Visible = Janus.Windows.UI.InheritableBoolean.True
            '
            'CommandPrintShipingReference
            '
            Me.CommandPrintShipingReference.Key = "CommandPrintShipingReference"
            Me.CommandPrintShipingReference.Name = "CommandPrintShipingReference"
            Me.CommandPrintShipingReference.Text = "&Shipping References"
            '
            'CommandPrintWOReference
            '
            Me.CommandPrintWOReference.Key = "CommandPrintWOReference"
            Me.CommandPrintWOReference.Name = "CommandPrintWOReference"
            Me.CommandPrintWOReference.Text = "&Work Order References"
            '
            'CommandWOReference
            '
            Me.CommandWOReference.Key = "CommandWOReference"
            Me.CommandWOReference.Name = "CommandWOReference"
            Me.CommandWOReference.Text = "&Work Order References"
            '
            'CommandShippingReference
            '
            Me.CommandShippingReference.Key = "CommandShippingReference"
            Me.CommandShippingReference.Name = "CommandShippingReference"
            Me.CommandShippingReference.Text = "&Shipping References"
            '
            'CommandCollapse
            '
            Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
            Me.CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
            Me.CommandCollapse.Key = Me.COMMAND_Collapse_All
            Me.CommandCollapse.Name = Me.COMMAND_Collapse_All
            Me.CommandCollapse.Text = "Collapse All"
            Me.CommandCollapse.ToolTipText = "Collapse All"
            '
            'CommandExpand
            '
            Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
            Me.CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False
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
            Me.CommandDeliveryOptions.Shortcut = System.Windows.Forms.Shortcut.CtrlD
            Me.CommandDeliveryOptions.Text = "&Delivery &Options"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 598)
            Me.LeftRebar1.TabIndex = 1
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(856, 26)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 598)
            Me.RightRebar1.TabIndex = 2
            '
            'CommandExpand1
            '
            Me.CommandExpand1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandExpand1.Key = Me.COMMAND_Expand_All
            Me.CommandExpand1.Name = "CommandExpand1"
            '
            'CommandCollapse1
            '
            Me.CommandCollapse1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandCollapse1.Key = Me.COMMAND_Collapse_All
            Me.CommandCollapse1.Name = "CommandCollapse1"
            '
            'CommandViewGroupBy1
            '
            Me.CommandViewGroupBy1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandViewGroupBy1.Key = Me.COMMAND_GroupBy
            Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
            '
            'MainPanel
            '
            Me.MainPanel.Controls.Add(Me.ContentPanel)
            Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
            Me.MainPanel.Controls.Add(Me.MainErrorBox)
            Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainPanel.Location = New System.Drawing.Point(0, 52)
            Me.MainPanel.Name = "MainPanel"
            Me.MainPanel.Size = New System.Drawing.Size(736, 532)
            Me.MainPanel.TabIndex = 0
            '
            'ContentPanel
            '
            Me.ContentPanel.AutoScroll = True
            Me.ContentPanel.Controls.Add(Me.UiTabGeneral)
            Me.ContentPanel.Controls.Add(Me.WorkOrderTypeUiGroupBox)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Size = New System.Drawing.Size(736, 509)
            Me.ContentPanel.TabIndex = 0
            '
            'WorkOrderTypeUiGroupBox
            '
            Me.WorkOrderTypeUiGroupBox.Controls.Add(Me.AddWorkOrderOutUiButton)
            Me.WorkOrderTypeUiGroupBox.Controls.Add(Me.AddWorkOrderInUiButton)
            Me.WorkOrderTypeUiGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.WorkOrderTypeUiGroupBox.Location = New System.Drawing.Point(48, 32)
            Me.WorkOrderTypeUiGroupBox.Name = "WorkOrderTypeUiGroupBox"
            Me.WorkOrderTypeUiGroupBox.Size = New System.Drawing.Size(520, 100)
            Me.WorkOrderTypeUiGroupBox.TabIndex = 87
            Me.WorkOrderTypeUiGroupBox.Text = "Please select the type of work order to add:"
            '
            'AddWorkOrderOutUiButton
            '
            Me.AddWorkOrderOutUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddWorkOrderOutUiButton.Location = New System.Drawing.Point(296, 38)
            Me.AddWorkOrderOutUiButton.Name = "AddWorkOrderOutUiButton"
            Me.AddWorkOrderOutUiButton.Size = New System.Drawing.Size(112, 24)
            Me.AddWorkOrderOutUiButton.TabIndex = 0
            Me.AddWorkOrderOutUiButton.Text = "Add Work Order Out"
            '
            'AddWorkOrderInUiButton
            '
            Me.AddWorkOrderInUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddWorkOrderInUiButton.Location = New System.Drawing.Point(132, 38)
            Me.AddWorkOrderInUiButton.Name = "AddWorkOrderInUiButton"
            Me.AddWorkOrderInUiButton.Size = New System.Drawing.Size(112, 24)
            Me.AddWorkOrderInUiButton.TabIndex = 0
            Me.AddWorkOrderInUiButton.Text = "Add Work Order In"
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(736, 1)
            Me.MainErrorSplitter.TabIndex = 8
            Me.MainErrorSplitter.TabStop = False
            '
            'MainErrorBox
            '
            Me.MainErrorBox.Caption = "This form is valid."
            Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(736, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 900
            Me.MainErrorBox.TabStop = False
            Me.MainErrorBox.VisibilityTimerDelay = 100
            Me.MainErrorBox.Visible = False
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
            'UiTabPageDetails
            '
            Me.UiTabPageDetails.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageDetails.Name = "UiTabPageDetails"
            Me.UiTabPageDetails.Size = New System.Drawing.Size(796, 532)
            Me.UiTabPageDetails.TabIndex = 1
            Me.UiTabPageDetails.Text = "Details"
            Me.UiTabPageDetails.Visible = False
            '
            'UiTabPageGeneral
            '
            Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
            Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageGeneral.Size = New System.Drawing.Size(796, 532)
            Me.UiTabPageGeneral.TabIndex = 0
            Me.UiTabPageGeneral.Text = "General"
            '
            'CommandSubmit1
            '
            Me.CommandSubmit1.Key = "CommandSubmit"
            Me.CommandSubmit1.Name = "CommandSubmit1"
            '
            'Separator1
            '
            Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator1.Key = "Separator"
            Me.Separator1.Name = "Separator1"
            '
            'CommandClear1
            '
            Me.CommandClear1.Key = Me.COMMAND_Clear
            Me.CommandClear1.Name = "CommandClear1"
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
            'WorkOrderAddEditPane
            '
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.ClassesDataGrid
            Me.Name = "WorkOrderAddEditPane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(736, 584)
            Me.Title = "Add/Edit Work Order"
            CType(Me.UiTabGeneral, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabGeneral.ResumeLayout(False)
            Me.GeneralInfoTabPage.ResumeLayout(False)
            Me.WODetailsPanel.ResumeLayout(False)
            CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ShippingInfoGroupBox.ResumeLayout(False)
            Me.ShippFromPanel.ResumeLayout(False)
            Me.BillingInfoPanel.ResumeLayout(False)
            Me.ShipToPanel.ResumeLayout(False)
            Me.ClassPanel.ResumeLayout(False)
            CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.CarrierInfoGroupBox.ResumeLayout(False)
            CType(Me.DataGridShippingReferences, System.ComponentModel.ISupportInitialize).EndInit()
            Me.WOandClassPanel.ResumeLayout(False)
            CType(Me.ClassInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ClassInfoGroupBox.ResumeLayout(False)
            CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UiGroupBoxWorkOrderData, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBoxWorkOrderData.ResumeLayout(False)
            CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GeneralInfoGroupBox.ResumeLayout(False)
            Me.UiTabPageWorkOrdersItem.ResumeLayout(False)
            CType(Me.DataGridWorkOrderItems, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabPageReferenceAndShippingInfo.ResumeLayout(False)
            Me.UiTabPagePricing.ResumeLayout(False)
            CType(Me.GridServicePrice, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.WorkOrderTypeUiGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.WorkOrderTypeUiGroupBox.ResumeLayout(False)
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
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
