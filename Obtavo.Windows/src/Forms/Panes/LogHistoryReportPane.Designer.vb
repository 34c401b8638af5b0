Namespace Forms.Panes

    Partial Class LogHistoryReportPane
        Inherits GenericPane

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogHistoryReportPane))
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.MainCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandPrint1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
            Me.CommandMailReport = New Janus.Windows.UI.CommandBars.UICommand("CommandMailReport")
            Me.CommandDeliverOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.ContentPanel = New System.Windows.Forms.Panel()
            Me.DisplayOptionsPanel = New System.Windows.Forms.Panel()
            Me.FiltersGroupBox = New Janus.Windows.EditControls.UIGroupBox()
            Me.LocationComboBox = New ComboBox()
            Me.LocationLabel = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.StartDateLabel = New System.Windows.Forms.Label()
            Me.EndDateLabel = New System.Windows.Forms.Label()
            Me.EndDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
            Me.StartDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
            Me.PreDefinedDatesComboBox = New ComboBox()
            Me.OrderTypeGroupBox = New Janus.Windows.EditControls.UIGroupBox()
            Me.RepackageOrderRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.WorkOrderOutRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.TransferOrderRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.WorkOrderInRadioButton = New Janus.Windows.EditControls.UIRadioButton()
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
            Me.MainErrorBox = New MessageSummary()
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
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
            CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.FiltersGroupBox.SuspendLayout()
            CType(Me.OrderTypeGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.OrderTypeGroupBox.SuspendLayout()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.MainCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandPrint, Me.CommandMailReport, Me.CommandDeliverOptions})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("1486e45f-d6cf-4241-a545-ee2dcff73550")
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
            Me.CommandPrint1.ToolTipText = "Generate History Report"
            '
            'Separator2
            '
            Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator2.Key = "Separator"
            Me.Separator2.Name = "Separator2"
            '
            'CommandDeliveryOptions1
            '
            Me.CommandDeliveryOptions1.Image = CType(resources.GetObject("CommandDeliveryOptions1.Image"), System.Drawing.Image)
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
            Me.CommandPrint.ToolTipText = "Generate History Report"
            '
            'CommandMailReport
            '
            Me.CommandMailReport.Image = CType(resources.GetObject("CommandMailReport.Image"), System.Drawing.Image)
            Me.CommandMailReport.Key = "CommandMailReport"
            Me.CommandMailReport.Name = "CommandMailReport"
            Me.CommandMailReport.Shortcut = System.Windows.Forms.Shortcut.CtrlM
            Me.CommandMailReport.Text = "&Mail Report"
            Me.CommandMailReport.ToolTipText = "Mail History Report"
            '
            'CommandDeliverOptions
            '
            Me.CommandDeliverOptions.Key = COMMAND_DeliverOptions
            Me.CommandDeliverOptions.Name = "CommandDeliverOptions"
            Me.CommandDeliverOptions.Text = "Delivery Options"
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
            Me.TopRebar1.Size = New System.Drawing.Size(816, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'ContentPanel
            '
            Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
            Me.ContentPanel.Controls.Add(Me.DisplayOptionsPanel)
            Me.ContentPanel.Controls.Add(Me.MainErrorSplitter)
            Me.ContentPanel.Controls.Add(Me.MainErrorBox)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 26)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
            Me.ContentPanel.Size = New System.Drawing.Size(816, 478)
            Me.ContentPanel.TabIndex = 3
            '
            'DisplayOptionsPanel
            '
            Me.DisplayOptionsPanel.AutoScroll = True
            Me.DisplayOptionsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.DisplayOptionsPanel.Controls.Add(Me.FiltersGroupBox)
            Me.DisplayOptionsPanel.Controls.Add(Me.OrderTypeGroupBox)
            Me.DisplayOptionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DisplayOptionsPanel.Location = New System.Drawing.Point(5, 23)
            Me.DisplayOptionsPanel.Name = "DisplayOptionsPanel"
            Me.DisplayOptionsPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.DisplayOptionsPanel.Size = New System.Drawing.Size(806, 450)
            Me.DisplayOptionsPanel.TabIndex = 0
            '
            'FiltersGroupBox
            '
            Me.FiltersGroupBox.Controls.Add(Me.LocationComboBox)
            Me.FiltersGroupBox.Controls.Add(Me.LocationLabel)
            Me.FiltersGroupBox.Controls.Add(Me.Label3)
            Me.FiltersGroupBox.Controls.Add(Me.StartDateLabel)
            Me.FiltersGroupBox.Controls.Add(Me.EndDateLabel)
            Me.FiltersGroupBox.Controls.Add(Me.EndDateCalendarCombo)
            Me.FiltersGroupBox.Controls.Add(Me.StartDateCalendarCombo)
            Me.FiltersGroupBox.Controls.Add(Me.PreDefinedDatesComboBox)
            Me.FiltersGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.FiltersGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.FiltersGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.FiltersGroupBox.Location = New System.Drawing.Point(5, 160)
            Me.FiltersGroupBox.Name = "FiltersGroupBox"
            Me.FiltersGroupBox.Size = New System.Drawing.Size(796, 120)
            Me.FiltersGroupBox.TabIndex = 1
            Me.FiltersGroupBox.Text = "Filters"
            '
            'LocationComboBox
            '
            Me.LocationComboBox.AllowDelete = False
            Me.LocationComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.LocationComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LocationComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LocationComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.LocationComboBox, DataTypeConstants.EmptyValidation)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.LocationComboBox.DesignTimeLayout = GridEXLayout1
            Me.LocationComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.LocationComboBox, "Location")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.LocationComboBox, "")
            Me.LocationComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LocationComboBox.Location = New System.Drawing.Point(16, 40)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.LocationComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.LocationComboBox, "")
            Me.LocationComboBox.Name = "LocationComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LocationComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.LocationComboBox, False)
            Me.LocationComboBox.SelectedItem = Nothing
            Me.LocationComboBox.SelectedObject = Nothing
            Me.LocationComboBox.Size = New System.Drawing.Size(180, 20)
            Me.LocationComboBox.SortName = Nothing
            Me.LocationComboBox.TabIndex = 1
            Me.LocationComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.LocationComboBox.Value = Nothing
            Me.LocationComboBox.ValueMember = "Id"
            Me.LocationComboBox.WasSelected = False
            '
            'LocationLabel
            '
            Me.LocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LocationLabel.Location = New System.Drawing.Point(16, 24)
            Me.LocationLabel.Name = "LocationLabel"
            Me.LocationLabel.Size = New System.Drawing.Size(72, 19)
            Me.LocationLabel.TabIndex = 1
            Me.LocationLabel.Text = "Location:"
            '
            'Label3
            '
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label3.Location = New System.Drawing.Point(16, 72)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(100, 16)
            Me.Label3.TabIndex = 2
            Me.Label3.Text = "Date:"
            '
            'StartDateLabel
            '
            Me.StartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.StartDateLabel.Location = New System.Drawing.Point(220, 72)
            Me.StartDateLabel.Name = "StartDateLabel"
            Me.StartDateLabel.Size = New System.Drawing.Size(100, 16)
            Me.StartDateLabel.TabIndex = 3
            Me.StartDateLabel.Text = "From:"
            '
            'EndDateLabel
            '
            Me.EndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EndDateLabel.Location = New System.Drawing.Point(424, 72)
            Me.EndDateLabel.Name = "EndDateLabel"
            Me.EndDateLabel.Size = New System.Drawing.Size(100, 16)
            Me.EndDateLabel.TabIndex = 4
            Me.EndDateLabel.Text = "To:"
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
            Me.EndDateCalendarCombo.Location = New System.Drawing.Point(424, 88)
            Me.EndDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
            Me.EndDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            Me.EndDateCalendarCombo.Name = "EndDateCalendarCombo"
            Me.EndDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
            Me.EndDateCalendarCombo.TabIndex = 4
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
            Me.StartDateCalendarCombo.Location = New System.Drawing.Point(220, 88)
            Me.StartDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
            Me.StartDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            Me.StartDateCalendarCombo.Name = "StartDateCalendarCombo"
            Me.StartDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
            Me.StartDateCalendarCombo.TabIndex = 3
            '
            'PreDefinedDatesComboBox
            '
            Me.PreDefinedDatesComboBox.AllowDelete = False
            Me.PreDefinedDatesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PreDefinedDatesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PreDefinedDatesComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PreDefinedDatesComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PreDefinedDatesComboBox, DataTypeConstants.EmptyValidation)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.PreDefinedDatesComboBox.DesignTimeLayout = GridEXLayout2
            Me.PreDefinedDatesComboBox.DisplayMember = "Description"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.PreDefinedDatesComboBox, "Date")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.PreDefinedDatesComboBox, "Custom Selection")
            Me.PreDefinedDatesComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PreDefinedDatesComboBox.Location = New System.Drawing.Point(16, 88)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.PreDefinedDatesComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.PreDefinedDatesComboBox, "")
            Me.PreDefinedDatesComboBox.Name = "PreDefinedDatesComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PreDefinedDatesComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.PreDefinedDatesComboBox, False)
            Me.PreDefinedDatesComboBox.SelectedItem = Nothing
            Me.PreDefinedDatesComboBox.SelectedObject = Nothing
            Me.PreDefinedDatesComboBox.Size = New System.Drawing.Size(180, 20)
            Me.PreDefinedDatesComboBox.SortName = Nothing
            Me.PreDefinedDatesComboBox.TabIndex = 2
            Me.PreDefinedDatesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.PreDefinedDatesComboBox.Value = Nothing
            Me.PreDefinedDatesComboBox.ValueMember = "Id"
            Me.PreDefinedDatesComboBox.WasSelected = False
            '
            'OrderTypeGroupBox
            '
            Me.OrderTypeGroupBox.Controls.Add(Me.RepackageOrderRadioButton)
            Me.OrderTypeGroupBox.Controls.Add(Me.WorkOrderOutRadioButton)
            Me.OrderTypeGroupBox.Controls.Add(Me.TransferOrderRadioButton)
            Me.OrderTypeGroupBox.Controls.Add(Me.WorkOrderInRadioButton)
            Me.OrderTypeGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.OrderTypeGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.OrderTypeGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.OrderTypeGroupBox.Location = New System.Drawing.Point(5, 5)
            Me.OrderTypeGroupBox.Name = "OrderTypeGroupBox"
            Me.OrderTypeGroupBox.Size = New System.Drawing.Size(796, 155)
            Me.OrderTypeGroupBox.TabIndex = 0
            Me.OrderTypeGroupBox.Text = "Order Type"
            '
            'RepackageOrderRadioButton
            '
            Me.RepackageOrderRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RepackageOrderRadioButton.Location = New System.Drawing.Point(16, 120)
            Me.RepackageOrderRadioButton.Name = "RepackageOrderRadioButton"
            Me.RepackageOrderRadioButton.Size = New System.Drawing.Size(120, 20)
            Me.RepackageOrderRadioButton.TabIndex = 3
            Me.RepackageOrderRadioButton.Text = "Repackage Order"
            '
            'WorkOrderOutRadioButton
            '
            Me.WorkOrderOutRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.WorkOrderOutRadioButton.Location = New System.Drawing.Point(16, 56)
            Me.WorkOrderOutRadioButton.Name = "WorkOrderOutRadioButton"
            Me.WorkOrderOutRadioButton.Size = New System.Drawing.Size(120, 20)
            Me.WorkOrderOutRadioButton.TabIndex = 1
            Me.WorkOrderOutRadioButton.Text = "Work Order Out"
            '
            'TransferOrderRadioButton
            '
            Me.TransferOrderRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TransferOrderRadioButton.Location = New System.Drawing.Point(16, 88)
            Me.TransferOrderRadioButton.Name = "TransferOrderRadioButton"
            Me.TransferOrderRadioButton.Size = New System.Drawing.Size(120, 20)
            Me.TransferOrderRadioButton.TabIndex = 2
            Me.TransferOrderRadioButton.Text = "Transfer Order"
            '
            'WorkOrderInRadioButton
            '
            Me.WorkOrderInRadioButton.Checked = True
            Me.WorkOrderInRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.WorkOrderInRadioButton.Location = New System.Drawing.Point(16, 24)
            Me.WorkOrderInRadioButton.Name = "WorkOrderInRadioButton"
            Me.WorkOrderInRadioButton.Size = New System.Drawing.Size(120, 20)
            Me.WorkOrderInRadioButton.TabIndex = 0
            Me.WorkOrderInRadioButton.TabStop = True
            Me.WorkOrderInRadioButton.Text = "Work Order In"
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(5, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(806, 1)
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
            Me.MainErrorBox.IsCaptionAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(5, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(806, 22)
            Me.MainErrorBox.Splitter = Nothing
            Me.MainErrorBox.TabIndex = 6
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
            'LogHistoryReportPane
            '
            Me.Controls.Add(Me.ContentPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.WorkOrderInRadioButton
            Me.Name = "LogHistoryReportPane"
            Me.Size = New System.Drawing.Size(816, 504)
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            Me.DisplayOptionsPanel.ResumeLayout(False)
            CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.FiltersGroupBox.ResumeLayout(False)
            CType(Me.OrderTypeGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.OrderTypeGroupBox.ResumeLayout(False)
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainTextBoxValidator As TextBoxValidator
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandMailReport As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents EndDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents StartDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents PreDefinedDatesComboBox As ComboBox
        Friend WithEvents LocationComboBox As ComboBox
        Friend WithEvents LocationLabel As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents StartDateLabel As System.Windows.Forms.Label
        Friend WithEvents EndDateLabel As System.Windows.Forms.Label
        Friend WithEvents MainErrorBox As MessageSummary
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents DisplayOptionsPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
        Friend WithEvents WorkOrderInRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents WorkOrderOutRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents RepackageOrderRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents TransferOrderRadioButton As Janus.Windows.EditControls.UIRadioButton
        Friend WithEvents OrderTypeGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents FiltersGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliverOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    End Class
End Namespace
