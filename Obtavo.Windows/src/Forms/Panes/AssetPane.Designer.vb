Namespace Forms.Panes
Partial Class AssetPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AssetPane))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.WarehouseComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.AssetTypeComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.PurchaseDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.ExpirationDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.AssetNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.AssetDescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.NumericEditBoxPrice = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.AssetTypeLabel = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.WarehouseLabel = New System.Windows.Forms.Label()
        Me.ExpirationDateLabel = New System.Windows.Forms.Label()
        Me.PurchaseDateLabel = New System.Windows.Forms.Label()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBarAsset = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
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
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBarAsset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.Size = New System.Drawing.Size(304, 242)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.WarehouseComboBox)
        Me.ContentPanel.Controls.Add(Me.AssetTypeComboBox)
        Me.ContentPanel.Controls.Add(Me.PurchaseDateCalendarCombo)
        Me.ContentPanel.Controls.Add(Me.ExpirationDateCalendarCombo)
        Me.ContentPanel.Controls.Add(Me.AssetNameEditBox)
        Me.ContentPanel.Controls.Add(Me.AssetDescriptionEditBox)
        Me.ContentPanel.Controls.Add(Me.NumericEditBoxPrice)
        Me.ContentPanel.Controls.Add(Me.AssetTypeLabel)
        Me.ContentPanel.Controls.Add(Me.PriceLabel)
        Me.ContentPanel.Controls.Add(Me.DescriptionLabel)
        Me.ContentPanel.Controls.Add(Me.NameLabel)
        Me.ContentPanel.Controls.Add(Me.WarehouseLabel)
        Me.ContentPanel.Controls.Add(Me.ExpirationDateLabel)
        Me.ContentPanel.Controls.Add(Me.PurchaseDateLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(304, 219)
        Me.ContentPanel.TabIndex = 1
        '
        'WarehouseComboBox
        '
        Me.WarehouseComboBox.AllowDelete = False
        Me.WarehouseComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WarehouseComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WarehouseComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WarehouseComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WarehouseComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.WarehouseComboBox.DesignTimeLayout = GridEXLayout3
        Me.WarehouseComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WarehouseComboBox, "Storage Location")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WarehouseComboBox, "")
        Me.WarehouseComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseComboBox.Location = New System.Drawing.Point(106, 182)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WarehouseComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WarehouseComboBox, "")
        Me.WarehouseComboBox.Name = "WarehouseComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WarehouseComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WarehouseComboBox, False)
        Me.WarehouseComboBox.SelectedItem = Nothing
        Me.WarehouseComboBox.SelectedObject = Nothing
        Me.WarehouseComboBox.Size = New System.Drawing.Size(180, 20)
        Me.WarehouseComboBox.SortName = Nothing
        Me.WarehouseComboBox.TabIndex = 13
        Me.WarehouseComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.WarehouseComboBox.Value = Nothing
        Me.WarehouseComboBox.WasSelected = False
        '
        'AssetTypeComboBox
        '
        Me.AssetTypeComboBox.AllowDelete = False
        Me.AssetTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AssetTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssetTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssetTypeComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AssetTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.AssetTypeComboBox.DesignTimeLayout = GridEXLayout4
        Me.AssetTypeComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssetTypeComboBox, "Asset Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssetTypeComboBox, EMPTYCOMBO_TEXT)
        Me.AssetTypeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetTypeComboBox.Image = CType(resources.GetObject("AssetTypeComboBox.Image"), System.Drawing.Image)
        Me.AssetTypeComboBox.Location = New System.Drawing.Point(106, 153)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssetTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AssetTypeComboBox, "")
        Me.AssetTypeComboBox.Name = "AssetTypeComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssetTypeComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AssetTypeComboBox, False)
        Me.AssetTypeComboBox.SelectedItem = Nothing
        Me.AssetTypeComboBox.SelectedObject = Nothing
        Me.AssetTypeComboBox.Size = New System.Drawing.Size(180, 22)
        Me.AssetTypeComboBox.SortName = Nothing
        Me.AssetTypeComboBox.TabIndex = 11
        Me.AssetTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.AssetTypeComboBox.Value = Nothing
        Me.AssetTypeComboBox.ValueMember = "Id"
        Me.AssetTypeComboBox.WasSelected = False
        '
        'PurchaseDateCalendarCombo
        '
        Me.PurchaseDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.PurchaseDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.PurchaseDateCalendarCombo.DropDownCalendar.Name = ""
        Me.PurchaseDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.PurchaseDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.PurchaseDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.PurchaseDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseDateCalendarCombo.Location = New System.Drawing.Point(106, 72)
        Me.PurchaseDateCalendarCombo.MinDate = New Date(1900, 2, 1, 0, 0, 0, 0)
        Me.PurchaseDateCalendarCombo.Name = "PurchaseDateCalendarCombo"
        Me.PurchaseDateCalendarCombo.Nullable = True
        Me.PurchaseDateCalendarCombo.ShowNullButton = True
        Me.PurchaseDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.PurchaseDateCalendarCombo.TabIndex = 5
        Me.PurchaseDateCalendarCombo.Value = New Date(2004, 1, 25, 0, 0, 0, 0)
        '
        'ExpirationDateCalendarCombo
        '
        Me.ExpirationDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.ExpirationDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.ExpirationDateCalendarCombo.DropDownCalendar.Name = ""
        Me.ExpirationDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.ExpirationDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.ExpirationDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.ExpirationDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpirationDateCalendarCombo.Location = New System.Drawing.Point(106, 99)
        Me.ExpirationDateCalendarCombo.MinDate = New Date(1900, 2, 1, 0, 0, 0, 0)
        Me.ExpirationDateCalendarCombo.Name = "ExpirationDateCalendarCombo"
        Me.ExpirationDateCalendarCombo.Nullable = True
        Me.ExpirationDateCalendarCombo.ShowNullButton = True
        Me.ExpirationDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.ExpirationDateCalendarCombo.TabIndex = 7
        Me.ExpirationDateCalendarCombo.Value = New Date(2004, 9, 5, 0, 0, 0, 0)
        '
        'AssetNameEditBox
        '
        Me.AssetNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AssetNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AssetNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssetNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssetNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AssetNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssetNameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssetNameEditBox, "")
        Me.AssetNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetNameEditBox.Location = New System.Drawing.Point(106, 18)
        Me.AssetNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssetNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AssetNameEditBox, "")
        Me.AssetNameEditBox.Name = "AssetNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssetNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AssetNameEditBox, False)
        Me.AssetNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AssetNameEditBox.TabIndex = 1
        Me.AssetNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AssetDescriptionEditBox
        '
        Me.AssetDescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AssetDescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AssetDescriptionEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssetDescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssetDescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AssetDescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssetDescriptionEditBox, "Description")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssetDescriptionEditBox, "")
        Me.AssetDescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetDescriptionEditBox.Location = New System.Drawing.Point(106, 126)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssetDescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AssetDescriptionEditBox, "")
        Me.AssetDescriptionEditBox.Name = "AssetDescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssetDescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AssetDescriptionEditBox, False)
        Me.AssetDescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AssetDescriptionEditBox.TabIndex = 9
        Me.AssetDescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'NumericEditBoxPrice
        '
        Me.NumericEditBoxPrice.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumericEditBoxPrice.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumericEditBoxPrice, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumericEditBoxPrice, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NumericEditBoxPrice, Obtavo.Windows.Forms.DataTypeConstants.None)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumericEditBoxPrice, "Price")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumericEditBoxPrice, "")
        Me.NumericEditBoxPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericEditBoxPrice.Location = New System.Drawing.Point(106, 45)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumericEditBoxPrice, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NumericEditBoxPrice, "")
        Me.NumericEditBoxPrice.Name = "NumericEditBoxPrice"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumericEditBoxPrice, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NumericEditBoxPrice, False)
        Me.NumericEditBoxPrice.Size = New System.Drawing.Size(180, 20)
        Me.NumericEditBoxPrice.TabIndex = 3
        Me.NumericEditBoxPrice.Text = "0.00"
        Me.NumericEditBoxPrice.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.NumericEditBoxPrice.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'AssetTypeLabel
        '
        Me.AssetTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetTypeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssetTypeLabel.Location = New System.Drawing.Point(18, 156)
        Me.AssetTypeLabel.Name = "AssetTypeLabel"
        Me.AssetTypeLabel.Size = New System.Drawing.Size(100, 20)
        Me.AssetTypeLabel.TabIndex = 10
        Me.AssetTypeLabel.Text = "Asset Type:"
        Me.AssetTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PriceLabel
        '
        Me.PriceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLabel.Location = New System.Drawing.Point(18, 44)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(100, 20)
        Me.PriceLabel.TabIndex = 2
        Me.PriceLabel.Text = "Price:"
        Me.PriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(18, 128)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(100, 20)
        Me.DescriptionLabel.TabIndex = 8
        Me.DescriptionLabel.Text = "Description:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLabel.Location = New System.Drawing.Point(18, 16)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(100, 20)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Name:"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WarehouseLabel
        '
        Me.WarehouseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLabel.Location = New System.Drawing.Point(18, 184)
        Me.WarehouseLabel.Name = "WarehouseLabel"
        Me.WarehouseLabel.Size = New System.Drawing.Size(100, 20)
        Me.WarehouseLabel.TabIndex = 12
        Me.WarehouseLabel.Text = "Storage Location:"
        Me.WarehouseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExpirationDateLabel
        '
        Me.ExpirationDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpirationDateLabel.Location = New System.Drawing.Point(18, 100)
        Me.ExpirationDateLabel.Name = "ExpirationDateLabel"
        Me.ExpirationDateLabel.Size = New System.Drawing.Size(100, 20)
        Me.ExpirationDateLabel.TabIndex = 6
        Me.ExpirationDateLabel.Text = "Expiration Date:"
        Me.ExpirationDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PurchaseDateLabel
        '
        Me.PurchaseDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseDateLabel.Location = New System.Drawing.Point(18, 72)
        Me.PurchaseDateLabel.Name = "PurchaseDateLabel"
        Me.PurchaseDateLabel.Size = New System.Drawing.Size(100, 20)
        Me.PurchaseDateLabel.TabIndex = 4
        Me.PurchaseDateLabel.Text = "Purchase Date:"
        Me.PurchaseDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(304, 1)
        Me.MainErrorSplitter.TabIndex = 12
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
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(304, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarAsset})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarAsset)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(304, 26)
        Me.TopRebar1.TabIndex = 1
        '
        'UiCommandBarAsset
        '
        Me.UiCommandBarAsset.AllowMerge = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarAsset.CommandManager = Me.MainCommandManager
        Me.UiCommandBarAsset.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandClose1})
        Me.UiCommandBarAsset.Key = "CommandBarAsset"
        Me.UiCommandBarAsset.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarAsset.Name = "UiCommandBarAsset"
        Me.UiCommandBarAsset.RowIndex = 0
        Me.UiCommandBarAsset.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBarAsset.TabIndex = 0
        Me.UiCommandBarAsset.Text = "CommandBar1"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarAsset})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("09946356-1179-4f39-b217-69129908c4f8")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.ShowToolTipOnMenus = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 268)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(304, 0)
        Me.BottomRebar1.TabIndex = 8
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.ShowTextInContainers = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandSave.Text = "O&K"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 242)
        Me.LeftRebar1.TabIndex = 6
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(304, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 242)
        Me.RightRebar1.TabIndex = 7
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        Me.CommandSave1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave1.ToolTipText = "Confirm "
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.ToolTipText = "Cancel Window"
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
        'AssetPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "AssetPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(304, 268)
        Me.Title = "Add/Edit Asset"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBarAsset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents AssetDescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AssetNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiCommandBarAsset As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents NumericEditBoxPrice As Janus.Windows.GridEX.EditControls.NumericEditBox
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
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents AssetTypeLabel As System.Windows.Forms.Label
    Friend WithEvents PurchaseDateLabel As System.Windows.Forms.Label
    Friend WithEvents ExpirationDateLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents WarehouseLabel As System.Windows.Forms.Label
    Friend WithEvents ExpirationDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents PurchaseDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents AssetTypeComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents WarehouseComboBox As Obtavo.Windows.Forms.ComboBox
End Class
End Namespace
