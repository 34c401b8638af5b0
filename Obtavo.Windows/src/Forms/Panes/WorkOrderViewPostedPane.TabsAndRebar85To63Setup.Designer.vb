Imports Obtavo.WinControls
Namespace Forms.Panes
Partial Class WorkOrderViewPostedPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderViewPostedPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.CommandStatusView.CommandType = Janus.Windows.UI.CommandBars.CommandType.Command
        Me.CommandStatusView.Key = "CommandStatusView"
        Me.CommandStatusView.Name = "CommandStatusView"
        Me.CommandStatusView.Text = "Generate"
        Me.CommandConsolidateWorkOrders.Key = Me.COMMAND_ConsolidateWorkOrders
        Me.CommandConsolidateWorkOrders.Name = Me.COMMAND_ConsolidateWorkOrders
        Me.CommandConsolidateWorkOrders.Text = "Consolidate Work Orders"
        Me.MainPanel.Controls.Add(Me.Panel2)
        Me.MainPanel.Controls.Add(Me.TopRebar1)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(856, 632)
        Me.MainPanel.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Panel2.Controls.Add(Me.WorkOrdersTab)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(856, 580)
        Me.Panel2.TabIndex = 4
        '
        'WorkOrdersTab
        '
        Me.WorkOrdersTab.Controls.Add(Me.WorkOrderInTabPage)
        Me.WorkOrdersTab.Controls.Add(Me.WorkOrderOutTabPage)
        Me.WorkOrdersTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersTab.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersTab.Name = "WorkOrdersTab"
        Me.WorkOrdersTab.Size = New System.Drawing.Size(846, 570)
        Me.WorkOrdersTab.TabIndex = 3
        Me.WorkOrdersTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.WorkOrderInTabPage, Me.WorkOrderOutTabPage})
        Me.WorkOrdersTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.WordPad2003
        '
        'WorkOrderInTabPage
        '
        Me.WorkOrderInTabPage.Controls.Add(Me.WorkOrdersInDataGrid)
        Me.WorkOrderInTabPage.Location = New System.Drawing.Point(1, 21)
        Me.WorkOrderInTabPage.Name = "WorkOrderInTabPage"
        Me.WorkOrderInTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.WorkOrderInTabPage.Size = New System.Drawing.Size(844, 548)
        Me.WorkOrderInTabPage.TabIndex = 0
        Me.WorkOrderInTabPage.Text = "Posted Work Order In"
        '
        'WorkOrdersInDataGrid
        '
        Me.WorkOrdersInDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersInDataGrid.ByWhichColumnToSort = Nothing
        Me.WorkOrdersInDataGrid.ColumnAutoResize = True
        Me.WorkOrdersInDataGrid.ColumnToSort = Nothing
        Me.WorkOrdersInDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersInDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.WorkOrdersInDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.WorkOrdersInDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.WorkOrdersInDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersInDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Light
        Me.WorkOrdersInDataGrid.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.WorkOrdersInDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.WorkOrdersInDataGrid.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.WorkOrdersInDataGrid.GroupByBoxVisible = False
        Me.WorkOrdersInDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.WorkOrdersInDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.WorkOrdersInDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook
        Me.WorkOrdersInDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersInDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.ExpandedGroup
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.WorkOrdersInDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.WorkOrdersInDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.WorkOrdersInDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.WorkOrdersInDataGrid.Hierarchical = True
        Me.WorkOrdersInDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrdersInDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "WorkOrderViewGrid"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.WorkOrdersInDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.WorkOrdersInDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersInDataGrid.Name = "WorkOrdersInDataGrid"
        Me.WorkOrdersInDataGrid.RecordNavigator = True
        Me.WorkOrdersInDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersInDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.WorkOrdersInDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersInDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersInDataGrid.ShowEmptyMessage = False
        Me.WorkOrdersInDataGrid.Size = New System.Drawing.Size(834, 538)
        Me.WorkOrdersInDataGrid.TabIndex = 2
        Me.WorkOrdersInDataGrid.ThemedAreas = CType(959, Janus.Windows.GridEX.ThemedArea)
        Me.WorkOrdersInDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.WorkOrdersInDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.WorkOrdersInDataGrid.VisualStyleAreas.ControlBorderStyle = Janus.Windows.GridEX.VisualStyle.Standard
        '
        'WorkOrderOutTabPage
        '
        Me.WorkOrderOutTabPage.Controls.Add(Me.WorkOrdersOutDataGrid)
        Me.WorkOrderOutTabPage.Location = New System.Drawing.Point(1, 21)
        Me.WorkOrderOutTabPage.Name = "WorkOrderOutTabPage"
        Me.WorkOrderOutTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.WorkOrderOutTabPage.Size = New System.Drawing.Size(844, 548)
        Me.WorkOrderOutTabPage.TabIndex = 1
        Me.WorkOrderOutTabPage.Text = "Posted Work Order Out"
        '
        'WorkOrdersOutDataGrid
        '
        Me.WorkOrdersOutDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersOutDataGrid.ByWhichColumnToSort = Nothing
        Me.WorkOrdersOutDataGrid.ColumnAutoResize = True
        Me.WorkOrdersOutDataGrid.ColumnToSort = Nothing
        Me.WorkOrdersOutDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkOrdersOutDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.WorkOrdersOutDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.WorkOrdersOutDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.WorkOrdersOutDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.WorkOrdersOutDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Light
        Me.WorkOrdersOutDataGrid.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.WorkOrdersOutDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.WorkOrdersOutDataGrid.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.WorkOrdersOutDataGrid.GroupByBoxVisible = False
        Me.WorkOrdersOutDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.WorkOrdersOutDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.WorkOrdersOutDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook
        Me.WorkOrdersOutDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.WorkOrdersOutDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.ExpandedGroup
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.WorkOrdersOutDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.WorkOrdersOutDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.WorkOrdersOutDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.WorkOrdersOutDataGrid.Hierarchical = True
        Me.WorkOrdersOutDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrdersOutDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout2.IsCurrentLayout = True
        GridEXLayout2.Key = "WorkOrderViewGrid"
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.WorkOrdersOutDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
        Me.WorkOrdersOutDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.WorkOrdersOutDataGrid.Name = "WorkOrdersOutDataGrid"
        Me.WorkOrdersOutDataGrid.RecordNavigator = True
        Me.WorkOrdersOutDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.WorkOrdersOutDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.WorkOrdersOutDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersOutDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkOrdersOutDataGrid.ShowEmptyMessage = False
        Me.WorkOrdersOutDataGrid.Size = New System.Drawing.Size(834, 538)
        Me.WorkOrdersOutDataGrid.TabIndex = 3
        Me.WorkOrdersOutDataGrid.ThemedAreas = CType(959, Janus.Windows.GridEX.ThemedArea)
        Me.WorkOrdersOutDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.WorkOrdersOutDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.WorkOrdersOutDataGrid.VisualStyleAreas.ControlBorderStyle = Janus.Windows.GridEX.VisualStyle.Standard
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PostedWOCommandBar, Me.WorkOrdderReportsCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.PostedWOCommandBar)
        Me.TopRebar1.Controls.Add(Me.WorkOrdderReportsCommandBar)
        Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(856, 52)
        Me.TopRebar1.TabIndex = 0
        Me.TopRebar1.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 606)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(856, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 606)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar85
        '
        Me.TopRebar85.CommandManager = Me.MainCommandManager
        Me.TopRebar85.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar85.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar85.Name = "TopRebar85"
        Me.TopRebar85.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar85.TabIndex = 0
        '
        'LeftRebar85
        '
        Me.LeftRebar85.CommandManager = Me.MainCommandManager
        Me.LeftRebar85.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar85.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar85.Name = "LeftRebar85"
        Me.LeftRebar85.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar85.TabIndex = 0
        '
        'RightRebar85
        '
        Me.RightRebar85.CommandManager = Me.MainCommandManager
        Me.RightRebar85.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar85.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar85.Name = "RightRebar85"
        Me.RightRebar85.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar85.TabIndex = 0
        '
        'TopRebar84
        '
        Me.TopRebar84.CommandManager = Me.MainCommandManager
        Me.TopRebar84.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar84.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar84.Name = "TopRebar84"
        Me.TopRebar84.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar84.TabIndex = 0
        '
        'LeftRebar84
        '
        Me.LeftRebar84.CommandManager = Me.MainCommandManager
        Me.LeftRebar84.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar84.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar84.Name = "LeftRebar84"
        Me.LeftRebar84.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar84.TabIndex = 0
        '
        'RightRebar84
        '
        Me.RightRebar84.CommandManager = Me.MainCommandManager
        Me.RightRebar84.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar84.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar84.Name = "RightRebar84"
        Me.RightRebar84.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar84.TabIndex = 0
        '
        'TopRebar83
        '
        Me.TopRebar83.CommandManager = Me.MainCommandManager
        Me.TopRebar83.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar83.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar83.Name = "TopRebar83"
        Me.TopRebar83.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar83.TabIndex = 0
        '
        'LeftRebar83
        '
        Me.LeftRebar83.CommandManager = Me.MainCommandManager
        Me.LeftRebar83.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar83.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar83.Name = "LeftRebar83"
        Me.LeftRebar83.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar83.TabIndex = 0
        '
        'RightRebar83
        '
        Me.RightRebar83.CommandManager = Me.MainCommandManager
        Me.RightRebar83.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar83.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar83.Name = "RightRebar83"
        Me.RightRebar83.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar83.TabIndex = 0
        '
        'TopRebar82
        '
        Me.TopRebar82.CommandManager = Me.MainCommandManager
        Me.TopRebar82.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar82.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar82.Name = "TopRebar82"
        Me.TopRebar82.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar82.TabIndex = 0
        '
        'LeftRebar82
        '
        Me.LeftRebar82.CommandManager = Me.MainCommandManager
        Me.LeftRebar82.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar82.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar82.Name = "LeftRebar82"
        Me.LeftRebar82.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar82.TabIndex = 0
        '
        'RightRebar82
        '
        Me.RightRebar82.CommandManager = Me.MainCommandManager
        Me.RightRebar82.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar82.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar82.Name = "RightRebar82"
        Me.RightRebar82.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar82.TabIndex = 0
        '
        'TopRebar81
        '
        Me.TopRebar81.CommandManager = Me.MainCommandManager
        Me.TopRebar81.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar81.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar81.Name = "TopRebar81"
        Me.TopRebar81.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar81.TabIndex = 0
        '
        'LeftRebar81
        '
        Me.LeftRebar81.CommandManager = Me.MainCommandManager
        Me.LeftRebar81.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar81.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar81.Name = "LeftRebar81"
        Me.LeftRebar81.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar81.TabIndex = 0
        '
        'RightRebar81
        '
        Me.RightRebar81.CommandManager = Me.MainCommandManager
        Me.RightRebar81.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar81.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar81.Name = "RightRebar81"
        Me.RightRebar81.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar81.TabIndex = 0
        '
        'TopRebar80
        '
        Me.TopRebar80.CommandManager = Me.MainCommandManager
        Me.TopRebar80.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar80.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar80.Name = "TopRebar80"
        Me.TopRebar80.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar80.TabIndex = 0
        '
        'LeftRebar80
        '
        Me.LeftRebar80.CommandManager = Me.MainCommandManager
        Me.LeftRebar80.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar80.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar80.Name = "LeftRebar80"
        Me.LeftRebar80.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar80.TabIndex = 0
        '
        'RightRebar80
        '
        Me.RightRebar80.CommandManager = Me.MainCommandManager
        Me.RightRebar80.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar80.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar80.Name = "RightRebar80"
        Me.RightRebar80.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar80.TabIndex = 0
        '
        'TopRebar79
        '
        Me.TopRebar79.CommandManager = Me.MainCommandManager
        Me.TopRebar79.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar79.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar79.Name = "TopRebar79"
        Me.TopRebar79.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar79.TabIndex = 0
        '
        'LeftRebar79
        '
        Me.LeftRebar79.CommandManager = Me.MainCommandManager
        Me.LeftRebar79.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar79.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar79.Name = "LeftRebar79"
        Me.LeftRebar79.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar79.TabIndex = 0
        '
        'RightRebar79
        '
        Me.RightRebar79.CommandManager = Me.MainCommandManager
        Me.RightRebar79.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar79.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar79.Name = "RightRebar79"
        Me.RightRebar79.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar79.TabIndex = 0
        '
        'TopRebar78
        '
        Me.TopRebar78.CommandManager = Me.MainCommandManager
        Me.TopRebar78.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar78.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar78.Name = "TopRebar78"
        Me.TopRebar78.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar78.TabIndex = 0
        '
        'LeftRebar78
        '
        Me.LeftRebar78.CommandManager = Me.MainCommandManager
        Me.LeftRebar78.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar78.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar78.Name = "LeftRebar78"
        Me.LeftRebar78.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar78.TabIndex = 0
        '
        'RightRebar78
        '
        Me.RightRebar78.CommandManager = Me.MainCommandManager
        Me.RightRebar78.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar78.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar78.Name = "RightRebar78"
        Me.RightRebar78.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar78.TabIndex = 0
        '
        'TopRebar77
        '
        Me.TopRebar77.CommandManager = Me.MainCommandManager
        Me.TopRebar77.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar77.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar77.Name = "TopRebar77"
        Me.TopRebar77.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar77.TabIndex = 0
        '
        'LeftRebar77
        '
        Me.LeftRebar77.CommandManager = Me.MainCommandManager
        Me.LeftRebar77.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar77.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar77.Name = "LeftRebar77"
        Me.LeftRebar77.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar77.TabIndex = 0
        '
        'RightRebar77
        '
        Me.RightRebar77.CommandManager = Me.MainCommandManager
        Me.RightRebar77.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar77.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar77.Name = "RightRebar77"
        Me.RightRebar77.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar77.TabIndex = 0
        '
        'TopRebar76
        '
        Me.TopRebar76.CommandManager = Me.MainCommandManager
        Me.TopRebar76.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar76.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar76.Name = "TopRebar76"
        Me.TopRebar76.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar76.TabIndex = 0
        '
        'LeftRebar76
        '
        Me.LeftRebar76.CommandManager = Me.MainCommandManager
        Me.LeftRebar76.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar76.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar76.Name = "LeftRebar76"
        Me.LeftRebar76.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar76.TabIndex = 0
        '
        'RightRebar76
        '
        Me.RightRebar76.CommandManager = Me.MainCommandManager
        Me.RightRebar76.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar76.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar76.Name = "RightRebar76"
        Me.RightRebar76.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar76.TabIndex = 0
        '
        'TopRebar75
        '
        Me.TopRebar75.CommandManager = Me.MainCommandManager
        Me.TopRebar75.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar75.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar75.Name = "TopRebar75"
        Me.TopRebar75.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar75.TabIndex = 0
        '
        'LeftRebar75
        '
        Me.LeftRebar75.CommandManager = Me.MainCommandManager
        Me.LeftRebar75.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar75.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar75.Name = "LeftRebar75"
        Me.LeftRebar75.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar75.TabIndex = 0
        '
        'RightRebar75
        '
        Me.RightRebar75.CommandManager = Me.MainCommandManager
        Me.RightRebar75.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar75.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar75.Name = "RightRebar75"
        Me.RightRebar75.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar75.TabIndex = 0
        '
        'TopRebar74
        '
        Me.TopRebar74.CommandManager = Me.MainCommandManager
        Me.TopRebar74.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar74.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar74.Name = "TopRebar74"
        Me.TopRebar74.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar74.TabIndex = 0
        '
        'LeftRebar74
        '
        Me.LeftRebar74.CommandManager = Me.MainCommandManager
        Me.LeftRebar74.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar74.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar74.Name = "LeftRebar74"
        Me.LeftRebar74.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar74.TabIndex = 0
        '
        'RightRebar74
        '
        Me.RightRebar74.CommandManager = Me.MainCommandManager
        Me.RightRebar74.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar74.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar74.Name = "RightRebar74"
        Me.RightRebar74.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar74.TabIndex = 0
        '
        'TopRebar73
        '
        Me.TopRebar73.CommandManager = Me.MainCommandManager
        Me.TopRebar73.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar73.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar73.Name = "TopRebar73"
        Me.TopRebar73.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar73.TabIndex = 0
        '
        'LeftRebar73
        '
        Me.LeftRebar73.CommandManager = Me.MainCommandManager
        Me.LeftRebar73.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar73.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar73.Name = "LeftRebar73"
        Me.LeftRebar73.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar73.TabIndex = 0
        '
        'RightRebar73
        '
        Me.RightRebar73.CommandManager = Me.MainCommandManager
        Me.RightRebar73.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar73.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar73.Name = "RightRebar73"
        Me.RightRebar73.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar73.TabIndex = 0
        '
        'TopRebar72
        '
        Me.TopRebar72.CommandManager = Me.MainCommandManager
        Me.TopRebar72.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar72.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar72.Name = "TopRebar72"
        Me.TopRebar72.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar72.TabIndex = 0
        '
        'LeftRebar72
        '
        Me.LeftRebar72.CommandManager = Me.MainCommandManager
        Me.LeftRebar72.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar72.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar72.Name = "LeftRebar72"
        Me.LeftRebar72.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar72.TabIndex = 0
        '
        'RightRebar72
        '
        Me.RightRebar72.CommandManager = Me.MainCommandManager
        Me.RightRebar72.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar72.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar72.Name = "RightRebar72"
        Me.RightRebar72.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar72.TabIndex = 0
        '
        'TopRebar71
        '
        Me.TopRebar71.CommandManager = Me.MainCommandManager
        Me.TopRebar71.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar71.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar71.Name = "TopRebar71"
        Me.TopRebar71.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar71.TabIndex = 0
        '
        'LeftRebar71
        '
        Me.LeftRebar71.CommandManager = Me.MainCommandManager
        Me.LeftRebar71.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar71.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar71.Name = "LeftRebar71"
        Me.LeftRebar71.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar71.TabIndex = 0
        '
        'RightRebar71
        '
        Me.RightRebar71.CommandManager = Me.MainCommandManager
        Me.RightRebar71.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar71.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar71.Name = "RightRebar71"
        Me.RightRebar71.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar71.TabIndex = 0
        '
        'TopRebar70
        '
        Me.TopRebar70.CommandManager = Me.MainCommandManager
        Me.TopRebar70.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar70.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar70.Name = "TopRebar70"
        Me.TopRebar70.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar70.TabIndex = 0
        '
        'LeftRebar70
        '
        Me.LeftRebar70.CommandManager = Me.MainCommandManager
        Me.LeftRebar70.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar70.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar70.Name = "LeftRebar70"
        Me.LeftRebar70.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar70.TabIndex = 0
        '
        'RightRebar70
        '
        Me.RightRebar70.CommandManager = Me.MainCommandManager
        Me.RightRebar70.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar70.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar70.Name = "RightRebar70"
        Me.RightRebar70.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar70.TabIndex = 0
        '
        'TopRebar69
        '
        Me.TopRebar69.CommandManager = Me.MainCommandManager
        Me.TopRebar69.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar69.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar69.Name = "TopRebar69"
        Me.TopRebar69.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar69.TabIndex = 0
        '
        'LeftRebar69
        '
        Me.LeftRebar69.CommandManager = Me.MainCommandManager
        Me.LeftRebar69.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar69.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar69.Name = "LeftRebar69"
        Me.LeftRebar69.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar69.TabIndex = 0
        '
        'RightRebar69
        '
        Me.RightRebar69.CommandManager = Me.MainCommandManager
        Me.RightRebar69.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar69.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar69.Name = "RightRebar69"
        Me.RightRebar69.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar69.TabIndex = 0
        '
        'TopRebar68
        '
        Me.TopRebar68.CommandManager = Me.MainCommandManager
        Me.TopRebar68.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar68.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar68.Name = "TopRebar68"
        Me.TopRebar68.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar68.TabIndex = 0
        '
        'LeftRebar68
        '
        Me.LeftRebar68.CommandManager = Me.MainCommandManager
        Me.LeftRebar68.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar68.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar68.Name = "LeftRebar68"
        Me.LeftRebar68.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar68.TabIndex = 0
        '
        'RightRebar68
        '
        Me.RightRebar68.CommandManager = Me.MainCommandManager
        Me.RightRebar68.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar68.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar68.Name = "RightRebar68"
        Me.RightRebar68.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar68.TabIndex = 0
        '
        'TopRebar67
        '
        Me.TopRebar67.CommandManager = Me.MainCommandManager
        Me.TopRebar67.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar67.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar67.Name = "TopRebar67"
        Me.TopRebar67.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar67.TabIndex = 0
        '
        'LeftRebar67
        '
        Me.LeftRebar67.CommandManager = Me.MainCommandManager
        Me.LeftRebar67.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar67.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar67.Name = "LeftRebar67"
        Me.LeftRebar67.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar67.TabIndex = 0
        '
        'RightRebar67
        '
        Me.RightRebar67.CommandManager = Me.MainCommandManager
        Me.RightRebar67.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar67.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar67.Name = "RightRebar67"
        Me.RightRebar67.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar67.TabIndex = 0
        '
        'TopRebar66
        '
        Me.TopRebar66.CommandManager = Me.MainCommandManager
        Me.TopRebar66.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar66.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar66.Name = "TopRebar66"
        Me.TopRebar66.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar66.TabIndex = 0
        '
        'LeftRebar66
        '
        Me.LeftRebar66.CommandManager = Me.MainCommandManager
        Me.LeftRebar66.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar66.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar66.Name = "LeftRebar66"
        Me.LeftRebar66.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar66.TabIndex = 0
        '
        'RightRebar66
        '
        Me.RightRebar66.CommandManager = Me.MainCommandManager
        Me.RightRebar66.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar66.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar66.Name = "RightRebar66"
        Me.RightRebar66.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar66.TabIndex = 0
        '
        'TopRebar65
        '
        Me.TopRebar65.CommandManager = Me.MainCommandManager
        Me.TopRebar65.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar65.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar65.Name = "TopRebar65"
        Me.TopRebar65.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar65.TabIndex = 0
        '
        'LeftRebar65
        '
        Me.LeftRebar65.CommandManager = Me.MainCommandManager
        Me.LeftRebar65.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar65.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar65.Name = "LeftRebar65"
        Me.LeftRebar65.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar65.TabIndex = 0
        '
        'RightRebar65
        '
        Me.RightRebar65.CommandManager = Me.MainCommandManager
        Me.RightRebar65.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar65.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar65.Name = "RightRebar65"
        Me.RightRebar65.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar65.TabIndex = 0
        '
        'TopRebar64
        '
        Me.TopRebar64.CommandManager = Me.MainCommandManager
        Me.TopRebar64.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar64.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar64.Name = "TopRebar64"
        Me.TopRebar64.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar64.TabIndex = 0
        '
        'LeftRebar64
        '
        Me.LeftRebar64.CommandManager = Me.MainCommandManager
        Me.LeftRebar64.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar64.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar64.Name = "LeftRebar64"
        Me.LeftRebar64.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar64.TabIndex = 0
        '
        'RightRebar64
        '
        Me.RightRebar64.CommandManager = Me.MainCommandManager
        Me.RightRebar64.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar64.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar64.Name = "RightRebar64"
        Me.RightRebar64.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar64.TabIndex = 0
        '
        'TopRebar63
        '
        Me.TopRebar63.CommandManager = Me.MainCommandManager
        Me.TopRebar63.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar63.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar63.Name = "TopRebar63"
        Me.TopRebar63.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar63.TabIndex = 0
        '
        'LeftRebar63
        '
        Me.LeftRebar63.CommandManager = Me.MainCommandManager
        Me.LeftRebar63.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar63.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar63.Name = "LeftRebar63"
        Me.LeftRebar63.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar63.TabIndex = 0
        '
        'RightRebar63
        '
        Me.RightRebar63.CommandManager = Me.MainCommandManager
        Me.RightRebar63.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar63.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar63.Name = "RightRebar63"
    End Sub

End Class
End Namespace
