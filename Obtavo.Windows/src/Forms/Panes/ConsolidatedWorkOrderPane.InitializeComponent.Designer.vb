Imports System.ComponentModel
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
Partial Class ConsolidatedWorkOrderPane
    Inherits GenericPane

#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsolidatedWorkOrderPane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.SubContentPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.ShippingInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.AttentionBillingInfoEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AttentionShippedFromEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AttentionShipToEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.UiComboBoxShipTo = New ComboBox
        Me.UiComboBoxBillTo = New ComboBox
        Me.UiComboBoxShipFrom = New ComboBox
        Me.EditBoxShipFrom = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ShipFromLabel = New System.Windows.Forms.Label
        Me.EditBoxBillTo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.EditBoxShipTo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ShipToLabel = New System.Windows.Forms.Label
        Me.BillToLabel = New System.Windows.Forms.Label
        Me.CollapseButton4 = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton4 = New Janus.Windows.EditControls.UIButton
        Me.ClassPanel = New System.Windows.Forms.Panel
        Me.ExpandButton3 = New Janus.Windows.EditControls.UIButton
        Me.CollapseButton3 = New Janus.Windows.EditControls.UIButton
        Me.CarrierInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.RemoveShippingReferenceButton = New Janus.Windows.EditControls.UIButton
        Me.EditShippingReferenceButton = New Janus.Windows.EditControls.UIButton
        Me.AddShippingReferenceButton = New Janus.Windows.EditControls.UIButton
        Me.DataGridShippingReferences = New DataGrid
        Me.WOandClassPanel = New System.Windows.Forms.Panel
        Me.ClassInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.RemoveClassButton = New Janus.Windows.EditControls.UIButton
        Me.EditClassButton = New Janus.Windows.EditControls.UIButton
        Me.AddClassButton = New Janus.Windows.EditControls.UIButton
        Me.ClassesDataGrid = New DataGrid
        Me.NumberOfPalletsEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.ImporterExporterComboBox = New ComboBox
        Me.NumberOfPalletsLabel = New System.Windows.Forms.Label
        Me.ImporterExporterLabel = New System.Windows.Forms.Label
        Me.CollapseButton2 = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton2 = New Janus.Windows.EditControls.UIButton
        Me.WorkOrderReferenceDataGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.UiButtonDeleteReference = New Janus.Windows.EditControls.UIButton
        Me.UiButtonEditReference = New Janus.Windows.EditControls.UIButton
        Me.UiButtonAddReference = New Janus.Windows.EditControls.UIButton
        Me.DataGridReferences = New DataGrid
        Me.GeneralInfoGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.CollapseButton1 = New Janus.Windows.EditControls.UIButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelRadioButton = New System.Windows.Forms.Panel
        Me.PostedWO = New Janus.Windows.EditControls.UIRadioButton
        Me.PendingWO = New Janus.Windows.EditControls.UIRadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.WorkOrderBoundListboxes = New DataBoundListBoxes
        Me.EditBoxRemarks = New EditBoxControl
        Me.ExpandButton1 = New Janus.Windows.EditControls.UIButton
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New MessageSummary
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.UiCommandBarEditUser = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandConsalidatedReport1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_ConsalidatedReport)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save_and_Close)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Refresh)
        Me.CommandConsalidatedReport = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_ConsalidatedReport)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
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
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.SubContentPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShippingInfoGroupBox.SuspendLayout()
        Me.ClassPanel.SuspendLayout()
        CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CarrierInfoGroupBox.SuspendLayout()
        CType(Me.DataGridShippingReferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WOandClassPanel.SuspendLayout()
        CType(Me.ClassInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClassInfoGroupBox.SuspendLayout()
        CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkOrderReferenceDataGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkOrderReferenceDataGroupBox.SuspendLayout()
        CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralInfoGroupBox.SuspendLayout()
        Me.PanelRadioButton.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarEditUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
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
        'MainPanel
        Me.MainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.MainPanel.Controls.Add(Me.SubContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(656, 718)
        Me.MainPanel.TabIndex = 0
        'SubContentPanel
        Me.SubContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SubContentPanel.Controls.Add(Me.ContentPanel)
        Me.SubContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubContentPanel.Location = New System.Drawing.Point(0, 25)
        Me.SubContentPanel.Name = "SubContentPanel"
        Me.SubContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.SubContentPanel.Size = New System.Drawing.Size(656, 693)
        Me.SubContentPanel.TabIndex = 0
        'ContentPanel
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ContentPanel.AutoScrollMinSize = New System.Drawing.Size(630, 670)
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.ShippingInfoGroupBox)
        Me.ContentPanel.Controls.Add(Me.ClassPanel)
        Me.ContentPanel.Controls.Add(Me.WOandClassPanel)
        Me.ContentPanel.Controls.Add(Me.GeneralInfoGroupBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(5, 5)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(646, 683)
        Me.ContentPanel.TabIndex = 1
        'ShippingInfoGroupBox
        Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionBillingInfoEditBox)
        Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionShippedFromEditBox)
        Me.ShippingInfoGroupBox.Controls.Add(Me.AttentionShipToEditBox)
        Me.ShippingInfoGroupBox.Controls.Add(Me.Label2)
        Me.ShippingInfoGroupBox.Controls.Add(Me.Label4)
        Me.ShippingInfoGroupBox.Controls.Add(Me.Label5)
        Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxShipTo)
        Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxBillTo)
        Me.ShippingInfoGroupBox.Controls.Add(Me.UiComboBoxShipFrom)
        Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxShipFrom)
        Me.ShippingInfoGroupBox.Controls.Add(Me.ShipFromLabel)
        Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxBillTo)
        Me.ShippingInfoGroupBox.Controls.Add(Me.EditBoxShipTo)
        Me.ShippingInfoGroupBox.Controls.Add(Me.ShipToLabel)
        Me.ShippingInfoGroupBox.Controls.Add(Me.BillToLabel)
        Me.ShippingInfoGroupBox.Controls.Add(Me.CollapseButton4)
        Me.ShippingInfoGroupBox.Controls.Add(Me.ExpandButton4)
        Me.ShippingInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ShippingInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.ShippingInfoGroupBox.Location = New System.Drawing.Point(0, 408)
        Me.ShippingInfoGroupBox.Name = "ShippingInfoGroupBox"
        Me.ShippingInfoGroupBox.Size = New System.Drawing.Size(646, HEIGHT_SHIPPING_INFO)
        Me.ShippingInfoGroupBox.TabIndex = 3
        Me.ShippingInfoGroupBox.Text = "   Shipping Info"
        'AttentionBillingInfoEditBox
        Me.AttentionBillingInfoEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AttentionBillingInfoEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionBillingInfoEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionBillingInfoEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionBillingInfoEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionBillingInfoEditBox, "ATTN")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionBillingInfoEditBox, "")
        Me.AttentionBillingInfoEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AttentionBillingInfoEditBox.Location = New System.Drawing.Point(400, 36)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionBillingInfoEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionBillingInfoEditBox, "")
        Me.AttentionBillingInfoEditBox.Name = "AttentionBillingInfoEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionBillingInfoEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionBillingInfoEditBox, False)
        Me.AttentionBillingInfoEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AttentionBillingInfoEditBox.TabIndex = 12
        Me.AttentionBillingInfoEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'AttentionShippedFromEditBox
        Me.AttentionShippedFromEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AttentionShippedFromEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShippedFromEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShippedFromEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShippedFromEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShippedFromEditBox, "ATTN")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShippedFromEditBox, "")
        Me.AttentionShippedFromEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AttentionShippedFromEditBox.Location = New System.Drawing.Point(204, 36)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShippedFromEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShippedFromEditBox, "")
        Me.AttentionShippedFromEditBox.Name = "AttentionShippedFromEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShippedFromEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShippedFromEditBox, False)
        Me.AttentionShippedFromEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AttentionShippedFromEditBox.TabIndex = 7
        Me.AttentionShippedFromEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'AttentionShipToEditBox
        Me.AttentionShipToEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AttentionShipToEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AttentionShipToEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AttentionShipToEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AttentionShipToEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AttentionShipToEditBox, "ATTN")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AttentionShipToEditBox, "")
        Me.AttentionShipToEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AttentionShipToEditBox.Location = New System.Drawing.Point(8, 36)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AttentionShipToEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AttentionShipToEditBox, "")
        Me.AttentionShipToEditBox.Name = "AttentionShipToEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AttentionShipToEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AttentionShipToEditBox, False)
        Me.AttentionShipToEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AttentionShipToEditBox.TabIndex = 2
        Me.AttentionShipToEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(204, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ATTN:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "ATTN:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(400, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "ATTN:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'UiComboBoxShipTo
        Me.UiComboBoxShipTo.AllowDelete = False
        Me.UiComboBoxShipTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxShipTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipTo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipTo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.UiComboBoxShipTo.DesignTimeLayout = GridEXLayout1
        Me.UiComboBoxShipTo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipTo, "Consigned To")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipTo, "")
        Me.UiComboBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiComboBoxShipTo.Location = New System.Drawing.Point(8, 72)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipTo, "")
        Me.UiComboBoxShipTo.Name = "UiComboBoxShipTo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipTo, False)
        Me.UiComboBoxShipTo.SelectedItem = Nothing
        Me.UiComboBoxShipTo.SelectedObject = Nothing
        Me.UiComboBoxShipTo.Size = New System.Drawing.Size(180, 20)
        Me.UiComboBoxShipTo.SortName = Nothing
        Me.UiComboBoxShipTo.TabIndex = 4
        Me.UiComboBoxShipTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxShipTo.Value = Nothing
        Me.UiComboBoxShipTo.ValueMember = "RealIdentity"
        'UiComboBoxBillTo
        Me.UiComboBoxBillTo.AllowDelete = False
        Me.UiComboBoxBillTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxBillTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxBillTo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxBillTo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.UiComboBoxBillTo.DesignTimeLayout = GridEXLayout2
        Me.UiComboBoxBillTo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxBillTo, "Billing Information")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxBillTo, "")
        Me.UiComboBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiComboBoxBillTo.Location = New System.Drawing.Point(400, 72)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxBillTo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxBillTo, "")
        Me.UiComboBoxBillTo.Name = "UiComboBoxBillTo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxBillTo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxBillTo, False)
        Me.UiComboBoxBillTo.SelectedItem = Nothing
        Me.UiComboBoxBillTo.SelectedObject = Nothing
        Me.UiComboBoxBillTo.Size = New System.Drawing.Size(180, 20)
        Me.UiComboBoxBillTo.SortName = Nothing
        Me.UiComboBoxBillTo.TabIndex = 14
        Me.UiComboBoxBillTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxBillTo.Value = Nothing
        Me.UiComboBoxBillTo.ValueMember = "RealIdentity"
        'UiComboBoxShipFrom
        Me.UiComboBoxShipFrom.AllowDelete = False
        Me.UiComboBoxShipFrom.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxShipFrom.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxShipFrom, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxShipFrom, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.UiComboBoxShipFrom.DesignTimeLayout = GridEXLayout3
        Me.UiComboBoxShipFrom.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxShipFrom, "Shipped From")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxShipFrom, "")
        Me.UiComboBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiComboBoxShipFrom.Location = New System.Drawing.Point(204, 72)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxShipFrom, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxShipFrom, "")
        Me.UiComboBoxShipFrom.Name = "UiComboBoxShipFrom"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxShipFrom, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxShipFrom, False)
        Me.UiComboBoxShipFrom.SelectedItem = Nothing
        Me.UiComboBoxShipFrom.SelectedObject = Nothing
        Me.UiComboBoxShipFrom.Size = New System.Drawing.Size(180, 20)
        Me.UiComboBoxShipFrom.SortName = Nothing
        Me.UiComboBoxShipFrom.TabIndex = 9
        Me.UiComboBoxShipFrom.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxShipFrom.Value = Nothing
        Me.UiComboBoxShipFrom.ValueMember = "RealIdentity"
        'EditBoxShipFrom
        Me.EditBoxShipFrom.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxShipFrom.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxShipFrom.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipFrom, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipFrom, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipFrom, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipFrom, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipFrom, "")
        Me.EditBoxShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxShipFrom.Location = New System.Drawing.Point(204, 96)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipFrom, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipFrom, "")
        Me.EditBoxShipFrom.Multiline = True
        Me.EditBoxShipFrom.Name = "EditBoxShipFrom"
        Me.EditBoxShipFrom.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipFrom, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipFrom, False)
        Me.EditBoxShipFrom.Size = New System.Drawing.Size(180, 72)
        Me.EditBoxShipFrom.TabIndex = 10
        Me.EditBoxShipFrom.TabStop = False
        Me.EditBoxShipFrom.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'ShipFromLabel
        Me.ShipFromLabel.BackColor = System.Drawing.Color.Transparent
        Me.ShipFromLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShipFromLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShipFromLabel.Location = New System.Drawing.Point(204, 56)
        Me.ShipFromLabel.Name = "ShipFromLabel"
        Me.ShipFromLabel.Size = New System.Drawing.Size(100, 16)
        Me.ShipFromLabel.TabIndex = 8
        Me.ShipFromLabel.Text = "Shipped From:"
        Me.ShipFromLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'EditBoxBillTo
        Me.EditBoxBillTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxBillTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxBillTo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxBillTo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxBillTo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxBillTo, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxBillTo, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxBillTo, "")
        Me.EditBoxBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxBillTo.Location = New System.Drawing.Point(400, 96)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxBillTo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxBillTo, "")
        Me.EditBoxBillTo.Multiline = True
        Me.EditBoxBillTo.Name = "EditBoxBillTo"
        Me.EditBoxBillTo.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxBillTo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxBillTo, False)
        Me.EditBoxBillTo.Size = New System.Drawing.Size(180, 71)
        Me.EditBoxBillTo.TabIndex = 15
        Me.EditBoxBillTo.TabStop = False
        Me.EditBoxBillTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'EditBoxShipTo
        Me.EditBoxShipTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxShipTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxShipTo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipTo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipTo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipTo, "")
        Me.EditBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxShipTo.Location = New System.Drawing.Point(8, 96)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipTo, "")
        Me.EditBoxShipTo.Multiline = True
        Me.EditBoxShipTo.Name = "EditBoxShipTo"
        Me.EditBoxShipTo.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipTo, False)
        Me.EditBoxShipTo.Size = New System.Drawing.Size(180, 72)
        Me.EditBoxShipTo.TabIndex = 5
        Me.EditBoxShipTo.TabStop = False
        Me.EditBoxShipTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'ShipToLabel
        Me.ShipToLabel.BackColor = System.Drawing.Color.Transparent
        Me.ShipToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShipToLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShipToLabel.Location = New System.Drawing.Point(8, 56)
        Me.ShipToLabel.Name = "ShipToLabel"
        Me.ShipToLabel.Size = New System.Drawing.Size(100, 16)
        Me.ShipToLabel.TabIndex = 3
        Me.ShipToLabel.Text = "Consigned To:"
        Me.ShipToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BillToLabel
        Me.BillToLabel.BackColor = System.Drawing.Color.Transparent
        Me.BillToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillToLabel.Location = New System.Drawing.Point(400, 56)
        Me.BillToLabel.Name = "BillToLabel"
        Me.BillToLabel.Size = New System.Drawing.Size(100, 16)
        Me.BillToLabel.TabIndex = 13
        Me.BillToLabel.Text = "Billing Information:"
        Me.BillToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CollapseButton4
        Me.CollapseButton4.Icon = CType(resources.GetObject("CollapseButton4.Icon"), System.Drawing.Icon)
        Me.CollapseButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton4.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton4.Name = "CollapseButton4"
        Me.CollapseButton4.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton4.TabIndex = 0
        Me.CollapseButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'ExpandButton4
        Me.ExpandButton4.Icon = CType(resources.GetObject("ExpandButton4.Icon"), System.Drawing.Icon)
        Me.ExpandButton4.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton4.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton4.Name = "ExpandButton4"
        Me.ExpandButton4.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton4.TabIndex = 23
        Me.ExpandButton4.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'ClassPanel
        Me.ClassPanel.Controls.Add(Me.ExpandButton3)
        Me.ClassPanel.Controls.Add(Me.CollapseButton3)
        Me.ClassPanel.Controls.Add(Me.CarrierInfoGroupBox)
        Me.ClassPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ClassPanel.Location = New System.Drawing.Point(0, 392)
        Me.ClassPanel.Name = "ClassPanel"
        Me.ClassPanel.Size = New System.Drawing.Size(646, 16)
        Me.ClassPanel.TabIndex = 168
        'ExpandButton3
        Me.ExpandButton3.Icon = CType(resources.GetObject("ExpandButton3.Icon"), System.Drawing.Icon)
        Me.ExpandButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton3.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton3.Name = "ExpandButton3"
        Me.ExpandButton3.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton3.TabIndex = 18
        Me.ExpandButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'CollapseButton3
        Me.CollapseButton3.Icon = CType(resources.GetObject("CollapseButton3.Icon"), System.Drawing.Icon)
        Me.CollapseButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton3.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton3.Name = "CollapseButton3"
        Me.CollapseButton3.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton3.TabIndex = 18
        Me.CollapseButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'CarrierInfoGroupBox
        Me.CarrierInfoGroupBox.Controls.Add(Me.RemoveShippingReferenceButton)
        Me.CarrierInfoGroupBox.Controls.Add(Me.EditShippingReferenceButton)
        Me.CarrierInfoGroupBox.Controls.Add(Me.AddShippingReferenceButton)
        Me.CarrierInfoGroupBox.Controls.Add(Me.DataGridShippingReferences)
        Me.CarrierInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CarrierInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.CarrierInfoGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.CarrierInfoGroupBox.Name = "CarrierInfoGroupBox"
        Me.CarrierInfoGroupBox.Padding = New System.Windows.Forms.Padding(5, 5, 67, 22)
        Me.CarrierInfoGroupBox.Size = New System.Drawing.Size(646, 16)
        Me.CarrierInfoGroupBox.TabIndex = 0
        Me.CarrierInfoGroupBox.Text = "   Carrier Info"
        'RemoveShippingReferenceButton
        Me.RemoveShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveShippingReferenceButton.Enabled = False
        Me.RemoveShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveShippingReferenceButton.Location = New System.Drawing.Point(141, -6)
        Me.RemoveShippingReferenceButton.Name = "RemoveShippingReferenceButton"
        Me.RemoveShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
        Me.RemoveShippingReferenceButton.TabIndex = 3
        Me.RemoveShippingReferenceButton.Text = "Remove"
        Me.RemoveShippingReferenceButton.Visible = False
        'EditShippingReferenceButton
        Me.EditShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditShippingReferenceButton.Enabled = False
        Me.EditShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditShippingReferenceButton.Location = New System.Drawing.Point(73, -6)
        Me.EditShippingReferenceButton.Name = "EditShippingReferenceButton"
        Me.EditShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
        Me.EditShippingReferenceButton.TabIndex = 2
        Me.EditShippingReferenceButton.Text = "Edit..."
        Me.EditShippingReferenceButton.Visible = False
        'AddShippingReferenceButton
        Me.AddShippingReferenceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddShippingReferenceButton.Enabled = False
        Me.AddShippingReferenceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddShippingReferenceButton.Location = New System.Drawing.Point(5, -6)
        Me.AddShippingReferenceButton.Name = "AddShippingReferenceButton"
        Me.AddShippingReferenceButton.Size = New System.Drawing.Size(60, 20)
        Me.AddShippingReferenceButton.TabIndex = 1
        Me.AddShippingReferenceButton.Text = "Add..."
        Me.AddShippingReferenceButton.Visible = False
        'DataGridShippingReferences
        Me.DataGridShippingReferences.AlternatingColors = True
        Me.DataGridShippingReferences.ByWhichColumnToSort = Nothing
        Me.DataGridShippingReferences.ColumnAutoResize = True
        Me.DataGridShippingReferences.ColumnToSort = Nothing
        Me.DataGridShippingReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGridShippingReferences.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.DataGridShippingReferences.FilterRowFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
        Me.DataGridShippingReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.DataGridShippingReferences.FilterRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.AutoSize
        Me.DataGridShippingReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridShippingReferences.GroupByBoxVisible = False
        Me.DataGridShippingReferences.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2003
        Me.DataGridShippingReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridShippingReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridShippingReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.DataGridShippingReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridShippingReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout4.IsCurrentLayout = True
        GridEXLayout4.Key = "ReferencesGrid"
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.DataGridShippingReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout4})
        Me.DataGridShippingReferences.Location = New System.Drawing.Point(5, 23)
        Me.DataGridShippingReferences.Name = "DataGridShippingReferences"
        Me.DataGridShippingReferences.ShowEmptyMessage = False
        Me.DataGridShippingReferences.Size = New System.Drawing.Size(599, 55)
        Me.DataGridShippingReferences.TabIndex = 0
        Me.DataGridShippingReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.DataGridShippingReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        'WOandClassPanel
        Me.WOandClassPanel.Controls.Add(Me.ClassInfoGroupBox)
        Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsEditBox)
        Me.WOandClassPanel.Controls.Add(Me.ImporterExporterComboBox)
        Me.WOandClassPanel.Controls.Add(Me.NumberOfPalletsLabel)
        Me.WOandClassPanel.Controls.Add(Me.ImporterExporterLabel)
        Me.WOandClassPanel.Controls.Add(Me.CollapseButton2)
        Me.WOandClassPanel.Controls.Add(Me.ExpandButton2)
        Me.WOandClassPanel.Controls.Add(Me.WorkOrderReferenceDataGroupBox)
        Me.WOandClassPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.WOandClassPanel.Location = New System.Drawing.Point(0, HEIGHT_GENERAL_INFO)
        Me.WOandClassPanel.Name = "WOandClassPanel"
        Me.WOandClassPanel.Size = New System.Drawing.Size(646, HEIGHT_WO_REF_AND_CLASS)
        Me.WOandClassPanel.TabIndex = 1
        'ClassInfoGroupBox
        Me.ClassInfoGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClassInfoGroupBox.Controls.Add(Me.RemoveClassButton)
        Me.ClassInfoGroupBox.Controls.Add(Me.EditClassButton)
        Me.ClassInfoGroupBox.Controls.Add(Me.AddClassButton)
        Me.ClassInfoGroupBox.Controls.Add(Me.ClassesDataGrid)
        Me.ClassInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ClassInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.ClassInfoGroupBox.Location = New System.Drawing.Point(328, 0)
        Me.ClassInfoGroupBox.Name = "ClassInfoGroupBox"
        Me.ClassInfoGroupBox.Padding = New System.Windows.Forms.Padding(0, 5, 5, 20)
        Me.ClassInfoGroupBox.Size = New System.Drawing.Size(280, 100)
        Me.ClassInfoGroupBox.TabIndex = 1
        Me.ClassInfoGroupBox.Text = "Class Info"
        'RemoveClassButton
        Me.RemoveClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveClassButton.Enabled = False
        Me.RemoveClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveClassButton.Location = New System.Drawing.Point(136, 80)
        Me.RemoveClassButton.Name = "RemoveClassButton"
        Me.RemoveClassButton.Size = New System.Drawing.Size(60, 20)
        Me.RemoveClassButton.TabIndex = 3
        Me.RemoveClassButton.Text = "Remove"
        'EditClassButton
        Me.EditClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditClassButton.Enabled = False
        Me.EditClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditClassButton.Location = New System.Drawing.Point(68, 80)
        Me.EditClassButton.Name = "EditClassButton"
        Me.EditClassButton.Size = New System.Drawing.Size(60, 20)
        Me.EditClassButton.TabIndex = 2
        Me.EditClassButton.Text = "Edit..."
        'AddClassButton
        Me.AddClassButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddClassButton.Enabled = False
        Me.AddClassButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddClassButton.Location = New System.Drawing.Point(0, 80)
        Me.AddClassButton.Name = "AddClassButton"
        Me.AddClassButton.Size = New System.Drawing.Size(60, 20)
        Me.AddClassButton.TabIndex = 1
        Me.AddClassButton.Text = "Add..."
        'ClassesDataGrid
        Me.ClassesDataGrid.AlternatingColors = True
        Me.ClassesDataGrid.ByWhichColumnToSort = Nothing
        Me.ClassesDataGrid.ColumnAutoResize = True
        Me.ClassesDataGrid.ColumnToSort = Nothing
        Me.ClassesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClassesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ClassesDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.ClassesDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ClassesDataGrid.FilterRowInfoText = "vnbvnvbnvbn"
        Me.ClassesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ClassesDataGrid.GroupByBoxVisible = False
        Me.ClassesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ClassesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ClassesDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.ClassesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClassesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout5.IsCurrentLayout = True
        GridEXLayout5.Key = "ReferencesGrid"
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.ClassesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout5})
        Me.ClassesDataGrid.Location = New System.Drawing.Point(0, 23)
        Me.ClassesDataGrid.Name = "ClassesDataGrid"
        Me.ClassesDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
        Me.ClassesDataGrid.ShowEmptyMessage = False
        Me.ClassesDataGrid.Size = New System.Drawing.Size(275, 54)
        Me.ClassesDataGrid.TabIndex = 0
        Me.ClassesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.ClassesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        'NumberOfPalletsEditBox
        Me.NumberOfPalletsEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumberOfPalletsEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfPalletsEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfPalletsEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfPalletsEditBox, Obtavo.Windows.Forms.DataTypeConstants.EmptyIntegerIsNull)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfPalletsEditBox, "Number of Pallets")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfPalletsEditBox, "")
        Me.NumberOfPalletsEditBox.Location = New System.Drawing.Point(420, 112)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfPalletsEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfPalletsEditBox, "")
        Me.NumberOfPalletsEditBox.Name = "NumberOfPalletsEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfPalletsEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfPalletsEditBox, True)
        Me.NumberOfPalletsEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NumberOfPalletsEditBox.TabIndex = 3
        Me.NumberOfPalletsEditBox.Text = "0"
        Me.NumberOfPalletsEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.NumberOfPalletsEditBox.Value = 0
        Me.NumberOfPalletsEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
        'ImporterExporterComboBox
        Me.ImporterExporterComboBox.AllowDelete = False
        Me.ImporterExporterComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ImporterExporterComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ImporterExporterComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ImporterExporterComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ImporterExporterComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.ImporterExporterComboBox.DesignTimeLayout = GridEXLayout6
        Me.ImporterExporterComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ImporterExporterComboBox, "Custom Broker")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ImporterExporterComboBox, "")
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
        Me.ImporterExporterComboBox.TabIndex = 2
        Me.ImporterExporterComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ImporterExporterComboBox.Value = Nothing
        Me.ImporterExporterComboBox.ValueMember = "RealIdentity"
        'NumberOfPalletsLabel
        Me.NumberOfPalletsLabel.BackColor = System.Drawing.Color.Transparent
        Me.NumberOfPalletsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NumberOfPalletsLabel.Location = New System.Drawing.Point(328, 112)
        Me.NumberOfPalletsLabel.Name = "NumberOfPalletsLabel"
        Me.NumberOfPalletsLabel.Size = New System.Drawing.Size(110, 20)
        Me.NumberOfPalletsLabel.TabIndex = 3
        Me.NumberOfPalletsLabel.Text = "Number of Pallets:"
        Me.NumberOfPalletsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ImporterExporterLabel
        Me.ImporterExporterLabel.BackColor = System.Drawing.Color.Transparent
        Me.ImporterExporterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ImporterExporterLabel.Location = New System.Drawing.Point(8, 112)
        Me.ImporterExporterLabel.Name = "ImporterExporterLabel"
        Me.ImporterExporterLabel.Size = New System.Drawing.Size(88, 20)
        Me.ImporterExporterLabel.TabIndex = 2
        Me.ImporterExporterLabel.Text = "Custom Broker:"
        Me.ImporterExporterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CollapseButton2
        Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
        Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton2.Name = "CollapseButton2"
        Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton2.TabIndex = 0
        Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'ExpandButton2
        Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
        Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton2.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton2.Name = "ExpandButton2"
        Me.ExpandButton2.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton2.TabIndex = 8
        Me.ExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'WorkOrderReferenceDataGroupBox
        Me.WorkOrderReferenceDataGroupBox.Controls.Add(Me.UiButtonDeleteReference)
        Me.WorkOrderReferenceDataGroupBox.Controls.Add(Me.UiButtonEditReference)
        Me.WorkOrderReferenceDataGroupBox.Controls.Add(Me.UiButtonAddReference)
        Me.WorkOrderReferenceDataGroupBox.Controls.Add(Me.DataGridReferences)
        Me.WorkOrderReferenceDataGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WorkOrderReferenceDataGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.WorkOrderReferenceDataGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.WorkOrderReferenceDataGroupBox.Name = "WorkOrderReferenceDataGroupBox"
        Me.WorkOrderReferenceDataGroupBox.Padding = New System.Windows.Forms.Padding(0, 5, 10, 20)
        Me.WorkOrderReferenceDataGroupBox.Size = New System.Drawing.Size(280, 100)
        Me.WorkOrderReferenceDataGroupBox.TabIndex = 0
        Me.WorkOrderReferenceDataGroupBox.Text = "   Work Order References"
        'UiButtonDeleteReference
        Me.UiButtonDeleteReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonDeleteReference.Enabled = False
        Me.UiButtonDeleteReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonDeleteReference.Location = New System.Drawing.Point(136, 80)
        Me.UiButtonDeleteReference.Name = "UiButtonDeleteReference"
        Me.UiButtonDeleteReference.Size = New System.Drawing.Size(60, 20)
        Me.UiButtonDeleteReference.TabIndex = 3
        Me.UiButtonDeleteReference.Text = "Remove"
        'UiButtonEditReference
        Me.UiButtonEditReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonEditReference.Enabled = False
        Me.UiButtonEditReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonEditReference.Location = New System.Drawing.Point(68, 80)
        Me.UiButtonEditReference.Name = "UiButtonEditReference"
        Me.UiButtonEditReference.Size = New System.Drawing.Size(60, 20)
        Me.UiButtonEditReference.TabIndex = 2
        Me.UiButtonEditReference.Text = "Edit..."
        'UiButtonAddReference
        Me.UiButtonAddReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonAddReference.Enabled = False
        Me.UiButtonAddReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonAddReference.Location = New System.Drawing.Point(0, 80)
        Me.UiButtonAddReference.Name = "UiButtonAddReference"
        Me.UiButtonAddReference.Size = New System.Drawing.Size(60, 20)
        Me.UiButtonAddReference.TabIndex = 1
        Me.UiButtonAddReference.Text = "Add..."
        'DataGridReferences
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
        Me.DataGridReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.DataGridReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.DataGridReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout7.IsCurrentLayout = True
        GridEXLayout7.Key = "ReferencesGrid"
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.DataGridReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout7})
        Me.DataGridReferences.Location = New System.Drawing.Point(0, 23)
        Me.DataGridReferences.Name = "DataGridReferences"
        Me.DataGridReferences.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.False
        Me.DataGridReferences.ShowEmptyMessage = False
        Me.DataGridReferences.Size = New System.Drawing.Size(270, 54)
        Me.DataGridReferences.TabIndex = 0
        Me.DataGridReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.DataGridReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        'GeneralInfoGroupBox
        Me.GeneralInfoGroupBox.Controls.Add(Me.CollapseButton1)
        Me.GeneralInfoGroupBox.Controls.Add(Me.Label1)
        Me.GeneralInfoGroupBox.Controls.Add(Me.PanelRadioButton)
        Me.GeneralInfoGroupBox.Controls.Add(Me.WorkOrderBoundListboxes)
        Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxRemarks)
        Me.GeneralInfoGroupBox.Controls.Add(Me.ExpandButton1)
        Me.GeneralInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GeneralInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GeneralInfoGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.GeneralInfoGroupBox.Name = "GeneralInfoGroupBox"
        Me.GeneralInfoGroupBox.Size = New System.Drawing.Size(646, HEIGHT_GENERAL_INFO)
        Me.GeneralInfoGroupBox.TabIndex = 0
        Me.GeneralInfoGroupBox.Text = "   Work Orders"
        'CollapseButton1
        Me.CollapseButton1.Icon = CType(resources.GetObject("CollapseButton1.Icon"), System.Drawing.Icon)
        Me.CollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton1.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton1.Name = "CollapseButton1"
        Me.CollapseButton1.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton1.TabIndex = 0
        Me.CollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'Label1
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(432, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Remarks"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PanelRadioButton
        Me.PanelRadioButton.Controls.Add(Me.PostedWO)
        Me.PanelRadioButton.Controls.Add(Me.PendingWO)
        Me.PanelRadioButton.Controls.Add(Me.Label3)
        Me.PanelRadioButton.Location = New System.Drawing.Point(8, 16)
        Me.PanelRadioButton.Name = "PanelRadioButton"
        Me.PanelRadioButton.Size = New System.Drawing.Size(572, 24)
        Me.PanelRadioButton.TabIndex = 53
        'PostedWO
        Me.PostedWO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PostedWO.Location = New System.Drawing.Point(224, 0)
        Me.PostedWO.Name = "PostedWO"
        Me.PostedWO.Size = New System.Drawing.Size(192, 23)
        Me.PostedWO.TabIndex = 2
        Me.PostedWO.Text = "Consolidate Posted Work Orders"
        'PendingWO
        Me.PendingWO.Checked = True
        Me.PendingWO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PendingWO.Location = New System.Drawing.Point(8, 0)
        Me.PendingWO.Name = "PendingWO"
        Me.PendingWO.Size = New System.Drawing.Size(200, 23)
        Me.PendingWO.TabIndex = 1
        Me.PendingWO.TabStop = True
        Me.PendingWO.Text = "Consolidate Pending Work Orders"
        'Label3
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(280, 26)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Which work orders would you like to consolidate?"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        'WorkOrderBoundListboxes
        Me.WorkOrderBoundListboxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.WorkOrderBoundListboxes.Description = "Select Work Orders to Consolidate"
        Me.WorkOrderBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WorkOrderBoundListboxes.IsReadOnly = False
        Me.WorkOrderBoundListboxes.Location = New System.Drawing.Point(11, 48)
        Me.WorkOrderBoundListboxes.Name = "WorkOrderBoundListboxes"
        Me.WorkOrderBoundListboxes.Size = New System.Drawing.Size(397, 200)
        Me.WorkOrderBoundListboxes.SourceCaption = "Available Work Orders"
        Me.WorkOrderBoundListboxes.SourceCollection = Nothing
        Me.WorkOrderBoundListboxes.TabIndex = 1
        Me.WorkOrderBoundListboxes.TargetCaption = "Consolidated Work Orders"
        Me.WorkOrderBoundListboxes.TargetCollection = Nothing
        'EditBoxRemarks
        Me.EditBoxRemarks.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxRemarks, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxRemarks, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxRemarks, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxRemarks, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxRemarks.Location = New System.Drawing.Point(432, 84)
        Me.EditBoxRemarks.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxRemarks, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Multiline = True
        Me.EditBoxRemarks.Name = "EditBoxRemarks"
        Me.EditBoxRemarks.ReadOnly = False
        Me.EditBoxRemarks.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxRemarks, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxRemarks, False)
        Me.EditBoxRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxRemarks.Size = New System.Drawing.Size(144, 160)
        Me.EditBoxRemarks.TabIndex = 3
        'ExpandButton1
        Me.ExpandButton1.Icon = CType(resources.GetObject("ExpandButton1.Icon"), System.Drawing.Icon)
        Me.ExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton1.Name = "ExpandButton1"
        Me.ExpandButton1.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton1.TabIndex = 150
        Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        'MainErrorSplitter
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 24)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(656, 1)
        Me.MainErrorSplitter.TabIndex = 4
        Me.MainErrorSplitter.TabStop = False
        'MainErrorBox
        Me.MainErrorBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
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
        Me.MainErrorBox.Size = New System.Drawing.Size(656, 24)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        'BottomRebar1
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 520)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(800, 0)
        Me.BottomRebar1.TabIndex = 3
        'MainCommandManager
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.AlwaysShowFullMenus = True
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarEditUser})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandSaveAndClose, Me.CommandRefresh, Me.CommandConsalidatedReport, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("52f285c9-53f4-4ead-b6e9-32fddc2c9038")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        'UiCommandBarEditUser
        Me.UiCommandBarEditUser.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.CommandManager = Me.MainCommandManager
        Me.UiCommandBarEditUser.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose1, Me.Separator1, Me.CommandConsalidatedReport1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.UiCommandBarEditUser.Key = "CommandBarEditUser"
        Me.UiCommandBarEditUser.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarEditUser.Name = "UiCommandBarEditUser"
        Me.UiCommandBarEditUser.RowIndex = 0
        Me.UiCommandBarEditUser.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.Size = New System.Drawing.Size(288, 26)
        Me.UiCommandBarEditUser.TabIndex = 0
        Me.UiCommandBarEditUser.Text = "CommandBar1"
        'CommandClose1
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.ToolTipText = "Close Window"
        'Separator1
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        'CommandConsalidatedReport1
        Me.CommandConsalidatedReport1.Key = Me.COMMAND_ConsalidatedReport
        Me.CommandConsalidatedReport1.Name = "CommandConsalidatedReport1"
        Me.CommandConsalidatedReport1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandConsalidatedReport1.Text = "Generate Re&port"
        Me.CommandConsalidatedReport1.ToolTipText = "Generate Consalidated Bill of Lading Report"
        'Separator2
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        'CommandDeliveryOptions1
        Me.CommandDeliveryOptions1.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        'CommandSave
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save User"
        'CommandClose
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close"
        'CommandSaveAndClose
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = Me.COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandSaveAndClose.Text = "&Save and Close"
        'CommandRefresh
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = Me.COMMAND_Refresh
        Me.CommandRefresh.Name = Me.COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh.Text = "Refresh "
        Me.CommandRefresh.ToolTipText = "Refresh"
        'CommandConsalidatedReport
        Me.CommandConsalidatedReport.Image = CType(resources.GetObject("CommandConsalidatedReport.Image"), System.Drawing.Image)
        Me.CommandConsalidatedReport.Key = Me.COMMAND_ConsalidatedReport
        Me.CommandConsalidatedReport.Name = Me.COMMAND_ConsalidatedReport
        Me.CommandConsalidatedReport.Text = "Generate Report"
        'CommandDeliveryOptions
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery Options"
        'LeftRebar1
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 494)
        Me.LeftRebar1.TabIndex = 1
        'RightRebar1
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(800, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 494)
        Me.RightRebar1.TabIndex = 2
        'TopRebar1
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarEditUser})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarEditUser)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(656, 26)
        Me.TopRebar1.TabIndex = 0
        'TopRebar8
        Me.TopRebar8.CommandManager = Me.MainCommandManager
        Me.TopRebar8.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar8.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar8.Name = "TopRebar8"
        Me.TopRebar8.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar8.TabIndex = 0
        'LeftRebar8
        Me.LeftRebar8.CommandManager = Me.MainCommandManager
        Me.LeftRebar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar8.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar8.Name = "LeftRebar8"
        Me.LeftRebar8.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar8.TabIndex = 0
        'RightRebar8
        Me.RightRebar8.CommandManager = Me.MainCommandManager
        Me.RightRebar8.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar8.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar8.Name = "RightRebar8"
        Me.RightRebar8.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar8.TabIndex = 0
        'TopRebar7
        Me.TopRebar7.CommandManager = Me.MainCommandManager
        Me.TopRebar7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar7.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar7.Name = "TopRebar7"
        Me.TopRebar7.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar7.TabIndex = 0
        'LeftRebar7
        Me.LeftRebar7.CommandManager = Me.MainCommandManager
        Me.LeftRebar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar7.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar7.Name = "LeftRebar7"
        Me.LeftRebar7.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar7.TabIndex = 0
        'RightRebar7
        Me.RightRebar7.CommandManager = Me.MainCommandManager
        Me.RightRebar7.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar7.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar7.Name = "RightRebar7"
        Me.RightRebar7.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar7.TabIndex = 0
        'TopRebar6
        Me.TopRebar6.CommandManager = Me.MainCommandManager
        Me.TopRebar6.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar6.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar6.Name = "TopRebar6"
        Me.TopRebar6.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar6.TabIndex = 0
        'LeftRebar6
        Me.LeftRebar6.CommandManager = Me.MainCommandManager
        Me.LeftRebar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar6.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar6.Name = "LeftRebar6"
        Me.LeftRebar6.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar6.TabIndex = 0
        'RightRebar6
        Me.RightRebar6.CommandManager = Me.MainCommandManager
        Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar6.Name = "RightRebar6"
        Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar6.TabIndex = 0
        'TopRebar5
        Me.TopRebar5.CommandManager = Me.MainCommandManager
        Me.TopRebar5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar5.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar5.Name = "TopRebar5"
        Me.TopRebar5.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar5.TabIndex = 0
        'LeftRebar5
        Me.LeftRebar5.CommandManager = Me.MainCommandManager
        Me.LeftRebar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar5.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar5.Name = "LeftRebar5"
        Me.LeftRebar5.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar5.TabIndex = 0
        'RightRebar5
        Me.RightRebar5.CommandManager = Me.MainCommandManager
        Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar5.Name = "RightRebar5"
        Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar5.TabIndex = 0
        'TopRebar4
        Me.TopRebar4.CommandManager = Me.MainCommandManager
        Me.TopRebar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar4.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar4.Name = "TopRebar4"
        Me.TopRebar4.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar4.TabIndex = 0
        'LeftRebar4
        Me.LeftRebar4.CommandManager = Me.MainCommandManager
        Me.LeftRebar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar4.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar4.Name = "LeftRebar4"
        Me.LeftRebar4.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar4.TabIndex = 0
        'RightRebar4
        Me.RightRebar4.CommandManager = Me.MainCommandManager
        Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar4.Name = "RightRebar4"
        Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar4.TabIndex = 0
        'TopRebar3
        Me.TopRebar3.CommandManager = Me.MainCommandManager
        Me.TopRebar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar3.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar3.Name = "TopRebar3"
        Me.TopRebar3.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar3.TabIndex = 0
        'LeftRebar3
        Me.LeftRebar3.CommandManager = Me.MainCommandManager
        Me.LeftRebar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar3.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar3.Name = "LeftRebar3"
        Me.LeftRebar3.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar3.TabIndex = 0
        'RightRebar3
        Me.RightRebar3.CommandManager = Me.MainCommandManager
        Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar3.Name = "RightRebar3"
        Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar3.TabIndex = 0
        'TopRebar2
        Me.TopRebar2.CommandManager = Me.MainCommandManager
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar2.TabIndex = 0
        'LeftRebar2
        Me.LeftRebar2.CommandManager = Me.MainCommandManager
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar2.TabIndex = 0
        'RightRebar2
        Me.RightRebar2.CommandManager = Me.MainCommandManager
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar2.TabIndex = 0
        'MainErrorProvider
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        'MainErrorTextBoxValidator
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        'FocusTimer
        Me.FocusTimer.Interval = 3000
        'ConsolidatedWorkOrderPane
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "ConsolidatedWorkOrderPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(656, 744)
        Me.MainPanel.ResumeLayout(False)
        Me.SubContentPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.ShippingInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShippingInfoGroupBox.ResumeLayout(False)
        Me.ClassPanel.ResumeLayout(False)
        CType(Me.CarrierInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CarrierInfoGroupBox.ResumeLayout(False)
        CType(Me.DataGridShippingReferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WOandClassPanel.ResumeLayout(False)
        CType(Me.ClassInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClassInfoGroupBox.ResumeLayout(False)
        CType(Me.ClassesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkOrderReferenceDataGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkOrderReferenceDataGroupBox.ResumeLayout(False)
        CType(Me.DataGridReferences, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralInfoGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralInfoGroupBox.ResumeLayout(False)
        Me.PanelRadioButton.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarEditUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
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
