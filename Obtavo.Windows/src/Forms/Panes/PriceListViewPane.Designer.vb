Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
Partial Class PriceListViewPane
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriceListViewPane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.uiPanelPriceList = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanelPriceListContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.PriceListsDataGrid = New DataGrid
        Me.uiPanelTreeView = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanelTreeViewContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.PriceListCategoryTreeView = New TreeView(Me.components)
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New MessageSummary
        Me.TopBar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.PriceListCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandSearch1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.SearchTextBox2 = New Janus.Windows.UI.CommandBars.UICommand("SearchTextBox")
        Me.PriceListCategoryCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandAddCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddContactCategory")
        Me.CommandRenameCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRenameContactCategory")
        Me.CommandRemoveCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRemoveContactCategory")
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandAddContactCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandAddContactCategory")
        Me.CommandRenameContactCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandRenameContactCategory")
        Me.CommandRemoveContactCategory = New Janus.Windows.UI.CommandBars.UICommand("CommandRemoveContactCategory")
        Me.SearchTextBox = New Janus.Windows.UI.CommandBars.UICommand("SearchTextBox")
        Me.CommandSearchBtn = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchBtn")
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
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
        Me.MainUiPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.SearchTextBox1 = New Janus.Windows.UI.CommandBars.UICommand("SearchTextBox")
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.uiPanelPriceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelPriceList.SuspendLayout()
        Me.uiPanelPriceListContainer.SuspendLayout()
        CType(Me.PriceListsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelTreeView.SuspendLayout()
        Me.uiPanelTreeViewContainer.SuspendLayout()
        CType(Me.TopBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopBar1.SuspendLayout()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListCategoryCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.MainUiPanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 52)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(848, 572)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.ContentPanel.Controls.Add(Me.uiPanelPriceList)
        Me.ContentPanel.Controls.Add(Me.uiPanelTreeView)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContentPanel.Location = New System.Drawing.Point(0, 25)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(848, 547)
        Me.ContentPanel.TabIndex = 1
        '
        'uiPanelPriceList
        '
        Me.uiPanelPriceList.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelPriceList.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelPriceList.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelPriceList.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.uiPanelPriceList.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelPriceList.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelPriceList.InnerContainer = Me.uiPanelPriceListContainer
        Me.uiPanelPriceList.Location = New System.Drawing.Point(145, 3)
        Me.uiPanelPriceList.Name = "uiPanelPriceList"
        Me.uiPanelPriceList.Size = New System.Drawing.Size(700, 541)
        Me.uiPanelPriceList.TabIndex = 4
        Me.uiPanelPriceList.Text = "Price Lists"
        Me.uiPanelPriceList.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'uiPanelPriceListContainer
        '
        Me.uiPanelPriceListContainer.Controls.Add(Me.PriceListsDataGrid)
        Me.uiPanelPriceListContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelPriceListContainer.Name = "uiPanelPriceListContainer"
        Me.uiPanelPriceListContainer.Size = New System.Drawing.Size(698, 517)
        Me.uiPanelPriceListContainer.TabIndex = 0
        '
        'PriceListsDataGrid
        '
        Me.PriceListsDataGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.PriceListsDataGrid.ByWhichColumnToSort = Nothing
        Me.PriceListsDataGrid.ColumnAutoResize = True
        Me.PriceListsDataGrid.ColumnToSort = Nothing
        Me.PriceListsDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListsDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.PriceListsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.PriceListsDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.PriceListsDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.PriceListsDataGrid.FilterRowFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.Solid
        Me.PriceListsDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PriceListsDataGrid.GroupByBoxVisible = False
        Me.PriceListsDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.PriceListsDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.PriceListsDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseRowStyle
        Me.PriceListsDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.PriceListsDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PriceListsDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.PriceListsDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.PriceListsDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.PriceListsDataGrid.Hierarchical = True
        Me.PriceListsDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceListsDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(0, 45, 150)
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "WorkOrderViewGrid"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.PriceListsDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.PriceListsDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.PriceListsDataGrid.Name = "PriceListsDataGrid"
        Me.PriceListsDataGrid.RecordNavigator = True
        Me.PriceListsDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.PriceListsDataGrid.SelectedFormatStyle.BackColorGradient = System.Drawing.SystemColors.Highlight
        Me.PriceListsDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.PriceListsDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.PriceListsDataGrid.ShowEmptyMessage = False
        Me.PriceListsDataGrid.Size = New System.Drawing.Size(698, 517)
        Me.PriceListsDataGrid.TabIndex = 2
        Me.PriceListsDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PriceListsDataGrid.TreeLineColor = System.Drawing.Color.Empty
        Me.PriceListsDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'uiPanelTreeView
        '
        Me.uiPanelTreeView.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.uiPanelTreeView.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelTreeView.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelTreeView.InnerContainer = Me.uiPanelTreeViewContainer
        Me.uiPanelTreeView.Location = New System.Drawing.Point(3, 3)
        Me.uiPanelTreeView.Name = "uiPanelTreeView"
        Me.uiPanelTreeView.Size = New System.Drawing.Size(142, 541)
        Me.uiPanelTreeView.TabIndex = 4
        Me.uiPanelTreeView.Text = "Price List  Categories"
        '
        'uiPanelTreeViewContainer
        '
        Me.uiPanelTreeViewContainer.Controls.Add(Me.PriceListCategoryTreeView)
        Me.uiPanelTreeViewContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelTreeViewContainer.Name = "uiPanelTreeViewContainer"
        Me.uiPanelTreeViewContainer.Size = New System.Drawing.Size(135, 517)
        Me.uiPanelTreeViewContainer.TabIndex = 0
        '
        'PriceListCategoryTreeView
        '
        Me.PriceListCategoryTreeView.AllowDrop = True
        Me.PriceListCategoryTreeView.AllowSelect = False
        Me.PriceListCategoryTreeView.CurrentDropTarget = Nothing
        Me.PriceListCategoryTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListCategoryTreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PriceListCategoryTreeView.HideSelection = False
        Me.PriceListCategoryTreeView.HotTracking = True
        Me.PriceListCategoryTreeView.ImageIndex = 0
        Me.PriceListCategoryTreeView.ImageList = Me.MainImageList
        Me.PriceListCategoryTreeView.Location = New System.Drawing.Point(0, 0)
        Me.PriceListCategoryTreeView.Name = "PriceListCategoryTreeView"
        Me.PriceListCategoryTreeView.SelectedImageIndex = 0
        Me.PriceListCategoryTreeView.Size = New System.Drawing.Size(135, 517)
        Me.PriceListCategoryTreeView.TabIndex = 0
        '
        'MainImageList
        '
        Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MainImageList.Images.SetKeyName(0, "")
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 24)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(848, 1)
        Me.MainErrorSplitter.TabIndex = 4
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
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(848, 24)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 3
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopBar1
        '
        Me.TopBar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListCommandBar, Me.PriceListCategoryCommandBar, Me.CollapseExpandCommandBar})
        Me.TopBar1.CommandManager = Me.MainCommandManager
        Me.TopBar1.Controls.Add(Me.PriceListCommandBar)
        Me.TopBar1.Controls.Add(Me.PriceListCategoryCommandBar)
        Me.TopBar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TopBar1.Location = New System.Drawing.Point(0, 0)
        Me.TopBar1.Name = "TopBar1"
        Me.TopBar1.Size = New System.Drawing.Size(848, 52)
        Me.TopBar1.TabIndex = 0
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
        Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy2})
        Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
        Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(0, 26)
        Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
        Me.CollapseExpandCommandBar.RowIndex = 1
        Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(120, 26)
        Me.CollapseExpandCommandBar.TabIndex = 2
        Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListCommandBar, Me.PriceListCategoryCommandBar, Me.CollapseExpandCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd, Me.CommandEdit, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandSearch, Me.CommandPrintGrid, Me.CommandAddContactCategory, Me.CommandRenameContactCategory, Me.CommandRemoveContactCategory, Me.SearchTextBox, Me.CommandSearchBtn, Me.CommandRefresh, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("9dfd76f2-fad5-40e2-af90-e2d70c17465c")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopBar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 552)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(736, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'PriceListCommandBar
        '
        Me.PriceListCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCommandBar.CommandManager = Me.MainCommandManager
        Me.PriceListCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd1, Me.CommandEdit1, Me.CommandClose1, Me.Separator3, Me.CommandPrintGrid1, Me.Separator2, Me.CommandDeliveryOptions1, Me.Separator1, Me.CommandSearch1, Me.SearchTextBox2})
        Me.PriceListCommandBar.Key = "ContactsBar"
        Me.PriceListCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.PriceListCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.PriceListCommandBar.Name = "PriceListCommandBar"
        Me.PriceListCommandBar.RowIndex = 0
        Me.PriceListCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.[True]
        Me.PriceListCommandBar.Size = New System.Drawing.Size(848, 26)
        Me.PriceListCommandBar.TabIndex = 0
        Me.PriceListCommandBar.Text = "ContactsBar"
        Me.PriceListCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAdd1
        '
        Me.CommandAdd1.Key = COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        Me.CommandAdd1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd1.Text = "&Add Price List"
        Me.CommandAdd1.ToolTipText = "Add New Price List"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Key = COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.ToolTipText = "Edit Selected Price List"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose1.ToolTipText = "Close Window"
        '
        'Separator3
        '
        Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid1.ToolTipText = "Print Table"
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
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandSearch1
        '
        Me.CommandSearch1.Key = COMMAND_Search
        Me.CommandSearch1.Name = "CommandSearch1"
        Me.CommandSearch1.ToolTipText = "Look for Price List Name "
        Me.CommandSearch1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'SearchTextBox2
        '
        Me.SearchTextBox2.ControlValue = ""
        Me.SearchTextBox2.Key = "SearchTextBox"
        Me.SearchTextBox2.Name = "SearchTextBox2"
        '
        'PriceListCategoryCommandBar
        '
        Me.PriceListCategoryCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCategoryCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCategoryCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCategoryCommandBar.CommandManager = Me.MainCommandManager
        Me.PriceListCategoryCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddCategory1, Me.CommandRenameCategory1, Me.CommandRemoveCategory1})
        Me.PriceListCategoryCommandBar.Key = "ContactCategoryBar"
        Me.PriceListCategoryCommandBar.Location = New System.Drawing.Point(120, 26)
        Me.PriceListCategoryCommandBar.Name = "PriceListCategoryCommandBar"
        Me.PriceListCategoryCommandBar.RowIndex = 1
        Me.PriceListCategoryCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCategoryCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.PriceListCategoryCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.[True]
        Me.PriceListCategoryCommandBar.Size = New System.Drawing.Size(335, 26)
        Me.PriceListCategoryCommandBar.TabIndex = 1
        Me.PriceListCategoryCommandBar.Text = "ContactCategoryBar"
        Me.PriceListCategoryCommandBar.Visible = False
        '
        'CommandAddCategory1
        '
        Me.CommandAddCategory1.Key = "CommandAddContactCategory"
        Me.CommandAddCategory1.Name = "CommandAddCategory1"
        Me.CommandAddCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.CommandAddCategory1.Text = "Add &Category"
        Me.CommandAddCategory1.ToolTipText = "Add New Category"
        Me.CommandAddCategory1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandRenameCategory1
        '
        Me.CommandRenameCategory1.Key = "CommandRenameContactCategory"
        Me.CommandRenameCategory1.Name = "CommandRenameCategory1"
        Me.CommandRenameCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandRenameCategory1.Text = "Re&name Category"
        Me.CommandRenameCategory1.ToolTipText = "Rename Selected Category"
        Me.CommandRenameCategory1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandRemoveCategory1
        '
        Me.CommandRemoveCategory1.Key = "CommandRemoveContactCategory"
        Me.CommandRemoveCategory1.Name = "CommandRemoveCategory1"
        Me.CommandRemoveCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.CommandRemoveCategory1.Text = "&Remove  Category"
        Me.CommandRemoveCategory1.ToolTipText = "Remove Selected Category"
        Me.CommandRemoveCategory1.Visible = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'CommandAdd
        '
        Me.CommandAdd.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.Key = COMMAND_Add
        Me.CommandAdd.Name = COMMAND_Add
        Me.CommandAdd.Text = "&Add Price List"
        '
        'CommandEdit
        '
        Me.CommandEdit.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Text = "&Edit Price List"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "Group By"
        '
        'CommandSearch
        '
        Me.CommandSearch.CommandType = Janus.Windows.UI.CommandBars.CommandType.Label
        Me.CommandSearch.Key = COMMAND_Search
        Me.CommandSearch.Name = COMMAND_Search
        Me.CommandSearch.Text = "Price List Name:"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "&Print"
        '
        'CommandAddContactCategory
        '
        Me.CommandAddContactCategory.Image = CType(resources.GetObject("CommandAddContactCategory.Image"), System.Drawing.Image)
        Me.CommandAddContactCategory.Key = "CommandAddContactCategory"
        Me.CommandAddContactCategory.Name = "CommandAddContactCategory"
        Me.CommandAddContactCategory.Text = "Add Category"
        '
        'CommandRenameContactCategory
        '
        Me.CommandRenameContactCategory.Image = CType(resources.GetObject("CommandRenameContactCategory.Image"), System.Drawing.Image)
        Me.CommandRenameContactCategory.Key = "CommandRenameContactCategory"
        Me.CommandRenameContactCategory.Name = "CommandRenameContactCategory"
        Me.CommandRenameContactCategory.Text = "Rename Category"
        '
        'CommandRemoveContactCategory
        '
        Me.CommandRemoveContactCategory.Image = CType(resources.GetObject("CommandRemoveContactCategory.Image"), System.Drawing.Image)
        Me.CommandRemoveContactCategory.Key = "CommandRemoveContactCategory"
        Me.CommandRemoveContactCategory.Name = "CommandRemoveContactCategory"
        Me.CommandRemoveContactCategory.Text = "Remove  Category"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.CommandType = Janus.Windows.UI.CommandBars.CommandType.TextBoxCommand
        Me.SearchTextBox.ControlValue = ""
        Me.SearchTextBox.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.SearchTextBox.Key = "SearchTextBox"
        Me.SearchTextBox.Name = "SearchTextBox"
        '
        'CommandSearchBtn
        '
        Me.CommandSearchBtn.Key = "CommandSearchBtn"
        Me.CommandSearchBtn.Name = "CommandSearchBtn"
        Me.CommandSearchBtn.Text = "Search"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh.Text = "Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh "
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
        Me.CommandDeliveryOptions.Text = "Delivery Options"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 52)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 500)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(736, 52)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 500)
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
        'CommandViewGroupBy2
        '
        Me.CommandViewGroupBy2.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy2.Name = "CommandViewGroupBy2"
        Me.CommandViewGroupBy2.Text = "&Group By"
        Me.CommandViewGroupBy2.ToolTipText = "Show Group By Box "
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
        'MainUiPanelManager
        '
        Me.MainUiPanelManager.BackColorGradientAutoHideStrip = System.Drawing.Color.FromArgb(196, 218, 250)
        Me.MainUiPanelManager.ContainerControl = Me.ContentPanel
        Me.MainUiPanelManager.DefaultPanelSettings.UseActiveCaptionStyle = False
        Me.MainUiPanelManager.SplitterSize = 5
        Me.uiPanelTreeView.Id = New System.Guid("609b1a80-10a4-4c9a-b99e-558c23dee5b3")
        Me.MainUiPanelManager.Panels.Add(Me.uiPanelTreeView)
        Me.uiPanelPriceList.Id = New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346")
        Me.MainUiPanelManager.Panels.Add(Me.uiPanelPriceList)
        '
        'Design Time Panel Info:
        '
        Me.MainUiPanelManager.BeginPanelInfo()
        Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("609b1a80-10a4-4c9a-b99e-558c23dee5b3"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(142, 541), True)
        Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(700, 541), True)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("609b1a80-10a4-4c9a-b99e-558c23dee5b3"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("b92c3400-e69c-44db-9518-0921d03a985c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("3d8c72b5-e07d-43f3-82f0-61bdc7b8bede"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.EndPanelInfo()
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.ContainerControl = Me
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'SearchTextBox1
        '
        Me.SearchTextBox1.Key = "SearchTextBox"
        Me.SearchTextBox1.Name = "SearchTextBox1"
        '
        'PriceListViewPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopBar1)
        Me.FirstFocusControl = Me.PriceListCategoryTreeView
        Me.Name = "PriceListViewPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(848, 624)
        Me.Title = "Price Lists"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.uiPanelPriceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelPriceList.ResumeLayout(False)
        Me.uiPanelPriceListContainer.ResumeLayout(False)
        CType(Me.PriceListsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelTreeView.ResumeLayout(False)
        Me.uiPanelTreeViewContainer.ResumeLayout(False)
        CType(Me.TopBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopBar1.ResumeLayout(False)
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListCategoryCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.MainUiPanelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainUiPanelManager As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainImageList As System.Windows.Forms.ImageList
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddCategory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRenameCategory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRemoveCategory1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopBar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents SearchTextBox As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents uiPanelTreeView As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelTreeViewContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents CommandAddContactCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRenameContactCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRemoveContactCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchBtn As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents SearchTextBox1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents SearchTextBox2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents PriceListCategoryTreeView As TreeView
    Friend WithEvents uiPanelPriceList As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelPriceListContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents PriceListsDataGrid As DataGrid
    Friend WithEvents PriceListCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents PriceListCategoryCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand

End Class
End Namespace
