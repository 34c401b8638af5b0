Namespace Forms.Panes
Partial Public Class InventoryReportMonthlyVolumePane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryReportMonthlyVolumePane))
        Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout11 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout12 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout13 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout14 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout15 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout16 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Print)
        Me.CommandMailReport = New Janus.Windows.UI.CommandBars.UICommand("CommandMailReport")
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.DisplayOptionsGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.ItemRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.ManufacturerRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.FiltersGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.EditBox1 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PackageTypeComboBox = New ComboBox
        Me.RatioComboBox = New ComboBox
        Me.ColorComboBox = New ComboBox
        Me.ItemsMultiColumnCombo = New ComboBox
        Me.ItemsLabel = New System.Windows.Forms.Label
        Me.ManufacturerLabel = New System.Windows.Forms.Label
        Me.ManufacturerComboBox = New ComboBox
        Me.LocationComboBox = New ComboBox
        Me.LocationLabel = New System.Windows.Forms.Label
        Me.StartDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.EndDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.PreDefinedDatesComboBox = New ComboBox
        Me.ConditionTypeComboBox = New ComboBox
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ConditionTypeLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PackageTypeLabel = New System.Windows.Forms.Label
        Me.ColorLabel = New System.Windows.Forms.Label
        Me.PricingGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.PriceEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.DiscountEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MaxPriceEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.MinPriceEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New MessageSummary
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorBox1 = New MessageSummary
        Me.MessageSummary1 = New MessageSummary
        Me.MessageSummary2 = New MessageSummary
        Me.MessageSummary3 = New MessageSummary
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayOptionsGroupBox.SuspendLayout()
        CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FiltersGroupBox.SuspendLayout()
        CType(Me.PricingGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PricingGroupBox.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'MainCommandManager
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandPrint, Me.CommandMailReport, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("1486e45f-d6cf-4241-a545-ee2dcff73550")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        'BottomRebar1
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
        Me.BottomRebar1.TabIndex = 0
        'MainCommandBar
        Me.MainCommandBar.CommandManager = Me.MainCommandManager
        Me.MainCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose1, Me.Separator1, Me.CommandPrint1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.MainCommandBar.Key = "CommandBar1"
        Me.MainCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.MainCommandBar.Name = "MainCommandBar"
        Me.MainCommandBar.RowIndex = 0
        Me.MainCommandBar.Size = New System.Drawing.Size(288, 26)
        Me.MainCommandBar.TabIndex = 0
        Me.MainCommandBar.Text = "CommandBar1"
        'CommandClose1
        Me.CommandClose1.Icon = CType(resources.GetObject("CommandClose1.Icon"), System.Drawing.Icon)
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.ToolTipText = "Close Window"
        'Separator1
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        'CommandPrint1
        Me.CommandPrint1.Image = CType(resources.GetObject("CommandPrint1.Image"), System.Drawing.Image)
        Me.CommandPrint1.Key = Me.COMMAND_Print
        Me.CommandPrint1.Name = "CommandPrint1"
        Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrint1.Text = "Generate Re&port"
        Me.CommandPrint1.ToolTipText = "Generate Volume Report"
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
        'CommandClose
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Close"
        'CommandPrint
        Me.CommandPrint.Key = Me.COMMAND_Print
        Me.CommandPrint.Name = Me.COMMAND_Print
        Me.CommandPrint.Text = "Generate Re&port"
        'CommandMailReport
        Me.CommandMailReport.Image = CType(resources.GetObject("CommandMailReport.Image"), System.Drawing.Image)
        Me.CommandMailReport.Key = "CommandMailReport"
        Me.CommandMailReport.Name = "CommandMailReport"
        Me.CommandMailReport.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.CommandMailReport.Text = "&Mail Report"
        Me.CommandMailReport.ToolTipText = "Mail Inventory Report"
        'CommandDeliveryOptions
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = Me.COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery &Options"
        'LeftRebar1
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar1.TabIndex = 0
        'RightRebar1
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar1.TabIndex = 0
        'TopRebar1
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.MainCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(776, 26)
        Me.TopRebar1.TabIndex = 0
        'MainPanel
        Me.MainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.MainPanel.Size = New System.Drawing.Size(776, 622)
        Me.MainPanel.TabIndex = 1
        'ContentPanel
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.DisplayOptionsGroupBox)
        Me.ContentPanel.Controls.Add(Me.FiltersGroupBox)
        Me.ContentPanel.Controls.Add(Me.PricingGroupBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(5, 28)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(766, 589)
        Me.ContentPanel.TabIndex = 1
        'DisplayOptionsGroupBox
        Me.DisplayOptionsGroupBox.Controls.Add(Me.ItemRadioButton)
        Me.DisplayOptionsGroupBox.Controls.Add(Me.ManufacturerRadioButton)
        Me.DisplayOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DisplayOptionsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DisplayOptionsGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.DisplayOptionsGroupBox.Location = New System.Drawing.Point(5, 316)
        Me.DisplayOptionsGroupBox.Name = "DisplayOptionsGroupBox"
        Me.DisplayOptionsGroupBox.Size = New System.Drawing.Size(756, 60)
        Me.DisplayOptionsGroupBox.TabIndex = 2
        Me.DisplayOptionsGroupBox.Text = "Display Options"
        'ItemRadioButton
        Me.ItemRadioButton.Checked = True
        Me.ItemRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemRadioButton.Location = New System.Drawing.Point(16, 24)
        Me.ItemRadioButton.Name = "ItemRadioButton"
        Me.ItemRadioButton.Size = New System.Drawing.Size(104, 23)
        Me.ItemRadioButton.TabIndex = 16
        Me.ItemRadioButton.TabStop = True
        Me.ItemRadioButton.Text = "Item"
        'ManufacturerRadioButton
        Me.ManufacturerRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ManufacturerRadioButton.Location = New System.Drawing.Point(160, 24)
        Me.ManufacturerRadioButton.Name = "ManufacturerRadioButton"
        Me.ManufacturerRadioButton.Size = New System.Drawing.Size(104, 23)
        Me.ManufacturerRadioButton.TabIndex = 17
        Me.ManufacturerRadioButton.Text = "Manufacturer"
        'FiltersGroupBox
        Me.FiltersGroupBox.Controls.Add(Me.EditBox1)
        Me.FiltersGroupBox.Controls.Add(Me.Label7)
        Me.FiltersGroupBox.Controls.Add(Me.PackageTypeComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.RatioComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.ColorComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.FiltersGroupBox.Controls.Add(Me.ItemsLabel)
        Me.FiltersGroupBox.Controls.Add(Me.ManufacturerLabel)
        Me.FiltersGroupBox.Controls.Add(Me.ManufacturerComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.LocationComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.LocationLabel)
        Me.FiltersGroupBox.Controls.Add(Me.StartDateCalendarCombo)
        Me.FiltersGroupBox.Controls.Add(Me.EndDateCalendarCombo)
        Me.FiltersGroupBox.Controls.Add(Me.PreDefinedDatesComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.ConditionTypeComboBox)
        Me.FiltersGroupBox.Controls.Add(Me.StartDateLabel)
        Me.FiltersGroupBox.Controls.Add(Me.EndDateLabel)
        Me.FiltersGroupBox.Controls.Add(Me.Label3)
        Me.FiltersGroupBox.Controls.Add(Me.ConditionTypeLabel)
        Me.FiltersGroupBox.Controls.Add(Me.Label1)
        Me.FiltersGroupBox.Controls.Add(Me.PackageTypeLabel)
        Me.FiltersGroupBox.Controls.Add(Me.ColorLabel)
        Me.FiltersGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.FiltersGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FiltersGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.FiltersGroupBox.Location = New System.Drawing.Point(5, 96)
        Me.FiltersGroupBox.Name = "FiltersGroupBox"
        Me.FiltersGroupBox.Size = New System.Drawing.Size(756, 220)
        Me.FiltersGroupBox.TabIndex = 1
        Me.FiltersGroupBox.Text = "Filters"
        'EditBox1
        Me.EditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox1, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox1, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox1, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox1, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox1, "")
        Me.EditBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.EditBox1.Location = New System.Drawing.Point(16, 136)
        Me.EditBox1.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox1, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox1, "")
        Me.EditBox1.Name = "EditBox1"
        Me.EditBox1.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox1, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox1, False)
        Me.EditBox1.Size = New System.Drawing.Size(180, 20)
        Me.EditBox1.TabIndex = 12
        Me.EditBox1.Text = "Coming Soon"
        Me.EditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'Label7
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Details:"
        'PackageTypeComboBox
        Me.PackageTypeComboBox.AllowDelete = False
        Me.PackageTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PackageTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PackageTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PackageTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PackageTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
        Me.PackageTypeComboBox.DesignTimeLayout = GridEXLayout10
        Me.PackageTypeComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PackageTypeComboBox, "Package Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PackageTypeComboBox, "")
        Me.PackageTypeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PackageTypeComboBox.Location = New System.Drawing.Point(16, 88)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PackageTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PackageTypeComboBox, "")
        Me.PackageTypeComboBox.Name = "PackageTypeComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PackageTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PackageTypeComboBox, False)
        Me.PackageTypeComboBox.SelectedItem = Nothing
        Me.PackageTypeComboBox.SelectedObject = Nothing
        Me.PackageTypeComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PackageTypeComboBox.SortName = "Name"
        Me.PackageTypeComboBox.TabIndex = 9
        Me.PackageTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PackageTypeComboBox.Value = Nothing
        Me.PackageTypeComboBox.ValueMember = "Id"
        Me.PackageTypeComboBox.WasSelected = False
        'RatioComboBox
        Me.RatioComboBox.AllowDelete = False
        Me.RatioComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RatioComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RatioComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RatioComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RatioComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout11.LayoutString = resources.GetString("GridEXLayout11.LayoutString")
        Me.RatioComboBox.DesignTimeLayout = GridEXLayout11
        Me.RatioComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RatioComboBox, "Ratio")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RatioComboBox, "")
        Me.RatioComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RatioComboBox.Location = New System.Drawing.Point(424, 88)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RatioComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RatioComboBox, "")
        Me.RatioComboBox.Name = "RatioComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RatioComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RatioComboBox, False)
        Me.RatioComboBox.SelectedItem = Nothing
        Me.RatioComboBox.SelectedObject = Nothing
        Me.RatioComboBox.Size = New System.Drawing.Size(180, 20)
        Me.RatioComboBox.SortName = "Name"
        Me.RatioComboBox.TabIndex = 11
        Me.RatioComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.RatioComboBox.Value = Nothing
        Me.RatioComboBox.ValueMember = "Id"
        Me.RatioComboBox.WasSelected = False
        'ColorComboBox
        Me.ColorComboBox.AllowDelete = False
        Me.ColorComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ColorComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ColorComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ColorComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ColorComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout12.LayoutString = resources.GetString("GridEXLayout12.LayoutString")
        Me.ColorComboBox.DesignTimeLayout = GridEXLayout12
        Me.ColorComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ColorComboBox, "Color")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ColorComboBox, "")
        Me.ColorComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ColorComboBox.Location = New System.Drawing.Point(220, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ColorComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ColorComboBox, "")
        Me.ColorComboBox.Name = "ColorComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ColorComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ColorComboBox, False)
        Me.ColorComboBox.SelectedItem = Nothing
        Me.ColorComboBox.SelectedObject = Nothing
        Me.ColorComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ColorComboBox.SortName = "Name"
        Me.ColorComboBox.TabIndex = 12
        Me.ColorComboBox.TabStop = False
        Me.ColorComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ColorComboBox.Value = Nothing
        Me.ColorComboBox.ValueMember = "Id"
        Me.ColorComboBox.Visible = False
        Me.ColorComboBox.WasSelected = False
        'ItemsMultiColumnCombo
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout9
        Me.ItemsMultiColumnCombo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Items")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(16, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(180, 20)
        Me.ItemsMultiColumnCombo.SortName = "Name"
        Me.ItemsMultiColumnCombo.TabIndex = 6
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ItemsMultiColumnCombo.Value = Nothing
        Me.ItemsMultiColumnCombo.ValueMember = "Id"
        Me.ItemsMultiColumnCombo.WasSelected = False
        'ItemsLabel
        Me.ItemsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsLabel.Location = New System.Drawing.Point(16, 24)
        Me.ItemsLabel.Name = "ItemsLabel"
        Me.ItemsLabel.Size = New System.Drawing.Size(100, 16)
        Me.ItemsLabel.TabIndex = 6
        Me.ItemsLabel.Text = "Item:"
        'ManufacturerLabel
        Me.ManufacturerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ManufacturerLabel.Location = New System.Drawing.Point(424, 24)
        Me.ManufacturerLabel.Name = "ManufacturerLabel"
        Me.ManufacturerLabel.Size = New System.Drawing.Size(100, 16)
        Me.ManufacturerLabel.TabIndex = 8
        Me.ManufacturerLabel.Text = "Manufacturer:"
        'ManufacturerComboBox
        Me.ManufacturerComboBox.AllowDelete = False
        Me.ManufacturerComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ManufacturerComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManufacturerComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManufacturerComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ManufacturerComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout13.LayoutString = resources.GetString("GridEXLayout13.LayoutString")
        Me.ManufacturerComboBox.DesignTimeLayout = GridEXLayout13
        Me.ManufacturerComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManufacturerComboBox, "Manufacturer")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ManufacturerComboBox, "")
        Me.ManufacturerComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ManufacturerComboBox.Location = New System.Drawing.Point(424, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ManufacturerComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ManufacturerComboBox, "")
        Me.ManufacturerComboBox.Name = "ManufacturerComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ManufacturerComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ManufacturerComboBox, False)
        Me.ManufacturerComboBox.SelectedItem = Nothing
        Me.ManufacturerComboBox.SelectedObject = Nothing
        Me.ManufacturerComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ManufacturerComboBox.SortName = "Name"
        Me.ManufacturerComboBox.TabIndex = 8
        Me.ManufacturerComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ManufacturerComboBox.Value = Nothing
        Me.ManufacturerComboBox.ValueMember = "Id"
        Me.ManufacturerComboBox.WasSelected = False
        'LocationComboBox
        Me.LocationComboBox.AllowDelete = False
        Me.LocationComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LocationComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LocationComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LocationComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LocationComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout14.LayoutString = resources.GetString("GridEXLayout14.LayoutString")
        Me.LocationComboBox.DesignTimeLayout = GridEXLayout14
        Me.LocationComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LocationComboBox, "Location")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LocationComboBox, "")
        Me.LocationComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LocationComboBox.Location = New System.Drawing.Point(220, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LocationComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LocationComboBox, "")
        Me.LocationComboBox.Name = "LocationComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LocationComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LocationComboBox, False)
        Me.LocationComboBox.SelectedItem = Nothing
        Me.LocationComboBox.SelectedObject = Nothing
        Me.LocationComboBox.Size = New System.Drawing.Size(180, 20)
        Me.LocationComboBox.SortName = "Name"
        Me.LocationComboBox.TabIndex = 7
        Me.LocationComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.LocationComboBox.Value = Nothing
        Me.LocationComboBox.ValueMember = "Id"
        Me.LocationComboBox.WasSelected = False
        'LocationLabel
        Me.LocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LocationLabel.Location = New System.Drawing.Point(220, 24)
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationLabel.Size = New System.Drawing.Size(100, 16)
        Me.LocationLabel.TabIndex = 7
        Me.LocationLabel.Text = "Location:"
        'StartDateCalendarCombo
        Me.StartDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.StartDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.StartDateCalendarCombo.DropDownCalendar.Name = ""
        Me.StartDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.StartDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.StartDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.StartDateCalendarCombo.Enabled = False
        Me.StartDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StartDateCalendarCombo.Location = New System.Drawing.Point(220, 184)
        Me.StartDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.StartDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.StartDateCalendarCombo.Name = "StartDateCalendarCombo"
        Me.StartDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.StartDateCalendarCombo.TabIndex = 14
        Me.StartDateCalendarCombo.Visible = False
        'EndDateCalendarCombo
        Me.EndDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.EndDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.EndDateCalendarCombo.DropDownCalendar.Name = ""
        Me.EndDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.EndDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.EndDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.EndDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EndDateCalendarCombo.Location = New System.Drawing.Point(16, 184)
        Me.EndDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.EndDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.EndDateCalendarCombo.Name = "EndDateCalendarCombo"
        Me.EndDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.EndDateCalendarCombo.TabIndex = 15
        'PreDefinedDatesComboBox
        Me.PreDefinedDatesComboBox.AllowDelete = False
        Me.PreDefinedDatesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PreDefinedDatesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PreDefinedDatesComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PreDefinedDatesComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PreDefinedDatesComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout15.LayoutString = resources.GetString("GridEXLayout15.LayoutString")
        Me.PreDefinedDatesComboBox.DesignTimeLayout = GridEXLayout15
        Me.PreDefinedDatesComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PreDefinedDatesComboBox, "Date")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PreDefinedDatesComboBox, "Custom Selection")
        Me.PreDefinedDatesComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PreDefinedDatesComboBox.Location = New System.Drawing.Point(424, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PreDefinedDatesComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PreDefinedDatesComboBox, "")
        Me.PreDefinedDatesComboBox.Name = "PreDefinedDatesComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PreDefinedDatesComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PreDefinedDatesComboBox, False)
        Me.PreDefinedDatesComboBox.SelectedItem = Nothing
        Me.PreDefinedDatesComboBox.SelectedObject = Nothing
        Me.PreDefinedDatesComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PreDefinedDatesComboBox.SortName = "Name"
        Me.PreDefinedDatesComboBox.TabIndex = 13
        Me.PreDefinedDatesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PreDefinedDatesComboBox.Value = Nothing
        Me.PreDefinedDatesComboBox.ValueMember = "Id"
        Me.PreDefinedDatesComboBox.Visible = False
        Me.PreDefinedDatesComboBox.WasSelected = False
        'ConditionTypeComboBox
        Me.ConditionTypeComboBox.AllowDelete = False
        Me.ConditionTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ConditionTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ConditionTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ConditionTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ConditionTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout16.LayoutString = resources.GetString("GridEXLayout16.LayoutString")
        Me.ConditionTypeComboBox.DesignTimeLayout = GridEXLayout16
        Me.ConditionTypeComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ConditionTypeComboBox, "Condition")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ConditionTypeComboBox, "")
        Me.ConditionTypeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ConditionTypeComboBox.Location = New System.Drawing.Point(220, 88)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ConditionTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ConditionTypeComboBox, "")
        Me.ConditionTypeComboBox.Name = "ConditionTypeComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ConditionTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ConditionTypeComboBox, False)
        Me.ConditionTypeComboBox.SelectedItem = Nothing
        Me.ConditionTypeComboBox.SelectedObject = Nothing
        Me.ConditionTypeComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ConditionTypeComboBox.SortName = "Name"
        Me.ConditionTypeComboBox.TabIndex = 10
        Me.ConditionTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ConditionTypeComboBox.Value = Nothing
        Me.ConditionTypeComboBox.ValueMember = "Id"
        Me.ConditionTypeComboBox.WasSelected = False
        'StartDateLabel
        Me.StartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StartDateLabel.Location = New System.Drawing.Point(220, 168)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(100, 16)
        Me.StartDateLabel.TabIndex = 14
        Me.StartDateLabel.Text = "From:"
        Me.StartDateLabel.Visible = False
        'EndDateLabel
        Me.EndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EndDateLabel.Location = New System.Drawing.Point(424, 168)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(100, 16)
        Me.EndDateLabel.TabIndex = 12
        Me.EndDateLabel.Text = "To:"
        Me.EndDateLabel.Visible = False
        'Label3
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Date:"
        'ConditionTypeLabel
        Me.ConditionTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ConditionTypeLabel.Location = New System.Drawing.Point(220, 72)
        Me.ConditionTypeLabel.Name = "ConditionTypeLabel"
        Me.ConditionTypeLabel.Size = New System.Drawing.Size(100, 16)
        Me.ConditionTypeLabel.TabIndex = 10
        Me.ConditionTypeLabel.Text = "Condition:"
        'Label1
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(424, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Ratio:"
        'PackageTypeLabel
        Me.PackageTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PackageTypeLabel.Location = New System.Drawing.Point(16, 72)
        Me.PackageTypeLabel.Name = "PackageTypeLabel"
        Me.PackageTypeLabel.Size = New System.Drawing.Size(100, 16)
        Me.PackageTypeLabel.TabIndex = 9
        Me.PackageTypeLabel.Text = "Package Type:"
        'ColorLabel
        Me.ColorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ColorLabel.Location = New System.Drawing.Point(220, 120)
        Me.ColorLabel.Name = "ColorLabel"
        Me.ColorLabel.Size = New System.Drawing.Size(100, 16)
        Me.ColorLabel.TabIndex = 12
        Me.ColorLabel.Text = "Color:"
        Me.ColorLabel.Visible = False
        'PricingGroupBox
        Me.PricingGroupBox.Controls.Add(Me.PriceEditBox)
        Me.PricingGroupBox.Controls.Add(Me.DiscountEditBox)
        Me.PricingGroupBox.Controls.Add(Me.MaxPriceEditBox)
        Me.PricingGroupBox.Controls.Add(Me.MinPriceEditBox)
        Me.PricingGroupBox.Controls.Add(Me.Label5)
        Me.PricingGroupBox.Controls.Add(Me.Label4)
        Me.PricingGroupBox.Controls.Add(Me.Label2)
        Me.PricingGroupBox.Controls.Add(Me.Label6)
        Me.PricingGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.PricingGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PricingGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.PricingGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.PricingGroupBox.Name = "PricingGroupBox"
        Me.PricingGroupBox.Size = New System.Drawing.Size(756, 91)
        Me.PricingGroupBox.TabIndex = 0
        Me.PricingGroupBox.Text = "Pricing"
        'PriceEditBox
        Me.PriceEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PriceEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PriceEditBox, False)
        Me.PriceEditBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PriceEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PriceEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PriceEditBox, "Price")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PriceEditBox, "")
        Me.MainErrorProvider.SetError(Me.PriceEditBox, "Price is required")
        Me.PriceEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceEditBox.Location = New System.Drawing.Point(16, 48)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PriceEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PriceEditBox, "0.1")
        Me.PriceEditBox.Name = "PriceEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PriceEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PriceEditBox, True)
        Me.PriceEditBox.Size = New System.Drawing.Size(104, 20)
        Me.PriceEditBox.TabIndex = 2
        Me.PriceEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'DiscountEditBox
        Me.DiscountEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DiscountEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DiscountEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DiscountEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DiscountEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DiscountEditBox, "Discount")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DiscountEditBox, "")
        Me.DiscountEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountEditBox.Location = New System.Drawing.Point(400, 48)
        Me.DiscountEditBox.MaxLength = 5
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DiscountEditBox, "100")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DiscountEditBox, "0")
        Me.DiscountEditBox.Name = "DiscountEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DiscountEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DiscountEditBox, False)
        Me.DiscountEditBox.Size = New System.Drawing.Size(104, 20)
        Me.DiscountEditBox.TabIndex = 5
        Me.DiscountEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'MaxPriceEditBox
        Me.MaxPriceEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MaxPriceEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MaxPriceEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MaxPriceEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MaxPriceEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MaxPriceEditBox, "Maximum")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MaxPriceEditBox, "")
        Me.MaxPriceEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxPriceEditBox.Location = New System.Drawing.Point(272, 48)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MaxPriceEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MaxPriceEditBox, "0")
        Me.MaxPriceEditBox.Name = "MaxPriceEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MaxPriceEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MaxPriceEditBox, False)
        Me.MaxPriceEditBox.Size = New System.Drawing.Size(104, 20)
        Me.MaxPriceEditBox.TabIndex = 4
        Me.MaxPriceEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'MinPriceEditBox
        Me.MinPriceEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MinPriceEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MinPriceEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MinPriceEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MinPriceEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MinPriceEditBox, "Minimum")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MinPriceEditBox, "9999999999999.99")
        Me.MinPriceEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinPriceEditBox.Location = New System.Drawing.Point(144, 48)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MinPriceEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MinPriceEditBox, "0")
        Me.MinPriceEditBox.Name = "MinPriceEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MinPriceEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MinPriceEditBox, False)
        Me.MinPriceEditBox.Size = New System.Drawing.Size(104, 20)
        Me.MinPriceEditBox.TabIndex = 3
        Me.MinPriceEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        'Label5
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(400, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Discount (%):"
        'Label4
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(272, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Maximum Charge ($):"
        'Label2
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Minimum Charge ($):"
        'Label6
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Price per CU/FT ($):"
        'MainErrorSplitter
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(5, 27)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(766, 1)
        Me.MainErrorSplitter.TabIndex = 7
        Me.MainErrorSplitter.TabStop = False
        'MainErrorBox
        Me.MainErrorBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorBox.Caption = "Choose your requested filters and click Generate Report to see the report."
        Me.MainErrorBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(5, 5)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(766, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        'MainErrorTextBoxValidator
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        'MainErrorProvider
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        'MainErrorBox1
        Me.MainErrorBox1.Caption = ""
        Me.MainErrorBox1.ErrorImage = CType(resources.GetObject("MainErrorBox1.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox1.InfoImage = CType(resources.GetObject("MainErrorBox1.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox1.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorBox1.IsExpandable = False
        Me.MainErrorBox1.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox1.Name = "MainErrorBox1"
        Me.MainErrorBox1.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox1.Size = New System.Drawing.Size(640, 24)
        Me.MainErrorBox1.Splitter = Nothing
        Me.MainErrorBox1.TabIndex = 0
        Me.MainErrorBox1.VisibilityTimerDelay = 100
        'MessageSummary1
        Me.MessageSummary1.Caption = ""
        Me.MessageSummary1.ErrorImage = CType(resources.GetObject("MessageSummary1.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary1.InfoImage = CType(resources.GetObject("MessageSummary1.InfoImage"), System.Drawing.Image)
        Me.MessageSummary1.InvalidBackColor = System.Drawing.Color.Empty
        Me.MessageSummary1.IsExpandable = False
        Me.MessageSummary1.Location = New System.Drawing.Point(0, 0)
        Me.MessageSummary1.Name = "MessageSummary1"
        Me.MessageSummary1.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary1.Size = New System.Drawing.Size(640, 24)
        Me.MessageSummary1.Splitter = Nothing
        Me.MessageSummary1.TabIndex = 0
        Me.MessageSummary1.VisibilityTimerDelay = 100
        'MessageSummary2
        Me.MessageSummary2.Caption = ""
        Me.MessageSummary2.ErrorImage = CType(resources.GetObject("MessageSummary2.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary2.InfoImage = CType(resources.GetObject("MessageSummary2.InfoImage"), System.Drawing.Image)
        Me.MessageSummary2.InvalidBackColor = System.Drawing.Color.Empty
        Me.MessageSummary2.IsExpandable = False
        Me.MessageSummary2.Location = New System.Drawing.Point(0, 0)
        Me.MessageSummary2.Name = "MessageSummary2"
        Me.MessageSummary2.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary2.Size = New System.Drawing.Size(640, 24)
        Me.MessageSummary2.Splitter = Nothing
        Me.MessageSummary2.TabIndex = 0
        Me.MessageSummary2.VisibilityTimerDelay = 100
        'MessageSummary3
        Me.MessageSummary3.Caption = ""
        Me.MessageSummary3.ErrorImage = CType(resources.GetObject("MessageSummary3.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary3.InfoImage = CType(resources.GetObject("MessageSummary3.InfoImage"), System.Drawing.Image)
        Me.MessageSummary3.InvalidBackColor = System.Drawing.Color.Empty
        Me.MessageSummary3.IsExpandable = False
        Me.MessageSummary3.Location = New System.Drawing.Point(0, 0)
        Me.MessageSummary3.Name = "MessageSummary3"
        Me.MessageSummary3.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary3.Size = New System.Drawing.Size(640, 24)
        Me.MessageSummary3.Splitter = Nothing
        Me.MessageSummary3.TabIndex = 0
        Me.MessageSummary3.VisibilityTimerDelay = 100
        'CommandClose2
        Me.CommandClose2.Key = Me.COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        'FocusTimer
        Me.FocusTimer.Interval = 3000
        'InventoryReportMonthlyVolumePane
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.ItemsMultiColumnCombo
        Me.Name = "InventoryReportMonthlyVolumePane"
        Me.Size = New System.Drawing.Size(776, 648)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayOptionsGroupBox.ResumeLayout(False)
        CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FiltersGroupBox.ResumeLayout(False)
        CType(Me.PricingGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PricingGroupBox.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
