Namespace Forms.Panes
    Partial Public Class AddEditWarehousePane
        Inherits GenericPane

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart3()
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddEditWarehousePane))
            Me.WarehouseSizeDEditBox.Size = New System.Drawing.Size(44, 20)
            Me.WarehouseSizeDEditBox.TabIndex = 2
            Me.WarehouseSizeDEditBox.Text = "0.00"
            Me.WarehouseSizeDEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.WarehouseSizeDEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'WarehouseSizeWEditBox
            '
            Me.WarehouseSizeWEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.WarehouseSizeWEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WarehouseSizeWEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WarehouseSizeWEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.WarehouseSizeWEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.WarehouseSizeWEditBox, "General==>Total Warehouse Width")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.WarehouseSizeWEditBox, "")
            Me.WarehouseSizeWEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WarehouseSizeWEditBox.Location = New System.Drawing.Point(166, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.WarehouseSizeWEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.WarehouseSizeWEditBox, "")
            Me.WarehouseSizeWEditBox.Name = "WarehouseSizeWEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WarehouseSizeWEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.WarehouseSizeWEditBox, False)
            Me.WarehouseSizeWEditBox.Size = New System.Drawing.Size(44, 20)
            Me.WarehouseSizeWEditBox.TabIndex = 1
            Me.WarehouseSizeWEditBox.Text = "0.00"
            Me.WarehouseSizeWEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.WarehouseSizeWEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'NumberOfDoorsNumericEditBox
            '
            Me.NumberOfDoorsNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NumberOfDoorsNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfDoorsNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfDoorsNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfDoorsNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Integer)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfDoorsNumericEditBox, "General==>Number of Doors")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfDoorsNumericEditBox, "")
            Me.NumberOfDoorsNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfDoorsNumericEditBox.Location = New System.Drawing.Point(106, 192)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfDoorsNumericEditBox, "999999999")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfDoorsNumericEditBox, "0")
            Me.NumberOfDoorsNumericEditBox.Name = "NumberOfDoorsNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfDoorsNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfDoorsNumericEditBox, False)
            Me.NumberOfDoorsNumericEditBox.Size = New System.Drawing.Size(164, 20)
            Me.NumberOfDoorsNumericEditBox.TabIndex = 26
            Me.NumberOfDoorsNumericEditBox.Text = "0"
            Me.NumberOfDoorsNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NumberOfDoorsNumericEditBox.Value = 0
            Me.NumberOfDoorsNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
            '
            'NumberOfAislesNumericEditBox
            '
            Me.NumberOfAislesNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NumberOfAislesNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfAislesNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfAislesNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfAislesNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Integer)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumberOfAislesNumericEditBox, "General==>Number of Aisles")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfAislesNumericEditBox, "")
            Me.NumberOfAislesNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfAislesNumericEditBox.Location = New System.Drawing.Point(106, 164)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfAislesNumericEditBox, "999999999")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfAislesNumericEditBox, "0")
            Me.NumberOfAislesNumericEditBox.Name = "NumberOfAislesNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfAislesNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfAislesNumericEditBox, False)
            Me.NumberOfAislesNumericEditBox.Size = New System.Drawing.Size(164, 20)
            Me.NumberOfAislesNumericEditBox.TabIndex = 25
            Me.NumberOfAislesNumericEditBox.Text = "0"
            Me.NumberOfAislesNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NumberOfAislesNumericEditBox.Value = 0
            Me.NumberOfAislesNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
            '
            'WarehouseSizeHEditBox
            '
            Me.WarehouseSizeHEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.WarehouseSizeHEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WarehouseSizeHEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WarehouseSizeHEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.WarehouseSizeHEditBox, Obtavo.Windows.Forms.DataTypeConstants.Decimal)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.WarehouseSizeHEditBox, "General==>Total Warehouse Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.WarehouseSizeHEditBox, "")
            Me.WarehouseSizeHEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.WarehouseSizeHEditBox.Location = New System.Drawing.Point(106, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.WarehouseSizeHEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.WarehouseSizeHEditBox, "")
            Me.WarehouseSizeHEditBox.Name = "WarehouseSizeHEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WarehouseSizeHEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.WarehouseSizeHEditBox, False)
            Me.WarehouseSizeHEditBox.Size = New System.Drawing.Size(44, 20)
            Me.WarehouseSizeHEditBox.TabIndex = 0
            Me.WarehouseSizeHEditBox.Text = "0.00"
            Me.WarehouseSizeHEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.WarehouseSizeHEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LabelNumberOfAisles
            '
            Me.LabelNumberOfAisles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelNumberOfAisles.Location = New System.Drawing.Point(8, 164)
            Me.LabelNumberOfAisles.Name = "LabelNumberOfAisles"
            Me.LabelNumberOfAisles.Size = New System.Drawing.Size(100, 20)
            Me.LabelNumberOfAisles.TabIndex = 50
            Me.LabelNumberOfAisles.Text = "Number of Aisles:"
            Me.LabelNumberOfAisles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'NumberOfDoorsLabel
            '
            Me.NumberOfDoorsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfDoorsLabel.Location = New System.Drawing.Point(8, 192)
            Me.NumberOfDoorsLabel.Name = "NumberOfDoorsLabel"
            Me.NumberOfDoorsLabel.Size = New System.Drawing.Size(100, 20)
            Me.NumberOfDoorsLabel.TabIndex = 52
            Me.NumberOfDoorsLabel.Text = "Number of Doors:"
            Me.NumberOfDoorsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'YardPriceLabel
            '
            Me.YardPriceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YardPriceLabel.Location = New System.Drawing.Point(8, 136)
            Me.YardPriceLabel.Name = "YardPriceLabel"
            Me.YardPriceLabel.Size = New System.Drawing.Size(100, 20)
            Me.YardPriceLabel.TabIndex = 0
            Me.YardPriceLabel.Text = "Yard Size:"
            Me.YardPriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DockSizeLabel
            '
            Me.DockSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DockSizeLabel.Location = New System.Drawing.Point(8, 108)
            Me.DockSizeLabel.Name = "DockSizeLabel"
            Me.DockSizeLabel.Size = New System.Drawing.Size(100, 20)
            Me.DockSizeLabel.TabIndex = 0
            Me.DockSizeLabel.Text = "Dock Size:"
            Me.DockSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'AisleSizeLabel
            '
            Me.AisleSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AisleSizeLabel.Location = New System.Drawing.Point(8, 52)
            Me.AisleSizeLabel.Name = "AisleSizeLabel"
            Me.AisleSizeLabel.Size = New System.Drawing.Size(100, 20)
            Me.AisleSizeLabel.TabIndex = 0
            Me.AisleSizeLabel.Text = "Aisle Size :"
            Me.AisleSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DoorSizeLabel
            '
            Me.DoorSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DoorSizeLabel.Location = New System.Drawing.Point(8, 80)
            Me.DoorSizeLabel.Name = "DoorSizeLabel"
            Me.DoorSizeLabel.Size = New System.Drawing.Size(100, 20)
            Me.DoorSizeLabel.TabIndex = 0
            Me.DoorSizeLabel.Text = "Door Size:"
            Me.DoorSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'SizeLabel
            '
            Me.SizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SizeLabel.Location = New System.Drawing.Point(8, 24)
            Me.SizeLabel.Name = "SizeLabel"
            Me.SizeLabel.Size = New System.Drawing.Size(100, 20)
            Me.SizeLabel.TabIndex = 0
            Me.SizeLabel.Text = "Total Size:"
            Me.SizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'WarehouseDefinitionGroupBox
            '
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.CountryComboBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.StateComboBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.ZipEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.MobileNumberEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.PhoneNumberEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.ContactNameEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.CityEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.FaxEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.AddressEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.NameEditBox)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.AddressLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.NameLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.CountryLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.CityLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.StateLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.ZipLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.ContactNameLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.PhoneNumberLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.MobileNumberLabel)
            Me.WarehouseDefinitionGroupBox.Controls.Add(Me.FaxNumberLabel)
            Me.WarehouseDefinitionGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.WarehouseDefinitionGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.WarehouseDefinitionGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            Me.WarehouseDefinitionGroupBox.Location = New System.Drawing.Point(5, 5)
            Me.WarehouseDefinitionGroupBox.Name = "WarehouseDefinitionGroupBox"
            Me.WarehouseDefinitionGroupBox.Size = New System.Drawing.Size(642, 204)
            Me.WarehouseDefinitionGroupBox.TabIndex = 0
            Me.WarehouseDefinitionGroupBox.Text = "Warehouse Definition"
            '
            'CountryComboBox
            '
            Me.CountryComboBox.AllowDelete = False
            Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
            Me.CountryComboBox.DesignTimeLayout = GridEXLayout1
            Me.CountryComboBox.DisplayMember = " "
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "General==>Country")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
            Me.MainErrorProvider.SetError(Me.CountryComboBox, "General==>Country is required.")
            Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CountryComboBox.Location = New System.Drawing.Point(90, 156)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
            Me.CountryComboBox.Name = "CountryComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
            Me.CountryComboBox.SelectedItem = Nothing
            Me.CountryComboBox.SelectedObject = Nothing
            Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
            Me.CountryComboBox.SortName = Nothing
            Me.CountryComboBox.TabIndex = 9
            Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.CountryComboBox.Value = Nothing
            Me.CountryComboBox.ValueMember = "Id"
            Me.CountryComboBox.WasSelected = False
            '
            'StateComboBox
            '
            Me.StateComboBox.AllowDelete = False
            Me.StateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.StateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StateComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StateComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
            Me.StateComboBox.DesignTimeLayout = GridEXLayout2
            Me.StateComboBox.DisplayMember = "Id"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "General==>State")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
            Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StateComboBox.Location = New System.Drawing.Point(90, 184)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.StateComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.StateComboBox, "")
            Me.StateComboBox.Name = "StateComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StateComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.StateComboBox, False)
            Me.StateComboBox.SelectedItem = Nothing
            Me.StateComboBox.SelectedObject = Nothing
            Me.StateComboBox.Size = New System.Drawing.Size(180, 20)
            Me.StateComboBox.SortName = Nothing
            Me.StateComboBox.TabIndex = 11
            Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.StateComboBox.Value = Nothing
            Me.StateComboBox.ValueMember = "Id"
            Me.StateComboBox.WasSelected = False
            '
            'ZipEditBox
            '
            Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "General==>Zip Code")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
            Me.MainErrorProvider.SetError(Me.ZipEditBox, "General==>Zip Code is required.")
            Me.ZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ZipEditBox.Location = New System.Drawing.Point(90, 128)
            Me.ZipEditBox.MaxLength = 15
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
            Me.ZipEditBox.Name = "ZipEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, True)
            Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
            Me.ZipEditBox.TabIndex = 7
            Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'MobileNumberEditBox
            '
            Me.MobileNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.MobileNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobileNumberEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobileNumberEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.MobileNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.MobileNumberEditBox, "General==>Mobile")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.MobileNumberEditBox, "")
            Me.MobileNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MobileNumberEditBox.Location = New System.Drawing.Point(416, 80)
            Me.MobileNumberEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.MobileNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.MobileNumberEditBox, "")
            Me.MobileNumberEditBox.Name = "MobileNumberEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MobileNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.MobileNumberEditBox, False)
            Me.MobileNumberEditBox.Size = New System.Drawing.Size(180, 20)
            Me.MobileNumberEditBox.TabIndex = 17
            Me.MobileNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'PhoneNumberEditBox
            '
            Me.PhoneNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PhoneNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PhoneNumberEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PhoneNumberEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PhoneNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.PhoneNumberEditBox, "General==>Phone")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.PhoneNumberEditBox, "")
            Me.PhoneNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PhoneNumberEditBox.Location = New System.Drawing.Point(416, 52)
            Me.PhoneNumberEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.PhoneNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.PhoneNumberEditBox, "")
            Me.PhoneNumberEditBox.Name = "PhoneNumberEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PhoneNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.PhoneNumberEditBox, False)
            Me.PhoneNumberEditBox.Size = New System.Drawing.Size(180, 20)
            Me.PhoneNumberEditBox.TabIndex = 15
            Me.PhoneNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'ContactNameEditBox
            '
            Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactNameEditBox, "General==>Contact Name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactNameEditBox, "")
            Me.ContactNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ContactNameEditBox.Location = New System.Drawing.Point(416, 24)
            Me.ContactNameEditBox.MaxLength = 15
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactNameEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactNameEditBox, "")
            Me.ContactNameEditBox.Name = "ContactNameEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactNameEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ContactNameEditBox, False)
            Me.ContactNameEditBox.Size = New System.Drawing.Size(180, 20)
            Me.ContactNameEditBox.TabIndex = 13
            Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'CityEditBox
            '
            Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "General==>City")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
            Me.MainErrorProvider.SetError(Me.CityEditBox, "General==>City is required.")
            Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CityEditBox.Location = New System.Drawing.Point(90, 100)
            Me.CityEditBox.MaxLength = 20
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
            Me.CityEditBox.Name = "CityEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, True)
            Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
            Me.CityEditBox.TabIndex = 5
            Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'FaxEditBox
            '
            Me.FaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.FaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FaxEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FaxEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.FaxEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.FaxEditBox, "General==>Fax")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.FaxEditBox, "")
            Me.FaxEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.FaxEditBox.Location = New System.Drawing.Point(416, 108)
            Me.FaxEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.FaxEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.FaxEditBox, "")
            Me.FaxEditBox.Name = "FaxEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FaxEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.FaxEditBox, False)
            Me.FaxEditBox.Size = New System.Drawing.Size(180, 20)
            Me.FaxEditBox.TabIndex = 19
            Me.FaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AddressEditBox
            '
            Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "General==>Address")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
            Me.MainErrorProvider.SetError(Me.AddressEditBox, "General==>Address is required.")
            Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddressEditBox.Location = New System.Drawing.Point(90, 52)
            Me.AddressEditBox.MaxLength = 200
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
            Me.AddressEditBox.Multiline = True
            Me.AddressEditBox.Name = "AddressEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, True)
            Me.AddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.AddressEditBox.Size = New System.Drawing.Size(180, 40)
            Me.AddressEditBox.TabIndex = 3
            Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'NameEditBox
            '
            Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.None)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "General==>Name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
            Me.MainErrorProvider.SetError(Me.NameEditBox, "General==>Name111 is required.")
            Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NameEditBox.Location = New System.Drawing.Point(90, 24)
            Me.NameEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
            Me.NameEditBox.Name = "NameEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
            Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
            Me.NameEditBox.TabIndex = 1
            Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AddressLabel
            '
            Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddressLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AddressLabel.Location = New System.Drawing.Point(8, 61)
            Me.AddressLabel.Name = "AddressLabel"
            Me.AddressLabel.Size = New System.Drawing.Size(76, 20)
            Me.AddressLabel.TabIndex = 2
            Me.AddressLabel.Text = "Address:"
            Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'NameLabel
            '
            Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.NameLabel.Location = New System.Drawing.Point(8, 24)
            Me.NameLabel.Name = "NameLabel"
            Me.NameLabel.Size = New System.Drawing.Size(76, 20)
            Me.NameLabel.TabIndex = 0
            Me.NameLabel.Text = "Name:"
            Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CountryLabel
            '
            Me.CountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CountryLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CountryLabel.Location = New System.Drawing.Point(8, 156)
            Me.CountryLabel.Name = "CountryLabel"
            Me.CountryLabel.Size = New System.Drawing.Size(76, 20)
            Me.CountryLabel.TabIndex = 8
            Me.CountryLabel.Text = "Country:"
            Me.CountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CityLabel
            '
            Me.CityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CityLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CityLabel.Location = New System.Drawing.Point(8, 100)
            Me.CityLabel.Name = "CityLabel"
            Me.CityLabel.Size = New System.Drawing.Size(76, 20)
            Me.CityLabel.TabIndex = 4
            Me.CityLabel.Text = "City:"
            Me.CityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'StateLabel
            '
            Me.StateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.StateLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.StateLabel.Location = New System.Drawing.Point(8, 184)
            Me.StateLabel.Name = "StateLabel"
            Me.StateLabel.Size = New System.Drawing.Size(76, 20)
            Me.StateLabel.TabIndex = 10
            Me.StateLabel.Text = "State/Region:"
            Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ZipLabel
            '
            Me.ZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ZipLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ZipLabel.Location = New System.Drawing.Point(8, 128)
            Me.ZipLabel.Name = "ZipLabel"
            Me.ZipLabel.Size = New System.Drawing.Size(76, 20)
            Me.ZipLabel.TabIndex = 6
            Me.ZipLabel.Text = "Zip Code:"
            Me.ZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ContactNameLabel
            '
            Me.ContactNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ContactNameLabel.Location = New System.Drawing.Point(328, 24)
            Me.ContactNameLabel.Name = "ContactNameLabel"
            Me.ContactNameLabel.Size = New System.Drawing.Size(88, 20)
            Me.ContactNameLabel.TabIndex = 12
            Me.ContactNameLabel.Text = "Contact Name:"
            Me.ContactNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'PhoneNumberLabel
            '
            Me.PhoneNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PhoneNumberLabel.Location = New System.Drawing.Point(328, 52)
            Me.PhoneNumberLabel.Name = "PhoneNumberLabel"
            Me.PhoneNumberLabel.Size = New System.Drawing.Size(88, 20)
            Me.PhoneNumberLabel.TabIndex = 14
            Me.PhoneNumberLabel.Text = "Phone:"
            Me.PhoneNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'MobileNumberLabel
            '
            Me.MobileNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MobileNumberLabel.Location = New System.Drawing.Point(328, 80)
            Me.MobileNumberLabel.Name = "MobileNumberLabel"
            Me.MobileNumberLabel.Size = New System.Drawing.Size(88, 20)
            Me.MobileNumberLabel.TabIndex = 16
            Me.MobileNumberLabel.Text = "Mobile:"
            Me.MobileNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'FaxNumberLabel
            '
            Me.FaxNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.FaxNumberLabel.Location = New System.Drawing.Point(328, 108)
            Me.FaxNumberLabel.Name = "FaxNumberLabel"
            Me.FaxNumberLabel.Size = New System.Drawing.Size(88, 20)
            Me.FaxNumberLabel.TabIndex = 18
            Me.FaxNumberLabel.Text = "Fax:"
            Me.FaxNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'UiTabPageWarehouseSetUp
            '
            Me.UiTabPageWarehouseSetUp.Controls.Add(Me.SublocationPanel)
            Me.UiTabPageWarehouseSetUp.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageWarehouseSetUp.Name = "UiTabPageWarehouseSetUp"
            Me.UiTabPageWarehouseSetUp.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageWarehouseSetUp.Size = New System.Drawing.Size(662, 481)
            Me.UiTabPageWarehouseSetUp.TabIndex = 0
            Me.UiTabPageWarehouseSetUp.Text = "Sublocations"
            '
            'SublocationPanel
            '
            Me.SublocationPanel.AutoScroll = True
            Me.SublocationPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.SublocationPanel.AutoScrollMinSize = New System.Drawing.Size(460, 300)
            Me.SublocationPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.SublocationPanel.Controls.Add(Me.LocationTreePanel)
            Me.SublocationPanel.Controls.Add(Me.AddLocationButton)
            Me.SublocationPanel.Controls.Add(Me.RemoveLocationButton)
            Me.SublocationPanel.Controls.Add(Me.EditLocationButton)
            Me.SublocationPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SublocationPanel.Location = New System.Drawing.Point(5, 5)
            Me.SublocationPanel.Name = "SublocationPanel"
            Me.SublocationPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.SublocationPanel.Size = New System.Drawing.Size(652, 471)
            Me.SublocationPanel.TabIndex = 0
            '
            'LocationTreePanel
            '
            Me.LocationTreePanel.BackColor = System.Drawing.Color.Navy
            Me.LocationTreePanel.Controls.Add(Me.LocationsTreeView)
            Me.LocationTreePanel.Location = New System.Drawing.Point(5, 5)
            Me.LocationTreePanel.Name = "LocationTreePanel"
            Me.LocationTreePanel.Padding = New System.Windows.Forms.Padding(1)
            Me.LocationTreePanel.Size = New System.Drawing.Size(464, 424)
            Me.LocationTreePanel.TabIndex = 42
            '
            'LocationsTreeView
            '
            Me.LocationsTreeView.AllowSelect = False
            Me.LocationsTreeView.BackColor = System.Drawing.Color.White
            Me.LocationsTreeView.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.LocationsTreeView.CurrentDropTarget = Nothing
            Me.LocationsTreeView.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LocationsTreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LocationsTreeView.HideSelection = False
            Me.LocationsTreeView.HotTracking = True
            Me.LocationsTreeView.ImageIndex = 1
            Me.LocationsTreeView.ImageList = Me.LocationsImageList
            Me.LocationsTreeView.Indent = 20
            Me.LocationsTreeView.ItemHeight = 20
            Me.LocationsTreeView.Location = New System.Drawing.Point(1, 1)
            Me.LocationsTreeView.Name = "LocationsTreeView"
            Me.LocationsTreeView.SelectedImageIndex = 0
            Me.LocationsTreeView.Size = New System.Drawing.Size(462, 422)
            Me.LocationsTreeView.TabIndex = 0
            '
            'LocationsImageList
            '
            Me.LocationsImageList.ImageStream = CType(resources.GetObject("LocationsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.LocationsImageList.TransparentColor = System.Drawing.Color.Transparent
            Me.LocationsImageList.Images.SetKeyName(0, "")
            Me.LocationsImageList.Images.SetKeyName(1, "")
            Me.LocationsImageList.Images.SetKeyName(2, "")
            Me.LocationsImageList.Images.SetKeyName(3, "")
            Me.LocationsImageList.Images.SetKeyName(4, "")
            '
            'AddLocationButton
            '
            Me.AddLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddLocationButton.Image = CType(resources.GetObject("AddLocationButton.Image"), System.Drawing.Image)
            Me.AddLocationButton.Location = New System.Drawing.Point(5, 440)
            Me.AddLocationButton.Name = "AddLocationButton"
            Me.AddLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.AddLocationButton.TabIndex = 1
            Me.AddLocationButton.Text = "Add Location..."
            '
            'RemoveLocationButton
            '
            Me.RemoveLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RemoveLocationButton.Image = CType(resources.GetObject("RemoveLocationButton.Image"), System.Drawing.Image)
            Me.RemoveLocationButton.Location = New System.Drawing.Point(269, 440)
            Me.RemoveLocationButton.Name = "RemoveLocationButton"
            Me.RemoveLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.RemoveLocationButton.TabIndex = 3
            Me.RemoveLocationButton.Text = "Remove Location"
            '
            'EditLocationButton
            '
            Me.EditLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditLocationButton.Image = CType(resources.GetObject("EditLocationButton.Image"), System.Drawing.Image)
            Me.EditLocationButton.Location = New System.Drawing.Point(137, 440)
            Me.EditLocationButton.Name = "EditLocationButton"
            Me.EditLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.EditLocationButton.TabIndex = 2
            Me.EditLocationButton.Text = "Edit Location..."
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        End Sub

    End Class
End Namespace
