Namespace Forms.Panes

    Partial Public Class WorkOrderInItemsAddEditPane

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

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
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderInItemsAddEditPane))
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.WorkOrderCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
            Me.CommandAddRatio1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddRatio")
            Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandCalculator1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Calculator)
            Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
            Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandAddRatio = New Janus.Windows.UI.CommandBars.UICommand("CommandAddRatio")
            Me.CommandCalculator = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Calculator)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary
            Me.SearchByComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.ItemMultiColumnComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
            Me.ViewInventoryDataGrid = New Obtavo.Windows.Forms.DataGrid
            Me.AddEntryGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.DataGridWorkOrdEntries = New Obtavo.Windows.Forms.DataGrid
            Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
            Me.UiButtonAddEntry = New Janus.Windows.EditControls.UIButton
            Me.QuickRatioButton = New Janus.Windows.EditControls.UIButton
            Me.Label1 = New System.Windows.Forms.Label
            Me.UiButtonRemoveEntry = New Janus.Windows.EditControls.UIButton
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ContentPanel.SuspendLayout()
            CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBox3.SuspendLayout()
            CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.AddEntryGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.AddEntryGroupBox.SuspendLayout()
            CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.UiGroupBox2.SuspendLayout()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose, Me.CommandRefresh, Me.CommandClose, Me.CommandAddRatio, Me.CommandCalculator})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("1383661d-212d-4f3e-876f-b32dcc116d5e")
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
            'WorkOrderCommandBar
            '
            Me.WorkOrderCommandBar.CommandManager = Me.MainCommandManager
            Me.WorkOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandAddRatio1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandCalculator1})
            Me.WorkOrderCommandBar.Key = "WorkOrderCommandBar"
            Me.WorkOrderCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.WorkOrderCommandBar.Name = "WorkOrderCommandBar"
            Me.WorkOrderCommandBar.RowIndex = 0
            Me.WorkOrderCommandBar.Size = New System.Drawing.Size(295, 26)
            Me.WorkOrderCommandBar.TabIndex = 0
            Me.WorkOrderCommandBar.Text = "WorkOrderCommandBar"
            '
            'CommandSaveAndClose1
            '
            Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
            Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
            Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
            Me.CommandSaveAndClose1.Text = "O&K"
            Me.CommandSaveAndClose1.ToolTipText = "Save And Continue"
            '
            'CommandAddRatio1
            '
            Me.CommandAddRatio1.Key = "CommandAddRatio"
            Me.CommandAddRatio1.Name = "CommandAddRatio1"
            Me.CommandAddRatio1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
            Me.CommandAddRatio1.ToolTipText = "Add New Master Package Ratio For This Item"
            '
            'CommandRefresh1
            '
            Me.CommandRefresh1.Key = COMMAND_Refresh
            Me.CommandRefresh1.Name = "CommandRefresh1"
            Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh1.ToolTipText = "Refresh "
            '
            'CommandClose1
            '
            Me.CommandClose1.Key = COMMAND_Close
            Me.CommandClose1.Name = "CommandClose1"
            Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandClose1.ToolTipText = "Close Window "
            '
            'Separator1
            '
            Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator1.Key = "Separator"
            Me.Separator1.Name = "Separator1"
            '
            'CommandCalculator1
            '
            Me.CommandCalculator1.Key = COMMAND_Calculator
            Me.CommandCalculator1.Name = "CommandCalculator1"
            '
            'CommandSaveAndClose
            '
            Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
            Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Text = "O&K"
            '
            'CommandRefresh
            '
            Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
            Me.CommandRefresh.Key = COMMAND_Refresh
            Me.CommandRefresh.Name = COMMAND_Refresh
            Me.CommandRefresh.Text = "Refresh"
            '
            'CommandClose
            '
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Close"
            '
            'CommandAddRatio
            '
            Me.CommandAddRatio.Image = CType(resources.GetObject("CommandAddRatio.Image"), System.Drawing.Image)
            Me.CommandAddRatio.Key = "CommandAddRatio"
            Me.CommandAddRatio.Name = "CommandAddRatio"
            Me.CommandAddRatio.Text = "&Add Item Ratio"
            '
            'CommandCalculator
            '
            Me.CommandCalculator.Image = CType(resources.GetObject("CommandCalculator.Image"), System.Drawing.Image)
            Me.CommandCalculator.Key = COMMAND_Calculator
            Me.CommandCalculator.Name = COMMAND_Calculator
            Me.CommandCalculator.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
            Me.CommandCalculator.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.CommandCalculator.ToolTipText = "Calculator"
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
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.WorkOrderCommandBar)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(800, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'MainErrorProvider
            '
            Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
            Me.MainErrorProvider.ContainerControl = Me
            '
            'MainErrorTextBoxValidator
            '
            Me.MainErrorTextBoxValidator.DisplayControl = Me.MessageSummary
            Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
            Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
            '
            'MessageSummary
            '
            Me.MessageSummary.Caption = "Add or edit your entries and click OK to continue."
            Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
            Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
            Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
            Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.MessageSummary.IsAlwaysVisible = True
            Me.MessageSummary.IsCaptionAlwaysVisible = True
            Me.MessageSummary.IsExpandable = True
            Me.MessageSummary.Location = New System.Drawing.Point(0, 26)
            Me.MessageSummary.Name = "MessageSummary"
            Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
            Me.MessageSummary.Size = New System.Drawing.Size(800, 24)
            Me.MessageSummary.Splitter = Nothing
            Me.MessageSummary.TabIndex = 1
            Me.MessageSummary.TabStop = False
            Me.MessageSummary.VisibilityTimerDelay = 100
            Me.MessageSummary.Visible = False
            '
            'SearchByComboBox
            '
            Me.SearchByComboBox.AllowDelete = False
            Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, Obtavo.Windows.Forms.DataTypeConstants.Other)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.SearchByComboBox.DesignTimeLayout = GridEXLayout3
            Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "Search By")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
            Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.SearchByComboBox.IsMouseWheelEnabled = True
            Me.SearchByComboBox.Location = New System.Drawing.Point(74, 20)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
            Me.SearchByComboBox.Name = "SearchByComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
            Me.SearchByComboBox.SelectedItem = Nothing
            Me.SearchByComboBox.SelectedObject = Nothing
            Me.SearchByComboBox.Size = New System.Drawing.Size(128, 20)
            Me.SearchByComboBox.SortName = Nothing
            Me.SearchByComboBox.TabIndex = 0
            Me.SearchByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.SearchByComboBox.Value = Nothing
            Me.SearchByComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            Me.SearchByComboBox.WasSelected = False
            '
            'ItemMultiColumnComboBox
            '
            Me.ItemMultiColumnComboBox.AllowDelete = False
            Me.ItemMultiColumnComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ItemMultiColumnComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemMultiColumnComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemMultiColumnComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ItemMultiColumnComboBox, Obtavo.Windows.Forms.DataTypeConstants.Other)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            Me.ItemMultiColumnComboBox.DesignTimeLayout = GridEXLayout4
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemMultiColumnComboBox, "Item")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemMultiColumnComboBox, EMPTYCOMBO_TEXT)
            Me.ItemMultiColumnComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ItemMultiColumnComboBox.IsMouseWheelEnabled = True
            Me.ItemMultiColumnComboBox.Location = New System.Drawing.Point(290, 20)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemMultiColumnComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemMultiColumnComboBox, "")
            Me.ItemMultiColumnComboBox.Name = "ItemMultiColumnComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemMultiColumnComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ItemMultiColumnComboBox, False)
            Me.ItemMultiColumnComboBox.SelectedItem = Nothing
            Me.ItemMultiColumnComboBox.SelectedObject = Nothing
            Me.ItemMultiColumnComboBox.Size = New System.Drawing.Size(224, 20)
            Me.ItemMultiColumnComboBox.SortName = Nothing
            Me.ItemMultiColumnComboBox.TabIndex = 1
            Me.ItemMultiColumnComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.ItemMultiColumnComboBox.Value = Nothing
            Me.ItemMultiColumnComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            Me.ItemMultiColumnComboBox.WasSelected = False
            '
            'ComboFocusTimer
            '
            Me.ComboFocusTimer.Interval = 200
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 50)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(800, 1)
            Me.MainErrorSplitter.TabIndex = 2
            Me.MainErrorSplitter.TabStop = False
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.UiGroupBox3)
            Me.ContentPanel.Controls.Add(Me.AddEntryGroupBox)
            Me.ContentPanel.Controls.Add(Me.UiGroupBox2)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 51)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Size = New System.Drawing.Size(800, 509)
            Me.ContentPanel.TabIndex = 3
            '
            'UiGroupBox3
            '
            Me.UiGroupBox3.Controls.Add(Me.ViewInventoryDataGrid)
            Me.UiGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
            Me.UiGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBox3.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.UiGroupBox3.Location = New System.Drawing.Point(0, 340)
            Me.UiGroupBox3.Name = "UiGroupBox3"
            Me.UiGroupBox3.Padding = New System.Windows.Forms.Padding(10, 5, 10, 0)
            Me.UiGroupBox3.Size = New System.Drawing.Size(800, 166)
            Me.UiGroupBox3.TabIndex = 2
            Me.UiGroupBox3.Text = "Current inventory for this item"
            '
            'ViewInventoryDataGrid
            '
            Me.ViewInventoryDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
            Me.ViewInventoryDataGrid.BorderStyle = Janus.Windows.GridEX.BorderStyle.Flat
            Me.ViewInventoryDataGrid.ByWhichColumnToSort = Nothing
            Me.ViewInventoryDataGrid.ColumnAutoResize = True
            Me.ViewInventoryDataGrid.ColumnToSort = Nothing
            Me.ViewInventoryDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ViewInventoryDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.ViewInventoryDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.ViewInventoryDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.ViewInventoryDataGrid.FocusStyle = Janus.Windows.GridEX.FocusStyle.Solid
            Me.ViewInventoryDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ViewInventoryDataGrid.GroupByBoxVisible = False
            Me.ViewInventoryDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            Me.ViewInventoryDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
            Me.ViewInventoryDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
            Me.ViewInventoryDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
            Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
            Me.ViewInventoryDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.ViewInventoryDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.[Default]
            Me.ViewInventoryDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.ViewInventoryDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ViewInventoryDataGrid.Indent = 24
            Me.ViewInventoryDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ViewInventoryDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout1.IsCurrentLayout = True
            GridEXLayout1.Key = "Items"
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.ViewInventoryDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
            Me.ViewInventoryDataGrid.Location = New System.Drawing.Point(10, 23)
            Me.ViewInventoryDataGrid.Name = "ViewInventoryDataGrid"
            Me.ViewInventoryDataGrid.RecordNavigator = True
            Me.ViewInventoryDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            Me.ViewInventoryDataGrid.RowFormatStyle.BackColor = System.Drawing.Color.WhiteSmoke
            Me.ViewInventoryDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.ViewInventoryDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
            Me.ViewInventoryDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
            Me.ViewInventoryDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.ViewInventoryDataGrid.ShowEmptyMessage = False
            Me.ViewInventoryDataGrid.Size = New System.Drawing.Size(780, 140)
            Me.ViewInventoryDataGrid.TabIndex = 0
            Me.ViewInventoryDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.ViewInventoryDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.ViewInventoryDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.Gainsboro
            Me.ViewInventoryDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'AddEntryGroupBox
            '
            Me.AddEntryGroupBox.Controls.Add(Me.DataGridWorkOrdEntries)
            Me.AddEntryGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.AddEntryGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddEntryGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AddEntryGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.AddEntryGroupBox.Location = New System.Drawing.Point(0, 40)
            Me.AddEntryGroupBox.Name = "AddEntryGroupBox"
            Me.AddEntryGroupBox.Padding = New System.Windows.Forms.Padding(10, 10, 10, 5)
            Me.AddEntryGroupBox.Size = New System.Drawing.Size(800, 300)
            Me.AddEntryGroupBox.TabIndex = 1
            '
            'DataGridWorkOrdEntries
            '
            Me.DataGridWorkOrdEntries.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.DataGridWorkOrdEntries.AlternatingColors = True
            Me.DataGridWorkOrdEntries.ByWhichColumnToSort = Nothing
            Me.DataGridWorkOrdEntries.ColumnAutoResize = True
            Me.DataGridWorkOrdEntries.ColumnToSort = Nothing
            Me.DataGridWorkOrdEntries.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridWorkOrdEntries.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridWorkOrdEntries.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.DataGridWorkOrdEntries.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.[Default]
            Me.DataGridWorkOrdEntries.FocusCellFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Glass
            Me.DataGridWorkOrdEntries.FocusCellFormatStyle.Key = "FocusedSell"
            Me.DataGridWorkOrdEntries.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.DataGridWorkOrdEntries.FocusCellFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.DataGridWorkOrdEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridWorkOrdEntries.GroupByBoxVisible = False
            Me.DataGridWorkOrdEntries.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
            Me.DataGridWorkOrdEntries.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
            Me.DataGridWorkOrdEntries.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.DataGridWorkOrdEntries.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridWorkOrdEntries.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout2.IsCurrentLayout = True
            GridEXLayout2.Key = "AddWoEntity"
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.DataGridWorkOrdEntries.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
            Me.DataGridWorkOrdEntries.Location = New System.Drawing.Point(10, 12)
            Me.DataGridWorkOrdEntries.Name = "DataGridWorkOrdEntries"
            Me.DataGridWorkOrdEntries.RecordNavigator = True
            Me.DataGridWorkOrdEntries.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.DataGridWorkOrdEntries.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.ControlLight
            Me.DataGridWorkOrdEntries.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
            Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
            Me.DataGridWorkOrdEntries.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
            Me.DataGridWorkOrdEntries.ShowEmptyMessage = False
            Me.DataGridWorkOrdEntries.Size = New System.Drawing.Size(780, 280)
            Me.DataGridWorkOrdEntries.TabIndex = 6
            Me.DataGridWorkOrdEntries.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DataGridWorkOrdEntries.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
            Me.DataGridWorkOrdEntries.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'UiGroupBox2
            '
            Me.UiGroupBox2.Controls.Add(Me.UiButtonAddEntry)
            Me.UiGroupBox2.Controls.Add(Me.SearchByComboBox)
            Me.UiGroupBox2.Controls.Add(Me.QuickRatioButton)
            Me.UiGroupBox2.Controls.Add(Me.Label1)
            Me.UiGroupBox2.Controls.Add(Me.UiButtonRemoveEntry)
            Me.UiGroupBox2.Controls.Add(Me.ItemMultiColumnComboBox)
            Me.UiGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
            Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.UiGroupBox2.Location = New System.Drawing.Point(0, 0)
            Me.UiGroupBox2.Name = "UiGroupBox2"
            Me.UiGroupBox2.Size = New System.Drawing.Size(800, 40)
            Me.UiGroupBox2.TabIndex = 0
            Me.UiGroupBox2.Text = "Add/Edit Items"
            '
            'UiButtonAddEntry
            '
            Me.UiButtonAddEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonAddEntry.Image = CType(resources.GetObject("UiButtonAddEntry.Image"), System.Drawing.Image)
            Me.UiButtonAddEntry.Location = New System.Drawing.Point(534, 18)
            Me.UiButtonAddEntry.Name = "UiButtonAddEntry"
            Me.UiButtonAddEntry.Size = New System.Drawing.Size(124, 22)
            Me.UiButtonAddEntry.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.UiButtonAddEntry.TabIndex = 2
            Me.UiButtonAddEntry.Text = "Add Entry"
            '
            'QuickRatioButton
            '
            Me.QuickRatioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.QuickRatioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.QuickRatioButton.Image = CType(resources.GetObject("QuickRatioButton.Image"), System.Drawing.Image)
            Me.QuickRatioButton.Location = New System.Drawing.Point(798, 16)
            Me.QuickRatioButton.Name = "QuickRatioButton"
            Me.QuickRatioButton.Size = New System.Drawing.Size(124, 22)
            Me.QuickRatioButton.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.QuickRatioButton.TabIndex = 5
            Me.QuickRatioButton.Text = "Add Quick Ratio..."
            Me.QuickRatioButton.Visible = False
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(10, 20)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(100, 20)
            Me.Label1.TabIndex = 1
            Me.Label1.Text = "Search By:"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiButtonRemoveEntry
            '
            Me.UiButtonRemoveEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonRemoveEntry.Image = CType(resources.GetObject("UiButtonRemoveEntry.Image"), System.Drawing.Image)
            Me.UiButtonRemoveEntry.Location = New System.Drawing.Point(666, 18)
            Me.UiButtonRemoveEntry.Name = "UiButtonRemoveEntry"
            Me.UiButtonRemoveEntry.Size = New System.Drawing.Size(124, 22)
            Me.UiButtonRemoveEntry.StateStyles.FormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.UiButtonRemoveEntry.TabIndex = 3
            Me.UiButtonRemoveEntry.Text = "Remove Entry"
            '
            'WorkOrderInItemsAddEditPane
            '
            Me.AutoScroll = True
            Me.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.AutoScrollMinSize = New System.Drawing.Size(790, 550)
            Me.Controls.Add(Me.ContentPanel)
            Me.Controls.Add(Me.MainErrorSplitter)
            Me.Controls.Add(Me.MessageSummary)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.ItemMultiColumnComboBox
            Me.Name = "WorkOrderInItemsAddEditPane"
            Me.Size = New System.Drawing.Size(800, 560)
            Me.Title = "Work Order In"
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.WorkOrderCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBox3.ResumeLayout(False)
            CType(Me.ViewInventoryDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.AddEntryGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.AddEntryGroupBox.ResumeLayout(False)
            CType(Me.DataGridWorkOrdEntries, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBox2.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents WorkOrderCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddRatio1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddRatio As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
        Friend WithEvents MessageSummary As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents SearchByComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents ItemMultiColumnComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents AddEntryGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiButtonAddEntry As Janus.Windows.EditControls.UIButton
        Friend WithEvents QuickRatioButton As Janus.Windows.EditControls.UIButton
        Friend WithEvents UiButtonRemoveEntry As Janus.Windows.EditControls.UIButton
        Friend WithEvents DataGridWorkOrdEntries As Obtavo.Windows.Forms.DataGrid
        Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents ViewInventoryDataGrid As Obtavo.Windows.Forms.DataGrid
        Friend WithEvents CommandCalculator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCalculator As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand

    End Class

End Namespace
