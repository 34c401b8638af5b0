Namespace Forms.Panes
Partial Class InventoryItemActivityPane
    Inherits GenericPane

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryItemActivityPane))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandPrintGrid1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandDeliveryOptions1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandViewGroupBy = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_GroupBy)
        Me.CommandPrintGrid = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_PrintGrid)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.CommandDeliveryOptions = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_DeliverOptions)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.ActivityPanel = New System.Windows.Forms.Panel
        Me.ActivityGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.ActivityDataGrid = New Obtavo.Windows.Forms.DataGrid
        Me.ItemGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ActivityLocationsComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.ActivityPreDefinedDatesComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.ItemsMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox
        Me.ActivityButton = New Janus.Windows.EditControls.UIButton
        Me.ActivityEndDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ActivityStartDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.ActivityStartDateLabel = New System.Windows.Forms.Label
        Me.ActivityEndDateLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ActivityLocationsLabel = New System.Windows.Forms.Label
        Me.BalancePanel = New System.Windows.Forms.Panel
        Me.BalanceGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.NewRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.ZeroBalanceRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.BalancedRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.AllRadioButton = New Janus.Windows.EditControls.UIRadioButton
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar43 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar42 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar41 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar40 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar39 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar38 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar37 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar36 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar35 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar34 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar33 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar32 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar31 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar30 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar29 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar28 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar27 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar26 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar25 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar24 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar23 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar22 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar21 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar20 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar19 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar18 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar17 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar16 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.uiPanelRicture = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanelRictureContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.EditBoxWeight = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AddPictureDialog = New System.Windows.Forms.OpenFileDialog
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.FocusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DescriptionEditBox = New Obtavo.Windows.Forms.EditBoxControl
        Me.ManufacturerEditBox = New Obtavo.Windows.Forms.EditBoxControl
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.ActivityPanel.SuspendLayout()
        CType(Me.ActivityGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActivityGroupBox.SuspendLayout()
        CType(Me.ActivityDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemGroupBox.SuspendLayout()
        Me.BalancePanel.SuspendLayout()
        CType(Me.BalanceGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BalanceGroupBox.SuspendLayout()
        CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelRicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelRicture.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 600)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(824, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandSave2, Me.CommandViewGroupBy, Me.CommandPrintGrid, Me.CommandRefresh, Me.CommandDeliveryOptions})
        Me.MainCommandManager.CommandsStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("875fc02e-ba78-46f6-b8c8-56c22c4e5b7a")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.AllowMerge = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBar1.CommandManager = Me.MainCommandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExit1, Me.Separator1, Me.CommandPrintGrid1, Me.Separator2, Me.CommandDeliveryOptions1})
        Me.UiCommandBar1.Key = "BarInventory"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.LockCommandBar = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBar1.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.UiCommandBar1.Size = New System.Drawing.Size(288, 26)
        Me.UiCommandBar1.TabIndex = 0
        Me.UiCommandBar1.Text = "CommandBar1"
        '
        'CommandExit1
        '
        Me.CommandExit1.Icon = CType(resources.GetObject("CommandExit1.Icon"), System.Drawing.Icon)
        Me.CommandExit1.Key = COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandExit1.ToolTipText = "Close Window"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Enabled = Janus.Windows.UI.InheritableBoolean.[False]
        Me.CommandPrintGrid1.Icon = CType(resources.GetObject("CommandPrintGrid1.Icon"), System.Drawing.Icon)
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid1.Text = "Generate Re&port"
        Me.CommandPrintGrid1.ToolTipText = "Generate Item Activity Report"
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
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method and Settings"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandSave2
        '
        Me.CommandSave2.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandSave2.Key = COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave2.Text = "&Save"
        Me.CommandSave2.ToolTipText = "Save Item"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "Group By"
        Me.CommandViewGroupBy.ToolTipText = "Show Group By Box"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid.Text = "&Print "
        Me.CommandPrintGrid.ToolTipText = "PrintTable"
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
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Image = CType(resources.GetObject("CommandDeliveryOptions.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.CommandDeliveryOptions.Text = "&Delivery &Options"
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
        Me.RightRebar1.Location = New System.Drawing.Point(824, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 574)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(824, 26)
        Me.TopRebar1.TabIndex = 2
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(824, 574)
        Me.MainPanel.TabIndex = 1
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ContentPanel.AutoScrollMinSize = New System.Drawing.Size(780, 520)
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.ActivityPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(824, 551)
        Me.ContentPanel.TabIndex = 1
        '
        'ActivityPanel
        '
        Me.ActivityPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ActivityPanel.Controls.Add(Me.ActivityGroupBox)
        Me.ActivityPanel.Controls.Add(Me.ItemGroupBox)
        Me.ActivityPanel.Controls.Add(Me.BalancePanel)
        Me.ActivityPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActivityPanel.Location = New System.Drawing.Point(5, 5)
        Me.ActivityPanel.Name = "ActivityPanel"
        Me.ActivityPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ActivityPanel.Size = New System.Drawing.Size(814, 541)
        Me.ActivityPanel.TabIndex = 0
        '
        'ActivityGroupBox
        '
        Me.ActivityGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ActivityGroupBox.Controls.Add(Me.ActivityDataGrid)
        Me.ActivityGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ActivityGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
        Me.ActivityGroupBox.Location = New System.Drawing.Point(5, 232)
        Me.ActivityGroupBox.Name = "ActivityGroupBox"
        Me.ActivityGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 10)
        Me.ActivityGroupBox.Size = New System.Drawing.Size(804, 280)
        Me.ActivityGroupBox.TabIndex = 1
        Me.ActivityGroupBox.Text = "Activity"
        '
        'ActivityDataGrid
        '
        Me.ActivityDataGrid.AlternatingColors = True
        Me.ActivityDataGrid.ByWhichColumnToSort = Nothing
        Me.ActivityDataGrid.ColumnAutoResize = True
        Me.ActivityDataGrid.ColumnToSort = Nothing
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ActivityDataGrid.DesignTimeLayout = GridEXLayout1
        Me.ActivityDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActivityDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ActivityDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.ActivityDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ActivityDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ActivityDataGrid.GroupByBoxVisible = False
        Me.ActivityDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ActivityDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActivityDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ActivityDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.ActivityDataGrid.Name = "ActivityDataGrid"
        Me.ActivityDataGrid.RecordNavigator = True
        Me.ActivityDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ActivityDataGrid.ShowEmptyMessage = False
        Me.ActivityDataGrid.Size = New System.Drawing.Size(794, 244)
        Me.ActivityDataGrid.TabIndex = 0
        Me.ActivityDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ActivityDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'ItemGroupBox
        '
        Me.ItemGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ItemGroupBox.Controls.Add(Me.ManufacturerEditBox)
        Me.ItemGroupBox.Controls.Add(Me.DescriptionEditBox)
        Me.ItemGroupBox.Controls.Add(Me.Label7)
        Me.ItemGroupBox.Controls.Add(Me.Label6)
        Me.ItemGroupBox.Controls.Add(Me.ActivityLocationsComboBox)
        Me.ItemGroupBox.Controls.Add(Me.ActivityPreDefinedDatesComboBox)
        Me.ItemGroupBox.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.ItemGroupBox.Controls.Add(Me.ActivityButton)
        Me.ItemGroupBox.Controls.Add(Me.ActivityEndDateCalendarCombo)
        Me.ItemGroupBox.Controls.Add(Me.ActivityStartDateCalendarCombo)
        Me.ItemGroupBox.Controls.Add(Me.Label3)
        Me.ItemGroupBox.Controls.Add(Me.ActivityStartDateLabel)
        Me.ItemGroupBox.Controls.Add(Me.ActivityEndDateLabel)
        Me.ItemGroupBox.Controls.Add(Me.Label5)
        Me.ItemGroupBox.Controls.Add(Me.ActivityLocationsLabel)
        Me.ItemGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
        Me.ItemGroupBox.Location = New System.Drawing.Point(5, 64)
        Me.ItemGroupBox.Name = "ItemGroupBox"
        Me.ItemGroupBox.Size = New System.Drawing.Size(804, 168)
        Me.ItemGroupBox.TabIndex = 0
        Me.ItemGroupBox.Text = "Filter"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(396, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Manufacturer:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(202, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Description:"
        '
        'ActivityLocationsComboBox
        '
        Me.ActivityLocationsComboBox.AllowDelete = False
        Me.ActivityLocationsComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ActivityLocationsComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ActivityLocationsComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ActivityLocationsComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ActivityLocationsComboBox, Obtavo.Windows.Forms.DataTypeConstants.tString)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.ActivityLocationsComboBox.DesignTimeLayout = GridEXLayout2
        Me.ActivityLocationsComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ActivityLocationsComboBox, "Location")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ActivityLocationsComboBox, "")
        Me.ActivityLocationsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityLocationsComboBox.IsMouseWheelEnabled = True
        Me.ActivityLocationsComboBox.Location = New System.Drawing.Point(8, 88)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ActivityLocationsComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ActivityLocationsComboBox, "")
        Me.ActivityLocationsComboBox.Name = "ActivityLocationsComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ActivityLocationsComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ActivityLocationsComboBox, False)
        Me.ActivityLocationsComboBox.SelectedItem = Nothing
        Me.ActivityLocationsComboBox.SelectedObject = Nothing
        Me.ActivityLocationsComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ActivityLocationsComboBox.SortName = Nothing
        Me.ActivityLocationsComboBox.TabIndex = 8
        Me.ActivityLocationsComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ActivityLocationsComboBox.Value = Nothing
        Me.ActivityLocationsComboBox.ValueMember = "Id"
        Me.ActivityLocationsComboBox.WasSelected = False
        '
        'ActivityPreDefinedDatesComboBox
        '
        Me.ActivityPreDefinedDatesComboBox.AllowDelete = False
        Me.ActivityPreDefinedDatesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ActivityPreDefinedDatesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ActivityPreDefinedDatesComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ActivityPreDefinedDatesComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ActivityPreDefinedDatesComboBox, Obtavo.Windows.Forms.DataTypeConstants.tString)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.ActivityPreDefinedDatesComboBox.DesignTimeLayout = GridEXLayout3
        Me.ActivityPreDefinedDatesComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ActivityPreDefinedDatesComboBox, "Date")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ActivityPreDefinedDatesComboBox, "")
        Me.ActivityPreDefinedDatesComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityPreDefinedDatesComboBox.IsMouseWheelEnabled = True
        Me.ActivityPreDefinedDatesComboBox.Location = New System.Drawing.Point(8, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ActivityPreDefinedDatesComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ActivityPreDefinedDatesComboBox, "")
        Me.ActivityPreDefinedDatesComboBox.Name = "ActivityPreDefinedDatesComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ActivityPreDefinedDatesComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ActivityPreDefinedDatesComboBox, False)
        Me.ActivityPreDefinedDatesComboBox.SelectedItem = Nothing
        Me.ActivityPreDefinedDatesComboBox.SelectedObject = Nothing
        Me.ActivityPreDefinedDatesComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ActivityPreDefinedDatesComboBox.SortName = Nothing
        Me.ActivityPreDefinedDatesComboBox.TabIndex = 9
        Me.ActivityPreDefinedDatesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ActivityPreDefinedDatesComboBox.Value = Nothing
        Me.ActivityPreDefinedDatesComboBox.ValueMember = "Id"
        Me.ActivityPreDefinedDatesComboBox.WasSelected = False
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.tString)
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout4
        Me.ItemsMultiColumnCombo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Items")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, EMPTYCOMBO_TEXT)
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.IsMouseWheelEnabled = True
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(8, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(180, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 5
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ItemsMultiColumnCombo.Value = Nothing
        Me.ItemsMultiColumnCombo.ValueMember = "Id"
        Me.ItemsMultiColumnCombo.WasSelected = False
        '
        'ActivityButton
        '
        Me.ActivityButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityButton.Location = New System.Drawing.Point(590, 136)
        Me.ActivityButton.Name = "ActivityButton"
        Me.ActivityButton.Size = New System.Drawing.Size(75, 20)
        Me.ActivityButton.TabIndex = 12
        Me.ActivityButton.Text = "Update"
        '
        'ActivityEndDateCalendarCombo
        '
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.Name = ""
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.ActivityEndDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.ActivityEndDateCalendarCombo.Enabled = False
        Me.ActivityEndDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityEndDateCalendarCombo.Location = New System.Drawing.Point(396, 136)
        Me.ActivityEndDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.ActivityEndDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.ActivityEndDateCalendarCombo.Name = "ActivityEndDateCalendarCombo"
        Me.ActivityEndDateCalendarCombo.Nullable = True
        Me.ActivityEndDateCalendarCombo.ShowNullButton = True
        Me.ActivityEndDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.ActivityEndDateCalendarCombo.TabIndex = 11
        '
        'ActivityStartDateCalendarCombo
        '
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.Name = ""
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.ActivityStartDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.ActivityStartDateCalendarCombo.Enabled = False
        Me.ActivityStartDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityStartDateCalendarCombo.Location = New System.Drawing.Point(202, 136)
        Me.ActivityStartDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.ActivityStartDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.ActivityStartDateCalendarCombo.Name = "ActivityStartDateCalendarCombo"
        Me.ActivityStartDateCalendarCombo.Nullable = True
        Me.ActivityStartDateCalendarCombo.ShowNullButton = True
        Me.ActivityStartDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.ActivityStartDateCalendarCombo.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Date:"
        '
        'ActivityStartDateLabel
        '
        Me.ActivityStartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityStartDateLabel.Location = New System.Drawing.Point(202, 120)
        Me.ActivityStartDateLabel.Name = "ActivityStartDateLabel"
        Me.ActivityStartDateLabel.Size = New System.Drawing.Size(100, 16)
        Me.ActivityStartDateLabel.TabIndex = 10
        Me.ActivityStartDateLabel.Text = "From:"
        '
        'ActivityEndDateLabel
        '
        Me.ActivityEndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityEndDateLabel.Location = New System.Drawing.Point(396, 120)
        Me.ActivityEndDateLabel.Name = "ActivityEndDateLabel"
        Me.ActivityEndDateLabel.Size = New System.Drawing.Size(100, 16)
        Me.ActivityEndDateLabel.TabIndex = 11
        Me.ActivityEndDateLabel.Text = "To:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Item:"
        '
        'ActivityLocationsLabel
        '
        Me.ActivityLocationsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ActivityLocationsLabel.Location = New System.Drawing.Point(8, 72)
        Me.ActivityLocationsLabel.Name = "ActivityLocationsLabel"
        Me.ActivityLocationsLabel.Size = New System.Drawing.Size(100, 16)
        Me.ActivityLocationsLabel.TabIndex = 8
        Me.ActivityLocationsLabel.Text = "Location:"
        '
        'BalancePanel
        '
        Me.BalancePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BalancePanel.Controls.Add(Me.BalanceGroupBox)
        Me.BalancePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.BalancePanel.Location = New System.Drawing.Point(5, 5)
        Me.BalancePanel.Name = "BalancePanel"
        Me.BalancePanel.Size = New System.Drawing.Size(804, 59)
        Me.BalancePanel.TabIndex = 71
        '
        'BalanceGroupBox
        '
        Me.BalanceGroupBox.Controls.Add(Me.NewRadioButton)
        Me.BalanceGroupBox.Controls.Add(Me.ZeroBalanceRadioButton)
        Me.BalanceGroupBox.Controls.Add(Me.BalancedRadioButton)
        Me.BalanceGroupBox.Controls.Add(Me.AllRadioButton)
        Me.BalanceGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.BalanceGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BalanceGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Single
        Me.BalanceGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.BalanceGroupBox.Name = "BalanceGroupBox"
        Me.BalanceGroupBox.Size = New System.Drawing.Size(804, 58)
        Me.BalanceGroupBox.TabIndex = 0
        Me.BalanceGroupBox.Text = "Balance"
        '
        'NewRadioButton
        '
        Me.NewRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NewRadioButton.Location = New System.Drawing.Point(448, 24)
        Me.NewRadioButton.Name = "NewRadioButton"
        Me.NewRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.NewRadioButton.TabIndex = 4
        Me.NewRadioButton.Text = "New"
        Me.NewRadioButton.Visible = False
        '
        'ZeroBalanceRadioButton
        '
        Me.ZeroBalanceRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ZeroBalanceRadioButton.Location = New System.Drawing.Point(160, 24)
        Me.ZeroBalanceRadioButton.Name = "ZeroBalanceRadioButton"
        Me.ZeroBalanceRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.ZeroBalanceRadioButton.TabIndex = 2
        Me.ZeroBalanceRadioButton.Text = "Zero-Balanced"
        '
        'BalancedRadioButton
        '
        Me.BalancedRadioButton.Checked = True
        Me.BalancedRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BalancedRadioButton.Location = New System.Drawing.Point(16, 24)
        Me.BalancedRadioButton.Name = "BalancedRadioButton"
        Me.BalancedRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.BalancedRadioButton.TabIndex = 1
        Me.BalancedRadioButton.TabStop = True
        Me.BalancedRadioButton.Text = "Balanced"
        '
        'AllRadioButton
        '
        Me.AllRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AllRadioButton.Location = New System.Drawing.Point(304, 24)
        Me.AllRadioButton.Name = "AllRadioButton"
        Me.AllRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.AllRadioButton.TabIndex = 3
        Me.AllRadioButton.Text = "All"
        Me.AllRadioButton.Visible = False
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(824, 1)
        Me.MainErrorSplitter.TabIndex = 13
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "Choose your requested filters and click Generate Report to see the report."
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(824, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar43
        '
        Me.TopRebar43.CommandManager = Me.MainCommandManager
        Me.TopRebar43.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar43.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar43.Name = "TopRebar43"
        Me.TopRebar43.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar43.TabIndex = 0
        '
        'LeftRebar43
        '
        Me.LeftRebar43.CommandManager = Me.MainCommandManager
        Me.LeftRebar43.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar43.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar43.Name = "LeftRebar43"
        Me.LeftRebar43.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar43.TabIndex = 0
        '
        'RightRebar43
        '
        Me.RightRebar43.CommandManager = Me.MainCommandManager
        Me.RightRebar43.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar43.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar43.Name = "RightRebar43"
        Me.RightRebar43.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar43.TabIndex = 0
        '
        'TopRebar42
        '
        Me.TopRebar42.CommandManager = Me.MainCommandManager
        Me.TopRebar42.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar42.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar42.Name = "TopRebar42"
        Me.TopRebar42.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar42.TabIndex = 0
        '
        'LeftRebar42
        '
        Me.LeftRebar42.CommandManager = Me.MainCommandManager
        Me.LeftRebar42.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar42.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar42.Name = "LeftRebar42"
        Me.LeftRebar42.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar42.TabIndex = 0
        '
        'RightRebar42
        '
        Me.RightRebar42.CommandManager = Me.MainCommandManager
        Me.RightRebar42.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar42.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar42.Name = "RightRebar42"
        Me.RightRebar42.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar42.TabIndex = 0
        '
        'TopRebar41
        '
        Me.TopRebar41.CommandManager = Me.MainCommandManager
        Me.TopRebar41.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar41.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar41.Name = "TopRebar41"
        Me.TopRebar41.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar41.TabIndex = 0
        '
        'LeftRebar41
        '
        Me.LeftRebar41.CommandManager = Me.MainCommandManager
        Me.LeftRebar41.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar41.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar41.Name = "LeftRebar41"
        Me.LeftRebar41.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar41.TabIndex = 0
        '
        'RightRebar41
        '
        Me.RightRebar41.CommandManager = Me.MainCommandManager
        Me.RightRebar41.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar41.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar41.Name = "RightRebar41"
        Me.RightRebar41.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar41.TabIndex = 0
        '
        'TopRebar40
        '
        Me.TopRebar40.CommandManager = Me.MainCommandManager
        Me.TopRebar40.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar40.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar40.Name = "TopRebar40"
        Me.TopRebar40.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar40.TabIndex = 0
        '
        'LeftRebar40
        '
        Me.LeftRebar40.CommandManager = Me.MainCommandManager
        Me.LeftRebar40.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar40.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar40.Name = "LeftRebar40"
        Me.LeftRebar40.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar40.TabIndex = 0
        '
        'RightRebar40
        '
        Me.RightRebar40.CommandManager = Me.MainCommandManager
        Me.RightRebar40.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar40.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar40.Name = "RightRebar40"
        Me.RightRebar40.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar40.TabIndex = 0
        '
        'TopRebar39
        '
        Me.TopRebar39.CommandManager = Me.MainCommandManager
        Me.TopRebar39.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar39.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar39.Name = "TopRebar39"
        Me.TopRebar39.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar39.TabIndex = 0
        '
        'LeftRebar39
        '
        Me.LeftRebar39.CommandManager = Me.MainCommandManager
        Me.LeftRebar39.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar39.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar39.Name = "LeftRebar39"
        Me.LeftRebar39.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar39.TabIndex = 0
        '
        'RightRebar39
        '
        Me.RightRebar39.CommandManager = Me.MainCommandManager
        Me.RightRebar39.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar39.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar39.Name = "RightRebar39"
        Me.RightRebar39.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar39.TabIndex = 0
        '
        'TopRebar38
        '
        Me.TopRebar38.CommandManager = Me.MainCommandManager
        Me.TopRebar38.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar38.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar38.Name = "TopRebar38"
        Me.TopRebar38.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar38.TabIndex = 0
        '
        'LeftRebar38
        '
        Me.LeftRebar38.CommandManager = Me.MainCommandManager
        Me.LeftRebar38.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar38.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar38.Name = "LeftRebar38"
        Me.LeftRebar38.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar38.TabIndex = 0
        '
        'RightRebar38
        '
        Me.RightRebar38.CommandManager = Me.MainCommandManager
        Me.RightRebar38.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar38.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar38.Name = "RightRebar38"
        Me.RightRebar38.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar38.TabIndex = 0
        '
        'TopRebar37
        '
        Me.TopRebar37.CommandManager = Me.MainCommandManager
        Me.TopRebar37.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar37.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar37.Name = "TopRebar37"
        Me.TopRebar37.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar37.TabIndex = 0
        '
        'LeftRebar37
        '
        Me.LeftRebar37.CommandManager = Me.MainCommandManager
        Me.LeftRebar37.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar37.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar37.Name = "LeftRebar37"
        Me.LeftRebar37.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar37.TabIndex = 0
        '
        'RightRebar37
        '
        Me.RightRebar37.CommandManager = Me.MainCommandManager
        Me.RightRebar37.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar37.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar37.Name = "RightRebar37"
        Me.RightRebar37.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar37.TabIndex = 0
        '
        'TopRebar36
        '
        Me.TopRebar36.CommandManager = Me.MainCommandManager
        Me.TopRebar36.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar36.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar36.Name = "TopRebar36"
        Me.TopRebar36.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar36.TabIndex = 0
        '
        'LeftRebar36
        '
        Me.LeftRebar36.CommandManager = Me.MainCommandManager
        Me.LeftRebar36.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar36.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar36.Name = "LeftRebar36"
        Me.LeftRebar36.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar36.TabIndex = 0
        '
        'RightRebar36
        '
        Me.RightRebar36.CommandManager = Me.MainCommandManager
        Me.RightRebar36.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar36.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar36.Name = "RightRebar36"
        Me.RightRebar36.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar36.TabIndex = 0
        '
        'TopRebar35
        '
        Me.TopRebar35.CommandManager = Me.MainCommandManager
        Me.TopRebar35.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar35.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar35.Name = "TopRebar35"
        Me.TopRebar35.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar35.TabIndex = 0
        '
        'LeftRebar35
        '
        Me.LeftRebar35.CommandManager = Me.MainCommandManager
        Me.LeftRebar35.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar35.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar35.Name = "LeftRebar35"
        Me.LeftRebar35.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar35.TabIndex = 0
        '
        'RightRebar35
        '
        Me.RightRebar35.CommandManager = Me.MainCommandManager
        Me.RightRebar35.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar35.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar35.Name = "RightRebar35"
        Me.RightRebar35.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar35.TabIndex = 0
        '
        'TopRebar34
        '
        Me.TopRebar34.CommandManager = Me.MainCommandManager
        Me.TopRebar34.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar34.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar34.Name = "TopRebar34"
        Me.TopRebar34.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar34.TabIndex = 0
        '
        'LeftRebar34
        '
        Me.LeftRebar34.CommandManager = Me.MainCommandManager
        Me.LeftRebar34.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar34.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar34.Name = "LeftRebar34"
        Me.LeftRebar34.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar34.TabIndex = 0
        '
        'RightRebar34
        '
        Me.RightRebar34.CommandManager = Me.MainCommandManager
        Me.RightRebar34.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar34.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar34.Name = "RightRebar34"
        Me.RightRebar34.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar34.TabIndex = 0
        '
        'TopRebar33
        '
        Me.TopRebar33.CommandManager = Me.MainCommandManager
        Me.TopRebar33.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar33.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar33.Name = "TopRebar33"
        Me.TopRebar33.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar33.TabIndex = 0
        '
        'LeftRebar33
        '
        Me.LeftRebar33.CommandManager = Me.MainCommandManager
        Me.LeftRebar33.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar33.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar33.Name = "LeftRebar33"
        Me.LeftRebar33.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar33.TabIndex = 0
        '
        'RightRebar33
        '
        Me.RightRebar33.CommandManager = Me.MainCommandManager
        Me.RightRebar33.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar33.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar33.Name = "RightRebar33"
        Me.RightRebar33.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar33.TabIndex = 0
        '
        'TopRebar32
        '
        Me.TopRebar32.CommandManager = Me.MainCommandManager
        Me.TopRebar32.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar32.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar32.Name = "TopRebar32"
        Me.TopRebar32.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar32.TabIndex = 0
        '
        'LeftRebar32
        '
        Me.LeftRebar32.CommandManager = Me.MainCommandManager
        Me.LeftRebar32.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar32.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar32.Name = "LeftRebar32"
        Me.LeftRebar32.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar32.TabIndex = 0
        '
        'RightRebar32
        '
        Me.RightRebar32.CommandManager = Me.MainCommandManager
        Me.RightRebar32.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar32.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar32.Name = "RightRebar32"
        Me.RightRebar32.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar32.TabIndex = 0
        '
        'TopRebar31
        '
        Me.TopRebar31.CommandManager = Me.MainCommandManager
        Me.TopRebar31.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar31.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar31.Name = "TopRebar31"
        Me.TopRebar31.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar31.TabIndex = 0
        '
        'LeftRebar31
        '
        Me.LeftRebar31.CommandManager = Me.MainCommandManager
        Me.LeftRebar31.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar31.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar31.Name = "LeftRebar31"
        Me.LeftRebar31.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar31.TabIndex = 0
        '
        'RightRebar31
        '
        Me.RightRebar31.CommandManager = Me.MainCommandManager
        Me.RightRebar31.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar31.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar31.Name = "RightRebar31"
        Me.RightRebar31.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar31.TabIndex = 0
        '
        'TopRebar30
        '
        Me.TopRebar30.CommandManager = Me.MainCommandManager
        Me.TopRebar30.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar30.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar30.Name = "TopRebar30"
        Me.TopRebar30.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar30.TabIndex = 0
        '
        'LeftRebar30
        '
        Me.LeftRebar30.CommandManager = Me.MainCommandManager
        Me.LeftRebar30.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar30.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar30.Name = "LeftRebar30"
        Me.LeftRebar30.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar30.TabIndex = 0
        '
        'RightRebar30
        '
        Me.RightRebar30.CommandManager = Me.MainCommandManager
        Me.RightRebar30.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar30.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar30.Name = "RightRebar30"
        Me.RightRebar30.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar30.TabIndex = 0
        '
        'TopRebar29
        '
        Me.TopRebar29.CommandManager = Me.MainCommandManager
        Me.TopRebar29.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar29.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar29.Name = "TopRebar29"
        Me.TopRebar29.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar29.TabIndex = 0
        '
        'LeftRebar29
        '
        Me.LeftRebar29.CommandManager = Me.MainCommandManager
        Me.LeftRebar29.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar29.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar29.Name = "LeftRebar29"
        Me.LeftRebar29.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar29.TabIndex = 0
        '
        'RightRebar29
        '
        Me.RightRebar29.CommandManager = Me.MainCommandManager
        Me.RightRebar29.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar29.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar29.Name = "RightRebar29"
        Me.RightRebar29.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar29.TabIndex = 0
        '
        'TopRebar28
        '
        Me.TopRebar28.CommandManager = Me.MainCommandManager
        Me.TopRebar28.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar28.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar28.Name = "TopRebar28"
        Me.TopRebar28.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar28.TabIndex = 0
        '
        'LeftRebar28
        '
        Me.LeftRebar28.CommandManager = Me.MainCommandManager
        Me.LeftRebar28.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar28.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar28.Name = "LeftRebar28"
        Me.LeftRebar28.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar28.TabIndex = 0
        '
        'RightRebar28
        '
        Me.RightRebar28.CommandManager = Me.MainCommandManager
        Me.RightRebar28.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar28.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar28.Name = "RightRebar28"
        Me.RightRebar28.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar28.TabIndex = 0
        '
        'TopRebar27
        '
        Me.TopRebar27.CommandManager = Me.MainCommandManager
        Me.TopRebar27.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar27.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar27.Name = "TopRebar27"
        Me.TopRebar27.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar27.TabIndex = 0
        '
        'LeftRebar27
        '
        Me.LeftRebar27.CommandManager = Me.MainCommandManager
        Me.LeftRebar27.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar27.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar27.Name = "LeftRebar27"
        Me.LeftRebar27.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar27.TabIndex = 0
        '
        'RightRebar27
        '
        Me.RightRebar27.CommandManager = Me.MainCommandManager
        Me.RightRebar27.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar27.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar27.Name = "RightRebar27"
        Me.RightRebar27.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar27.TabIndex = 0
        '
        'TopRebar26
        '
        Me.TopRebar26.CommandManager = Me.MainCommandManager
        Me.TopRebar26.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar26.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar26.Name = "TopRebar26"
        Me.TopRebar26.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar26.TabIndex = 0
        '
        'LeftRebar26
        '
        Me.LeftRebar26.CommandManager = Me.MainCommandManager
        Me.LeftRebar26.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar26.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar26.Name = "LeftRebar26"
        Me.LeftRebar26.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar26.TabIndex = 0
        '
        'RightRebar26
        '
        Me.RightRebar26.CommandManager = Me.MainCommandManager
        Me.RightRebar26.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar26.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar26.Name = "RightRebar26"
        Me.RightRebar26.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar26.TabIndex = 0
        '
        'TopRebar25
        '
        Me.TopRebar25.CommandManager = Me.MainCommandManager
        Me.TopRebar25.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar25.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar25.Name = "TopRebar25"
        Me.TopRebar25.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar25.TabIndex = 0
        '
        'LeftRebar25
        '
        Me.LeftRebar25.CommandManager = Me.MainCommandManager
        Me.LeftRebar25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar25.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar25.Name = "LeftRebar25"
        Me.LeftRebar25.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar25.TabIndex = 0
        '
        'RightRebar25
        '
        Me.RightRebar25.CommandManager = Me.MainCommandManager
        Me.RightRebar25.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar25.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar25.Name = "RightRebar25"
        Me.RightRebar25.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar25.TabIndex = 0
        '
        'TopRebar24
        '
        Me.TopRebar24.CommandManager = Me.MainCommandManager
        Me.TopRebar24.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar24.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar24.Name = "TopRebar24"
        Me.TopRebar24.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar24.TabIndex = 0
        '
        'LeftRebar24
        '
        Me.LeftRebar24.CommandManager = Me.MainCommandManager
        Me.LeftRebar24.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar24.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar24.Name = "LeftRebar24"
        Me.LeftRebar24.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar24.TabIndex = 0
        '
        'RightRebar24
        '
        Me.RightRebar24.CommandManager = Me.MainCommandManager
        Me.RightRebar24.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar24.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar24.Name = "RightRebar24"
        Me.RightRebar24.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar24.TabIndex = 0
        '
        'TopRebar23
        '
        Me.TopRebar23.CommandManager = Me.MainCommandManager
        Me.TopRebar23.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar23.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar23.Name = "TopRebar23"
        Me.TopRebar23.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar23.TabIndex = 0
        '
        'LeftRebar23
        '
        Me.LeftRebar23.CommandManager = Me.MainCommandManager
        Me.LeftRebar23.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar23.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar23.Name = "LeftRebar23"
        Me.LeftRebar23.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar23.TabIndex = 0
        '
        'RightRebar23
        '
        Me.RightRebar23.CommandManager = Me.MainCommandManager
        Me.RightRebar23.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar23.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar23.Name = "RightRebar23"
        Me.RightRebar23.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar23.TabIndex = 0
        '
        'TopRebar22
        '
        Me.TopRebar22.CommandManager = Me.MainCommandManager
        Me.TopRebar22.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar22.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar22.Name = "TopRebar22"
        Me.TopRebar22.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar22.TabIndex = 0
        '
        'LeftRebar22
        '
        Me.LeftRebar22.CommandManager = Me.MainCommandManager
        Me.LeftRebar22.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar22.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar22.Name = "LeftRebar22"
        Me.LeftRebar22.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar22.TabIndex = 0
        '
        'RightRebar22
        '
        Me.RightRebar22.CommandManager = Me.MainCommandManager
        Me.RightRebar22.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar22.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar22.Name = "RightRebar22"
        Me.RightRebar22.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar22.TabIndex = 0
        '
        'TopRebar21
        '
        Me.TopRebar21.CommandManager = Me.MainCommandManager
        Me.TopRebar21.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar21.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar21.Name = "TopRebar21"
        Me.TopRebar21.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar21.TabIndex = 0
        '
        'LeftRebar21
        '
        Me.LeftRebar21.CommandManager = Me.MainCommandManager
        Me.LeftRebar21.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar21.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar21.Name = "LeftRebar21"
        Me.LeftRebar21.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar21.TabIndex = 0
        '
        'RightRebar21
        '
        Me.RightRebar21.CommandManager = Me.MainCommandManager
        Me.RightRebar21.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar21.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar21.Name = "RightRebar21"
        Me.RightRebar21.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar21.TabIndex = 0
        '
        'TopRebar20
        '
        Me.TopRebar20.CommandManager = Me.MainCommandManager
        Me.TopRebar20.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar20.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar20.Name = "TopRebar20"
        Me.TopRebar20.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar20.TabIndex = 0
        '
        'LeftRebar20
        '
        Me.LeftRebar20.CommandManager = Me.MainCommandManager
        Me.LeftRebar20.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar20.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar20.Name = "LeftRebar20"
        Me.LeftRebar20.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar20.TabIndex = 0
        '
        'RightRebar20
        '
        Me.RightRebar20.CommandManager = Me.MainCommandManager
        Me.RightRebar20.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar20.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar20.Name = "RightRebar20"
        Me.RightRebar20.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar20.TabIndex = 0
        '
        'TopRebar19
        '
        Me.TopRebar19.CommandManager = Me.MainCommandManager
        Me.TopRebar19.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar19.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar19.Name = "TopRebar19"
        Me.TopRebar19.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar19.TabIndex = 0
        '
        'LeftRebar19
        '
        Me.LeftRebar19.CommandManager = Me.MainCommandManager
        Me.LeftRebar19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar19.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar19.Name = "LeftRebar19"
        Me.LeftRebar19.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar19.TabIndex = 0
        '
        'RightRebar19
        '
        Me.RightRebar19.CommandManager = Me.MainCommandManager
        Me.RightRebar19.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar19.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar19.Name = "RightRebar19"
        Me.RightRebar19.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar19.TabIndex = 0
        '
        'TopRebar18
        '
        Me.TopRebar18.CommandManager = Me.MainCommandManager
        Me.TopRebar18.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar18.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar18.Name = "TopRebar18"
        Me.TopRebar18.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar18.TabIndex = 0
        '
        'LeftRebar18
        '
        Me.LeftRebar18.CommandManager = Me.MainCommandManager
        Me.LeftRebar18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar18.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar18.Name = "LeftRebar18"
        Me.LeftRebar18.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar18.TabIndex = 0
        '
        'RightRebar18
        '
        Me.RightRebar18.CommandManager = Me.MainCommandManager
        Me.RightRebar18.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar18.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar18.Name = "RightRebar18"
        Me.RightRebar18.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar18.TabIndex = 0
        '
        'TopRebar17
        '
        Me.TopRebar17.CommandManager = Me.MainCommandManager
        Me.TopRebar17.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar17.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar17.Name = "TopRebar17"
        Me.TopRebar17.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar17.TabIndex = 0
        '
        'LeftRebar17
        '
        Me.LeftRebar17.CommandManager = Me.MainCommandManager
        Me.LeftRebar17.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar17.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar17.Name = "LeftRebar17"
        Me.LeftRebar17.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar17.TabIndex = 0
        '
        'RightRebar17
        '
        Me.RightRebar17.CommandManager = Me.MainCommandManager
        Me.RightRebar17.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar17.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar17.Name = "RightRebar17"
        Me.RightRebar17.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar17.TabIndex = 0
        '
        'TopRebar16
        '
        Me.TopRebar16.CommandManager = Me.MainCommandManager
        Me.TopRebar16.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar16.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar16.Name = "TopRebar16"
        Me.TopRebar16.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar16.TabIndex = 0
        '
        'LeftRebar16
        '
        Me.LeftRebar16.CommandManager = Me.MainCommandManager
        Me.LeftRebar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar16.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar16.Name = "LeftRebar16"
        Me.LeftRebar16.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar16.TabIndex = 0
        '
        'RightRebar16
        '
        Me.RightRebar16.CommandManager = Me.MainCommandManager
        Me.RightRebar16.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar16.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar16.Name = "RightRebar16"
        Me.RightRebar16.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar16.TabIndex = 0
        '
        'TopRebar15
        '
        Me.TopRebar15.CommandManager = Me.MainCommandManager
        Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar15.Name = "TopRebar15"
        Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar15.TabIndex = 0
        '
        'LeftRebar15
        '
        Me.LeftRebar15.CommandManager = Me.MainCommandManager
        Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar15.Name = "LeftRebar15"
        Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar15.TabIndex = 0
        '
        'RightRebar15
        '
        Me.RightRebar15.CommandManager = Me.MainCommandManager
        Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar15.Name = "RightRebar15"
        Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar15.TabIndex = 0
        '
        'TopRebar14
        '
        Me.TopRebar14.CommandManager = Me.MainCommandManager
        Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar14.Name = "TopRebar14"
        Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar14.TabIndex = 0
        '
        'LeftRebar14
        '
        Me.LeftRebar14.CommandManager = Me.MainCommandManager
        Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar14.Name = "LeftRebar14"
        Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar14.TabIndex = 0
        '
        'RightRebar14
        '
        Me.RightRebar14.CommandManager = Me.MainCommandManager
        Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar14.Name = "RightRebar14"
        Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar14.TabIndex = 0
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
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(338, 232)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 80
        Me.PictureBox1.TabStop = False
        '
        'uiPanelRicture
        '
        Me.uiPanelRicture.InnerContainer = Me.uiPanelRictureContainer
        Me.uiPanelRicture.Location = New System.Drawing.Point(4, 22)
        Me.uiPanelRicture.Name = "uiPanelRicture"
        Me.uiPanelRicture.Size = New System.Drawing.Size(196, 250)
        Me.uiPanelRicture.TabIndex = 4
        Me.uiPanelRicture.Text = "Panel 0"
        '
        'uiPanelRictureContainer
        '
        Me.uiPanelRictureContainer.Location = New System.Drawing.Point(0, 0)
        Me.uiPanelRictureContainer.Name = "uiPanelRictureContainer"
        Me.uiPanelRictureContainer.Size = New System.Drawing.Size(196, 250)
        Me.uiPanelRictureContainer.TabIndex = 0
        '
        'EditBoxWeight
        '
        Me.EditBoxWeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditBoxWeight.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxWeight.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxWeight, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxWeight, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxWeight, Obtavo.Windows.Forms.DataTypeConstants.tString)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxWeight, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxWeight, "")
        Me.EditBoxWeight.Location = New System.Drawing.Point(512, 160)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxWeight, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxWeight, "")
        Me.EditBoxWeight.Name = "EditBoxWeight"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxWeight, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxWeight, False)
        Me.EditBoxWeight.Size = New System.Drawing.Size(136, 20)
        Me.EditBoxWeight.TabIndex = 74
        Me.EditBoxWeight.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AddPictureDialog
        '
        Me.AddPictureDialog.Filter = "Image files|*.jpg;*.jpeg;*.gif;*.bmp;*.tiff|All files|*.*"
        Me.AddPictureDialog.Title = "Select a picture to add to the item"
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
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.tString)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionEditBox.Location = New System.Drawing.Point(202, 40)
        Me.DescriptionEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Multiline = True
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.DescriptionEditBox.ReadOnly = True
        Me.DescriptionEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, False)
        Me.DescriptionEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 6
        Me.DescriptionEditBox.TabStop = False
        '
        'ManufacturerEditBox
        '
        Me.ManufacturerEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManufacturerEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManufacturerEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ManufacturerEditBox, Obtavo.Windows.Forms.DataTypeConstants.tString)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ManufacturerEditBox, "")
        Me.ManufacturerEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ManufacturerEditBox.Location = New System.Drawing.Point(396, 40)
        Me.ManufacturerEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ManufacturerEditBox, "")
        Me.ManufacturerEditBox.Multiline = True
        Me.ManufacturerEditBox.Name = "ManufacturerEditBox"
        Me.ManufacturerEditBox.ReadOnly = True
        Me.ManufacturerEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ManufacturerEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ManufacturerEditBox, False)
        Me.ManufacturerEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.ManufacturerEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ManufacturerEditBox.TabIndex = 7
        Me.ManufacturerEditBox.TabStop = False
        '
        'InventoryItemActivityPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.ItemsMultiColumnCombo
        Me.Name = "InventoryItemActivityPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(824, 600)
        Me.Title = "Item Activity"
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ActivityPanel.ResumeLayout(False)
        CType(Me.ActivityGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActivityGroupBox.ResumeLayout(False)
        CType(Me.ActivityDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemGroupBox.ResumeLayout(False)
        Me.BalancePanel.ResumeLayout(False)
        CType(Me.BalanceGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BalanceGroupBox.ResumeLayout(False)
        CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelRicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelRicture.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
