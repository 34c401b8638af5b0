Imports Obtavo.Windows.Forms.Panes
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes

    Partial Public Class PropertySetPane
        Inherits GenericPane

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim PropertiesDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PropertySetPane))
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.DefaultPropertySetCheckBox = New System.Windows.Forms.CheckBox
            Me.PropertiesGroupBox = New Janus.Windows.EditControls.UIGroupBox
            Me.PropertiesDataGrid = New Obtavo.Windows.Forms.DataGrid
            Me.NameLabel = New System.Windows.Forms.Label
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close)
            Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Add)
            Me.CommandAddNewProperty1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddNewProperty")
            Me.CommandAddExistingProperty2 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddExistingProperty")
            Me.Separator3 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandAddPropertyValue3 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddPropertyValue")
            Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Edit)
            Me.CommandDelete = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Delete)
            Me.CommandAddNewProperty = New Janus.Windows.UI.CommandBars.UICommand("CommandAddNewProperty")
            Me.CommandAddExistingProperty = New Janus.Windows.UI.CommandBars.UICommand("CommandAddExistingProperty")
            Me.CommandAddPropertyValue = New Janus.Windows.UI.CommandBars.UICommand("CommandAddPropertyValue")
            Me.CommandProperties = New Janus.Windows.UI.CommandBars.UICommand("CommandProperties")
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save)
            Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close)
            Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandProperties1 = New Janus.Windows.UI.CommandBars.UICommand("CommandProperties")
            Me.CommandAdd1 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Add)
            Me.CommandEdit1 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Edit)
            Me.CommandDelete1 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Delete)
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
            Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close)
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.CommandAddPropertyValue1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddPropertyValue")
            Me.CommandAddPropertyValue2 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddPropertyValue")
            Me.CommandAddExistingProperty1 = New Janus.Windows.UI.CommandBars.UICommand("CommandAddExistingProperty")
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            CType(Me.PropertiesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PropertiesGroupBox.SuspendLayout()
            CType(Me.PropertiesDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.MainPanel.Size = New System.Drawing.Size(405, 341)
            Me.MainPanel.TabIndex = 95
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.NameEditBox)
            Me.ContentPanel.Controls.Add(Me.DefaultPropertySetCheckBox)
            Me.ContentPanel.Controls.Add(Me.PropertiesGroupBox)
            Me.ContentPanel.Controls.Add(Me.NameLabel)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(0, 60, 0, 0)
            Me.ContentPanel.Size = New System.Drawing.Size(405, 318)
            Me.ContentPanel.TabIndex = 0
            '
            'NameEditBox
            '
            Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.[String])
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Property set name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
            Me.MainErrorProvider.SetError(Me.NameEditBox, "Property set name is required.")
            Me.NameEditBox.Location = New System.Drawing.Point(105, 10)
            Me.NameEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
            Me.NameEditBox.Name = "NameEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
            Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
            Me.NameEditBox.TabIndex = 0
            Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'DefaultPropertySetCheckBox
            '
            Me.DefaultPropertySetCheckBox.AutoSize = True
            Me.DefaultPropertySetCheckBox.Location = New System.Drawing.Point(11, 37)
            Me.DefaultPropertySetCheckBox.Name = "DefaultPropertySetCheckBox"
            Me.DefaultPropertySetCheckBox.Size = New System.Drawing.Size(121, 17)
            Me.DefaultPropertySetCheckBox.TabIndex = 1
            Me.DefaultPropertySetCheckBox.Text = "Default Property Set"
            Me.DefaultPropertySetCheckBox.UseVisualStyleBackColor = True
            '
            'PropertiesGroupBox
            '
            Me.PropertiesGroupBox.Controls.Add(Me.PropertiesDataGrid)
            Me.PropertiesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.PropertiesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PropertiesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
            Me.PropertiesGroupBox.Location = New System.Drawing.Point(0, 60)
            Me.PropertiesGroupBox.Name = "PropertiesGroupBox"
            Me.PropertiesGroupBox.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
            Me.PropertiesGroupBox.Size = New System.Drawing.Size(405, 265)
            Me.PropertiesGroupBox.TabIndex = 1
            Me.PropertiesGroupBox.Text = "Properties and Values"
            '
            'PropertiesDataGrid
            '
            Me.PropertiesDataGrid.ByWhichColumnToSort = Nothing
            Me.PropertiesDataGrid.ColumnAutoResize = True
            Me.PropertiesDataGrid.ColumnToSort = Nothing
            PropertiesDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.PropertiesDataGrid.DesignTimeLayout = PropertiesDataGrid_DesignTimeLayout
            Me.PropertiesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PropertiesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.PropertiesDataGrid.EmptyMessage = Obtavo.Windows.Forms.Panes.PropertySetPane.GRID_EMPTY_MESSAGE
            Me.PropertiesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.PropertiesDataGrid.GroupByBoxVisible = False
            Me.PropertiesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.PropertiesDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.PropertiesDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
            Me.PropertiesDataGrid.Hierarchical = True
            Me.PropertiesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PropertiesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            Me.PropertiesDataGrid.Location = New System.Drawing.Point(10, 18)
            Me.PropertiesDataGrid.Name = "PropertiesDataGrid"
            Me.PropertiesDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.PropertiesDataGrid.ShowEmptyMessage = False
            Me.PropertiesDataGrid.Size = New System.Drawing.Size(385, 234)
            Me.PropertiesDataGrid.TabIndex = 2
            Me.PropertiesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
            Me.PropertiesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
            '
            'NameLabel
            '
            Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.NameLabel.Location = New System.Drawing.Point(8, 10)
            Me.NameLabel.Name = "NameLabel"
            Me.NameLabel.Size = New System.Drawing.Size(131, 20)
            Me.NameLabel.TabIndex = 137
            Me.NameLabel.Text = "Property Set Name:"
            Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(405, 1)
            Me.MainErrorSplitter.TabIndex = 106
            Me.MainErrorSplitter.TabStop = False
            '
            'MainErrorBox
            '
            Me.MainErrorBox.Caption = "This form is now valid."
            Me.MainErrorBox.CollapsedHeight = 0
            Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            Me.MainErrorBox.ExpandedHeight = 0
            Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsCaptionAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = False
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(405, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 96
            Me.MainErrorBox.TabStop = False
            Me.MainErrorBox.VisibilityTimerDelay = 100
            Me.MainErrorBox.Visible = False
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(405, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'UiCommandBar1
            '
            Me.UiCommandBar1.CommandManager = Me.MainCommandManager
            Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2, Me.Separator2, Me.CommandProperties1, Me.CommandAdd1, Me.CommandEdit1, Me.CommandDelete1})
            Me.UiCommandBar1.Key = "CommandBarLocation"
            Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
            Me.UiCommandBar1.Name = "UiCommandBar1"
            Me.UiCommandBar1.RowIndex = 0
            Me.UiCommandBar1.Size = New System.Drawing.Size(344, 26)
            Me.UiCommandBar1.TabIndex = 0
            Me.UiCommandBar1.Text = "CommandBarLocation"
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandAdd, Me.CommandEdit, Me.CommandDelete, Me.CommandAddNewProperty, Me.CommandAddExistingProperty, Me.CommandAddPropertyValue, Me.CommandProperties})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("fb5906d7-524e-4d94-ba9e-0f3e82adabaa")
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'BottomRebar1
            '
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 262)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(321, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'CommandSave
            '
            Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
            Me.CommandSave.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save
            Me.CommandSave.Name = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save
            Me.CommandSave.Text = "O&K"
            '
            'CommandClose
            '
            Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close
            Me.CommandClose.Name = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close
            Me.CommandClose.Text = "Cancel"
            '
            'CommandAdd
            '
            Me.CommandAdd.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandAddNewProperty1, Me.CommandAddExistingProperty2, Me.Separator3, Me.CommandAddPropertyValue3})
            Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
            Me.CommandAdd.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Add
            Me.CommandAdd.Name = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Add
            Me.CommandAdd.Text = "&Add"
            '
            'CommandAddNewProperty1
            '
            Me.CommandAddNewProperty1.Key = "CommandAddNewProperty"
            Me.CommandAddNewProperty1.Name = "CommandAddNewProperty1"
            Me.CommandAddNewProperty1.Text = "Add &New Property..."
            '
            'CommandAddExistingProperty2
            '
            Me.CommandAddExistingProperty2.Key = "CommandAddExistingProperty"
            Me.CommandAddExistingProperty2.Name = "CommandAddExistingProperty2"
            Me.CommandAddExistingProperty2.Text = "Link to &Existing Property..."
            '
            'Separator3
            '
            Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator3.Key = "Separator"
            Me.Separator3.Name = "Separator3"
            '
            'CommandAddPropertyValue3
            '
            Me.CommandAddPropertyValue3.Key = "CommandAddPropertyValue"
            Me.CommandAddPropertyValue3.Name = "CommandAddPropertyValue3"
            Me.CommandAddPropertyValue3.Text = "Add Property &Value..."
            '
            'CommandEdit
            '
            Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
            Me.CommandEdit.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Edit
            Me.CommandEdit.Name = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Edit
            Me.CommandEdit.Text = "&Edit"
            '
            'CommandDelete
            '
            Me.CommandDelete.Image = CType(resources.GetObject("CommandDelete.Image"), System.Drawing.Image)
            Me.CommandDelete.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Delete
            Me.CommandDelete.Name = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Delete
            Me.CommandDelete.Text = "&Remove"
            '
            'CommandAddNewProperty
            '
            Me.CommandAddNewProperty.Checked = Janus.Windows.UI.InheritableBoolean.[False]
            Me.CommandAddNewProperty.Key = "CommandAddNewProperty"
            Me.CommandAddNewProperty.Name = "CommandAddNewProperty"
            Me.CommandAddNewProperty.Text = "Add New Property"
            '
            'CommandAddExistingProperty
            '
            Me.CommandAddExistingProperty.Key = "CommandAddExistingProperty"
            Me.CommandAddExistingProperty.Name = "CommandAddExistingProperty"
            Me.CommandAddExistingProperty.Text = "Add Existing Property"
            '
            'CommandAddPropertyValue
            '
            Me.CommandAddPropertyValue.Checked = Janus.Windows.UI.InheritableBoolean.[False]
            Me.CommandAddPropertyValue.Key = "CommandAddPropertyValue"
            Me.CommandAddPropertyValue.Name = "CommandAddPropertyValue"
            Me.CommandAddPropertyValue.Text = "Add Property Value"
            '
            'CommandProperties
            '
            Me.CommandProperties.CommandType = Janus.Windows.UI.CommandBars.CommandType.Text
            Me.CommandProperties.Key = "CommandProperties"
            Me.CommandProperties.Name = "CommandProperties"
            Me.CommandProperties.Text = "Properties:"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 236)
            Me.LeftRebar1.TabIndex = 1
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(321, 26)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 236)
            Me.RightRebar1.TabIndex = 2
            '
            'CommandSave2
            '
            Me.CommandSave2.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save
            Me.CommandSave2.Name = "CommandSave2"
            Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlK
            Me.CommandSave2.ToolTipText = "Confirm"
            '
            'CommandClose2
            '
            Me.CommandClose2.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close
            Me.CommandClose2.Name = "CommandClose2"
            Me.CommandClose2.ToolTipText = "Cancel Window"
            '
            'Separator2
            '
            Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator2.Key = "Separator"
            Me.Separator2.Name = "Separator2"
            '
            'CommandProperties1
            '
            Me.CommandProperties1.Key = "CommandProperties"
            Me.CommandProperties1.Name = "CommandProperties1"
            '
            'CommandAdd1
            '
            Me.CommandAdd1.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Add
            Me.CommandAdd1.Name = "CommandAdd1"
            Me.CommandAdd1.Shortcut = System.Windows.Forms.Shortcut.CtrlA
            Me.CommandAdd1.ToolTipText = "Add a New Property Set"
            '
            'CommandEdit1
            '
            Me.CommandEdit1.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Edit
            Me.CommandEdit1.Name = "CommandEdit1"
            Me.CommandEdit1.Shortcut = System.Windows.Forms.Shortcut.CtrlE
            Me.CommandEdit1.ToolTipText = "Edit the Selected Property Set"
            '
            'CommandDelete1
            '
            Me.CommandDelete1.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Delete
            Me.CommandDelete1.Name = "CommandDelete1"
            Me.CommandDelete1.Shortcut = System.Windows.Forms.Shortcut.CtrlM
            Me.CommandDelete1.ToolTipText = "Remove the Selected Property Set"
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
            'CommandSave1
            '
            Me.CommandSave1.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Save
            Me.CommandSave1.Name = "CommandSave1"
            '
            'Separator1
            '
            Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.Separator1.Key = "Separator"
            Me.Separator1.Name = "Separator1"
            '
            'CommandClose1
            '
            Me.CommandClose1.Key = Obtavo.Windows.Forms.Panes.PropertySetPane.COMMAND_Close
            Me.CommandClose1.Name = "CommandClose1"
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
            'CommandAddPropertyValue1
            '
            Me.CommandAddPropertyValue1.Key = "CommandAddPropertyValue"
            Me.CommandAddPropertyValue1.Name = "CommandAddPropertyValue1"
            '
            'CommandAddPropertyValue2
            '
            Me.CommandAddPropertyValue2.Key = "CommandAddPropertyValue"
            Me.CommandAddPropertyValue2.Name = "CommandAddPropertyValue2"
            '
            'CommandAddExistingProperty1
            '
            Me.CommandAddExistingProperty1.Key = "CommandAddExistingProperty"
            Me.CommandAddExistingProperty1.Name = "CommandAddExistingProperty1"
            '
            'PropertySetPane
            '
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.NameEditBox
            Me.Name = "PropertySetPane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(405, 367)
            Me.Title = "Add/Edit Property Set"
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            Me.ContentPanel.PerformLayout()
            CType(Me.PropertiesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PropertiesGroupBox.ResumeLayout(False)
            CType(Me.PropertiesDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
