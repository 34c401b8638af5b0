Imports Obtavo.WinControls

Namespace Forms.Panes
    Partial Class OwnerServicePane
        Inherits GenericPane

        'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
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
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OwnerServicePane))
            Me.ServiceTypeLabel = New System.Windows.Forms.Label
            Me.ServiceNameLabel = New System.Windows.Forms.Label
            Me.ServiceDescriptionLabel = New System.Windows.Forms.Label
            Me.ServiceDescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.ServicePriceLabel = New System.Windows.Forms.Label
            Me.ServicePriceEditBox = New Janus.Windows.GridEX.EditControls.EditBox
            Me.MainPanel = New System.Windows.Forms.Panel
            Me.ContentPanel = New System.Windows.Forms.Panel
            Me.ServiceTypeComboBox = New ComboBox
            Me.ServiceNameComboBox = New ComboBox
            Me.DiscountNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
            Me.ServiceDiscountLabel = New System.Windows.Forms.Label
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
            Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
            Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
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
            Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
            Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
            'ServiceTypeLabel
            '
            Me.ServiceTypeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ServiceTypeLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ServiceTypeLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.ServiceTypeLabel.Location = New System.Drawing.Point(8, 128)
            Me.ServiceTypeLabel.Name = "ServiceTypeLabel"
            Me.ServiceTypeLabel.Size = New System.Drawing.Size(112, 20)
            Me.ServiceTypeLabel.TabIndex = 82
            Me.ServiceTypeLabel.Text = "Service Type:"
            Me.ServiceTypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ServiceNameLabel
            '
            Me.ServiceNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ServiceNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ServiceNameLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.ServiceNameLabel.Location = New System.Drawing.Point(8, 16)
            Me.ServiceNameLabel.Name = "ServiceNameLabel"
            Me.ServiceNameLabel.Size = New System.Drawing.Size(112, 20)
            Me.ServiceNameLabel.TabIndex = 78
            Me.ServiceNameLabel.Text = "Name:"
            Me.ServiceNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ServiceDescriptionLabel
            '
            Me.ServiceDescriptionLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ServiceDescriptionLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.ServiceDescriptionLabel.Location = New System.Drawing.Point(8, 44)
            Me.ServiceDescriptionLabel.Name = "ServiceDescriptionLabel"
            Me.ServiceDescriptionLabel.Size = New System.Drawing.Size(112, 20)
            Me.ServiceDescriptionLabel.TabIndex = 79
            Me.ServiceDescriptionLabel.Text = "Description:"
            Me.ServiceDescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ServiceDescriptionEditBox
            '
            Me.ServiceDescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ServiceDescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ServiceDescriptionEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ServiceDescriptionEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ServiceDescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ServiceDescriptionEditBox, "Service Description")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ServiceDescriptionEditBox, "")
            Me.ServiceDescriptionEditBox.Location = New System.Drawing.Point(80, 44)
            Me.ServiceDescriptionEditBox.MaxLength = 200
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ServiceDescriptionEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ServiceDescriptionEditBox, "")
            Me.ServiceDescriptionEditBox.Name = "ServiceDescriptionEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ServiceDescriptionEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ServiceDescriptionEditBox, False)
            Me.ServiceDescriptionEditBox.Size = New System.Drawing.Size(180, 20)
            Me.ServiceDescriptionEditBox.TabIndex = 2
            Me.ServiceDescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'ServicePriceLabel
            '
            Me.ServicePriceLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ServicePriceLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.ServicePriceLabel.Location = New System.Drawing.Point(8, 72)
            Me.ServicePriceLabel.Name = "ServicePriceLabel"
            Me.ServicePriceLabel.Size = New System.Drawing.Size(112, 20)
            Me.ServicePriceLabel.TabIndex = 80
            Me.ServicePriceLabel.Text = "Price:"
            Me.ServicePriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ServicePriceEditBox
            '
            Me.ServicePriceEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ServicePriceEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ServicePriceEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ServicePriceEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ServicePriceEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ServicePriceEditBox, "Service Price")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ServicePriceEditBox, "")
            Me.ServicePriceEditBox.Enabled = False
            Me.ServicePriceEditBox.Location = New System.Drawing.Point(80, 72)
            Me.ServicePriceEditBox.MaxLength = 9
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ServicePriceEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ServicePriceEditBox, "0")
            Me.ServicePriceEditBox.Name = "ServicePriceEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ServicePriceEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ServicePriceEditBox, False)
            Me.ServicePriceEditBox.Size = New System.Drawing.Size(180, 20)
            Me.ServicePriceEditBox.TabIndex = 3
            Me.ServicePriceEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'MainPanel
            '
            Me.MainPanel.Controls.Add(Me.ContentPanel)
            Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
            Me.MainPanel.Controls.Add(Me.MainErrorBox)
            Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainPanel.Location = New System.Drawing.Point(0, 26)
            Me.MainPanel.Name = "MainPanel"
            Me.MainPanel.Size = New System.Drawing.Size(288, 190)
            Me.MainPanel.TabIndex = 86
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.ServiceTypeComboBox)
            Me.ContentPanel.Controls.Add(Me.ServiceNameComboBox)
            Me.ContentPanel.Controls.Add(Me.ServiceDescriptionEditBox)
            Me.ContentPanel.Controls.Add(Me.ServicePriceEditBox)
            Me.ContentPanel.Controls.Add(Me.DiscountNumericEditBox)
            Me.ContentPanel.Controls.Add(Me.ServiceTypeLabel)
            Me.ContentPanel.Controls.Add(Me.ServiceNameLabel)
            Me.ContentPanel.Controls.Add(Me.ServiceDescriptionLabel)
            Me.ContentPanel.Controls.Add(Me.ServiceDiscountLabel)
            Me.ContentPanel.Controls.Add(Me.ServicePriceLabel)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.ContentPanel.Size = New System.Drawing.Size(288, 167)
            Me.ContentPanel.TabIndex = 0
            '
            'ServiceTypeComboBox
            '
            Me.ServiceTypeComboBox.AllowDelete = False
            Me.ServiceTypeComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ServiceTypeComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ServiceTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ServiceTypeComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ServiceTypeComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.ServiceTypeComboBox.DesignTimeLayout = GridEXLayout1
            Me.ServiceTypeComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ServiceTypeComboBox, "Service Type")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ServiceTypeComboBox, "")
            Me.ServiceTypeComboBox.Enabled = False
            Me.ServiceTypeComboBox.Location = New System.Drawing.Point(80, 128)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ServiceTypeComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ServiceTypeComboBox, "")
            Me.ServiceTypeComboBox.Name = "ServiceTypeComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ServiceTypeComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ServiceTypeComboBox, False)
            Me.ServiceTypeComboBox.SelectedItem = Nothing
            Me.ServiceTypeComboBox.SelectedObject = Nothing
            Me.ServiceTypeComboBox.Size = New System.Drawing.Size(180, 20)
            Me.ServiceTypeComboBox.SortName = Nothing
            Me.ServiceTypeComboBox.TabIndex = 5
            Me.ServiceTypeComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ServiceTypeComboBox.Value = Nothing
            Me.ServiceTypeComboBox.ValueMember = "Id"
            Me.ServiceTypeComboBox.WasSelected = False
            '
            'ServiceNameComboBox
            '
            Me.ServiceNameComboBox.AllowDelete = False
            Me.ServiceNameComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ServiceNameComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ServiceNameComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ServiceNameComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ServiceNameComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.ServiceNameComboBox.DesignTimeLayout = GridEXLayout2
            Me.ServiceNameComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ServiceNameComboBox, "Service Name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ServiceNameComboBox, "")
            Me.MainErrorProvider.SetError(Me.ServiceNameComboBox, "Service Name is required.")
            Me.ServiceNameComboBox.Location = New System.Drawing.Point(80, 16)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ServiceNameComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ServiceNameComboBox, "")
            Me.ServiceNameComboBox.Name = "ServiceNameComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ServiceNameComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ServiceNameComboBox, True)
            Me.ServiceNameComboBox.SelectedItem = Nothing
            Me.ServiceNameComboBox.SelectedObject = Nothing
            Me.ServiceNameComboBox.Size = New System.Drawing.Size(180, 20)
            Me.ServiceNameComboBox.SortName = Nothing
            Me.ServiceNameComboBox.TabIndex = 1
            Me.ServiceNameComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ServiceNameComboBox.Value = Nothing
            Me.ServiceNameComboBox.ValueMember = "Id"
            Me.ServiceNameComboBox.WasSelected = False
            '
            'DiscountNumericEditBox
            '
            Me.DiscountNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.DiscountNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DiscountNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DiscountNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.DiscountNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Currency)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.DiscountNumericEditBox, "Service Discount")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.DiscountNumericEditBox, "")
            Me.DiscountNumericEditBox.Location = New System.Drawing.Point(80, 100)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.DiscountNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.DiscountNumericEditBox, "0")
            Me.DiscountNumericEditBox.Name = "DiscountNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DiscountNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.DiscountNumericEditBox, False)
            Me.DiscountNumericEditBox.Size = New System.Drawing.Size(180, 20)
            Me.DiscountNumericEditBox.TabIndex = 4
            Me.DiscountNumericEditBox.Text = "0.00"
            Me.DiscountNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.DiscountNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'ServiceDiscountLabel
            '
            Me.ServiceDiscountLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.ServiceDiscountLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.ServiceDiscountLabel.Location = New System.Drawing.Point(8, 100)
            Me.ServiceDiscountLabel.Name = "ServiceDiscountLabel"
            Me.ServiceDiscountLabel.Size = New System.Drawing.Size(112, 20)
            Me.ServiceDiscountLabel.TabIndex = 81
            Me.ServiceDiscountLabel.Text = "Discount (%):"
            Me.ServiceDiscountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(288, 1)
            Me.MainErrorSplitter.TabIndex = 96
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
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsCaptionAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = False
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(288, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 0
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
            Me.TopRebar1.Size = New System.Drawing.Size(288, 26)
            Me.TopRebar1.TabIndex = 87
            '
            'UiCommandBar1
            '
            Me.UiCommandBar1.CommandManager = Me.MainCommandManager
            Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2})
            Me.UiCommandBar1.Key = "CommandBarService"
            Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
            Me.UiCommandBar1.Name = "UiCommandBar1"
            Me.UiCommandBar1.RowIndex = 0
            Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
            Me.UiCommandBar1.TabIndex = 0
            Me.UiCommandBar1.Text = "CommandBarService"
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("327bf6c2-f032-4f55-9019-aff470d292ef")
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.True
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'BottomRebar1
            '
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 216)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(288, 0)
            Me.BottomRebar1.TabIndex = 95
            '
            'CommandSave
            '
            Me.CommandSave.Image = CType(CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image), System.Drawing.Image)
            Me.CommandSave.Key = Me.COMMAND_Save
            Me.CommandSave.Name = Me.COMMAND_Save
            Me.CommandSave.Text = "O&K"
            '
            'CommandClose
            '
            Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
            Me.CommandClose.Image = CType(CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image), System.Drawing.Image)
            Me.CommandClose.Key = Me.COMMAND_Close
            Me.CommandClose.Name = Me.COMMAND_Close
            Me.CommandClose.Text = "Cancel"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 216)
            Me.LeftRebar1.TabIndex = 93
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(288, 0)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 216)
            Me.RightRebar1.TabIndex = 94
            '
            'CommandSave2
            '
            Me.CommandSave2.Key = Me.COMMAND_Save
            Me.CommandSave2.Name = "CommandSave2"
            Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlK
            Me.CommandSave2.ToolTipText = "Confirm"
            '
            'CommandClose2
            '
            Me.CommandClose2.Key = Me.COMMAND_Close
            Me.CommandClose2.Name = "CommandClose2"
            Me.CommandClose2.ToolTipText = "Cancel Window"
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
            Me.CommandSave1.Key = Me.COMMAND_Save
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
            Me.CommandClose1.Key = Me.COMMAND_Close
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
            'OwnerServicePane
            '
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.Controls.Add(Me.LeftRebar1)
            Me.Controls.Add(Me.RightRebar1)
            Me.Controls.Add(Me.BottomRebar1)
            Me.FirstFocusControl = Me.ServiceNameComboBox
            Me.Name = "OwnerServicePane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(288, 216)
            Me.Title = "Add/Edit Service"
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiCommandBarService As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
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
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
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
        Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents ServiceTypeLabel As System.Windows.Forms.Label
        Friend WithEvents ServiceNameLabel As System.Windows.Forms.Label
        Friend WithEvents ServiceDescriptionLabel As System.Windows.Forms.Label
        Friend WithEvents ServiceDescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents ServicePriceLabel As System.Windows.Forms.Label
        Friend WithEvents ServicePriceEditBox As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents DiscountNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
        Friend WithEvents ServiceDiscountLabel As System.Windows.Forms.Label
        Friend WithEvents ServiceNameComboBox As ComboBox
        Friend WithEvents ServiceTypeComboBox As ComboBox
    End Class
End Namespace
