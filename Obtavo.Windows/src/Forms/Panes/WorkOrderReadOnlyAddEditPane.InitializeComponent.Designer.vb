Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.ControlMessages
Imports System.Text.RegularExpressions
Imports System.Resources

Namespace Forms.Panes
    Partial Public Class WorkOrderReadOnlyAddEditPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderReadOnlyAddEditPane))
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Me.UiTabGeneral = New Janus.Windows.UI.Tab.UITab
            Me.GeneralInfoTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.WODetailsPanel = New System.Windows.Forms.Panel
            Me.ShippingInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.CollapseButton4 = New Janus.Windows.EditControls.UIButton
            Me.EditBoxBillTo = New EditBoxControl
            Me.EditBoxShipFrom = New EditBoxControl
            Me.UiComboBoxBillTo = New Janus.Windows.EditControls.UIComboBox
            Me.LabelShipTo = New System.Windows.Forms.Label
            Me.LabelBillTo = New System.Windows.Forms.Label
            Me.LabelShipFrom = New System.Windows.Forms.Label
            Me.EditBoxShipTo = New EditBoxControl
            Me.UiComboBoxShipTo = New Janus.Windows.EditControls.UIComboBox
            Me.UiComboBoxShipFrom = New Janus.Windows.EditControls.UIComboBox
            Me.ExpandButton4 = New Janus.Windows.EditControls.UIButton
            Me.ClassPanel = New System.Windows.Forms.Panel
            Me.CarrierInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.CarrierInfoDataGrid = New DataGrid
            Me.CollapseButton3 = New Janus.Windows.EditControls.UIButton
            Me.ExpandButton3 = New Janus.Windows.EditControls.UIButton
            Me.WOandClassPanel = New System.Windows.Forms.Panel
            Me.CustomBrokerEditBox = New EditBoxControl
            Me.NumberOfPalletsEditBox = New EditBoxControl
            Me.CollapseButton2 = New Janus.Windows.EditControls.UIButton
            Me.NumberOfPalletsLabel = New System.Windows.Forms.Label
            Me.ImporterExporterLabel = New System.Windows.Forms.Label
            Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
            Me.ClassesDataGrid = New DataGrid
            Me.UiGroupBoxWorkOrderData = New Janus.Windows.EditControls.UIGroupBox
            Me.DataGridReferences = New DataGrid
            Me.ExpandButton2 = New Janus.Windows.EditControls.UIButton
            Me.GeneralInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.CollapseButton1 = New Janus.Windows.EditControls.UIButton
            Me.EditBoxRemarks = New EditBoxControl
            Me.EditBoxOwner = New EditBoxControl
            Me.EditBoxEnteredBy = New EditBoxControl
            Me.EditBoxOrderNumber = New EditBoxControl
            Me.CalendarComboWorkOrderDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.Label1 = New System.Windows.Forms.Label
            Me.LabelWorkOrderdate = New System.Windows.Forms.Label
            Me.LabelOrderNumber = New System.Windows.Forms.Label
            Me.LabelEnteredBy = New System.Windows.Forms.Label
            Me.LabelOwner = New System.Windows.Forms.Label
            Me.LabelCompletedDate = New System.Windows.Forms.Label
            Me.CalendarComboCompletedDate = New Janus.Windows.CalendarCombo.CalendarCombo
            Me.ExpandButton1 = New Janus.Windows.EditControls.UIButton
            Me.UiTabPageWorkOrderItems = New Janus.Windows.UI.Tab.UITabPage
            Me.DataGridWorkOrderItems = New DataGrid
            Me.UiTabPagePricing = New Janus.Windows.UI.Tab.UITabPage
            Me.GridServicePrice = New DataGrid
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.WorkOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator4 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.Separator5 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
            Me.CommandClear = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Clear)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandPost = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Post)
            Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
            Me.CommandGroupBySippingReferences1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupBySippingReferences")
            Me.CommandGroupByWOReferences1 = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWOReferences")
            Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandBillOfLading = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_BillOfLading)
            Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
            Me.CommandPrintSippingReferences1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintSippingReferences")
            Me.CommandPrintWOReferences1 = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintWOReferences")
            Me.CommandPrintWOReferences = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintWOReferences")
            Me.CommandPrintSippingReferences = New Janus.Windows.UI.CommandBars.UICommand("CommandPrintSippingReferences")
            Me.CommandGroupByWOReferences = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupByWOReferences")
            Me.CommandGroupBySippingReferences = New Janus.Windows.UI.CommandBars.UICommand("CommandGroupBySippingReferences")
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
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New MessageSummary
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
            Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
            Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument
            CType(Me.UiTabGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiTabGeneral.SuspendLayout()
            Me.GeneralInfoTabPage.SuspendLayout()
            Me.WODetailsPanel.SuspendLayout()
            CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ShippingInfoGroupBox.SuspendLayout()
            Me.ClassPanel.SuspendLayout()
            CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.CarrierInfoGroupBox.SuspendLayout()
            CType(Me.CarrierInfoDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.WOandClassPanel.SuspendLayout()
            CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBox2.SuspendLayout()
            CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiGroupBoxWorkOrderData, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBoxWorkOrderData.SuspendLayout()
            CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GeneralInfoGroupBox.SuspendLayout()
            Me.UiTabPageWorkOrderItems.SuspendLayout()
            CType(Me.DataGridWorkOrderItems, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.UiTabGeneral.Controls.Add(Me.UiTabPageWorkOrderItems)
            Me.UiTabGeneral.Controls.Add(Me.UiTabPagePricing)
            Me.UiTabGeneral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.UiTabGeneral.Location = New System.Drawing.Point(0, 0)
            Me.UiTabGeneral.Name = "UiTabGeneral"
            Me.UiTabGeneral.Size = New System.Drawing.Size(648, 495)
            Me.UiTabGeneral.TabIndex = 5
            Me.UiTabGeneral.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.GeneralInfoTabPage, Me.UiTabPageWorkOrderItems, Me.UiTabPagePricing})
            Me.UiTabGeneral.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
            '
            'GeneralInfoTabPage
            '
            Me.GeneralInfoTabPage.AutoScroll = True
            Me.GeneralInfoTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.GeneralInfoTabPage.AutoScrollMinSize = New System.Drawing.Size(620, 436)
            Me.GeneralInfoTabPage.Controls.Add(Me.WODetailsPanel)
            Me.GeneralInfoTabPage.Location = New System.Drawing.Point(1, 21)
            Me.GeneralInfoTabPage.Name = "GeneralInfoTabPage"
            Me.GeneralInfoTabPage.Padding = New System.Windows.Forms.Padding(5)
            Me.GeneralInfoTabPage.Size = New System.Drawing.Size(646, 473)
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
            Me.WODetailsPanel.Size = New System.Drawing.Size(636, 463)
            Me.WODetailsPanel.TabIndex = 0
            '
            'ShippingInfoGroupBox
            '
            Me.ShippingInfoGroupBox.Controls.Add(Me.CollapseButton4)
            Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxBillTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxShipFrom)
            Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxBillTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelShipTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelBillTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.LabelShipFrom)
            Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxShipTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxShipTo)
            Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxShipFrom)
            Me.ShippingInfoGroupBox.Controls.Add(Me.ExpandButton4)
            Me.ShippingInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.ShippingInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShippingInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.ThinHeaderBars
            Me.ShippingInfoGroupBox.Location = New System.Drawing.Point(5, 385)
            Me.ShippingInfoGroupBox.Name = "ShippingInfoGroupBox"
            Me.ShippingInfoGroupBox.Size = New System.Drawing.Size(626, HEIGHT_SHIPPING_INFO)
            Me.ShippingInfoGroupBox.TabIndex = 1
            Me.ShippingInfoGroupBox.Text = "   Shipping Info"
            '
            'CollapseButton4
            '
            Me.CollapseButton4.Icon = CType(resources.GetObject("CollapseButton4.Icon"), System.Drawing.Icon)
            Me.CollapseButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton4.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton4.Name = "CollapseButton4"
            Me.CollapseButton4.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton4.TabIndex = 17
            Me.CollapseButton4.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'EditBoxBillTo
            '
            Me.EditBoxBillTo.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxBillTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxBillTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxBillTo, "")
            Me.EditBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxBillTo.Location = New System.Drawing.Point(400, 40)
            Me.EditBoxBillTo.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxBillTo, "")
            Me.EditBoxBillTo.Multiline = True
            Me.EditBoxBillTo.Name = "EditBoxBillTo"
            Me.EditBoxBillTo.ReadOnly = True
            Me.EditBoxBillTo.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxBillTo, False)
            Me.EditBoxBillTo.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.EditBoxBillTo.Size = New System.Drawing.Size(180, 88)
            Me.EditBoxBillTo.TabIndex = 20
            Me.EditBoxBillTo.TabStop = False
            '
            'EditBoxShipFrom
            '
            Me.EditBoxShipFrom.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipFrom, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipFrom, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipFrom, "")
            Me.EditBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxShipFrom.Location = New System.Drawing.Point(204, 40)
            Me.EditBoxShipFrom.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipFrom, "")
            Me.EditBoxShipFrom.Multiline = True
            Me.EditBoxShipFrom.Name = "EditBoxShipFrom"
            Me.EditBoxShipFrom.ReadOnly = True
            Me.EditBoxShipFrom.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipFrom, False)
            Me.EditBoxShipFrom.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.EditBoxShipFrom.Size = New System.Drawing.Size(180, 88)
            Me.EditBoxShipFrom.TabIndex = 19
            Me.EditBoxShipFrom.TabStop = False
            '
            'UiComboBoxBillTo
            '
            Me.UiComboBoxBillTo.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxBillTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxBillTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxBillTo, "")
            Me.UiComboBoxBillTo.DropListFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxBillTo, "")
            Me.UiComboBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiComboBoxBillTo.Location = New System.Drawing.Point(400, 40)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxBillTo, "")
            Me.UiComboBoxBillTo.Name = "UiComboBoxBillTo"
            Me.UiComboBoxBillTo.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxBillTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxBillTo, False)
            Me.UiComboBoxBillTo.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxBillTo.TabIndex = 16
            Me.UiComboBoxBillTo.TabStop = False
            Me.UiComboBoxBillTo.Visible = False
            '
            'LabelShipTo
            '
            Me.LabelShipTo.BackColor = System.Drawing.Color.Transparent
            Me.LabelShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelShipTo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelShipTo.Location = New System.Drawing.Point(8, 24)
            Me.LabelShipTo.Name = "LabelShipTo"
            Me.LabelShipTo.Size = New System.Drawing.Size(100, 16)
            Me.LabelShipTo.TabIndex = 99
            Me.LabelShipTo.Text = "Consigned To:"
            Me.LabelShipTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillTo
            '
            Me.LabelBillTo.BackColor = System.Drawing.Color.Transparent
            Me.LabelBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillTo.Location = New System.Drawing.Point(400, 24)
            Me.LabelBillTo.Name = "LabelBillTo"
            Me.LabelBillTo.Size = New System.Drawing.Size(100, 16)
            Me.LabelBillTo.TabIndex = 98
            Me.LabelBillTo.Text = "Billing Information:"
            Me.LabelBillTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelShipFrom
            '
            Me.LabelShipFrom.BackColor = System.Drawing.Color.Transparent
            Me.LabelShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelShipFrom.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelShipFrom.Location = New System.Drawing.Point(204, 24)
            Me.LabelShipFrom.Name = "LabelShipFrom"
            Me.LabelShipFrom.Size = New System.Drawing.Size(100, 16)
            Me.LabelShipFrom.TabIndex = 97
            Me.LabelShipFrom.Text = "Shipped From:"
            Me.LabelShipFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'EditBoxShipTo
            '
            Me.EditBoxShipTo.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipTo, "")
            Me.EditBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxShipTo.Location = New System.Drawing.Point(8, 40)
            Me.EditBoxShipTo.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipTo, "")
            Me.EditBoxShipTo.Multiline = True
            Me.EditBoxShipTo.Name = "EditBoxShipTo"
            Me.EditBoxShipTo.ReadOnly = True
            Me.EditBoxShipTo.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipTo, False)
            Me.EditBoxShipTo.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.EditBoxShipTo.Size = New System.Drawing.Size(180, 88)
            Me.EditBoxShipTo.TabIndex = 18
            Me.EditBoxShipTo.TabStop = False
            '
            'UiComboBoxShipTo
            '
            Me.UiComboBoxShipTo.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipTo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipTo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipTo, "")
            Me.UiComboBoxShipTo.DropListFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipTo, "")
            Me.UiComboBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiComboBoxShipTo.Location = New System.Drawing.Point(8, 40)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipTo, "")
            Me.UiComboBoxShipTo.Name = "UiComboBoxShipTo"
            Me.UiComboBoxShipTo.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipTo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipTo, False)
            Me.UiComboBoxShipTo.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxShipTo.TabIndex = 17
            Me.UiComboBoxShipTo.TabStop = False
            Me.UiComboBoxShipTo.Visible = False
            '
            'UiComboBoxShipFrom
            '
            Me.UiComboBoxShipFrom.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipFrom, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipFrom, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipFrom, "")
            Me.UiComboBoxShipFrom.DropListFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipFrom, "")
            Me.UiComboBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiComboBoxShipFrom.Location = New System.Drawing.Point(204, 40)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipFrom, "")
            Me.UiComboBoxShipFrom.Name = "UiComboBoxShipFrom"
            Me.UiComboBoxShipFrom.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipFrom, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipFrom, False)
            Me.UiComboBoxShipFrom.Size = New System.Drawing.Size(180, 20)
            Me.UiComboBoxShipFrom.TabIndex = 15
            Me.UiComboBoxShipFrom.Visible = False
            '
            'ExpandButton4
            '
            Me.ExpandButton4.Icon = CType(resources.GetObject("ExpandButton4.Icon"), System.Drawing.Icon)
            Me.ExpandButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton4.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton4.Name = "ExpandButton4"
            Me.ExpandButton4.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton4.TabIndex = 101
            Me.ExpandButton4.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'ClassPanel
            '
            Me.ClassPanel.Controls.Add(Me.CarrierInfoGroupBox)
            Me.ClassPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.ClassPanel.Location = New System.Drawing.Point(5, 281)
            Me.ClassPanel.Name = "ClassPanel"
            Me.ClassPanel.Size = New System.Drawing.Size(626, HEIGHT_WO_CARRIER)
            Me.ClassPanel.TabIndex = 165
            '
            'CarrierInfoGroupBox
            '
            Me.CarrierInfoGroupBox.Controls.Add(Me.CarrierInfoDataGrid)
            Me.CarrierInfoGroupBox.Controls.Add(Me.CollapseButton3)
            Me.CarrierInfoGroupBox.Controls.Add(Me.ExpandButton3)
            Me.CarrierInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CarrierInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CarrierInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.ThinHeaderBars
            Me.CarrierInfoGroupBox.Location = New System.Drawing.Point(0, 0)
            Me.CarrierInfoGroupBox.Name = "CarrierInfoGroupBox"
            Me.CarrierInfoGroupBox.Padding = New System.Windows.Forms.Padding(5, 5, 67, 5)
            Me.CarrierInfoGroupBox.Size = New System.Drawing.Size(626, HEIGHT_WO_CARRIER)
            Me.CarrierInfoGroupBox.TabIndex = 0
            Me.CarrierInfoGroupBox.Text = "   Carrier Info"
            '
            'CarrierInfoDataGrid
            '
            Me.CarrierInfoDataGrid.AlternatingColors = True
            Me.CarrierInfoDataGrid.ByWhichColumnToSort = Nothing
            Me.CarrierInfoDataGrid.ColumnAutoResize = True
            Me.CarrierInfoDataGrid.ColumnToSort = Nothing
            Me.CarrierInfoDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.InvisibleDropdown
            Me.CarrierInfoDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.CarrierInfoDataGrid.FilterRowFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
            Me.CarrierInfoDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.CarrierInfoDataGrid.FilterRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Stretch
            Me.CarrierInfoDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.CarrierInfoDataGrid.GroupByBoxVisible = False
            Me.CarrierInfoDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlLayoutStyle
            Me.CarrierInfoDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.CarrierInfoDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.CarrierInfoDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.CarrierInfoDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CarrierInfoDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout2.IsCurrentLayout = True
            GridEXLayout2.Key = "ReferencesGrid"
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.CarrierInfoDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
            Me.CarrierInfoDataGrid.Location = New System.Drawing.Point(5, 23)
            Me.CarrierInfoDataGrid.Name = "CarrierInfoDataGrid"
            Me.CarrierInfoDataGrid.ShowEmptyMessage = False
            Me.CarrierInfoDataGrid.Size = New System.Drawing.Size(633, 73)
            Me.CarrierInfoDataGrid.TabIndex = 22
            Me.CarrierInfoDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.CarrierInfoDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
            '
            'CollapseButton3
            '
            Me.CollapseButton3.Icon = CType(resources.GetObject("CollapseButton3.Icon"), System.Drawing.Icon)
            Me.CollapseButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton3.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton3.Name = "CollapseButton3"
            Me.CollapseButton3.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton3.TabIndex = 18
            Me.CollapseButton3.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'ExpandButton3
            '
            Me.ExpandButton3.Icon = CType(resources.GetObject("ExpandButton3.Icon"), System.Drawing.Icon)
            Me.ExpandButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton3.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton3.Name = "ExpandButton3"
            Me.ExpandButton3.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton3.TabIndex = 131
            Me.ExpandButton3.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'WOandClassPanel
            '
            Me.WOandClassPanel.Controls.Add(Me.CustomBrokerEditBox)
            Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsEditBox)
            Me.WOandClassPanel.Controls.Add(Me.CollapseButton2)
            Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsLabel)
            Me.WOandClassPanel.Controls.Add(Me.ImporterExporterLabel)
            Me.WOandClassPanel.Controls.Add(Me.UiGroupBox2)
            Me.WOandClassPanel.Controls.Add(Me.UiGroupBoxWorkOrderData)
            Me.WOandClassPanel.Controls.Add(Me.ExpandButton2)
            Me.WOandClassPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.WOandClassPanel.Location = New System.Drawing.Point(5, 139)
            Me.WOandClassPanel.Name = "WOandClassPanel"
            Me.WOandClassPanel.Size = New System.Drawing.Size(626, HEIGHT_WO_REF_AND_CLASS)
            Me.WOandClassPanel.TabIndex = 3
            '
            'CustomBrokerEditBox
            '
            Me.CustomBrokerEditBox.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CustomBrokerEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CustomBrokerEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CustomBrokerEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CustomBrokerEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CustomBrokerEditBox, "")
            Me.CustomBrokerEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CustomBrokerEditBox.Location = New System.Drawing.Point(88, 112)
            Me.CustomBrokerEditBox.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CustomBrokerEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CustomBrokerEditBox, "")
            Me.CustomBrokerEditBox.Multiline = True
            Me.CustomBrokerEditBox.Name = "CustomBrokerEditBox"
            Me.CustomBrokerEditBox.ReadOnly = True
            Me.CustomBrokerEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CustomBrokerEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CustomBrokerEditBox, False)
            Me.CustomBrokerEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.CustomBrokerEditBox.Size = New System.Drawing.Size(180, 20)
            Me.CustomBrokerEditBox.TabIndex = 11
            Me.CustomBrokerEditBox.TabStop = False
            '
            'NumberOfPalletsEditBox
            '
            Me.NumberOfPalletsEditBox.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfPalletsEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfPalletsEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfPalletsEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfPalletsEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfPalletsEditBox, "")
            Me.NumberOfPalletsEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NumberOfPalletsEditBox.Location = New System.Drawing.Point(420, 112)
            Me.NumberOfPalletsEditBox.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfPalletsEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfPalletsEditBox, "")
            Me.NumberOfPalletsEditBox.Multiline = True
            Me.NumberOfPalletsEditBox.Name = "NumberOfPalletsEditBox"
            Me.NumberOfPalletsEditBox.ReadOnly = True
            Me.NumberOfPalletsEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfPalletsEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfPalletsEditBox, False)
            Me.NumberOfPalletsEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.NumberOfPalletsEditBox.Size = New System.Drawing.Size(180, 20)
            Me.NumberOfPalletsEditBox.TabIndex = 12
            Me.NumberOfPalletsEditBox.TabStop = False
            '
            'CollapseButton2
            '
            Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
            Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton2.Name = "CollapseButton2"
            Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton2.TabIndex = 8
            Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'NumberOfPalletsLabel
            '
            Me.NumberOfPalletsLabel.BackColor = System.Drawing.Color.Transparent
            Me.NumberOfPalletsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NumberOfPalletsLabel.Location = New System.Drawing.Point(328, 112)
            Me.NumberOfPalletsLabel.Name = "NumberOfPalletsLabel"
            Me.NumberOfPalletsLabel.Size = New System.Drawing.Size(HEIGHT_WO_CARRIER, 20)
            Me.NumberOfPalletsLabel.TabIndex = 4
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
            Me.ImporterExporterLabel.TabIndex = 3
            Me.ImporterExporterLabel.Text = "Custom Broker:"
            Me.ImporterExporterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiGroupBox2
            '
            Me.UiGroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.UiGroupBox2.Controls.Add(Me.ClassesDataGrid)
            Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.ThinHeaderBars
            Me.UiGroupBox2.Location = New System.Drawing.Point(328, 0)
            Me.UiGroupBox2.Name = "UiGroupBox2"
            Me.UiGroupBox2.Padding = New System.Windows.Forms.Padding(0, 5, 5, 5)
            Me.UiGroupBox2.Size = New System.Drawing.Size(280, 100)
            Me.UiGroupBox2.TabIndex = 2
            Me.UiGroupBox2.Text = "Class Info"
            '
            'ClassesDataGrid
            '
            Me.ClassesDataGrid.AlternatingColors = True
            Me.ClassesDataGrid.ByWhichColumnToSort = Nothing
            Me.ClassesDataGrid.ColumnAutoResize = True
            Me.ClassesDataGrid.ColumnToSort = Nothing
            Me.ClassesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ClassesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.InvisibleDropdown
            Me.ClassesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.ClassesDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.ClassesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ClassesDataGrid.GroupByBoxVisible = False
            Me.ClassesDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlLayoutStyle
            Me.ClassesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ClassesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ClassesDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.ClassesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ClassesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout1.IsCurrentLayout = True
            GridEXLayout1.Key = "ReferencesGrid"
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.ClassesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
            Me.ClassesDataGrid.Location = New System.Drawing.Point(0, 23)
            Me.ClassesDataGrid.Name = "ClassesDataGrid"
            Me.ClassesDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
            Me.ClassesDataGrid.SelectedFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Vertical
            Me.ClassesDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClassesDataGrid.ShowEmptyMessage = False
            Me.ClassesDataGrid.Size = New System.Drawing.Size(275, 69)
            Me.ClassesDataGrid.TabIndex = 10
            Me.ClassesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.ClassesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
            '
            'UiGroupBoxWorkOrderData
            '
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.DataGridReferences)
            Me.UiGroupBoxWorkOrderData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBoxWorkOrderData.FrameStyle = Janus.Windows.EditControls.FrameStyle.ThinHeaderBars
            Me.UiGroupBoxWorkOrderData.Location = New System.Drawing.Point(0, 0)
            Me.UiGroupBoxWorkOrderData.Name = "UiGroupBoxWorkOrderData"
            Me.UiGroupBoxWorkOrderData.Padding = New System.Windows.Forms.Padding(0, 5, 10, 5)
            Me.UiGroupBoxWorkOrderData.Size = New System.Drawing.Size(280, 100)
            Me.UiGroupBoxWorkOrderData.TabIndex = 1
            Me.UiGroupBoxWorkOrderData.Text = "   Work Order References"
            '
            'DataGridReferences
            '
            Me.DataGridReferences.AlternatingColors = True
            Me.DataGridReferences.ByWhichColumnToSort = Nothing
            Me.DataGridReferences.ColumnAutoResize = True
            Me.DataGridReferences.ColumnToSort = Nothing
            Me.DataGridReferences.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.InvisibleDropdown
            Me.DataGridReferences.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.DataGridReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.GroupByBoxVisible = False
            Me.DataGridReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.DataGridReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout3.IsCurrentLayout = True
            GridEXLayout3.Key = "ReferencesGrid"
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.DataGridReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout3})
            Me.DataGridReferences.Location = New System.Drawing.Point(0, 23)
            Me.DataGridReferences.Name = "DataGridReferences"
            Me.DataGridReferences.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
            Me.DataGridReferences.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
            Me.DataGridReferences.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
            Me.DataGridReferences.ShowEmptyMessage = False
            Me.DataGridReferences.Size = New System.Drawing.Size(270, 69)
            Me.DataGridReferences.TabIndex = 9
            Me.DataGridReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.DataGridReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
            '
            'ExpandButton2
            '
            Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
            Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton2.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton2.Name = "ExpandButton2"
            Me.ExpandButton2.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton2.TabIndex = 168
            Me.ExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'GeneralInfoGroupBox
            '
            Me.GeneralInfoGroupBox.Controls.Add(Me.CollapseButton1)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxRemarks)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOwner)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxEnteredBy)
            Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOrderNumber)
            Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboWorkOrderDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.Label1)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelWorkOrderdate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOrderNumber)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelEnteredBy)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOwner)
            Me.GeneralInfoGroupBox.Controls.Add(Me.LabelCompletedDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboCompletedDate)
            Me.GeneralInfoGroupBox.Controls.Add(Me.ExpandButton1)
            Me.GeneralInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.GeneralInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.GeneralInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.ThinHeaderBars
            Me.GeneralInfoGroupBox.Location = New System.Drawing.Point(5, 5)
            Me.GeneralInfoGroupBox.Name = "GeneralInfoGroupBox"
            Me.GeneralInfoGroupBox.Size = New System.Drawing.Size(626, HEIGHT_GENERAL_INFO)
            Me.GeneralInfoGroupBox.TabIndex = 2
            Me.GeneralInfoGroupBox.Text = "   General Info"
            '
            'CollapseButton1
            '
            Me.CollapseButton1.Icon = CType(resources.GetObject("CollapseButton1.Icon"), System.Drawing.Icon)
            Me.CollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton1.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton1.Name = "CollapseButton1"
            Me.CollapseButton1.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton1.TabIndex = 1
            Me.CollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'EditBoxRemarks
            '
            Me.EditBoxRemarks.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxRemarks, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxRemarks, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxRemarks, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxRemarks, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxRemarks, "")
            Me.EditBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxRemarks.Location = New System.Drawing.Point(408, 96)
            Me.EditBoxRemarks.MaxLength = "32767"
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxRemarks, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxRemarks, "")
            Me.EditBoxRemarks.Multiline = True
            Me.EditBoxRemarks.Name = "EditBoxRemarks"
            Me.EditBoxRemarks.ReadOnly = True
            Me.EditBoxRemarks.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxRemarks, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxRemarks, False)
            Me.EditBoxRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.EditBoxRemarks.Size = New System.Drawing.Size(180, 32)
            Me.EditBoxRemarks.TabIndex = 7
            Me.EditBoxRemarks.TabStop = False
            '
            'EditBoxOwner
            '
            Me.EditBoxOwner.BackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOwner, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOwner, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxOwner, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOwner, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOwner, "")
            Me.EditBoxOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditBoxOwner.Location = New System.Drawing.Point(408, 24)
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
            Me.EditBoxOwner.Size = New System.Drawing.Size(180, 56)
            Me.EditBoxOwner.TabIndex = 6
            Me.EditBoxOwner.TabStop = False
            '
            'EditBoxEnteredBy
            '
            Me.EditBoxEnteredBy.BackColor = System.Drawing.Color.Empty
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
            Me.EditBoxEnteredBy.TabIndex = 4
            Me.EditBoxEnteredBy.TabStop = False
            '
            'EditBoxOrderNumber
            '
            Me.EditBoxOrderNumber.BackColor = System.Drawing.Color.Empty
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
            Me.EditBoxOrderNumber.TabIndex = 2
            Me.EditBoxOrderNumber.TabStop = False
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
            Me.CalendarComboWorkOrderDate.TabIndex = 3
            Me.CalendarComboWorkOrderDate.TabStop = False
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(328, 92)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(80, 20)
            Me.Label1.TabIndex = 87
            Me.Label1.Text = "Remarks:"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelWorkOrderdate
            '
            Me.LabelWorkOrderdate.BackColor = System.Drawing.Color.Transparent
            Me.LabelWorkOrderdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelWorkOrderdate.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelWorkOrderdate.Location = New System.Drawing.Point(8, 52)
            Me.LabelWorkOrderdate.Name = "LabelWorkOrderdate"
            Me.LabelWorkOrderdate.Size = New System.Drawing.Size(80, 20)
            Me.LabelWorkOrderdate.TabIndex = 82
            Me.LabelWorkOrderdate.Text = "Creation Date:"
            Me.LabelWorkOrderdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelOrderNumber
            '
            Me.LabelOrderNumber.BackColor = System.Drawing.Color.Transparent
            Me.LabelOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelOrderNumber.Location = New System.Drawing.Point(8, 24)
            Me.LabelOrderNumber.Name = "LabelOrderNumber"
            Me.LabelOrderNumber.Size = New System.Drawing.Size(80, 20)
            Me.LabelOrderNumber.TabIndex = 81
            Me.LabelOrderNumber.Text = "Order No.:"
            '
            'LabelEnteredBy
            '
            Me.LabelEnteredBy.BackColor = System.Drawing.Color.Transparent
            Me.LabelEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelEnteredBy.Location = New System.Drawing.Point(8, 80)
            Me.LabelEnteredBy.Name = "LabelEnteredBy"
            Me.LabelEnteredBy.Size = New System.Drawing.Size(80, 20)
            Me.LabelEnteredBy.TabIndex = 75
            Me.LabelEnteredBy.Text = "Entered By:"
            Me.LabelEnteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelOwner
            '
            Me.LabelOwner.BackColor = System.Drawing.Color.Transparent
            Me.LabelOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelOwner.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelOwner.Location = New System.Drawing.Point(328, 24)
            Me.LabelOwner.Name = "LabelOwner"
            Me.LabelOwner.Size = New System.Drawing.Size(80, 20)
            Me.LabelOwner.TabIndex = 72
            Me.LabelOwner.Text = "Account:"
            Me.LabelOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelCompletedDate
            '
            Me.LabelCompletedDate.BackColor = System.Drawing.Color.Transparent
            Me.LabelCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelCompletedDate.Location = New System.Drawing.Point(8, 108)
            Me.LabelCompletedDate.Name = "LabelCompletedDate"
            Me.LabelCompletedDate.Size = New System.Drawing.Size(80, 19)
            Me.LabelCompletedDate.TabIndex = 86
            Me.LabelCompletedDate.Text = "Completed On:"
            Me.LabelCompletedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
            Me.CalendarComboCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CalendarComboCompletedDate.ForeColor = System.Drawing.Color.Black
            Me.CalendarComboCompletedDate.Location = New System.Drawing.Point(90, 108)
            Me.CalendarComboCompletedDate.Name = "CalendarComboCompletedDate"
            Me.CalendarComboCompletedDate.Size = New System.Drawing.Size(180, 20)
            Me.CalendarComboCompletedDate.TabIndex = 5
            '
            'ExpandButton1
            '
            Me.ExpandButton1.Icon = CType(resources.GetObject("ExpandButton1.Icon"), System.Drawing.Icon)
            Me.ExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton1.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton1.Name = "ExpandButton1"
            Me.ExpandButton1.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton1.TabIndex = 89
            Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
            '
            'UiTabPageWorkOrderItems
            '
            Me.UiTabPageWorkOrderItems.Controls.Add(Me.DataGridWorkOrderItems)
            Me.UiTabPageWorkOrderItems.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageWorkOrderItems.Name = "UiTabPageWorkOrderItems"
            Me.UiTabPageWorkOrderItems.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageWorkOrderItems.Size = New System.Drawing.Size(646, 473)
            Me.UiTabPageWorkOrderItems.TabIndex = 3
            Me.UiTabPageWorkOrderItems.Text = "Work Order Items"
            '
            'DataGridWorkOrderItems
            '
            Me.DataGridWorkOrderItems.ByWhichColumnToSort = Nothing
            Me.DataGridWorkOrderItems.ColumnAutoResize = True
            Me.DataGridWorkOrderItems.ColumnToSort = Nothing
            Me.DataGridWorkOrderItems.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridWorkOrderItems.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.InvisibleDropdown
            Me.DataGridWorkOrderItems.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.DataGridWorkOrderItems.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
            Me.DataGridWorkOrderItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridWorkOrderItems.GroupByBoxVisible = False
            Me.DataGridWorkOrderItems.GroupIndent = 10
            Me.DataGridWorkOrderItems.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.DataGridWorkOrderItems.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlLayoutStyle
            Me.DataGridWorkOrderItems.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
            Me.DataGridWorkOrderItems.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.DataGridWorkOrderItems.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridWorkOrderItems.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
            Me.DataGridWorkOrderItems.Hierarchical = True
            Me.DataGridWorkOrderItems.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridWorkOrderItems.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout4.IsCurrentLayout = True
            GridEXLayout4.Key = "WorkOrderItems"
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            GridEXLayout5.Key = "TransferOrderItems"
            GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.DataGridWorkOrderItems.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout4, GridEXLayout5})
            Me.DataGridWorkOrderItems.Location = New System.Drawing.Point(5, 5)
            Me.DataGridWorkOrderItems.Name = "DataGridWorkOrderItems"
            Me.DataGridWorkOrderItems.RecordNavigator = True
            Me.DataGridWorkOrderItems.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
            Me.DataGridWorkOrderItems.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
            Me.DataGridWorkOrderItems.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.DataGridWorkOrderItems.ShowEmptyMessage = False
            Me.DataGridWorkOrderItems.Size = New System.Drawing.Size(636, 463)
            Me.DataGridWorkOrderItems.TabIndex = 25
            Me.DataGridWorkOrderItems.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
            '
            'UiTabPagePricing
            '
            Me.UiTabPagePricing.Controls.Add(Me.GridServicePrice)
            Me.UiTabPagePricing.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPagePricing.Name = "UiTabPagePricing"
            Me.UiTabPagePricing.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPagePricing.Size = New System.Drawing.Size(742, 533)
            Me.UiTabPagePricing.TabIndex = 4
            Me.UiTabPagePricing.TabVisible = False
            Me.UiTabPagePricing.Text = "Services"
            '
            'GridServicePrice
            '
            Me.GridServicePrice.AlternatingColors = True
            Me.GridServicePrice.ByWhichColumnToSort = Nothing
            Me.GridServicePrice.ColumnAutoResize = True
            Me.GridServicePrice.ColumnToSort = Nothing
            Me.GridServicePrice.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GridServicePrice.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.InvisibleDropdown
            Me.GridServicePrice.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.GridServicePrice.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
            Me.GridServicePrice.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.GridServicePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.GridServicePrice.GroupByBoxVisible = False
            Me.GridServicePrice.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.GridServicePrice.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            Me.GridServicePrice.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlLayoutStyle
            Me.GridServicePrice.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
            Me.GridServicePrice.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GridServicePrice.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout6.IsCurrentLayout = True
            GridEXLayout6.Key = "OwnerService"
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.GridServicePrice.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout6})
            Me.GridServicePrice.Location = New System.Drawing.Point(5, 5)
            Me.GridServicePrice.Name = "GridServicePrice"
            Me.GridServicePrice.RecordNavigator = True
            Me.GridServicePrice.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
            Me.GridServicePrice.ShowEmptyMessage = False
            Me.GridServicePrice.Size = New System.Drawing.Size(732, 523)
            Me.GridServicePrice.TabIndex = 0
            Me.GridServicePrice.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.GridServicePrice.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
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
            Me.TopRebar1.Size = New System.Drawing.Size(648, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'CollapseExpandCommandBar
            '
            Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
            Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
            Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
            Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(348, 0)
            Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
            Me.CollapseExpandCommandBar.RowIndex = 0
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
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClear, Me.CommandClose, Me.CommandPost, Me.CommandViewGroupBy, Me.CommandRefresh, Me.CommandPrint, Me.CommandBillOfLading, Me.CommandPrintGrid, Me.CommandPrintWOReferences, Me.CommandPrintSippingReferences, Me.CommandGroupByWOReferences, Me.CommandGroupBySippingReferences, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
            Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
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
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 600)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(752, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'WorkOrderCommandBar
            '
            Me.WorkOrderCommandBar.CommandManager = Me.MainCommandManager
            Me.WorkOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandPrint1, Me.CommandClose1, Me.Separator4, Me.CommandPrintGrid1, Me.Separator5, Me.CommandDeliveryOptions1})
            Me.WorkOrderCommandBar.Key = "WorkOrderBar"
            Me.WorkOrderCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.WorkOrderCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
            Me.WorkOrderCommandBar.Name = "WorkOrderCommandBar"
            Me.WorkOrderCommandBar.RowIndex = 0
            Me.WorkOrderCommandBar.Size = New System.Drawing.Size(348, 26)
            Me.WorkOrderCommandBar.TabIndex = 0
            Me.WorkOrderCommandBar.Text = "WorkOrderBar"
            Me.WorkOrderCommandBar.View = Janus.Windows.UI.CommandBars.View.Default
            Me.WorkOrderCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandSave1
            '
            Me.CommandSave1.Key = COMMAND_Save
            Me.CommandSave1.Name = "CommandSave1"
            Me.CommandSave1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
            Me.CommandSave1.ToolTipText = "Save And Close Window"
            '
            'CommandPrint1
            '
            Me.CommandPrint1.Key = COMMAND_Print
            Me.CommandPrint1.Name = "CommandPrint1"
            Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrint1.ToolTipText = "Print Selected Work Order"
            '
            'CommandClose1
            '
            Me.CommandClose1.Key = COMMAND_Close
            Me.CommandClose1.Name = "CommandClose1"
            Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandClose1.ToolTipText = "Close Window"
            '
            'Separator4
            '
            Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator4.Key = "Separator"
            Me.Separator4.Name = "Separator4"
            '
            'CommandPrintGrid1
            '
            Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
            Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
            Me.CommandPrintGrid1.ToolTipText = "Print Table"
            '
            'Separator5
            '
            Me.Separator5.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator5.Key = "Separator"
            Me.Separator5.Name = "Separator5"
            '
            'CommandDeliveryOptions1
            '
            Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
            Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
            Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
            Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
            '
            'CommandSave
            '
            Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
            Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
            Me.CommandSave.Key = COMMAND_Save
            Me.CommandSave.Name = COMMAND_Save
            Me.CommandSave.Text = "&Save and Close"
            '
            'CommandClear
            '
            Me.CommandClear.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
            Me.CommandClear.ControlWidth = 500
            Me.CommandClear.Image = CType(resources.GetObject("CommandClear.Image"), System.Drawing.Image)
            Me.CommandClear.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
            Me.CommandClear.Key = COMMAND_Clear
            Me.CommandClear.Name = COMMAND_Clear
            Me.CommandClear.Text = "Clear"
            '
            'CommandClose
            '
            Me.CommandClose.ControlWidth = 500
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Close"
            '
            'CommandPost
            '
            Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
            Me.CommandPost.Key = COMMAND_Post
            Me.CommandPost.Name = COMMAND_Post
            Me.CommandPost.Shortcut = System.Windows.Forms.Shortcut.CtrlO
            Me.CommandPost.Text = "P&ost Work Order"
            Me.CommandPost.ToolTipText = "Post Selected Work Order"
            '
            'CommandViewGroupBy
            '
            Me.CommandViewGroupBy.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandGroupBySippingReferences1, Me.CommandGroupByWOReferences1})
            Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
            Me.CommandViewGroupBy.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy.Name = COMMAND_GroupBy
            Me.CommandViewGroupBy.Text = "&Group By "
            '
            'CommandGroupBySippingReferences1
            '
            Me.CommandGroupBySippingReferences1.Key = "CommandGroupBySippingReferences"
            Me.CommandGroupBySippingReferences1.Name = "CommandGroupBySippingReferences1"
            '
            'CommandGroupByWOReferences1
            '
            Me.CommandGroupByWOReferences1.Key = "CommandGroupByWOReferences"
            Me.CommandGroupByWOReferences1.Name = "CommandGroupByWOReferences1"
            '
            'CommandRefresh
            '
            Me.CommandRefresh.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
            Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
            Me.CommandRefresh.Key = COMMAND_Refresh
            Me.CommandRefresh.Name = COMMAND_Refresh
            Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh.Text = "Refresh"
            Me.CommandRefresh.ToolTipText = "Refresh Data"
            '
            'CommandPrint
            '
            Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
            Me.CommandPrint.Key = COMMAND_Print
            Me.CommandPrint.Name = COMMAND_Print
            Me.CommandPrint.Text = "&Print Work Order"
            Me.CommandPrint.Visible = Janus.Windows.UI.InheritableBoolean.False
            '
            'CommandBillOfLading
            '
            Me.CommandBillOfLading.Image = CType(resources.GetObject("CommandBillOfLading.Image"), System.Drawing.Image)
            Me.CommandBillOfLading.Key = COMMAND_BillOfLading
            Me.CommandBillOfLading.Name = COMMAND_BillOfLading
            Me.CommandBillOfLading.Shortcut = System.Windows.Forms.Shortcut.CtrlB
            Me.CommandBillOfLading.Text = "&Bill Of Lading"
            Me.CommandBillOfLading.ToolTipText = "Print Bill Of Lading"
            '
            'CommandPrintGrid
            '
            Me.CommandPrintGrid.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintSippingReferences1, Me.CommandPrintWOReferences1})
            Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
            Me.CommandPrintGrid.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid.Name = COMMAND_PrintGrid
            Me.CommandPrintGrid.Text = "&Print "
            '
            'CommandPrintSippingReferences1
            '
            Me.CommandPrintSippingReferences1.Key = "CommandPrintSippingReferences"
            Me.CommandPrintSippingReferences1.Name = "CommandPrintSippingReferences1"
            '
            'CommandPrintWOReferences1
            '
            Me.CommandPrintWOReferences1.Key = "CommandPrintWOReferences"
            Me.CommandPrintWOReferences1.Name = "CommandPrintWOReferences1"
            '
            'CommandPrintWOReferences
            '
            Me.CommandPrintWOReferences.Key = "CommandPrintWOReferences"
            Me.CommandPrintWOReferences.Name = "CommandPrintWOReferences"
            Me.CommandPrintWOReferences.Text = "&Work Order References"
            '
            'CommandPrintSippingReferences
            '
            Me.CommandPrintSippingReferences.Key = "CommandPrintSippingReferences"
            Me.CommandPrintSippingReferences.Name = "CommandPrintSippingReferences"
            Me.CommandPrintSippingReferences.Text = "&Shipping References"
            '
            'CommandGroupByWOReferences
            '
            Me.CommandGroupByWOReferences.Key = "CommandGroupByWOReferences"
            Me.CommandGroupByWOReferences.Name = "CommandGroupByWOReferences"
            Me.CommandGroupByWOReferences.Text = "&Work Order References"
            '
            'CommandGroupBySippingReferences
            '
            Me.CommandGroupBySippingReferences.Key = "CommandGroupBySippingReferences"
            Me.CommandGroupBySippingReferences.Name = "CommandGroupBySippingReferences"
            Me.CommandGroupBySippingReferences.Text = "&Shipping References"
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
            Me.CommandDeliveryOptions.Text = "Delivery &Options"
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
            Me.RightRebar1.Location = New System.Drawing.Point(752, 26)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 574)
            Me.RightRebar1.TabIndex = 2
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
            Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box "
            '
            'MainPanel
            '
            Me.MainPanel.Controls.Add(Me.ContentPanel)
            Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
            Me.MainPanel.Controls.Add(Me.MainErrorBox)
            Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainPanel.Location = New System.Drawing.Point(0, 26)
            Me.MainPanel.Name = "MainPanel"
            Me.MainPanel.Size = New System.Drawing.Size(648, 518)
            Me.MainPanel.TabIndex = 6
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.UiTabGeneral)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Size = New System.Drawing.Size(648, 495)
            Me.ContentPanel.TabIndex = 7
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(648, 1)
            Me.MainErrorSplitter.TabIndex = 8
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
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(648, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 9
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
            Me.CommandClear1.Key = COMMAND_Clear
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
            'WorkOrderReadOnlyAddEditPane
            '
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.ClassesDataGrid
            Me.Name = "WorkOrderReadOnlyAddEditPane"
            Me.Size = New System.Drawing.Size(648, 544)
            Me.Title = ""
            CType(Me.UiTabGeneral, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabGeneral.ResumeLayout(False)
            Me.GeneralInfoTabPage.ResumeLayout(False)
            Me.WODetailsPanel.ResumeLayout(False)
            CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ShippingInfoGroupBox.ResumeLayout(False)
            Me.ClassPanel.ResumeLayout(False)
            CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.CarrierInfoGroupBox.ResumeLayout(False)
            CType(Me.CarrierInfoDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.WOandClassPanel.ResumeLayout(False)
            CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBox2.ResumeLayout(False)
            CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UiGroupBoxWorkOrderData, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBoxWorkOrderData.ResumeLayout(False)
            CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GeneralInfoGroupBox.ResumeLayout(False)
            Me.UiTabPageWorkOrderItems.ResumeLayout(False)
            CType(Me.DataGridWorkOrderItems, System.ComponentModel.ISupportInitialize).EndInit()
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
