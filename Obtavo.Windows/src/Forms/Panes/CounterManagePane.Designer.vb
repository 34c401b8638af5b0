Namespace Forms.Panes
Partial Class CounterManagePane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CounterManagePane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandPrint = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Print)
        Me.SaveAndClose = New Janus.Windows.UI.CommandBars.UICommand("SaveAndClose")
        Me.SaveAndClose2 = New Janus.Windows.UI.CommandBars.UICommand("SaveAndClose")
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommonPanel = New System.Windows.Forms.Panel
        Me.CountersDataGrid = New Obtavo.Windows.Forms.DataGrid
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MessageSummary = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar2 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.CommandRefresh1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommonPanel.SuspendLayout()
        CType(Me.CountersDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close window"
        '
        'CommandPrint
        '
        Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
        Me.CommandPrint.Key = COMMAND_Print
        Me.CommandPrint.Name = COMMAND_Print
        Me.CommandPrint.Text = "Print"
        '
        'SaveAndClose
        '
        Me.SaveAndClose.Key = "SaveAndClose"
        Me.SaveAndClose.Name = "SaveAndClose"
        Me.SaveAndClose.Text = "Save And Close"
        '
        'SaveAndClose2
        '
        Me.SaveAndClose2.Key = "SaveAndClose"
        Me.SaveAndClose2.Name = "SaveAndClose2"
        Me.SaveAndClose2.Text = "Save And Close"
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Nothing
        Me.UiCommandBar1.Key = "CommandBar1"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(47, 24)
        Me.UiCommandBar1.TabIndex = 0
        Me.UiCommandBar1.Text = "CommandBar1"
        '
        'CommonPanel
        '
        Me.CommonPanel.AllowDrop = True
        Me.CommonPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CommonPanel.Controls.Add(Me.CountersDataGrid)
        Me.CommonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommonPanel.Location = New System.Drawing.Point(0, 52)
        Me.CommonPanel.Name = "CommonPanel"
        Me.CommonPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.CommonPanel.Size = New System.Drawing.Size(800, 548)
        Me.CommonPanel.TabIndex = 1
        '
        'CountersDataGrid
        '
        Me.CountersDataGrid.AlternatingColors = True
        Me.CountersDataGrid.ByWhichColumnToSort = Nothing
        Me.CountersDataGrid.ColumnAutoResize = True
        Me.CountersDataGrid.ColumnToSort = Nothing
        Me.CountersDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountersDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.CountersDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.CountersDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.CountersDataGrid.FilterRowFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.ThreeD
        Me.CountersDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.CountersDataGrid.FilterRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Stretch
        Me.CountersDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CountersDataGrid.GroupByBoxVisible = False
        Me.CountersDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Disabled
        Me.CountersDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.CountersDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.SimpleFrame2003
        Me.CountersDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CountersDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.CountersDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountersDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout1.IsCurrentLayout = True
        GridEXLayout1.Key = "Asset"
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.CountersDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
        Me.CountersDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.CountersDataGrid.Name = "CountersDataGrid"
        Me.CountersDataGrid.RecordNavigator = True
        Me.CountersDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.CountersDataGrid.ShowEmptyMessage = False
        Me.CountersDataGrid.Size = New System.Drawing.Size(790, 538)
        Me.CountersDataGrid.TabIndex = 0
        Me.CountersDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.CountersDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 51)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(800, 1)
        Me.MainErrorSplitter.TabIndex = 5
        Me.MainErrorSplitter.TabStop = False
        '
        'MessageSummary
        '
        Me.MessageSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MessageSummary.Caption = "This form is valid."
        Me.MessageSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.MessageSummary.ErrorImage = CType(resources.GetObject("MessageSummary.ErrorImage"), System.Drawing.Image)
        Me.MessageSummary.InfoImage = CType(resources.GetObject("MessageSummary.InfoImage"), System.Drawing.Image)
        Me.MessageSummary.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageSummary.IsCaptionAlwaysVisible = True
        Me.MessageSummary.IsExpandable = True
        Me.MessageSummary.Location = New System.Drawing.Point(0, 26)
        Me.MessageSummary.Name = "MessageSummary"
        Me.MessageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.MessageSummary.Size = New System.Drawing.Size(800, 25)
        Me.MessageSummary.Splitter = Nothing
        Me.MessageSummary.TabIndex = 0
        Me.MessageSummary.TabStop = False
        Me.MessageSummary.VisibilityTimerDelay = 100
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar2})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBar2)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(800, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBar2
        '
        Me.UiCommandBar2.CommandManager = Me.MainCommandManager
        Me.UiCommandBar2.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandEdit1, Me.CommandRefresh1, Me.CommandClose1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.UiCommandBar2.Key = "CommandBar1"
        Me.UiCommandBar2.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar2.Name = "UiCommandBar2"
        Me.UiCommandBar2.RowIndex = 0
        Me.UiCommandBar2.Size = New System.Drawing.Size(231, 26)
        Me.UiCommandBar2.TabIndex = 0
        Me.UiCommandBar2.Text = "CommandBar1"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar2})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose, Me.CommandClose2, Me.CommandRefresh, Me.CommandEdit, Me.CommandPrintGrid, Me.CommandDeliveryOptions})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("cd354fb4-736d-488c-9a91-10e2f16ae325")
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
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "Save And Close"
        '
        'CommandClose2
        '
        Me.CommandClose2.Image = CType(resources.GetObject("CommandClose2.Image"), System.Drawing.Image)
        Me.CommandClose2.Key = COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Text = "Close"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Text = "Refresh"
        '
        'CommandEdit
        '
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Text = "Edit"
        Me.CommandEdit.ToolTipText = "Edit Counter Definition [Ctrl+E]"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "Print"
        Me.CommandPrintGrid.Visible = Janus.Windows.UI.InheritableBoolean.False
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "Delivery Options"
        Me.CommandDeliveryOptions.Visible = Janus.Windows.UI.InheritableBoolean.False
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
        'CommandEdit1
        '
        Me.CommandEdit1.Key = COMMAND_Edit
        Me.CommandEdit1.Name = "CommandEdit1"
        Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.CommandEdit1.Text = "&Edit"
        Me.CommandEdit1.ToolTipText = "Edit Counter Definition"
        '
        'CommandRefresh1
        '
        Me.CommandRefresh1.Key = COMMAND_Refresh
        Me.CommandRefresh1.Name = "CommandRefresh1"
        Me.CommandRefresh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh1.ToolTipText = "Refresh"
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
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Visible = Janus.Windows.UI.InheritableBoolean.True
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
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Nothing
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'CounterManagePane
        '
        Me.Controls.Add(Me.CommonPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MessageSummary)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "CounterManagePane"
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommonPanel.ResumeLayout(False)
        CType(Me.CountersDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents CommonPanel As System.Windows.Forms.Panel
    Friend WithEvents CountersDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents SaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents SaveAndClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBar2 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MessageSummary As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand

End Class
End Namespace
