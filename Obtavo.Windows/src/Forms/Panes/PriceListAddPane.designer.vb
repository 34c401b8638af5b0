Namespace Forms.Panes
Partial Class PriceListAddPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriceListAddPane))
        Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.PriceListCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.SaveCommand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CloseCommand = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandAdd = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Add)
        Me.CommandEdit = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Edit)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.PriceListTypeComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ComboBox1 = New Obtavo.Windows.Forms.ComboBox()
        Me.RemarkBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EnteredByEditBox = New Obtavo.Windows.Forms.EditBoxControl()
        Me.NumberEditBox = New Obtavo.Windows.Forms.EditBoxControl()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.UiButton3 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton()
        Me.DataGrid1 = New Obtavo.Windows.Forms.DataGrid()
        Me.PriceListTab = New Janus.Windows.UI.Tab.UITab()
        Me.GeneralTabPage = New Janus.Windows.UI.Tab.UITabPage()
        Me.GeneralPanel = New System.Windows.Forms.Panel()
        Me.GeneralGroupBox = New Janus.Windows.EditControls.UIGroupBox()
        Me.CurrencyComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox()
        Me.AllwaysRadioButton = New Janus.Windows.EditControls.UIRadioButton()
        Me.DurationRadioButton = New Janus.Windows.EditControls.UIRadioButton()
        Me.StartDateCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.EndDateCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RemarkLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ItemsTabPage = New Janus.Windows.UI.Tab.UITabPage()
        Me.RemoveItemButton = New Janus.Windows.EditControls.UIButton()
        Me.EditItemButton = New Janus.Windows.EditControls.UIButton()
        Me.AddItemButton = New Janus.Windows.EditControls.UIButton()
        Me.PriceListItemsDataGrid = New Obtavo.Windows.Forms.DataGrid()
        Me.ContactTabPage = New Janus.Windows.UI.Tab.UITabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ContactsDataBoundListboxes = New Obtavo.Windows.Forms.DataBoundListBoxes()
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceListTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PriceListTab.SuspendLayout()
        Me.GeneralTabPage.SuspendLayout()
        Me.GeneralPanel.SuspendLayout()
        CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroupBox.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        Me.ItemsTabPage.SuspendLayout()
        CType(Me.PriceListItemsDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContactTabPage.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.SaveCommand, Me.CloseCommand, Me.CommandAdd, Me.CommandEdit})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("69a500e7-4f66-4111-9e19-1aaba0ce915f")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.True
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
        'PriceListCommandBar
        '
        Me.PriceListCommandBar.CommandManager = Me.MainCommandManager
        Me.PriceListCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1})
        Me.PriceListCommandBar.Key = "PriceListBar"
        Me.PriceListCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.PriceListCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.False
        Me.PriceListCommandBar.Name = "PriceListCommandBar"
        Me.PriceListCommandBar.RowIndex = 0
        Me.PriceListCommandBar.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.True
        Me.PriceListCommandBar.Size = New System.Drawing.Size(163, 26)
        Me.PriceListCommandBar.TabIndex = 0
        Me.PriceListCommandBar.Text = "PriceListBar"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        '
        'SaveCommand
        '
        Me.SaveCommand.Image = CType(resources.GetObject("SaveCommand.Image"), System.Drawing.Image)
        Me.SaveCommand.Key = COMMAND_Save_and_Close
        Me.SaveCommand.Name = "SaveCommand"
        Me.SaveCommand.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.SaveCommand.Text = "&Save and Close"
        Me.SaveCommand.ToolTipText = "Save Data and Close Window"
        '
        'CloseCommand
        '
        Me.CloseCommand.Image = CType(resources.GetObject("CloseCommand.Image"), System.Drawing.Image)
        Me.CloseCommand.Key = COMMAND_Close
        Me.CloseCommand.Name = "CloseCommand"
        Me.CloseCommand.Text = "Close"
        Me.CloseCommand.ToolTipText = "Close Window"
        '
        'CommandAdd
        '
        Me.CommandAdd.Image = CType(resources.GetObject("CommandAdd.Image"), System.Drawing.Image)
        Me.CommandAdd.Key = COMMAND_Add
        Me.CommandAdd.Name = COMMAND_Add
        Me.CommandAdd.Text = "Add Prices"
        '
        'CommandEdit
        '
        Me.CommandEdit.Image = CType(resources.GetObject("CommandEdit.Image"), System.Drawing.Image)
        Me.CommandEdit.Key = COMMAND_Edit
        Me.CommandEdit.Name = COMMAND_Edit
        Me.CommandEdit.Text = "Edit Prices"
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
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.PriceListCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.PriceListCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(832, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 26)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(832, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.VisibilityTimerDelay = 100
        '
        'PriceListTypeComboBox
        '
        Me.PriceListTypeComboBox.AllowDelete = False
        Me.PriceListTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PriceListTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PriceListTypeComboBox, True)
        Me.PriceListTypeComboBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PriceListTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PriceListTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.PriceListTypeComboBox.DesignTimeLayout = GridEXLayout6
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PriceListTypeComboBox, "General==>Price List Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PriceListTypeComboBox, "")
        Me.MainErrorProvider.SetError(Me.PriceListTypeComboBox, "General==>Price List Type is required.")
        Me.PriceListTypeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PriceListTypeComboBox.Location = New System.Drawing.Point(96, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PriceListTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PriceListTypeComboBox, "")
        Me.PriceListTypeComboBox.Name = "PriceListTypeComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PriceListTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PriceListTypeComboBox, True)
        Me.PriceListTypeComboBox.SelectedItem = Nothing
        Me.PriceListTypeComboBox.SelectedObject = Nothing
        Me.PriceListTypeComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PriceListTypeComboBox.SortName = Nothing
        Me.PriceListTypeComboBox.TabIndex = 4
        Me.PriceListTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PriceListTypeComboBox.Value = Nothing
        Me.PriceListTypeComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.PriceListTypeComboBox.WasSelected = False
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.NameEditBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "General==>Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.MainErrorProvider.SetError(Me.NameEditBox, "General==>Name is required.")
        Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameEditBox.Location = New System.Drawing.Point(96, 80)
        Me.NameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 2
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ComboBox1
        '
        Me.ComboBox1.AllowDelete = False
        Me.ComboBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ComboBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ComboBox1, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ComboBox1, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ComboBox1, Obtavo.Windows.Forms.DataTypeConstants.Text)
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.ComboBox1.DesignTimeLayout = GridEXLayout7
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ComboBox1, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ComboBox1, "")
        Me.ComboBox1.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ComboBox1, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ComboBox1, "")
        Me.ComboBox1.Name = "ComboBox1"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ComboBox1, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ComboBox1, False)
        Me.ComboBox1.SelectedItem = Nothing
        Me.ComboBox1.SelectedObject = Nothing
        Me.ComboBox1.Size = New System.Drawing.Size(0, 20)
        Me.ComboBox1.SortName = Nothing
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ComboBox1.Value = Nothing
        Me.ComboBox1.WasSelected = False
        '
        'RemarkBox
        '
        Me.RemarkBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RemarkBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RemarkBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.FixedSingle
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RemarkBox, False)
        Me.RemarkBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RemarkBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RemarkBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RemarkBox, "General==>Remarks")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RemarkBox, "")
        Me.RemarkBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemarkBox.Location = New System.Drawing.Point(368, 24)
        Me.RemarkBox.MaxLength = 4000
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RemarkBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RemarkBox, "")
        Me.RemarkBox.Multiline = True
        Me.RemarkBox.Name = "RemarkBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RemarkBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RemarkBox, False)
        Me.RemarkBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.RemarkBox.Size = New System.Drawing.Size(180, 40)
        Me.RemarkBox.TabIndex = 5
        Me.RemarkBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EnteredByEditBox
        '
        Me.EnteredByEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EnteredByEditBox, False)
        Me.EnteredByEditBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EnteredByEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EnteredByEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EnteredByEditBox, "General==>Entered By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EnteredByEditBox, "")
        Me.EnteredByEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EnteredByEditBox.Location = New System.Drawing.Point(96, 52)
        Me.EnteredByEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EnteredByEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EnteredByEditBox, "")
        Me.EnteredByEditBox.Multiline = True
        Me.EnteredByEditBox.Name = "EnteredByEditBox"
        Me.EnteredByEditBox.ReadOnly = True
        Me.EnteredByEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EnteredByEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EnteredByEditBox, False)
        Me.EnteredByEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.EnteredByEditBox.Size = New System.Drawing.Size(180, 20)
        Me.EnteredByEditBox.TabIndex = 1
        Me.EnteredByEditBox.TabStop = False
        '
        'NumberEditBox
        '
        Me.NumberEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberEditBox, False)
        Me.NumberEditBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberEditBox, "General==>Number")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberEditBox, "")
        Me.NumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NumberEditBox.Location = New System.Drawing.Point(96, 24)
        Me.NumberEditBox.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberEditBox, "")
        Me.NumberEditBox.Multiline = True
        Me.NumberEditBox.Name = "NumberEditBox"
        Me.NumberEditBox.ReadOnly = True
        Me.NumberEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NumberEditBox, False)
        Me.NumberEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.NumberEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NumberEditBox.TabIndex = 0
        Me.NumberEditBox.TabStop = False
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(832, 1)
        Me.MainErrorSplitter.TabIndex = 14
        Me.MainErrorSplitter.TabStop = False
        '
        'UiButton3
        '
        Me.UiButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButton3.Location = New System.Drawing.Point(171, 501)
        Me.UiButton3.Name = "UiButton3"
        Me.UiButton3.Size = New System.Drawing.Size(75, 23)
        Me.UiButton3.TabIndex = 3
        Me.UiButton3.Text = "UiButton3"
        '
        'UiButton2
        '
        Me.UiButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButton2.Location = New System.Drawing.Point(88, 501)
        Me.UiButton2.Name = "UiButton2"
        Me.UiButton2.Size = New System.Drawing.Size(75, 23)
        Me.UiButton2.TabIndex = 2
        Me.UiButton2.Text = "UiButton2"
        '
        'UiButton1
        '
        Me.UiButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButton1.Location = New System.Drawing.Point(5, 501)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Size = New System.Drawing.Size(75, 23)
        Me.UiButton1.TabIndex = 1
        Me.UiButton1.Text = "UiButton1"
        '
        'DataGrid1
        '
        Me.DataGrid1.ByWhichColumnToSort = Nothing
        Me.DataGrid1.ColumnAutoResize = True
        Me.DataGrid1.ColumnToSort = Nothing
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DataGrid1.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(5, 23)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ShowEmptyMessage = True
        Me.DataGrid1.Size = New System.Drawing.Size(815, 471)
        Me.DataGrid1.TabIndex = 0
        '
        'PriceListTab
        '
        Me.PriceListTab.Controls.Add(Me.GeneralTabPage)
        Me.PriceListTab.Controls.Add(Me.ItemsTabPage)
        Me.PriceListTab.Controls.Add(Me.ContactTabPage)
        Me.PriceListTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListTab.Location = New System.Drawing.Point(0, 49)
        Me.PriceListTab.Name = "PriceListTab"
        Me.PriceListTab.Size = New System.Drawing.Size(832, 567)
        Me.PriceListTab.TabIndex = 1
        Me.PriceListTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.GeneralTabPage, Me.ItemsTabPage, Me.ContactTabPage})
        Me.PriceListTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'GeneralTabPage
        '
        Me.GeneralTabPage.Controls.Add(Me.GeneralPanel)
        Me.GeneralTabPage.Location = New System.Drawing.Point(1, 21)
        Me.GeneralTabPage.Name = "GeneralTabPage"
        Me.GeneralTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.GeneralTabPage.Size = New System.Drawing.Size(830, 545)
        Me.GeneralTabPage.TabIndex = 0
        Me.GeneralTabPage.Text = "General"
        '
        'GeneralPanel
        '
        Me.GeneralPanel.Controls.Add(Me.GeneralGroupBox)
        Me.GeneralPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralPanel.Location = New System.Drawing.Point(5, 5)
        Me.GeneralPanel.Name = "GeneralPanel"
        Me.GeneralPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.GeneralPanel.Size = New System.Drawing.Size(820, 535)
        Me.GeneralPanel.TabIndex = 0
        '
        'GeneralGroupBox
        '
        Me.GeneralGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GeneralGroupBox.Controls.Add(Me.CurrencyComboBox)
        Me.GeneralGroupBox.Controls.Add(Me.UiGroupBox3)
        Me.GeneralGroupBox.Controls.Add(Me.RemarkBox)
        Me.GeneralGroupBox.Controls.Add(Me.RemarkLabel)
        Me.GeneralGroupBox.Controls.Add(Me.PriceListTypeComboBox)
        Me.GeneralGroupBox.Controls.Add(Me.EnteredByEditBox)
        Me.GeneralGroupBox.Controls.Add(Me.NumberEditBox)
        Me.GeneralGroupBox.Controls.Add(Me.NameEditBox)
        Me.GeneralGroupBox.Controls.Add(Me.Label2)
        Me.GeneralGroupBox.Controls.Add(Me.Label1)
        Me.GeneralGroupBox.Controls.Add(Me.Label)
        Me.GeneralGroupBox.Controls.Add(Me.Label6)
        Me.GeneralGroupBox.Controls.Add(Me.Label7)
        Me.GeneralGroupBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.GeneralGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GeneralGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.GeneralGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.GeneralGroupBox.Name = "GeneralGroupBox"
        Me.GeneralGroupBox.Size = New System.Drawing.Size(810, 204)
        Me.GeneralGroupBox.TabIndex = 0
        Me.GeneralGroupBox.Text = "General Info"
        '
        'CurrencyComboBox
        '
        Me.CurrencyComboBox.AllowDelete = False
        Me.CurrencyComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CurrencyComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CurrencyComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.CurrencyComboBox.DesignTimeLayout = GridEXLayout5
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CurrencyComboBox, "General==>Default Currency")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CurrencyComboBox, "")
        Me.CurrencyComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CurrencyComboBox.Location = New System.Drawing.Point(96, 108)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CurrencyComboBox, "")
        Me.CurrencyComboBox.Name = "CurrencyComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CurrencyComboBox, True)
        Me.CurrencyComboBox.SelectedItem = Nothing
        Me.CurrencyComboBox.SelectedObject = Nothing
        Me.CurrencyComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CurrencyComboBox.SortName = Nothing
        Me.CurrencyComboBox.TabIndex = 3
        Me.CurrencyComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.CurrencyComboBox.Value = Nothing
        Me.CurrencyComboBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.CurrencyComboBox.WasSelected = False
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.Controls.Add(Me.AllwaysRadioButton)
        Me.UiGroupBox3.Controls.Add(Me.DurationRadioButton)
        Me.UiGroupBox3.Controls.Add(Me.StartDateCombo)
        Me.UiGroupBox3.Controls.Add(Me.EndDateCombo)
        Me.UiGroupBox3.Controls.Add(Me.Label3)
        Me.UiGroupBox3.Controls.Add(Me.Label4)
        Me.UiGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox3.Location = New System.Drawing.Point(296, 76)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(252, 108)
        Me.UiGroupBox3.TabIndex = 6
        Me.UiGroupBox3.Text = "Price List Duration"
        Me.UiGroupBox3.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'AllwaysRadioButton
        '
        Me.AllwaysRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AllwaysRadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.AllwaysRadioButton.Location = New System.Drawing.Point(4, 16)
        Me.AllwaysRadioButton.Name = "AllwaysRadioButton"
        Me.AllwaysRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.AllwaysRadioButton.TabIndex = 1
        Me.AllwaysRadioButton.Text = "Always visible"
        '
        'DurationRadioButton
        '
        Me.DurationRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DurationRadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.DurationRadioButton.Location = New System.Drawing.Point(143, 16)
        Me.DurationRadioButton.Name = "DurationRadioButton"
        Me.DurationRadioButton.Size = New System.Drawing.Size(104, 20)
        Me.DurationRadioButton.TabIndex = 2
        Me.DurationRadioButton.Text = "Duration"
        '
        'StartDateCombo
        '
        Me.StartDateCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartDateCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.StartDateCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.StartDateCombo.DropDownCalendar.Name = ""
        Me.StartDateCombo.DropDownCalendar.Size = New System.Drawing.Size(170, 173)
        Me.StartDateCombo.DropDownCalendar.TabIndex = 0
        Me.StartDateCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.StartDateCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StartDateCombo.IsNullDate = True
        Me.StartDateCombo.Location = New System.Drawing.Point(67, 44)
        Me.StartDateCombo.Name = "StartDateCombo"
        Me.StartDateCombo.Size = New System.Drawing.Size(180, 20)
        Me.StartDateCombo.TabIndex = 3
        Me.StartDateCombo.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        '
        'EndDateCombo
        '
        Me.EndDateCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EndDateCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.EndDateCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.EndDateCombo.DropDownCalendar.Name = ""
        Me.EndDateCombo.DropDownCalendar.Size = New System.Drawing.Size(170, 173)
        Me.EndDateCombo.DropDownCalendar.TabIndex = 0
        Me.EndDateCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.EndDateCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EndDateCombo.IsNullDate = True
        Me.EndDateCombo.Location = New System.Drawing.Point(67, 72)
        Me.EndDateCombo.MinDate = New Date(1900, 9, 10, 0, 0, 0, 0)
        Me.EndDateCombo.Name = "EndDateCombo"
        Me.EndDateCombo.Size = New System.Drawing.Size(180, 20)
        Me.EndDateCombo.TabIndex = 4
        Me.EndDateCombo.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 20)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Start Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 20)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "End Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RemarkLabel
        '
        Me.RemarkLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RemarkLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemarkLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemarkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemarkLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RemarkLabel.Location = New System.Drawing.Point(300, 24)
        Me.RemarkLabel.Name = "RemarkLabel"
        Me.RemarkLabel.Size = New System.Drawing.Size(64, 20)
        Me.RemarkLabel.TabIndex = 117
        Me.RemarkLabel.Text = "Remarks:"
        Me.RemarkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Entered by:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label
        '
        Me.Label.BackColor = System.Drawing.Color.Transparent
        Me.Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(8, 24)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(64, 20)
        Me.Label.TabIndex = 102
        Me.Label.Text = "No.:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 20)
        Me.Label6.TabIndex = 119
        Me.Label6.Text = "Default Currency:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Price List Type:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ItemsTabPage
        '
        Me.ItemsTabPage.Controls.Add(Me.RemoveItemButton)
        Me.ItemsTabPage.Controls.Add(Me.EditItemButton)
        Me.ItemsTabPage.Controls.Add(Me.AddItemButton)
        Me.ItemsTabPage.Controls.Add(Me.PriceListItemsDataGrid)
        Me.ItemsTabPage.Location = New System.Drawing.Point(1, 21)
        Me.ItemsTabPage.Name = "ItemsTabPage"
        Me.ItemsTabPage.Padding = New System.Windows.Forms.Padding(5, 5, 5, 36)
        Me.ItemsTabPage.Size = New System.Drawing.Size(830, 545)
        Me.ItemsTabPage.TabIndex = 2
        Me.ItemsTabPage.Text = "Item Prices "
        '
        'RemoveItemButton
        '
        Me.RemoveItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RemoveItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemoveItemButton.Image = CType(resources.GetObject("RemoveItemButton.Image"), System.Drawing.Image)
        Me.RemoveItemButton.Location = New System.Drawing.Point(136, 515)
        Me.RemoveItemButton.Name = "RemoveItemButton"
        Me.RemoveItemButton.Size = New System.Drawing.Size(124, 24)
        Me.RemoveItemButton.TabIndex = 3
        Me.RemoveItemButton.Text = "Remove Item"
        '
        'EditItemButton
        '
        Me.EditItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditItemButton.Image = CType(resources.GetObject("EditItemButton.Image"), System.Drawing.Image)
        Me.EditItemButton.Location = New System.Drawing.Point(268, 515)
        Me.EditItemButton.Name = "EditItemButton"
        Me.EditItemButton.Size = New System.Drawing.Size(124, 24)
        Me.EditItemButton.TabIndex = 4
        Me.EditItemButton.Text = "Edit Item..."
        Me.EditItemButton.Visible = False
        '
        'AddItemButton
        '
        Me.AddItemButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddItemButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddItemButton.Image = CType(resources.GetObject("AddItemButton.Image"), System.Drawing.Image)
        Me.AddItemButton.Location = New System.Drawing.Point(4, 515)
        Me.AddItemButton.Name = "AddItemButton"
        Me.AddItemButton.Size = New System.Drawing.Size(124, 24)
        Me.AddItemButton.TabIndex = 2
        Me.AddItemButton.Text = "Add/Edit Items..."
        '
        'PriceListItemsDataGrid
        '
        Me.PriceListItemsDataGrid.ByWhichColumnToSort = Nothing
        Me.PriceListItemsDataGrid.CardSpacing = 20
        Me.PriceListItemsDataGrid.ColumnAutoResize = True
        Me.PriceListItemsDataGrid.ColumnToSort = Nothing
        Me.PriceListItemsDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListItemsDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.PriceListItemsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.PriceListItemsDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.PriceListItemsDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.PriceListItemsDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PriceListItemsDataGrid.GroupByBoxVisible = False
        Me.PriceListItemsDataGrid.GroupIndent = 20
        Me.PriceListItemsDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.PriceListItemsDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.PriceListItemsDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
        Me.PriceListItemsDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PriceListItemsDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.PriceListItemsDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.PriceListItemsDataGrid.Hierarchical = True
        Me.PriceListItemsDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceListItemsDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout8.IsCurrentLayout = True
        GridEXLayout8.Key = "Inventory"
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.PriceListItemsDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout8})
        Me.PriceListItemsDataGrid.Location = New System.Drawing.Point(5, 5)
        Me.PriceListItemsDataGrid.Name = "PriceListItemsDataGrid"
        Me.PriceListItemsDataGrid.RecordNavigator = True
        Me.PriceListItemsDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.PriceListItemsDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PriceListItemsDataGrid.ShowEmptyMessage = False
        Me.PriceListItemsDataGrid.Size = New System.Drawing.Size(820, 504)
        Me.PriceListItemsDataGrid.TabIndex = 1
        Me.PriceListItemsDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.PriceListItemsDataGrid.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.PriceListItemsDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.PriceListItemsDataGrid.TotalRowFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.CenterStretch
        Me.PriceListItemsDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.PriceListItemsDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'ContactTabPage
        '
        Me.ContactTabPage.Controls.Add(Me.FlowLayoutPanel1)
        Me.ContactTabPage.Location = New System.Drawing.Point(1, 21)
        Me.ContactTabPage.Name = "ContactTabPage"
        Me.ContactTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.ContactTabPage.Size = New System.Drawing.Size(830, 545)
        Me.ContactTabPage.TabIndex = 3
        Me.ContactTabPage.Text = "Contact Assignment"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.ContactsDataBoundListboxes)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(5, 5)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(820, 535)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'ContactsDataBoundListboxes
        '
        Me.ContactsDataBoundListboxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContactsDataBoundListboxes.Description = "Select Contacts"
        Me.ContactsDataBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContactsDataBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContactsDataBoundListboxes.IsReadOnly = False
        Me.ContactsDataBoundListboxes.Location = New System.Drawing.Point(3, 3)
        Me.ContactsDataBoundListboxes.Name = "ContactsDataBoundListboxes"
        Me.ContactsDataBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.ContactsDataBoundListboxes.Size = New System.Drawing.Size(452, 364)
        Me.ContactsDataBoundListboxes.SourceCaption = "Available Contacts"
        Me.ContactsDataBoundListboxes.SourceCollection = Nothing
        Me.ContactsDataBoundListboxes.TabIndex = 10
        Me.ContactsDataBoundListboxes.TargetCaption = "Active Contacts"
        Me.ContactsDataBoundListboxes.TargetCollection = Nothing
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
        'PriceListAddPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.PriceListTab)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.NameEditBox
        Me.Name = "PriceListAddPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(832, 616)
        Me.Title = "Add/Edit Price List"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceListTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PriceListTab.ResumeLayout(False)
        Me.GeneralTabPage.ResumeLayout(False)
        Me.GeneralPanel.ResumeLayout(False)
        CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroupBox.ResumeLayout(False)
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.ItemsTabPage.ResumeLayout(False)
        CType(Me.PriceListItemsDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContactTabPage.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveCommand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CloseCommand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents PriceListCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ComboBox1 As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGrid1 As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents PriceListTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents GeneralTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GeneralGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemarkBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StartDateCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents EnteredByEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents NumberEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GeneralPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents DurationRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents AllwaysRadioButton As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents ItemsTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PriceListItemsDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CurrencyComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents RemoveItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ContactTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ContactsDataBoundListboxes As Obtavo.Windows.Forms.DataBoundListBoxes
    Friend WithEvents PriceListTypeComboBox As Obtavo.Windows.Forms.ComboBox

End Class
End Namespace
