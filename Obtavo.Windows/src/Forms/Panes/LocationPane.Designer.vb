Namespace Forms.Panes
Partial Class LocationPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  

    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LocationPane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.TotalLocationSizeCFEditBox = New Obtavo.Windows.Forms.NumericBoxControl
        Me.TotalLocationSizeNumEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.CUINLabel = New System.Windows.Forms.Label
        Me.CUFTLabel = New System.Windows.Forms.Label
        Me.TotalSizeInchLabel = New System.Windows.Forms.Label
        Me.LocationTypeEntityMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelSizeH = New System.Windows.Forms.Label
        Me.DescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.HeightNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.DepthNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.WidthNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.NameLabel = New System.Windows.Forms.Label
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.TypeLabel = New System.Windows.Forms.Label
        Me.HeightLabel = New System.Windows.Forms.Label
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
        Me.MainPanel.Size = New System.Drawing.Size(360, 182)
        Me.MainPanel.TabIndex = 95
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.TotalLocationSizeCFEditBox)
        Me.ContentPanel.Controls.Add(Me.TotalLocationSizeNumEditBox)
        Me.ContentPanel.Controls.Add(Me.CUINLabel)
        Me.ContentPanel.Controls.Add(Me.CUFTLabel)
        Me.ContentPanel.Controls.Add(Me.TotalSizeInchLabel)
        Me.ContentPanel.Controls.Add(Me.LocationTypeEntityMultiColumnCombo)
        Me.ContentPanel.Controls.Add(Me.Label2)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.LabelSizeH)
        Me.ContentPanel.Controls.Add(Me.DescriptionEditBox)
        Me.ContentPanel.Controls.Add(Me.HeightNumericEditBox)
        Me.ContentPanel.Controls.Add(Me.DepthNumericEditBox)
        Me.ContentPanel.Controls.Add(Me.NameEditBox)
        Me.ContentPanel.Controls.Add(Me.WidthNumericEditBox)
        Me.ContentPanel.Controls.Add(Me.NameLabel)
        Me.ContentPanel.Controls.Add(Me.DescriptionLabel)
        Me.ContentPanel.Controls.Add(Me.TypeLabel)
        Me.ContentPanel.Controls.Add(Me.HeightLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(360, 159)
        Me.ContentPanel.TabIndex = 0
        '
        'TotalLocationSizeCFEditBox
        '
        Me.TotalLocationSizeCFEditBox.BackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalLocationSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalLocationSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalLocationSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalLocationSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalLocationSizeCFEditBox, "")
        Me.TotalLocationSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalLocationSizeCFEditBox.Location = New System.Drawing.Point(217, 127)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalLocationSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalLocationSizeCFEditBox, "")
        Me.TotalLocationSizeCFEditBox.Name = "TotalLocationSizeCFEditBox"
        Me.TotalLocationSizeCFEditBox.ReadOnly = True
        Me.TotalLocationSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalLocationSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalLocationSizeCFEditBox, False)
        Me.TotalLocationSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalLocationSizeCFEditBox.TabIndex = 8
        Me.TotalLocationSizeCFEditBox.TabStop = False
        Me.TotalLocationSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalLocationSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Decimal
        '
        'TotalLocationSizeNumEditBox
        '
        Me.TotalLocationSizeNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalLocationSizeNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalLocationSizeNumEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalLocationSizeNumEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalLocationSizeNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalLocationSizeNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalLocationSizeNumEditBox, "Total Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalLocationSizeNumEditBox, "")
        Me.TotalLocationSizeNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLocationSizeNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalLocationSizeNumEditBox.Location = New System.Drawing.Point(110, 127)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalLocationSizeNumEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalLocationSizeNumEditBox, "")
        Me.TotalLocationSizeNumEditBox.Name = "TotalLocationSizeNumEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalLocationSizeNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalLocationSizeNumEditBox, False)
        Me.TotalLocationSizeNumEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalLocationSizeNumEditBox.TabIndex = 7
        Me.TotalLocationSizeNumEditBox.Text = "0.00"
        Me.TotalLocationSizeNumEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.TotalLocationSizeNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CUINLabel
        '
        Me.CUINLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CUINLabel.Location = New System.Drawing.Point(72, 127)
        Me.CUINLabel.Name = "CUINLabel"
        Me.CUINLabel.Size = New System.Drawing.Size(38, 20)
        Me.CUINLabel.TabIndex = 7
        Me.CUINLabel.Text = "CU IN"
        Me.CUINLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CUFTLabel
        '
        Me.CUFTLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CUFTLabel.Location = New System.Drawing.Point(179, 127)
        Me.CUFTLabel.Name = "CUFTLabel"
        Me.CUFTLabel.Size = New System.Drawing.Size(38, 20)
        Me.CUFTLabel.TabIndex = 8
        Me.CUFTLabel.Text = "CU FT"
        Me.CUFTLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalSizeInchLabel
        '
        Me.TotalSizeInchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TotalSizeInchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalSizeInchLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TotalSizeInchLabel.Location = New System.Drawing.Point(8, 127)
        Me.TotalSizeInchLabel.Name = "TotalSizeInchLabel"
        Me.TotalSizeInchLabel.Size = New System.Drawing.Size(64, 20)
        Me.TotalSizeInchLabel.TabIndex = 7
        Me.TotalSizeInchLabel.Text = "Total Size:"
        Me.TotalSizeInchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocationTypeEntityMultiColumnCombo
        '
        Me.LocationTypeEntityMultiColumnCombo.AllowDelete = False
        Me.LocationTypeEntityMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LocationTypeEntityMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LocationTypeEntityMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LocationTypeEntityMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LocationTypeEntityMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.Text)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.LocationTypeEntityMultiColumnCombo.DesignTimeLayout = GridEXLayout1
        Me.LocationTypeEntityMultiColumnCombo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LocationTypeEntityMultiColumnCombo, "Location Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LocationTypeEntityMultiColumnCombo, Me.EMPTYCOMBO_TEXT)
        Me.MainErrorProvider.SetError(Me.LocationTypeEntityMultiColumnCombo, "Location type is required.")
        Me.LocationTypeEntityMultiColumnCombo.Image = CType(resources.GetObject("LocationTypeEntityMultiColumnCombo.Image"), System.Drawing.Image)
        Me.LocationTypeEntityMultiColumnCombo.Location = New System.Drawing.Point(88, 15)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LocationTypeEntityMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LocationTypeEntityMultiColumnCombo, "")
        Me.LocationTypeEntityMultiColumnCombo.Name = "LocationTypeEntityMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LocationTypeEntityMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LocationTypeEntityMultiColumnCombo, True)
        Me.LocationTypeEntityMultiColumnCombo.SelectedItem = Nothing
        Me.LocationTypeEntityMultiColumnCombo.SelectedObject = Nothing
        Me.LocationTypeEntityMultiColumnCombo.SelectInDataSource = True
        Me.LocationTypeEntityMultiColumnCombo.Size = New System.Drawing.Size(180, 22)
        Me.LocationTypeEntityMultiColumnCombo.SortName = Nothing
        Me.LocationTypeEntityMultiColumnCombo.TabIndex = 1
        Me.LocationTypeEntityMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.LocationTypeEntityMultiColumnCombo.Value = Nothing
        Me.LocationTypeEntityMultiColumnCombo.ValueMember = "Id"
        Me.LocationTypeEntityMultiColumnCombo.WasSelected = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(214, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "D"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(143, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "W"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelSizeH
        '
        Me.LabelSizeH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelSizeH.Location = New System.Drawing.Point(72, 99)
        Me.LabelSizeH.Name = "LabelSizeH"
        Me.LabelSizeH.Size = New System.Drawing.Size(16, 20)
        Me.LabelSizeH.TabIndex = 4
        Me.LabelSizeH.Text = "H"
        Me.LabelSizeH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "Description")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.MainErrorProvider.SetError(Me.DescriptionEditBox, "Description is required.")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionEditBox.Location = New System.Drawing.Point(88, 71)
        Me.DescriptionEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, False)
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 3
        Me.DescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'HeightNumericEditBox
        '
        Me.HeightNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.HeightNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.HeightNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.HeightNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.HeightNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.HeightNumericEditBox, "Height")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.HeightNumericEditBox, "")
        Me.HeightNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HeightNumericEditBox.Location = New System.Drawing.Point(88, 99)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.HeightNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.HeightNumericEditBox, "0")
        Me.HeightNumericEditBox.Name = "HeightNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.HeightNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.HeightNumericEditBox, False)
        Me.HeightNumericEditBox.Size = New System.Drawing.Size(55, 20)
        Me.HeightNumericEditBox.TabIndex = 4
        Me.HeightNumericEditBox.Text = "0.00"
        Me.HeightNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.HeightNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'DepthNumericEditBox
        '
        Me.DepthNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DepthNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DepthNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DepthNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DepthNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DepthNumericEditBox, "Depth")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DepthNumericEditBox, "")
        Me.DepthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DepthNumericEditBox.Location = New System.Drawing.Point(230, 99)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DepthNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DepthNumericEditBox, "0")
        Me.DepthNumericEditBox.Name = "DepthNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DepthNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DepthNumericEditBox, False)
        Me.DepthNumericEditBox.Size = New System.Drawing.Size(55, 20)
        Me.DepthNumericEditBox.TabIndex = 6
        Me.DepthNumericEditBox.Text = "0.00"
        Me.DepthNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.DepthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.MainErrorProvider.SetError(Me.NameEditBox, "Name is required.")
        Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameEditBox.Location = New System.Drawing.Point(88, 43)
        Me.NameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "[^\\]*")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 2
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'WidthNumericEditBox
        '
        Me.WidthNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WidthNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WidthNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WidthNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WidthNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WidthNumericEditBox, "Width")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WidthNumericEditBox, "")
        Me.WidthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WidthNumericEditBox.Location = New System.Drawing.Point(159, 99)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WidthNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WidthNumericEditBox, "0")
        Me.WidthNumericEditBox.Name = "WidthNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WidthNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WidthNumericEditBox, False)
        Me.WidthNumericEditBox.Size = New System.Drawing.Size(55, 20)
        Me.WidthNumericEditBox.TabIndex = 5
        Me.WidthNumericEditBox.Text = "0.00"
        Me.WidthNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.WidthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLabel.Location = New System.Drawing.Point(8, 43)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(96, 20)
        Me.NameLabel.TabIndex = 2
        Me.NameLabel.Text = "Name:"
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 71)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(64, 20)
        Me.DescriptionLabel.TabIndex = 3
        Me.DescriptionLabel.Text = "Description:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TypeLabel
        '
        Me.TypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TypeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TypeLabel.Location = New System.Drawing.Point(8, 15)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(96, 20)
        Me.TypeLabel.TabIndex = 1
        Me.TypeLabel.Text = "Location Type:"
        Me.TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HeightLabel
        '
        Me.HeightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HeightLabel.Location = New System.Drawing.Point(8, 99)
        Me.HeightLabel.Name = "HeightLabel"
        Me.HeightLabel.Size = New System.Drawing.Size(48, 20)
        Me.HeightLabel.TabIndex = 4
        Me.HeightLabel.Text = "Size:"
        Me.HeightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(360, 1)
        Me.MainErrorSplitter.TabIndex = 106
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
        Me.MainErrorBox.Size = New System.Drawing.Size(360, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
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
        Me.TopRebar1.Size = New System.Drawing.Size(360, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Me.MainCommandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2})
        Me.UiCommandBar1.Key = "CommandBarLocation"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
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
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("fb5906d7-524e-4d94-ba9e-0f3e82adabaa")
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
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 208)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(360, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Text = "O&K"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageOnly
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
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
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 208)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(360, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 208)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = Me.COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave2.ToolTipText = "Confirm "
        '
        'CommandClose2
        '
        Me.CommandClose2.Key = Me.COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.ToolTipText = "Cancel Window"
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
        'LocationPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.LocationTypeEntityMultiColumnCombo
        Me.Name = "LocationPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(360, 208)
        Me.Title = "Add/Edit Location"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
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

    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarLiocation As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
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
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents DescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents HeightNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents WidthNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LabelSizeH As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DepthNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents LocationTypeEntityMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents CUINLabel As System.Windows.Forms.Label
    Friend WithEvents CUFTLabel As System.Windows.Forms.Label
    Friend WithEvents TotalSizeInchLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLocationSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalLocationSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox


End Class
End Namespace
