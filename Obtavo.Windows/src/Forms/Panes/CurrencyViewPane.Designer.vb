Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
Partial Class CurrencyViewPane
    Inherits GenericPane

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarManager As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchCombo As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearchCombo1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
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
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CurrenciesDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurrencyViewPane))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.CurrenciesDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBarManager = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandSearch = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.CommandSearchCombo = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchCombo")
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandExpand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandSearch1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Search)
        Me.CommandSearchCombo1 = New Janus.Windows.UI.CommandBars.UICommand("CommandSearchCombo")
        Me.CommandExpand1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Expand_All)
        Me.CommandCollapse1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Collapse_All)
        Me.CommandViewGroupBy1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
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
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.CurrenciesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(800, 574)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(188, 210, 248)
        Me.ContentPanel.Controls.Add(Me.CurrenciesDataGrid)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(800, 551)
        Me.ContentPanel.TabIndex = 1
        '
        'CurrenciesDataGrid
        '
        Me.CurrenciesDataGrid.AlternatingColors = True
        Me.CurrenciesDataGrid.ByWhichColumnToSort = Nothing
        Me.CurrenciesDataGrid.ColumnAutoResize = True
        Me.CurrenciesDataGrid.ColumnToSort = Nothing
        Me.CurrenciesDataGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.CurrenciesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CurrenciesDataGrid.EditorsControlStyle.ButtonAppearance = CType(0, Janus.Windows.GridEX.ButtonAppearance)
        Me.CurrenciesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.CurrenciesDataGrid.FilterMode = CType(2, Janus.Windows.GridEX.FilterMode)
        Me.CurrenciesDataGrid.FilterRowFormatStyle.Appearance = CType(5, Janus.Windows.GridEX.Appearance)
        Me.CurrenciesDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.CurrenciesDataGrid.FilterRowFormatStyle.BackgroundImageDrawMode = CType(3, Janus.Windows.GridEX.BackgroundImageDrawMode)
        Me.CurrenciesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CurrenciesDataGrid.GroupByBoxVisible = False
        Me.CurrenciesDataGrid.GroupMode = CType(2, Janus.Windows.GridEX.GroupMode)
        Me.CurrenciesDataGrid.GroupRowFormatStyle.FontBold = CType(2, Janus.Windows.GridEX.TriState)
        Me.CurrenciesDataGrid.GroupRowVisualStyle = CType(1, Janus.Windows.GridEX.GroupRowVisualStyle)
        Me.CurrenciesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CurrenciesDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.CurrenciesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrenciesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(0, 45, 150)
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "Asset"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.CurrenciesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.CurrenciesDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.CurrenciesDataGrid.Name = "CurrenciesDataGrid"
        Me.CurrenciesDataGrid.RecordNavigator = True
        Me.CurrenciesDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.CurrenciesDataGrid.ShowEmptyMessage = False
        Me.CurrenciesDataGrid.Size = New System.Drawing.Size(790, 541)
        Me.CurrenciesDataGrid.TabIndex = 0
        Me.CurrenciesDataGrid.TabKeyBehavior = CType(1, Janus.Windows.GridEX.TabKeyBehavior)
        Me.CurrenciesDataGrid.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.CurrenciesDataGrid.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(800, 1)
        Me.MainErrorSplitter.TabIndex = 5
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
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(800, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 4
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarManager})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarManager)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(800, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBarManager
        '
        Me.UiCommandBarManager.CommandManager = Me.MainCommandManager
        Me.UiCommandBarManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAdd1, Me.CommandEdit1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator2, Me.CommandDeliveryOptions1, Me.Separator3, Me.CommandSearch1, Me.CommandSearchCombo1})
        Me.UiCommandBarManager.Key = "CommandBarManager"
        Me.UiCommandBarManager.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarManager.Name = "UiCommandBarManager"
        Me.UiCommandBarManager.RowIndex = 0
        Me.UiCommandBarManager.Size = New System.Drawing.Size(800, 26)
        Me.UiCommandBarManager.TabIndex = 0
        Me.UiCommandBarManager.Text = "CommandBar1"
        Me.UiCommandBarManager.Wrappable = Janus.Windows.UI.InheritableBoolean.[True]
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarManager})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandAdd, Me.CommandEdit, Me.CommandViewGroupBy, Me.CommandSearch, Me.CommandSearchCombo, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandExpand, Me.CommandCollapse, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("924359d1-3c4b-4e3a-9fbf-7c8450ac7faf")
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
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 600)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(800, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandAdd
        '
        Me.CommandAdd.Enabled = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.Key = COMMAND_Add
        Me.CommandAdd.Name = COMMAND_Add
        Me.CommandAdd.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.CommandAdd.Text = "&Add "
        Me.CommandAdd.ToolTipText = "Add New Warehouse "
        '
        'CommandEdit
        '
        Me.CommandEdit.CommandStyle = CType(2, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Text = "&Edit Currency"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "&Group By "
        Me.CommandViewGroupBy.ToolTipText = "Show Group By Box"
        '
        'CommandSearch
        '
        Me.CommandSearch.CommandType = CType(0, Janus.Windows.UI.CommandBars.CommandType)
        Me.CommandSearch.Key = COMMAND_Search
        Me.CommandSearch.Name = COMMAND_Search
        Me.CommandSearch.Text = "Search"
        '
        'CommandSearchCombo
        '
        Me.CommandSearchCombo.CommandType = CType(3, Janus.Windows.UI.CommandBars.CommandType)
        Me.CommandSearchCombo.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandSearchCombo.Key = "CommandSearchCombo"
        Me.CommandSearchCombo.Name = "CommandSearchCombo"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "&Print"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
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
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = CType(1, Janus.Windows.UI.CommandBars.CommandStyle)
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = COMMAND_Collapse_All
        Me.CommandCollapse.Name = COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        Me.CommandCollapse.ToolTipText = "Collapse All"
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "&Delivery &Options"
        Me.CommandDeliveryOptions.ToolTipText = "Set Delivery Method And Settings"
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
        Me.RightRebar1.Location = New System.Drawing.Point(800, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 574)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandAdd1
        '
        Me.CommandAdd1.Key = COMMAND_Add
        Me.CommandAdd1.Name = "CommandAdd1"
        Me.CommandAdd1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandEdit1
        '
        Me.CommandEdit1.Key = COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.ToolTipText = "Edit Selected Currency"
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
        Me.CommandClose1.ToolTipText = "Close Window"
        '
        'Separator1
        '
        Me.Separator1.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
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
        Me.Separator2.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.ToolTipText = "Printing and eMailing setting"
        Me.CommandDeliveryOptions1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'Separator3
        '
        Me.Separator3.CommandType = CType(10, Janus.Windows.UI.CommandBars.CommandType)
        Me.Separator3.Key = "Separator"
        Me.Separator3.Name = "Separator3"
        '
        'CommandSearch1
        '
        Me.CommandSearch1.Key = COMMAND_Search
        Me.CommandSearch1.Name = "CommandSearch1"
        Me.CommandSearch1.Text = "Look for:"
        Me.CommandSearch1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandSearchCombo1
        '
        Me.CommandSearchCombo1.Key = "CommandSearchCombo"
        Me.CommandSearchCombo1.Name = "CommandSearchCombo1"
        Me.CommandSearchCombo1.Visible = Janus.Windows.UI.InheritableBoolean.[False]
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
        'CommandViewGroupBy1
        '
        Me.CommandViewGroupBy1.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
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
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'CurrencyViewPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.CurrenciesDataGrid
        Me.Name = "CurrencyViewPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Title = "Currencies"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.CurrenciesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
