Namespace Forms.Panes
    Partial Class InventoryReportOptionPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Friend WithEvents FocusTimer As System.Windows.Forms.Timer
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents EditBox1 As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandMailReport As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents BalancedRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents ZeroBalanceRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents NewRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents AllRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents ItemsMultiColumnCombo As ComboBox
        Friend WithEvents EndDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents StartDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents PreDefinedDatesComboBox As ComboBox
        Friend WithEvents ColorComboBox As ComboBox
        Friend WithEvents RatioComboBox As ComboBox
        Friend WithEvents ConditionTypeComboBox As ComboBox
        Friend WithEvents PackageTypeComboBox As ComboBox
        Friend WithEvents ManufacturerComboBox As ComboBox
        Friend WithEvents LocationComboBox As ComboBox
        Friend WithEvents LocationLabel As System.Windows.Forms.Label
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents ColorLabel As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents StartDateLabel As System.Windows.Forms.Label
        Friend WithEvents EndDateLabel As System.Windows.Forms.Label
        Friend WithEvents ItemsLabel As System.Windows.Forms.Label
        Friend WithEvents ManufacturerLabel As System.Windows.Forms.Label
        Friend WithEvents ConditionTypeLabel As System.Windows.Forms.Label
        Friend WithEvents PackageTypeLabel As System.Windows.Forms.Label
        Friend WithEvents ItemRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents ManufacturerRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents DisplayOptionsPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents BalanceGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents FiltersGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents DisplayOptionsGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliverOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryReportOptionPane))
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.MainCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandMailReport = New Janus.Windows.UI.CommandBars.UICommand("CommandMailReport")
            Me.CommandDeliverOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.ContentPanel = New System.Windows.Forms.Panel()
            Me.DisplayOptionsPanel = New System.Windows.Forms.Panel()
            Me.DisplayOptionsGroupBox = New Janus.Windows.EditControls.UIGroupBox()
            Me.ItemRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.ManufacturerRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.FiltersGroupBox = New Janus.Windows.EditControls.UIGroupBox()
            Me.EditBox1 = New Janus.Windows.GridEX.EditControls.EditBox()
            Me.Label7 = New System.Windows.Forms.Label()
            Me.EndDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
            Me.StartDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
            Me.PreDefinedDatesComboBox = New ComboBox()
            Me.ColorComboBox = New ComboBox()
            Me.RatioComboBox = New ComboBox()
            Me.ConditionTypeComboBox = New ComboBox()
            Me.PackageTypeComboBox = New ComboBox()
            Me.ManufacturerComboBox = New ComboBox()
            Me.LocationComboBox = New ComboBox()
            Me.ColorLabel = New System.Windows.Forms.Label()
            Me.ItemsMultiColumnCombo = New ComboBox()
            Me.LocationLabel = New System.Windows.Forms.Label()
            Me.ItemsLabel = New System.Windows.Forms.Label()
            Me.ManufacturerLabel = New System.Windows.Forms.Label()
            Me.ConditionTypeLabel = New System.Windows.Forms.Label()
            Me.PackageTypeLabel = New System.Windows.Forms.Label()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.StartDateLabel = New System.Windows.Forms.Label()
            Me.EndDateLabel = New System.Windows.Forms.Label()
            Me.BalanceGroupBox = New Janus.Windows.EditControls.UIGroupBox()
            Me.NewRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.ZeroBalanceRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.BalancedRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.AllRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            Me.DisplayOptionsPanel.SuspendLayout()
            CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.DisplayOptionsGroupBox.SuspendLayout()
            CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.FiltersGroupBox.SuspendLayout()
            CType(Me.BalanceGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.BalanceGroupBox.SuspendLayout()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandPrint, Me.CommandMailReport, Me.CommandDeliverOptions})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("1486e45f-d6cf-4241-a545-ee2dcff73550")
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
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
            Me.BottomRebar1.TabIndex = 0
            '
            'MainCommandBar
            '
            Me.MainCommandBar.CommandManager = Me.MainCommandManager
            Me.MainCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose1, Me.Separator1, Me.CommandPrint1, Me.Separator2, Me.CommandDeliveryOptions1})
            Me.MainCommandBar.Key = "CommandBar1"
            Me.MainCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.MainCommandBar.Name = "MainCommandBar"
            Me.MainCommandBar.RowIndex = 0
            Me.MainCommandBar.Size = New System.Drawing.Size(288, 26)
            Me.MainCommandBar.TabIndex = 0
            Me.MainCommandBar.Text = "CommandBar1"
            '
            'CommandClose1
            '
            Me.CommandClose1.Icon = CType(resources.GetObject("CommandClose1.Icon"), System.Drawing.Icon)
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
            'CommandPrint1
            '
            Me.CommandPrint1.Image = CType(resources.GetObject("CommandPrint1.Image"), System.Drawing.Image)
            Me.CommandPrint1.Key = COMMAND_Print
            Me.CommandPrint1.Name = "CommandPrint1"
            Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrint1.Text = "Generate Re&port"
            Me.CommandPrint1.ToolTipText = "Generate Inventory Report"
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
            'CommandClose
            '
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Close"
            '
            'CommandPrint
            '
            Me.CommandPrint.Key = COMMAND_Print
            Me.CommandPrint.Name = COMMAND_Print
            Me.CommandPrint.Text = "Generate Re&port"
            '
            'CommandMailReport
            '
            Me.CommandMailReport.Image = CType(resources.GetObject("CommandMailReport.Image"), System.Drawing.Image)
            Me.CommandMailReport.Key = "CommandMailReport"
            Me.CommandMailReport.Name = "CommandMailReport"
            Me.CommandMailReport.Shortcut = System.Windows.Forms.Shortcut.CtrlM
            Me.CommandMailReport.Text = "&Mail Report"
            Me.CommandMailReport.ToolTipText = "Mail Inventory Report"
            '
            'CommandDeliverOptions
            '
            Me.CommandDeliverOptions.Image = CType(resources.GetObject("CommandDeliverOptions.Image"), System.Drawing.Image)
            Me.CommandDeliverOptions.Key = COMMAND_DeliverOptions
            Me.CommandDeliverOptions.Name = "CommandDeliverOptions"
            Me.CommandDeliverOptions.Text = "Deliver &Options"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar1.TabIndex = 0
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar1.TabIndex = 0
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.MainCommandBar)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(776, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'ContentPanel
            '
            Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ContentPanel.Controls.Add(Me.DisplayOptionsPanel)
            Me.ContentPanel.Controls.Add(Me.MainErrorSplitter)
            Me.ContentPanel.Controls.Add(Me.MainErrorBox)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 26)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.ContentPanel.Size = New System.Drawing.Size(776, 510)
            Me.ContentPanel.TabIndex = 3
            '
            'DisplayOptionsPanel
            '
            Me.DisplayOptionsPanel.AutoScroll = True
            Me.DisplayOptionsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.DisplayOptionsPanel.Controls.Add(Me.DisplayOptionsGroupBox)
            Me.DisplayOptionsPanel.Controls.Add(Me.FiltersGroupBox)
            Me.DisplayOptionsPanel.Controls.Add(Me.BalanceGroupBox)
            Me.DisplayOptionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DisplayOptionsPanel.Location = New System.Drawing.Point(5, 28)
            Me.DisplayOptionsPanel.Name = "DisplayOptionsPanel"
            Me.DisplayOptionsPanel.Size = New System.Drawing.Size(766, 477)
            Me.DisplayOptionsPanel.TabIndex = 8
            '
            'DisplayOptionsGroupBox
            '
            Me.DisplayOptionsGroupBox.Controls.Add(Me.ItemRadioButton)
            Me.DisplayOptionsGroupBox.Controls.Add(Me.ManufacturerRadioButton)
            Me.DisplayOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.DisplayOptionsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.DisplayOptionsGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.DisplayOptionsGroupBox.Location = New System.Drawing.Point(0, 290)
            Me.DisplayOptionsGroupBox.Name = "DisplayOptionsGroupBox"
            Me.DisplayOptionsGroupBox.Size = New System.Drawing.Size(766, 60)
            Me.DisplayOptionsGroupBox.TabIndex = 2
            Me.DisplayOptionsGroupBox.Text = "Display Options"
            '
            'ItemRadioButton
            '
            Me.ItemRadioButton.Checked = True
            Me.ItemRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ItemRadioButton.Location = New System.Drawing.Point(16, 24)
            Me.ItemRadioButton.Name = "ItemRadioButton"
            Me.ItemRadioButton.Size = New System.Drawing.Size(104, 23)
            Me.ItemRadioButton.TabIndex = 16
            Me.ItemRadioButton.TabStop = True
            Me.ItemRadioButton.Text = "Item"
            '
            'ManufacturerRadioButton
            '
            Me.ManufacturerRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ManufacturerRadioButton.Location = New System.Drawing.Point(160, 24)
            Me.ManufacturerRadioButton.Name = "ManufacturerRadioButton"
            Me.ManufacturerRadioButton.Size = New System.Drawing.Size(104, 23)
            Me.ManufacturerRadioButton.TabIndex = 17
            Me.ManufacturerRadioButton.Text = "Manufacturer"
            '
            'FiltersGroupBox
            '
            Me.FiltersGroupBox.Controls.Add(Me.EditBox1)
            Me.FiltersGroupBox.Controls.Add(Me.Label7)
            Me.FiltersGroupBox.Controls.Add(Me.EndDateCalendarCombo)
            Me.FiltersGroupBox.Controls.Add(Me.StartDateCalendarCombo)
            Me.FiltersGroupBox.Controls.Add(Me.PreDefinedDatesComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.ColorComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.RatioComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.ConditionTypeComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.PackageTypeComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.ManufacturerComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.LocationComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.ColorLabel)
            Me.FiltersGroupBox.Controls.Add(Me.ItemsMultiColumnCombo)
            Me.FiltersGroupBox.Controls.Add(Me.LocationLabel)
            Me.FiltersGroupBox.Controls.Add(Me.ItemsLabel)
            Me.FiltersGroupBox.Controls.Add(Me.ManufacturerLabel)
            Me.FiltersGroupBox.Controls.Add(Me.ConditionTypeLabel)
            Me.FiltersGroupBox.Controls.Add(Me.PackageTypeLabel)
            Me.FiltersGroupBox.Controls.Add(Me.Label1)
            Me.FiltersGroupBox.Controls.Add(Me.Label3)
            Me.FiltersGroupBox.Controls.Add(Me.StartDateLabel)
            Me.FiltersGroupBox.Controls.Add(Me.EndDateLabel)
            Me.FiltersGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.FiltersGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.FiltersGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.FiltersGroupBox.Location = New System.Drawing.Point(0, 58)
            Me.FiltersGroupBox.Name = "FiltersGroupBox"
            Me.FiltersGroupBox.Size = New System.Drawing.Size(766, 232)
            Me.FiltersGroupBox.TabIndex = 1
            Me.FiltersGroupBox.Text = "Filters"
            '
            'EditBox1
            '
            Me.EditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox1, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox1, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox1, Obtavo.Windows.Forms.DataTypeConstants.String)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox1, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox1, "")
            Me.EditBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.EditBox1.Location = New System.Drawing.Point(16, 136)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox1, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox1, "")
            Me.EditBox1.Name = "EditBox1"
            Me.EditBox1.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox1, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox1, False)
            Me.EditBox1.Size = New System.Drawing.Size(180, 20)
            Me.EditBox1.TabIndex = 12
            Me.EditBox1.Text = "Coming Soon"
            Me.EditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            '
            'Label7
            '
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label7.Location = New System.Drawing.Point(16, 120)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(100, 16)
            Me.Label7.TabIndex = 18
            Me.Label7.Text = "Details:"
            '
            'EndDateCalendarCombo
            '
            Me.EndDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
            Me.EndDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
            Me.EndDateCalendarCombo.DropDownCalendar.Name = ""
            Me.EndDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
            Me.EndDateCalendarCombo.DropDownCalendar.TabIndex = 0
            Me.EndDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
            Me.EndDateCalendarCombo.Enabled = False
            Me.EndDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EndDateCalendarCombo.Location = New System.Drawing.Point(424, 184)
            Me.EndDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
            Me.EndDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            Me.EndDateCalendarCombo.Name = "EndDateCalendarCombo"
            Me.EndDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
            Me.EndDateCalendarCombo.TabIndex = 15
            '
            'StartDateCalendarCombo
            '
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
            '
            'PreDefinedDatesComboBox
            '
            Me.PreDefinedDatesComboBox.AllowDelete = False
            Me.PreDefinedDatesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PreDefinedDatesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PreDefinedDatesComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PreDefinedDatesComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PreDefinedDatesComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.PreDefinedDatesComboBox.DesignTimeLayout = GridEXLayout1
            Me.PreDefinedDatesComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.PreDefinedDatesComboBox, "Date")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.PreDefinedDatesComboBox, "")
            Me.PreDefinedDatesComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PreDefinedDatesComboBox.Location = New System.Drawing.Point(16, 184)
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
            Me.PreDefinedDatesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.PreDefinedDatesComboBox.Value = Nothing
            Me.PreDefinedDatesComboBox.ValueMember = "Id"
            Me.PreDefinedDatesComboBox.WasSelected = False
            '
            'ColorComboBox
            '
            Me.ColorComboBox.AllowDelete = False
            Me.ColorComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ColorComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ColorComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ColorComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ColorComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.ColorComboBox.DesignTimeLayout = GridEXLayout2
            Me.ColorComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ColorComboBox, "Color")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ColorComboBox, "")
            Me.ColorComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ColorComboBox.Location = New System.Drawing.Point(424, 136)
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
            Me.ColorComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ColorComboBox.Value = Nothing
            Me.ColorComboBox.ValueMember = "Id"
            Me.ColorComboBox.Visible = False
            Me.ColorComboBox.WasSelected = False
            '
            'RatioComboBox
            '
            Me.RatioComboBox.AllowDelete = False
            Me.RatioComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.RatioComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RatioComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RatioComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.RatioComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.RatioComboBox.DesignTimeLayout = GridEXLayout3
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
            Me.RatioComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.RatioComboBox.Value = Nothing
            Me.RatioComboBox.ValueMember = "Id"
            Me.RatioComboBox.WasSelected = False
            '
            'ConditionTypeComboBox
            '
            Me.ConditionTypeComboBox.AllowDelete = False
            Me.ConditionTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ConditionTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ConditionTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ConditionTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ConditionTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            Me.ConditionTypeComboBox.DesignTimeLayout = GridEXLayout4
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
            Me.ConditionTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ConditionTypeComboBox.Value = Nothing
            Me.ConditionTypeComboBox.ValueMember = "Id"
            Me.ConditionTypeComboBox.WasSelected = False
            '
            'PackageTypeComboBox
            '
            Me.PackageTypeComboBox.AllowDelete = False
            Me.PackageTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PackageTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PackageTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PackageTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PackageTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.PackageTypeComboBox.DesignTimeLayout = GridEXLayout5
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
            Me.PackageTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.PackageTypeComboBox.Value = Nothing
            Me.PackageTypeComboBox.ValueMember = "Id"
            Me.PackageTypeComboBox.WasSelected = False
            '
            'ManufacturerComboBox
            '
            Me.ManufacturerComboBox.AllowDelete = False
            Me.ManufacturerComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ManufacturerComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManufacturerComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManufacturerComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ManufacturerComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.ManufacturerComboBox.DesignTimeLayout = GridEXLayout6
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
            Me.ManufacturerComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ManufacturerComboBox.Value = Nothing
            Me.ManufacturerComboBox.ValueMember = "Id"
            Me.ManufacturerComboBox.WasSelected = False
            '
            'LocationComboBox
            '
            Me.LocationComboBox.AllowDelete = False
            Me.LocationComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.LocationComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LocationComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LocationComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.LocationComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
            Me.LocationComboBox.DesignTimeLayout = GridEXLayout7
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
            Me.LocationComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.LocationComboBox.Value = Nothing
            Me.LocationComboBox.ValueMember = "Id"
            Me.LocationComboBox.WasSelected = False
            '
            'ColorLabel
            '
            Me.ColorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ColorLabel.Location = New System.Drawing.Point(424, 120)
            Me.ColorLabel.Name = "ColorLabel"
            Me.ColorLabel.Size = New System.Drawing.Size(100, 16)
            Me.ColorLabel.TabIndex = 12
            Me.ColorLabel.Text = "Color:"
            Me.ColorLabel.Visible = False
            '
            'ItemsMultiColumnCombo
            '
            Me.ItemsMultiColumnCombo.AllowDelete = False
            Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.String)
            GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
            Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout8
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
            Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ItemsMultiColumnCombo.Value = Nothing
            Me.ItemsMultiColumnCombo.ValueMember = "Id"
            Me.ItemsMultiColumnCombo.WasSelected = False
            '
            'LocationLabel
            '
            Me.LocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LocationLabel.Location = New System.Drawing.Point(220, 24)
            Me.LocationLabel.Name = "LocationLabel"
            Me.LocationLabel.Size = New System.Drawing.Size(100, 16)
            Me.LocationLabel.TabIndex = 7
            Me.LocationLabel.Text = "Location:"
            '
            'ItemsLabel
            '
            Me.ItemsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ItemsLabel.Location = New System.Drawing.Point(16, 24)
            Me.ItemsLabel.Name = "ItemsLabel"
            Me.ItemsLabel.Size = New System.Drawing.Size(100, 16)
            Me.ItemsLabel.TabIndex = 6
            Me.ItemsLabel.Text = "Item:"
            '
            'ManufacturerLabel
            '
            Me.ManufacturerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ManufacturerLabel.Location = New System.Drawing.Point(424, 24)
            Me.ManufacturerLabel.Name = "ManufacturerLabel"
            Me.ManufacturerLabel.Size = New System.Drawing.Size(100, 16)
            Me.ManufacturerLabel.TabIndex = 8
            Me.ManufacturerLabel.Text = "Manufacturer:"
            '
            'ConditionTypeLabel
            '
            Me.ConditionTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ConditionTypeLabel.Location = New System.Drawing.Point(220, 72)
            Me.ConditionTypeLabel.Name = "ConditionTypeLabel"
            Me.ConditionTypeLabel.Size = New System.Drawing.Size(100, 16)
            Me.ConditionTypeLabel.TabIndex = 10
            Me.ConditionTypeLabel.Text = "Condition:"
            '
            'PackageTypeLabel
            '
            Me.PackageTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PackageTypeLabel.Location = New System.Drawing.Point(16, 72)
            Me.PackageTypeLabel.Name = "PackageTypeLabel"
            Me.PackageTypeLabel.Size = New System.Drawing.Size(100, 16)
            Me.PackageTypeLabel.TabIndex = 9
            Me.PackageTypeLabel.Text = "Package Type:"
            '
            'Label1
            '
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(424, 72)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(100, 16)
            Me.Label1.TabIndex = 11
            Me.Label1.Text = "Ratio:"
            '
            'Label3
            '
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label3.Location = New System.Drawing.Point(16, 168)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(100, 16)
            Me.Label3.TabIndex = 13
            Me.Label3.Text = "Date:"
            '
            'StartDateLabel
            '
            Me.StartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.StartDateLabel.Location = New System.Drawing.Point(220, 168)
            Me.StartDateLabel.Name = "StartDateLabel"
            Me.StartDateLabel.Size = New System.Drawing.Size(100, 16)
            Me.StartDateLabel.TabIndex = 14
            Me.StartDateLabel.Text = "From:"
            '
            'EndDateLabel
            '
            Me.EndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EndDateLabel.Location = New System.Drawing.Point(424, 168)
            Me.EndDateLabel.Name = "EndDateLabel"
            Me.EndDateLabel.Size = New System.Drawing.Size(100, 16)
            Me.EndDateLabel.TabIndex = 15
            Me.EndDateLabel.Text = "To:"
            '
            'BalanceGroupBox
            '
            Me.BalanceGroupBox.Controls.Add(Me.NewRadioButton)
            Me.BalanceGroupBox.Controls.Add(Me.ZeroBalanceRadioButton)
            Me.BalanceGroupBox.Controls.Add(Me.BalancedRadioButton)
            Me.BalanceGroupBox.Controls.Add(Me.AllRadioButton)
            Me.BalanceGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.BalanceGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BalanceGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.BalanceGroupBox.Location = New System.Drawing.Point(0, 0)
            Me.BalanceGroupBox.Name = "BalanceGroupBox"
            Me.BalanceGroupBox.Size = New System.Drawing.Size(766, 58)
            Me.BalanceGroupBox.TabIndex = 0
            Me.BalanceGroupBox.Text = "Balance"
            '
            'NewRadioButton
            '
            Me.NewRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NewRadioButton.Location = New System.Drawing.Point(448, 24)
            Me.NewRadioButton.Name = "NewRadioButton"
            Me.NewRadioButton.Size = New System.Drawing.Size(104, 20)
            Me.NewRadioButton.TabIndex = 5
            Me.NewRadioButton.Text = "New"
            '
            'ZeroBalanceRadioButton
            '
            Me.ZeroBalanceRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ZeroBalanceRadioButton.Location = New System.Drawing.Point(160, 24)
            Me.ZeroBalanceRadioButton.Name = "ZeroBalanceRadioButton"
            Me.ZeroBalanceRadioButton.Size = New System.Drawing.Size(104, 20)
            Me.ZeroBalanceRadioButton.TabIndex = 3
            Me.ZeroBalanceRadioButton.Text = "Zero-Balanced"
            '
            'BalancedRadioButton
            '
            Me.BalancedRadioButton.Checked = True
            Me.BalancedRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BalancedRadioButton.Location = New System.Drawing.Point(16, 24)
            Me.BalancedRadioButton.Name = "BalancedRadioButton"
            Me.BalancedRadioButton.Size = New System.Drawing.Size(104, 20)
            Me.BalancedRadioButton.TabIndex = 2
            Me.BalancedRadioButton.TabStop = True
            Me.BalancedRadioButton.Text = "Balanced"
            '
            'AllRadioButton
            '
            Me.AllRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AllRadioButton.Location = New System.Drawing.Point(304, 24)
            Me.AllRadioButton.Name = "AllRadioButton"
            Me.AllRadioButton.Size = New System.Drawing.Size(104, 20)
            Me.AllRadioButton.TabIndex = 4
            Me.AllRadioButton.Text = "All"
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(5, 27)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(766, 1)
            Me.MainErrorSplitter.TabIndex = 7
            Me.MainErrorSplitter.TabStop = False
            '
            'MainErrorBox
            '
            Me.MainErrorBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.MainErrorBox.Caption = "Choose your requested filters and click Generate Report to see the report."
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
            Me.MainErrorBox.Splitter = Nothing
            Me.MainErrorBox.TabIndex = 0
            Me.MainErrorBox.VisibilityTimerDelay = 100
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
            'FocusTimer
            '
            Me.FocusTimer.Interval = 3000
            '
            'InventoryReportOptionPane
            '
            Me.Controls.Add(Me.ContentPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.ItemsMultiColumnCombo
            Me.Name = "InventoryReportOptionPane"
            Me.Size = New System.Drawing.Size(776, 536)
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            Me.DisplayOptionsPanel.ResumeLayout(False)
            CType(Me.DisplayOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.DisplayOptionsGroupBox.ResumeLayout(False)
            CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.FiltersGroupBox.ResumeLayout(False)
            CType(Me.BalanceGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.BalanceGroupBox.ResumeLayout(False)
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
