Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrmViewPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrmViewPane))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.uiPanelContact = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelContactContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.ContactsDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.uiPanelTreeView = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelTreeViewContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.ContactCategoryTreeView = New Obtavo.Windows.Forms.TreeView(Me.components)
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New MessageSummary()
        Me.TopBar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.ContactsCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.ContactCategoryCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandAddCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddContactCategory")
        Me.CommandRenameCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRenameContactCategory")
        Me.CommandRemoveCategory1 = New Janus.Windows.UI.CommandBars.UICommand("CommandRemoveContactCategory")
        Me.CollapseExpandCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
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
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandSearch1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.SearchTextBox2 = New Janus.Windows.UI.CommandBars.UICommand("SearchTextBox")
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MainUiPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.SearchTextBox1 = New Janus.Windows.UI.CommandBars.UICommand("SearchTextBox")
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.uiPanelContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelContact.SuspendLayout()
        Me.uiPanelContactContainer.SuspendLayout()
        CType(Me.ContactsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelTreeView.SuspendLayout()
        Me.uiPanelTreeViewContainer.SuspendLayout()
        CType(Me.TopBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopBar1.SuspendLayout()
        CType(Me.ContactsCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactCategoryCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.Size = New System.Drawing.Size(864, 500)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.ContentPanel.Controls.Add(Me.uiPanelContact)
        Me.ContentPanel.Controls.Add(Me.uiPanelTreeView)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(864, 477)
        Me.ContentPanel.TabIndex = 1
        '
        'uiPanelContact
        '
        Me.uiPanelContact.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelContact.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelContact.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelContact.CaptionDoubleClickAction = CType(1, Janus.Windows.UI.Dock.CaptionDoubleClickAction)
        Me.uiPanelContact.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelContact.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelContact.InnerContainer = Me.uiPanelContactContainer
        Me.uiPanelContact.Location = New System.Drawing.Point(203, 3)
        Me.uiPanelContact.Name = "uiPanelContact"
        Me.uiPanelContact.Size = New System.Drawing.Size(658, 471)
        Me.uiPanelContact.TabIndex = 1
        Me.uiPanelContact.Text = "Contact List"
        Me.uiPanelContact.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.False
        '
        'uiPanelContactContainer
        '
        Me.uiPanelContactContainer.Controls.Add(Me.ContactsDataGrid)
        Me.uiPanelContactContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelContactContainer.Name = "uiPanelContactContainer"
        Me.uiPanelContactContainer.Size = New System.Drawing.Size(656, 447)
        Me.uiPanelContactContainer.TabIndex = 0
        '
        'ContactsDataGrid
        '
        Me.ContactsDataGrid.AlternatingColors = True
        Me.ContactsDataGrid.ByWhichColumnToSort = Nothing
        Me.ContactsDataGrid.ColumnAutoResize = True
        Me.ContactsDataGrid.ColumnToSort = Nothing
        Me.ContactsDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContactsDataGrid.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
        Me.ContactsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.ContactsDataGrid.FilterMode = CType(2, Janus.Windows.GridEX.FilterMode)
        Me.ContactsDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ContactsDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ContactsDataGrid.GroupByBoxVisible = False
        Me.ContactsDataGrid.GroupMode = CType(2, Janus.Windows.GridEX.GroupMode)
        Me.ContactsDataGrid.GroupRowFormatStyle.FontBold = CType(2, Janus.Windows.GridEX.TriState)
        Me.ContactsDataGrid.GroupRowVisualStyle = CType(1, Janus.Windows.GridEX.GroupRowVisualStyle)
        Me.ContactsDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.ContactsDataGrid.HideSelection = CType(1, Janus.Windows.GridEX.HideSelection)
        Me.ContactsDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactsDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(0, 45, 150)
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "crmgrig"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ContactsDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.ContactsDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.ContactsDataGrid.Name = "ContactsDataGrid"
        Me.ContactsDataGrid.RecordNavigator = True
        Me.ContactsDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.ContactsDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.ContactsDataGrid.ShowEmptyMessage = False
        Me.ContactsDataGrid.Size = New System.Drawing.Size(656, 447)
        Me.ContactsDataGrid.TabIndex = 0
        Me.ContactsDataGrid.TabKeyBehavior = CType(1, Janus.Windows.GridEX.TabKeyBehavior)
        Me.ContactsDataGrid.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        '
        'uiPanelTreeView
        '
        Me.uiPanelTreeView.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelTreeView.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelTreeView.CaptionDoubleClickAction = CType(1, Janus.Windows.UI.Dock.CaptionDoubleClickAction)
        Me.uiPanelTreeView.CaptionFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.uiPanelTreeView.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelTreeView.InnerContainer = Me.uiPanelTreeViewContainer
        Me.uiPanelTreeView.Location = New System.Drawing.Point(3, 3)
        Me.uiPanelTreeView.Name = "uiPanelTreeView"
        Me.uiPanelTreeView.Size = New System.Drawing.Size(200, 471)
        Me.uiPanelTreeView.TabIndex = 0
        Me.uiPanelTreeView.Text = "Contact Categories"
        '
        'uiPanelTreeViewContainer
        '
        Me.uiPanelTreeViewContainer.Controls.Add(Me.ContactCategoryTreeView)
        Me.uiPanelTreeViewContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelTreeViewContainer.Name = "uiPanelTreeViewContainer"
        Me.uiPanelTreeViewContainer.Size = New System.Drawing.Size(193, 447)
        Me.uiPanelTreeViewContainer.TabIndex = 0
        '
        'ContactCategoryTreeView
        '
        Me.ContactCategoryTreeView.AllowDrop = True
        Me.ContactCategoryTreeView.AllowSelect = False
        Me.ContactCategoryTreeView.CurrentDropTarget = Nothing
        Me.ContactCategoryTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContactCategoryTreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContactCategoryTreeView.HideSelection = False
        Me.ContactCategoryTreeView.HotTracking = True
        Me.ContactCategoryTreeView.ImageIndex = 0
        Me.ContactCategoryTreeView.ImageList = Me.MainImageList
        Me.ContactCategoryTreeView.Location = New System.Drawing.Point(0, 0)
        Me.ContactCategoryTreeView.Name = "ContactCategoryTreeView"
        Me.ContactCategoryTreeView.SelectedImageIndex = 1
        Me.ContactCategoryTreeView.Size = New System.Drawing.Size(193, 447)
        Me.ContactCategoryTreeView.TabIndex = 0
        '
        'MainImageList
        '
        Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MainImageList.Images.SetKeyName(0, "")
        Me.MainImageList.Images.SetKeyName(1, "")
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(864, 1)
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
        Me.MainErrorBox.Size = New System.Drawing.Size(864, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 2
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopBar1
        '
        Me.TopBar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ContactCategoryCommandBar, Me.CollapseExpandCommandBar, Me.ContactsCommandBar})
        Me.TopBar1.CommandManager = Me.MainCommandManager
        Me.TopBar1.Controls.Add(Me.ContactsCommandBar)
        Me.TopBar1.Controls.Add(Me.ContactCategoryCommandBar)
        Me.TopBar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TopBar1.Location = New System.Drawing.Point(0, 0)
        Me.TopBar1.Name = "TopBar1"
        Me.TopBar1.Size = New System.Drawing.Size(864, 52)
        Me.TopBar1.TabIndex = 0
        '
        'ContactsCommandBar
        '
        Me.ContactsCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactsCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactsCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactsCommandBar.CommandManager = Me.MainCommandManager
        Me.ContactsCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd1, Me.CommandEdit1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator3, Me.CommandPrintGrid1, Me.Separator1, Me.CommandDeliveryOptions1, Me.Separator2, Me.CommandSearch1, Me.SearchTextBox2})
        Me.ContactsCommandBar.Key = "ContactsBar"
        Me.ContactsCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.ContactsCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.ContactsCommandBar.Name = "ContactsCommandBar"
        Me.ContactsCommandBar.RowIndex = 0
        Me.ContactsCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactsCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactsCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.True
        Me.ContactsCommandBar.Size = New System.Drawing.Size(864, 26)
        Me.ContactsCommandBar.TabIndex = 2
        Me.ContactsCommandBar.Text = "ContactsBar"
        Me.ContactsCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.True
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ContactCategoryCommandBar, Me.CollapseExpandCommandBar, Me.ContactsCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd, Me.CommandEdit, Me.CommandClose, Me.CommandViewGroupBy, Me.CommandSearch, Me.CommandPrintGrid, Me.CommandAddContactCategory, Me.CommandRenameContactCategory, Me.CommandRemoveContactCategory, Me.SearchTextBox, Me.CommandSearchBtn, Me.CommandRefresh, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("9dfd76f2-fad5-40e2-af90-e2d70c17465c")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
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
        'ContactCategoryCommandBar
        '
        Me.ContactCategoryCommandBar.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactCategoryCommandBar.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactCategoryCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactCategoryCommandBar.CommandManager = Me.MainCommandManager
        Me.ContactCategoryCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddCategory1, Me.CommandRenameCategory1, Me.CommandRemoveCategory1})
        Me.ContactCategoryCommandBar.Key = "ContactCategoryBar"
        Me.ContactCategoryCommandBar.Location = New System.Drawing.Point(120, 26)
        Me.ContactCategoryCommandBar.Name = "ContactCategoryCommandBar"
        Me.ContactCategoryCommandBar.RowIndex = 1
        Me.ContactCategoryCommandBar.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactCategoryCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.ContactCategoryCommandBar.ShowToolTips = Janus.Windows.UI.InheritableBoolean.True
        Me.ContactCategoryCommandBar.Size = New System.Drawing.Size(335, 26)
        Me.ContactCategoryCommandBar.TabIndex = 2
        Me.ContactCategoryCommandBar.Text = "ContactCategoryBar"
        '
        'CommandAddCategory1
        '
        Me.CommandAddCategory1.Image = CType(resources.GetObject("CommandAddCategory1.Image"), System.Drawing.Image)
        Me.CommandAddCategory1.Key = "CommandAddContactCategory"
        Me.CommandAddCategory1.Name = "CommandAddCategory1"
        Me.CommandAddCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.CommandAddCategory1.Text = "Add &Category"
        Me.CommandAddCategory1.ToolTipText = "Add New Category"
        '
        'CommandRenameCategory1
        '
        Me.CommandRenameCategory1.Image = CType(resources.GetObject("CommandRenameCategory1.Image"), System.Drawing.Image)
        Me.CommandRenameCategory1.Key = "CommandRenameContactCategory"
        Me.CommandRenameCategory1.Name = "CommandRenameCategory1"
        Me.CommandRenameCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandRenameCategory1.Text = "Re&name Category"
        Me.CommandRenameCategory1.ToolTipText = "Rename Selected Category"
        '
        'CommandRemoveCategory1
        '
        Me.CommandRemoveCategory1.Image = CType(resources.GetObject("CommandRemoveCategory1.Image"), System.Drawing.Image)
        Me.CommandRemoveCategory1.Key = "CommandRemoveContactCategory"
        Me.CommandRemoveCategory1.Name = "CommandRemoveCategory1"
        Me.CommandRemoveCategory1.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.CommandRemoveCategory1.Text = "&Remove  Category"
        Me.CommandRemoveCategory1.ToolTipText = "Remove Selected Category"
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
        'CommandExpand1
        '
        Me.CommandExpand1.Key = COMMAND_Expand_All
        Me.CommandExpand1.Name = "CommandExpand1"
        '
        'CommandCollapse1
        '
        Me.CommandCollapse1.Key = COMMAND_Collapse_All
        Me.CommandCollapse1.Name = "CommandCollapse1"
        '
        'CommandViewGroupBy2
        '
        Me.CommandViewGroupBy2.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy2.Name = "CommandViewGroupBy2"
        Me.CommandViewGroupBy2.Text = "&Group By"
        '
        'CommandAdd
        '
        Me.CommandAdd.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.Key = COMMAND_Add
        Me.CommandAdd.Name = COMMAND_Add
        Me.CommandAdd.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd.Text = "&Add Contact"
        Me.CommandAdd.ToolTipText = "Add New Contact"
        '
        'CommandEdit
        '
        Me.CommandEdit.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit.Text = "&Edit Contact"
        Me.CommandEdit.ToolTipText = "Edit Selected Contact"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close Window"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "Group By"
        Me.CommandViewGroupBy.ToolTipText = "Show Group By Box "
        '
        'CommandSearch
        '
        Me.CommandSearch.CommandType = CType(0, Janus.Windows.UI.CommandBars.CommandType)
        Me.CommandSearch.Key = COMMAND_Search
        Me.CommandSearch.Name = COMMAND_Search
        Me.CommandSearch.Text = "Search"
        Me.CommandSearch.ToolTipText = "Search"
        Me.CommandSearch.Visible = Janus.Windows.UI.InheritableBoolean.False
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid.Text = "&Print"
        Me.CommandPrintGrid.ToolTipText = "Print Table"
        '
        'CommandAddContactCategory
        '
        Me.CommandAddContactCategory.Key = "CommandAddContactCategory"
        Me.CommandAddContactCategory.Name = "CommandAddContactCategory"
        Me.CommandAddContactCategory.Text = "Add Category"
        Me.CommandAddContactCategory.ToolTipText = "Add New Contact Category"
        '
        'CommandRenameContactCategory
        '
        Me.CommandRenameContactCategory.Key = "CommandRenameContactCategory"
        Me.CommandRenameContactCategory.Name = "CommandRenameContactCategory"
        Me.CommandRenameContactCategory.Text = "Rename Category"
        Me.CommandRenameContactCategory.ToolTipText = "Rename Selected Contact Category"
        '
        'CommandRemoveContactCategory
        '
        Me.CommandRemoveContactCategory.Key = "CommandRemoveContactCategory"
        Me.CommandRemoveContactCategory.Name = "CommandRemoveContactCategory"
        Me.CommandRemoveContactCategory.Text = "Remove  Category"
        Me.CommandRemoveContactCategory.ToolTipText = "Remove Selected Contact Category"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.CommandType = CType(5, Janus.Windows.UI.CommandBars.CommandType)
        Me.SearchTextBox.ControlValue = ""
        Me.SearchTextBox.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
        Me.SearchTextBox.Key = "SearchTextBox"
        Me.SearchTextBox.Name = "SearchTextBox"
        '
        'CommandSearchBtn
        '
        Me.CommandSearchBtn.Image = CType(resources.GetObject("CommandSearchBtn.Image"), System.Drawing.Image)
        Me.CommandSearchBtn.Key = "CommandSearchBtn"
        Me.CommandSearchBtn.Name = "CommandSearchBtn"
        Me.CommandSearchBtn.Text = "Search"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh.Text = "Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh "
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = COMMAND_Collapse_All
        Me.CommandCollapse.Name = COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        Me.CommandCollapse.ToolTipText = "Collapse All"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = COMMAND_Expand_All
        Me.CommandExpand.Name = COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        Me.CommandExpand.ToolTipText = "Expand All"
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
        'CommandAdd1
        '
        Me.CommandAdd1.Key = COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Key = COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        '
        'Separator3
        '
        Me.Separator3.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'Separator2
        '
        Me.Separator2.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'CommandSearch1
        '
        Me.CommandSearch1.Key = COMMAND_Search
        Me.CommandSearch1.Name = "CommandSearch1"
        Me.CommandSearch1.Text = "Contact Name:"
        Me.CommandSearch1.ToolTipText = "Look for Contact Name"
        Me.CommandSearch1.Visible = Janus.Windows.UI.InheritableBoolean.True
        '
        'SearchTextBox2
        '
        Me.SearchTextBox2.ControlValue = ""
        Me.SearchTextBox2.Key = "SearchTextBox"
        Me.SearchTextBox2.Name = "SearchTextBox2"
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
        Me.uiPanelContact.Id = New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346")
        Me.MainUiPanelManager.Panels.Add(Me.uiPanelContact)
        '
        'Design Time Panel Info:
        '
        Me.MainUiPanelManager.BeginPanelInfo()
        Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("609b1a80-10a4-4c9a-b99e-558c23dee5b3"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(200, 471), True)
        Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(658, 471), True)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("609b1a80-10a4-4c9a-b99e-558c23dee5b3"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("b92c3400-e69c-44db-9518-0921d03a985c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("3d8c72b5-e07d-43f3-82f0-61bdc7b8bede"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("4fe97d31-8877-4919-af6b-9e1bf312a346"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainUiPanelManager.EndPanelInfo()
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
        'SearchTextBox1
        '
        Me.SearchTextBox1.Key = "SearchTextBox"
        Me.SearchTextBox1.Name = "SearchTextBox1"
        '
        'CrmViewPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopBar1)
        Me.FirstFocusControl = Me.ContactCategoryTreeView
        Me.Name = "CrmViewPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(864, 552)
        Me.Title = "Contacts"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.uiPanelContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelContact.ResumeLayout(False)
        Me.uiPanelContactContainer.ResumeLayout(False)
        CType(Me.ContactsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelTreeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelTreeView.ResumeLayout(False)
        Me.uiPanelTreeViewContainer.ResumeLayout(False)
        CType(Me.TopBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopBar1.ResumeLayout(False)
        CType(Me.ContactsCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactCategoryCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents uiPanelContact As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelContactContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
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
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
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
    Friend WithEvents ContactCategoryTreeView As Obtavo.Windows.Forms.TreeView
    Friend WithEvents ContactsDataGrid As Obtavo.Windows.Forms.DataGrid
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
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ContactsCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents ContactCategoryCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
End Class
End Namespace
