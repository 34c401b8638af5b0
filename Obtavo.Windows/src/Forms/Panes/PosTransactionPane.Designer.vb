Namespace Forms.Panes
    Partial Class PosTransactionPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents POSCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents POSTab As Janus.Windows.UI.Tab.UITab
        Friend WithEvents POSGEneralTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents DetailsTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents GeneralPanel As System.Windows.Forms.Panel
        Friend WithEvents TransactionsGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents ItemSelectionGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
        Friend WithEvents SummeryGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents PosDataGrid As Obtavo.Windows.Forms.DataGrid

        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents Label13 As System.Windows.Forms.Label
        Friend WithEvents SearchByComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents Label14 As System.Windows.Forms.Label
        Friend WithEvents TotalComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents HandlingComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents FreightComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents TaxComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents SubtotalComboBox As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents TotalLabel As System.Windows.Forms.Label
        Friend WithEvents TaxLabel As System.Windows.Forms.Label
        Friend WithEvents SubtotalLabel As System.Windows.Forms.Label
        Friend WithEvents FreightLabel As System.Windows.Forms.Label
        Friend WithEvents HandlingLabel As System.Windows.Forms.Label
        Friend WithEvents ComboBox1 As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents ComboFocusTimer As System.Windows.Forms.Timer
        Friend WithEvents ItemsMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
        Friend WithEvents CheckoutButton As Janus.Windows.EditControls.UIButton
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PosTransactionPane))
            Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.SearchByComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.TotalComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.HandlingComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.FreightComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.TaxComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.SubtotalComboBox = New Obtavo.Windows.Forms.ComboBox
            Me.ComboBox1 = New Obtavo.Windows.Forms.ComboBox
            Me.ItemsMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.POSTab = New Janus.Windows.UI.Tab.UITab
            Me.POSGEneralTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.GeneralPanel = New System.Windows.Forms.Panel
            Me.SummeryGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.Label1 = New System.Windows.Forms.Label
            Me.TotalLabel = New System.Windows.Forms.Label
            Me.TaxLabel = New System.Windows.Forms.Label
            Me.SubtotalLabel = New System.Windows.Forms.Label
            Me.FreightLabel = New System.Windows.Forms.Label
            Me.HandlingLabel = New System.Windows.Forms.Label
            Me.TransactionsGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.PosDataGrid = New Obtavo.Windows.Forms.DataGrid
            Me.ItemSelectionGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.Label13 = New System.Windows.Forms.Label
            Me.Label14 = New System.Windows.Forms.Label
            Me.DetailsTabPage = New Janus.Windows.UI.Tab.UITabPage
            Me.DetailsPanel = New System.Windows.Forms.Panel
            Me.ComboFocusTimer = New System.Windows.Forms.Timer(Me.components)
            Me.CheckoutButton = New Janus.Windows.EditControls.UIButton
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ContentPanel.SuspendLayout()
            CType(Me.POSTab, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.POSTab.SuspendLayout()
            Me.POSGEneralTabPage.SuspendLayout()
            Me.GeneralPanel.SuspendLayout()
            CType(Me.SummeryGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SummeryGroupBox.SuspendLayout()
            CType(Me.TransactionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TransactionsGroupBox.SuspendLayout()
            CType(Me.PosDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ItemSelectionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ItemSelectionGroupBox.SuspendLayout()
            Me.DetailsTabPage.SuspendLayout()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("98cc2829-948e-4701-b26e-8cd891414b8d")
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
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            '
            'POSCommandBar: the commands POSCommandBar_CommandClick answers
            '
            Me.POSCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.POSCommandBar.CommandManager = Me.MainCommandManager
            Me.POSCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close, "O&K"), _
                New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close, "Cancel"), New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh, "Refresh")})
            Me.POSCommandBar.Name = "POSCommandBar"
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.POSCommandBar})
            Me.TopRebar1.Controls.Add(Me.POSCommandBar)
            Me.TopRebar1.Size = New System.Drawing.Size(833, 0)
            Me.TopRebar1.TabIndex = 0
            '
            'MainErrorBox
            '
            Me.MainErrorBox.Caption = "This form is valid."
            Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(833, 0)
            Me.MainErrorBox.Splitter = Nothing
            Me.MainErrorBox.TabIndex = 0
            Me.MainErrorBox.TabStop = False
            Me.MainErrorBox.VisibilityTimerDelay = 100
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(833, 1)
            Me.MainErrorSplitter.TabIndex = 1
            Me.MainErrorSplitter.TabStop = False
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
            'SearchByComboBox
            '
            Me.SearchByComboBox.AllowDelete = False
            Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
            Me.SearchByComboBox.DesignTimeLayout = GridEXLayout10
            Me.SearchByComboBox.DisplayMember = DISPLAY_KEY_SearchType
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "General==>Search By")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
            Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.SearchByComboBox.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.SearchByComboBox.Location = New System.Drawing.Point(113, 18)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
            Me.SearchByComboBox.Name = "SearchByComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
            Me.SearchByComboBox.SelectedItem = Nothing
            Me.SearchByComboBox.SelectedObject = Nothing
            Me.SearchByComboBox.Size = New System.Drawing.Size(180, 22)
            Me.SearchByComboBox.SortName = Nothing
            Me.SearchByComboBox.TabIndex = 0
            Me.SearchByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.SearchByComboBox.Value = Nothing
            Me.SearchByComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'TotalComboBox
            '
            Me.TotalComboBox.AllowDelete = False
            Me.TotalComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TotalComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TotalComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.TotalComboBox.DesignTimeLayout = GridEXLayout2
            Me.TotalComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalComboBox, "General==>Discount")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalComboBox, "")
            Me.TotalComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalComboBox.Location = New System.Drawing.Point(211, 47)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalComboBox, "")
            Me.TotalComboBox.Name = "TotalComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalComboBox, False)
            Me.TotalComboBox.SelectedItem = Nothing
            Me.TotalComboBox.SelectedObject = Nothing
            Me.TotalComboBox.Size = New System.Drawing.Size(100, 20)
            Me.TotalComboBox.SortName = Nothing
            Me.TotalComboBox.TabIndex = 6
            Me.TotalComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.TotalComboBox.Value = Nothing
            Me.TotalComboBox.ValueMember = "RealIdentity"
            '
            'HandlingComboBox
            '
            Me.HandlingComboBox.AllowDelete = False
            Me.HandlingComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.HandlingComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.HandlingComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.HandlingComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.HandlingComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
            Me.HandlingComboBox.DesignTimeLayout = GridEXLayout3
            Me.HandlingComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.HandlingComboBox, "General==>Handling")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.HandlingComboBox, "")
            Me.HandlingComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HandlingComboBox.Location = New System.Drawing.Point(363, 21)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.HandlingComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.HandlingComboBox, "")
            Me.HandlingComboBox.Name = "HandlingComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.HandlingComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.HandlingComboBox, False)
            Me.HandlingComboBox.SelectedItem = Nothing
            Me.HandlingComboBox.SelectedObject = Nothing
            Me.HandlingComboBox.Size = New System.Drawing.Size(100, 20)
            Me.HandlingComboBox.SortName = Nothing
            Me.HandlingComboBox.TabIndex = 2
            Me.HandlingComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.HandlingComboBox.Value = Nothing
            Me.HandlingComboBox.ValueMember = "RealIdentity"
            '
            'FreightComboBox
            '
            Me.FreightComboBox.AllowDelete = False
            Me.FreightComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.FreightComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FreightComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FreightComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.FreightComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
            Me.FreightComboBox.DesignTimeLayout = GridEXLayout4
            Me.FreightComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.FreightComboBox, "General==>Freight")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.FreightComboBox, "")
            Me.FreightComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FreightComboBox.Location = New System.Drawing.Point(211, 21)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.FreightComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.FreightComboBox, "")
            Me.FreightComboBox.Name = "FreightComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FreightComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.FreightComboBox, False)
            Me.FreightComboBox.SelectedItem = Nothing
            Me.FreightComboBox.SelectedObject = Nothing
            Me.FreightComboBox.Size = New System.Drawing.Size(100, 20)
            Me.FreightComboBox.SortName = Nothing
            Me.FreightComboBox.TabIndex = 1
            Me.FreightComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.FreightComboBox.Value = Nothing
            Me.FreightComboBox.ValueMember = "RealIdentity"
            '
            'TaxComboBox
            '
            Me.TaxComboBox.AllowDelete = False
            Me.TaxComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TaxComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TaxComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TaxComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TaxComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.TaxComboBox.DesignTimeLayout = GridEXLayout5
            Me.TaxComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TaxComboBox, "General==>Tax")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TaxComboBox, "")
            Me.TaxComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TaxComboBox.Location = New System.Drawing.Point(59, 21)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TaxComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TaxComboBox, "")
            Me.TaxComboBox.Name = "TaxComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TaxComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TaxComboBox, False)
            Me.TaxComboBox.SelectedItem = Nothing
            Me.TaxComboBox.SelectedObject = Nothing
            Me.TaxComboBox.Size = New System.Drawing.Size(100, 20)
            Me.TaxComboBox.SortName = Nothing
            Me.TaxComboBox.TabIndex = 0
            Me.TaxComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.TaxComboBox.Value = Nothing
            Me.TaxComboBox.ValueMember = "RealIdentity"
            '
            'SubtotalComboBox
            '
            Me.SubtotalComboBox.AllowDelete = False
            Me.SubtotalComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.SubtotalComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SubtotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SubtotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.SubtotalComboBox, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.SubtotalComboBox.DesignTimeLayout = GridEXLayout6
            Me.SubtotalComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.SubtotalComboBox, "General==>Subtotal")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.SubtotalComboBox, "")
            Me.SubtotalComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SubtotalComboBox.Location = New System.Drawing.Point(59, 47)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.SubtotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.SubtotalComboBox, "")
            Me.SubtotalComboBox.Name = "SubtotalComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SubtotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.SubtotalComboBox, False)
            Me.SubtotalComboBox.SelectedItem = Nothing
            Me.SubtotalComboBox.SelectedObject = Nothing
            Me.SubtotalComboBox.Size = New System.Drawing.Size(100, 20)
            Me.SubtotalComboBox.SortName = Nothing
            Me.SubtotalComboBox.TabIndex = 1
            Me.SubtotalComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.SubtotalComboBox.Value = Nothing
            Me.SubtotalComboBox.ValueMember = "RealIdentity"
            '
            'ComboBox1
            '
            Me.ComboBox1.AllowDelete = False
            Me.ComboBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ComboBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ComboBox1, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ComboBox1, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ComboBox1, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.ComboBox1.DesignTimeLayout = GridEXLayout1
            Me.ComboBox1.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ComboBox1, "General==>Total")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ComboBox1, "")
            Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ComboBox1.Location = New System.Drawing.Point(363, 47)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ComboBox1, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ComboBox1, "")
            Me.ComboBox1.Name = "ComboBox1"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ComboBox1, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ComboBox1, False)
            Me.ComboBox1.SelectedItem = Nothing
            Me.ComboBox1.SelectedObject = Nothing
            Me.ComboBox1.Size = New System.Drawing.Size(100, 20)
            Me.ComboBox1.SortName = Nothing
            Me.ComboBox1.TabIndex = 5
            Me.ComboBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ComboBox1.Value = Nothing
            Me.ComboBox1.ValueMember = "RealIdentity"
            '
            'ItemsMultiColumnCombo
            '
            Me.ItemsMultiColumnCombo.AllowDelete = False
            Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.Generic)
            GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
            Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout9
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
            Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ItemsMultiColumnCombo.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(391, 18)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
            Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
            Me.ItemsMultiColumnCombo.SelectedItem = Nothing
            Me.ItemsMultiColumnCombo.SelectedObject = Nothing
            Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(180, 22)
            Me.ItemsMultiColumnCombo.SortName = Nothing
            Me.ItemsMultiColumnCombo.TabIndex = 1
            Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ItemsMultiColumnCombo.Value = Nothing
            Me.ItemsMultiColumnCombo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.POSTab)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 1)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Size = New System.Drawing.Size(833, 564)
            Me.ContentPanel.TabIndex = 0
            '
            'POSTab
            '
            Me.POSTab.Controls.Add(Me.POSGEneralTabPage)
            Me.POSTab.Controls.Add(Me.DetailsTabPage)
            Me.POSTab.Dock = System.Windows.Forms.DockStyle.Fill
            Me.POSTab.Location = New System.Drawing.Point(0, 0)
            Me.POSTab.Name = "POSTab"
            Me.POSTab.Size = New System.Drawing.Size(833, 564)
            Me.POSTab.TabIndex = 0
            Me.POSTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.POSGEneralTabPage, Me.DetailsTabPage})
            Me.POSTab.TabStop = False
            Me.POSTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
            '
            'POSGEneralTabPage
            '
            Me.POSGEneralTabPage.Controls.Add(Me.GeneralPanel)
            Me.POSGEneralTabPage.Location = New System.Drawing.Point(1, 21)
            Me.POSGEneralTabPage.Name = "POSGEneralTabPage"
            Me.POSGEneralTabPage.Padding = New System.Windows.Forms.Padding(5)
            Me.POSGEneralTabPage.Size = New System.Drawing.Size(831, 542)
            Me.POSGEneralTabPage.TabIndex = 0
            Me.POSGEneralTabPage.Text = "General"
            '
            'GeneralPanel
            '
            Me.GeneralPanel.Controls.Add(Me.SummeryGroupBox)
            Me.GeneralPanel.Controls.Add(Me.TransactionsGroupBox)
            Me.GeneralPanel.Controls.Add(Me.ItemSelectionGroupBox)
            Me.GeneralPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.GeneralPanel.Location = New System.Drawing.Point(5, 5)
            Me.GeneralPanel.Name = "GeneralPanel"
            Me.GeneralPanel.Size = New System.Drawing.Size(821, 532)
            Me.GeneralPanel.TabIndex = 0
            '
            'SummeryGroupBox
            '
            Me.SummeryGroupBox.Controls.Add(Me.CheckoutButton)
            Me.SummeryGroupBox.Controls.Add(Me.ComboBox1)
            Me.SummeryGroupBox.Controls.Add(Me.TotalComboBox)
            Me.SummeryGroupBox.Controls.Add(Me.HandlingComboBox)
            Me.SummeryGroupBox.Controls.Add(Me.FreightComboBox)
            Me.SummeryGroupBox.Controls.Add(Me.TaxComboBox)
            Me.SummeryGroupBox.Controls.Add(Me.SubtotalComboBox)
            Me.SummeryGroupBox.Controls.Add(Me.Label1)
            Me.SummeryGroupBox.Controls.Add(Me.TotalLabel)
            Me.SummeryGroupBox.Controls.Add(Me.TaxLabel)
            Me.SummeryGroupBox.Controls.Add(Me.SubtotalLabel)
            Me.SummeryGroupBox.Controls.Add(Me.FreightLabel)
            Me.SummeryGroupBox.Controls.Add(Me.HandlingLabel)
            Me.SummeryGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.SummeryGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.SummeryGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.SummeryGroupBox.Location = New System.Drawing.Point(0, 414)
            Me.SummeryGroupBox.Name = "SummeryGroupBox"
            Me.SummeryGroupBox.Size = New System.Drawing.Size(821, 70)
            Me.SummeryGroupBox.TabIndex = 2
            Me.SummeryGroupBox.Text = "Summary"
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label1.Location = New System.Drawing.Point(311, 47)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(52, 20)
            Me.Label1.TabIndex = 118
            Me.Label1.Text = "Total:"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TotalLabel
            '
            Me.TotalLabel.BackColor = System.Drawing.Color.Transparent
            Me.TotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TotalLabel.Location = New System.Drawing.Point(159, 47)
            Me.TotalLabel.Name = "TotalLabel"
            Me.TotalLabel.Size = New System.Drawing.Size(52, 20)
            Me.TotalLabel.TabIndex = 116
            Me.TotalLabel.Text = "Discount:"
            Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TaxLabel
            '
            Me.TaxLabel.BackColor = System.Drawing.Color.Transparent
            Me.TaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TaxLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TaxLabel.Location = New System.Drawing.Point(7, 21)
            Me.TaxLabel.Name = "TaxLabel"
            Me.TaxLabel.Size = New System.Drawing.Size(52, 20)
            Me.TaxLabel.TabIndex = 114
            Me.TaxLabel.Text = "Tax:"
            Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'SubtotalLabel
            '
            Me.SubtotalLabel.BackColor = System.Drawing.Color.Transparent
            Me.SubtotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.SubtotalLabel.Location = New System.Drawing.Point(7, 47)
            Me.SubtotalLabel.Name = "SubtotalLabel"
            Me.SubtotalLabel.Size = New System.Drawing.Size(52, 20)
            Me.SubtotalLabel.TabIndex = 113
            Me.SubtotalLabel.Text = "Subtotal:"
            Me.SubtotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'FreightLabel
            '
            Me.FreightLabel.BackColor = System.Drawing.Color.Transparent
            Me.FreightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.FreightLabel.Location = New System.Drawing.Point(159, 21)
            Me.FreightLabel.Name = "FreightLabel"
            Me.FreightLabel.Size = New System.Drawing.Size(52, 20)
            Me.FreightLabel.TabIndex = 112
            Me.FreightLabel.Text = "Freight:"
            Me.FreightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'HandlingLabel
            '
            Me.HandlingLabel.BackColor = System.Drawing.Color.Transparent
            Me.HandlingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.HandlingLabel.Location = New System.Drawing.Point(311, 21)
            Me.HandlingLabel.Name = "HandlingLabel"
            Me.HandlingLabel.Size = New System.Drawing.Size(52, 20)
            Me.HandlingLabel.TabIndex = 115
            Me.HandlingLabel.Text = "Handling:"
            Me.HandlingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TransactionsGroupBox
            '
            Me.TransactionsGroupBox.Controls.Add(Me.PosDataGrid)
            Me.TransactionsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.TransactionsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TransactionsGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.TransactionsGroupBox.Location = New System.Drawing.Point(0, 48)
            Me.TransactionsGroupBox.Name = "TransactionsGroupBox"
            Me.TransactionsGroupBox.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
            Me.TransactionsGroupBox.Size = New System.Drawing.Size(821, 366)
            Me.TransactionsGroupBox.TabIndex = 1
            Me.TransactionsGroupBox.Text = "Transactions"
            '
            'PosDataGrid
            '
            Me.PosDataGrid.ByWhichColumnToSort = Nothing
            Me.PosDataGrid.ColumnToSort = Nothing
            Me.PosDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PosDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.PosDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.PosDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.PosDataGrid.GroupByBoxVisible = False
            Me.PosDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PosDataGrid.HeaderFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            Me.PosDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.PosDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PosDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout7.IsCurrentLayout = True
            GridEXLayout7.Key = "AddPriceList"
            GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
            GridEXLayout8.Key = "EditPriceList"
            GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
            Me.PosDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout7, GridEXLayout8})
            Me.PosDataGrid.Location = New System.Drawing.Point(5, 18)
            Me.PosDataGrid.Name = "PosDataGrid"
            Me.PosDataGrid.RecordNavigator = True
            Me.PosDataGrid.RowFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
            Me.PosDataGrid.ShowEmptyMessage = False
            Me.PosDataGrid.Size = New System.Drawing.Size(811, 345)
            Me.PosDataGrid.TabIndex = 0
            Me.PosDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.PosDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
            Me.PosDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'ItemSelectionGroupBox
            '
            Me.ItemSelectionGroupBox.Controls.Add(Me.ItemsMultiColumnCombo)
            Me.ItemSelectionGroupBox.Controls.Add(Me.Label13)
            Me.ItemSelectionGroupBox.Controls.Add(Me.SearchByComboBox)
            Me.ItemSelectionGroupBox.Controls.Add(Me.Label14)
            Me.ItemSelectionGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.ItemSelectionGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ItemSelectionGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.ItemSelectionGroupBox.Location = New System.Drawing.Point(0, 0)
            Me.ItemSelectionGroupBox.Name = "ItemSelectionGroupBox"
            Me.ItemSelectionGroupBox.Size = New System.Drawing.Size(821, 48)
            Me.ItemSelectionGroupBox.TabIndex = 0
            Me.ItemSelectionGroupBox.Text = "Select an Item"
            '
            'Label13
            '
            Me.Label13.BackColor = System.Drawing.Color.Transparent
            Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label13.Location = New System.Drawing.Point(311, 20)
            Me.Label13.Name = "Label13"
            Me.Label13.Size = New System.Drawing.Size(82, 20)
            Me.Label13.TabIndex = 0
            Me.Label13.Text = "Select an Item:"
            Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label14
            '
            Me.Label14.BackColor = System.Drawing.Color.Transparent
            Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label14.Location = New System.Drawing.Point(51, 20)
            Me.Label14.Name = "Label14"
            Me.Label14.Size = New System.Drawing.Size(61, 20)
            Me.Label14.TabIndex = 0
            Me.Label14.Text = "Search By:"
            Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DetailsTabPage
            '
            Me.DetailsTabPage.Controls.Add(Me.DetailsPanel)
            Me.DetailsTabPage.Location = New System.Drawing.Point(1, 21)
            Me.DetailsTabPage.Name = "DetailsTabPage"
            Me.DetailsTabPage.Padding = New System.Windows.Forms.Padding(5)
            Me.DetailsTabPage.Size = New System.Drawing.Size(831, 553)
            Me.DetailsTabPage.TabIndex = 1
            Me.DetailsTabPage.TabVisible = False
            '
            'DetailsPanel
            '
            Me.DetailsPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DetailsPanel.Location = New System.Drawing.Point(5, 5)
            Me.DetailsPanel.Name = "DetailsPanel"
            Me.DetailsPanel.Size = New System.Drawing.Size(821, 543)
            Me.DetailsPanel.TabIndex = 0
            '
            'ComboFocusTimer
            '
            Me.ComboFocusTimer.Interval = 15
            '
            'CheckoutButton
            '
            Me.CheckoutButton.Location = New System.Drawing.Point(523, 21)
            Me.CheckoutButton.Name = "CheckoutButton"
            Me.CheckoutButton.Size = New System.Drawing.Size(120, 46)
            Me.CheckoutButton.TabIndex = 119
            Me.CheckoutButton.Text = "Checkout"
            '
            'PosTransactionPane
            '
            Me.Controls.Add(Me.ContentPanel)
            Me.Controls.Add(Me.MainErrorSplitter)
            Me.Controls.Add(Me.MainErrorBox)
            Me.Controls.Add(Me.TopRebar1)
            Me.Name = "PosTransactionPane"
            Me.Size = New System.Drawing.Size(833, 565)
            Me.Title = "Cash Register"
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.POSTab, System.ComponentModel.ISupportInitialize).EndInit()
            Me.POSTab.ResumeLayout(False)
            Me.POSGEneralTabPage.ResumeLayout(False)
            Me.GeneralPanel.ResumeLayout(False)
            CType(Me.SummeryGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SummeryGroupBox.ResumeLayout(False)
            CType(Me.TransactionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TransactionsGroupBox.ResumeLayout(False)
            CType(Me.PosDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ItemSelectionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ItemSelectionGroupBox.ResumeLayout(False)
            Me.DetailsTabPage.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
