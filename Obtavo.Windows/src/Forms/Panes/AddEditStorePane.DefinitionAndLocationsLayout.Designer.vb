Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.EditControls
Imports Obtavo.Common
Imports Obtavo.WinControls
Namespace Forms.Panes
    Partial Public Class AddEditStorePane
        Inherits GenericPane
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart3()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddEditStorePane))
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumberOfDoorsNumericEditBox, "")
            Me.NumberOfDoorsNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfDoorsNumericEditBox.Location = New System.Drawing.Point(106, 192)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumberOfDoorsNumericEditBox, "999999999")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NumberOfDoorsNumericEditBox, "0")
            Me.NumberOfDoorsNumericEditBox.Name = "NumberOfDoorsNumericEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumberOfDoorsNumericEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NumberOfDoorsNumericEditBox, False)
            Me.NumberOfDoorsNumericEditBox.Size = New System.Drawing.Size(164, 20)
            Me.NumberOfDoorsNumericEditBox.TabIndex = 21
            Me.NumberOfDoorsNumericEditBox.Text = "0"
            Me.NumberOfDoorsNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NumberOfDoorsNumericEditBox.Value = 0
            Me.NumberOfDoorsNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
            Me.NumberOfAislesNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NumberOfAislesNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumberOfAislesNumericEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumberOfAislesNumericEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NumberOfAislesNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.integer)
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
            Me.NumberOfAislesNumericEditBox.TabIndex = 20
            Me.NumberOfAislesNumericEditBox.Text = "0"
            Me.NumberOfAislesNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NumberOfAislesNumericEditBox.Value = 0
            Me.NumberOfAislesNumericEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Int32
            Me.StoreSizeHEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.StoreSizeHEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StoreSizeHEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StoreSizeHEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.StoreSizeHEditBox, Obtavo.Windows.Forms.DataTypeConstants.currency)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.StoreSizeHEditBox, "General==>Store Height")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.StoreSizeHEditBox, "")
            Me.StoreSizeHEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StoreSizeHEditBox.Location = New System.Drawing.Point(106, 24)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.StoreSizeHEditBox, "9999999999999.99")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.StoreSizeHEditBox, "")
            Me.StoreSizeHEditBox.Name = "StoreSizeHEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StoreSizeHEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.StoreSizeHEditBox, False)
            Me.StoreSizeHEditBox.Size = New System.Drawing.Size(44, 20)
            Me.StoreSizeHEditBox.TabIndex = 0
            Me.StoreSizeHEditBox.Text = "0.00"
            Me.StoreSizeHEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.StoreSizeHEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.LabelNumberOfAisles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelNumberOfAisles.Location = New System.Drawing.Point(8, 164)
            Me.LabelNumberOfAisles.Name = "LabelNumberOfAisles"
            Me.LabelNumberOfAisles.Size = New System.Drawing.Size(100, 20)
            Me.LabelNumberOfAisles.TabIndex = 50
            Me.LabelNumberOfAisles.Text = "Number of Aisles:"
            Me.LabelNumberOfAisles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.NumberOfDoorsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NumberOfDoorsLabel.Location = New System.Drawing.Point(8, 192)
            Me.NumberOfDoorsLabel.Name = "NumberOfDoorsLabel"
            Me.NumberOfDoorsLabel.Size = New System.Drawing.Size(100, 20)
            Me.NumberOfDoorsLabel.TabIndex = 52
            Me.NumberOfDoorsLabel.Text = "Number of Doors:"
            Me.NumberOfDoorsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.YardPriceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.YardPriceLabel.Location = New System.Drawing.Point(8, 136)
            Me.YardPriceLabel.Name = "YardPriceLabel"
            Me.YardPriceLabel.Size = New System.Drawing.Size(64, 20)
            Me.YardPriceLabel.TabIndex = 40
            Me.YardPriceLabel.Text = "Yard Size:"
            Me.YardPriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.DockSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DockSizeLabel.Location = New System.Drawing.Point(8, 108)
            Me.DockSizeLabel.Name = "DockSizeLabel"
            Me.DockSizeLabel.Size = New System.Drawing.Size(64, 20)
            Me.DockSizeLabel.TabIndex = 30
            Me.DockSizeLabel.Text = "Dock Size:"
            Me.DockSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.AisleSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AisleSizeLabel.Location = New System.Drawing.Point(8, 52)
            Me.AisleSizeLabel.Name = "AisleSizeLabel"
            Me.AisleSizeLabel.Size = New System.Drawing.Size(64, 20)
            Me.AisleSizeLabel.TabIndex = 10
            Me.AisleSizeLabel.Text = "Aisle Size:"
            Me.AisleSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.DoorSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DoorSizeLabel.Location = New System.Drawing.Point(8, 80)
            Me.DoorSizeLabel.Name = "DoorSizeLabel"
            Me.DoorSizeLabel.Size = New System.Drawing.Size(64, 20)
            Me.DoorSizeLabel.TabIndex = 20
            Me.DoorSizeLabel.Text = "Door Size:"
            Me.DoorSizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.SizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SizeLabel.Location = New System.Drawing.Point(8, 24)
            Me.SizeLabel.Name = "SizeLabel"
            Me.SizeLabel.Size = New System.Drawing.Size(64, 20)
            Me.SizeLabel.TabIndex = 0
            Me.SizeLabel.Text = "Store Size:"
            Me.SizeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.Label26.Location = New System.Drawing.Point(328, 136)
            Me.Label26.Name = "Label26"
            Me.Label26.Size = New System.Drawing.Size(88, 20)
            Me.Label26.TabIndex = 45
            Me.Label26.Text = "Total Yard Size:"
            Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.Label25.Location = New System.Drawing.Point(328, 108)
            Me.Label25.Name = "Label25"
            Me.Label25.Size = New System.Drawing.Size(88, 20)
            Me.Label25.TabIndex = 35
            Me.Label25.Text = "Total Dock Size:"
            Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.Label24.Location = New System.Drawing.Point(328, 80)
            Me.Label24.Name = "Label24"
            Me.Label24.Size = New System.Drawing.Size(88, 20)
            Me.Label24.TabIndex = 25
            Me.Label24.Text = "Total Door Size:"
            Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TotalSizeInchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.TotalSizeInchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.TotalSizeInchLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.TotalSizeInchLabel.Location = New System.Drawing.Point(328, 24)
            Me.TotalSizeInchLabel.Name = "TotalSizeInchLabel"
            Me.TotalSizeInchLabel.Size = New System.Drawing.Size(88, 20)
            Me.TotalSizeInchLabel.TabIndex = 5
            Me.TotalSizeInchLabel.Text = "Total Size:"
            Me.TotalSizeInchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
            Me.Label23.Location = New System.Drawing.Point(328, 52)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(88, 20)
            Me.Label23.TabIndex = 15
            Me.Label23.Text = "Total Aisle Size:"
            Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.StoreDefinitionGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.StoreDefinitionGroupBox.Controls.Add(Me.StateComboBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.CountryComboBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.ZipEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.MobileNumberEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.PhoneNumberEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.ContactNameEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.CityEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.FaxEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.AddressEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.NameEditBox)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.AddressLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.NameLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.CountryLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.CityLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.StateLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.ZipLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.ContactNameLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.PhoneNumberLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.MobileNumberLabel)
            Me.StoreDefinitionGroupBox.Controls.Add(Me.FaxNumberLabel)
            Me.StoreDefinitionGroupBox.Cursor = System.Windows.Forms.Cursors.Default
            Me.StoreDefinitionGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.StoreDefinitionGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.StoreDefinitionGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
            Me.StoreDefinitionGroupBox.Location = New System.Drawing.Point(5, 5)
            Me.StoreDefinitionGroupBox.Name = "StoreDefinitionGroupBox"
            Me.StoreDefinitionGroupBox.Size = New System.Drawing.Size(642, 204)
            Me.StoreDefinitionGroupBox.TabIndex = 0
            Me.StoreDefinitionGroupBox.Text = "Store Definition"
            Me.StateComboBox.AllowDelete = False
            Me.StateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.StateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StateComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StateComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.StateComboBox.DesignTimeLayout = GridEXLayout5
            Me.StateComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "General==>State")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
            Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.StateComboBox.Location = New System.Drawing.Point(90, 181)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.StateComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.StateComboBox, "")
            Me.StateComboBox.Name = "StateComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StateComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.StateComboBox, False)
            Me.StateComboBox.SelectedItem = Nothing
            Me.StateComboBox.SelectedObject = Nothing
            Me.StateComboBox.Size = New System.Drawing.Size(180, 20)
            Me.StateComboBox.SortName = Nothing
            Me.StateComboBox.TabIndex = 5
            Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.StateComboBox.Value = Nothing
            Me.StateComboBox.ValueMember = "Id"
            Me.StateComboBox.WasSelected = False
            Me.CountryComboBox.AllowDelete = False
            Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.CountryComboBox.DesignTimeLayout = GridEXLayout6
            Me.CountryComboBox.DisplayMember = "Id"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "General==>Country ")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
            Me.MainErrorProvider.SetError(Me.CountryComboBox, "General==>Country  is required.")
            Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CountryComboBox.Location = New System.Drawing.Point(90, 155)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
            Me.CountryComboBox.Name = "CountryComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
            Me.CountryComboBox.SelectedItem = Nothing
            Me.CountryComboBox.SelectedObject = Nothing
            Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
            Me.CountryComboBox.SortName = Nothing
            Me.CountryComboBox.TabIndex = 4
            Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.CountryComboBox.Value = Nothing
            Me.CountryComboBox.ValueMember = "Id"
            Me.CountryComboBox.WasSelected = False
            Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "General==>Zip Code")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
            Me.MainErrorProvider.SetError(Me.ZipEditBox, "General==>Zip Code is required.")
            Me.ZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ZipEditBox.Location = New System.Drawing.Point(90, 127)
            Me.ZipEditBox.MaxLength = 15
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
            Me.ZipEditBox.Name = "ZipEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, True)
            Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
            Me.ZipEditBox.TabIndex = 3
            Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.MobileNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.MobileNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobileNumberEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobileNumberEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.MobileNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.MobileNumberEditBox, "General==>Mobile")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.MobileNumberEditBox, "")
            Me.MobileNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MobileNumberEditBox.Location = New System.Drawing.Point(416, 80)
            Me.MobileNumberEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.MobileNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.MobileNumberEditBox, "")
            Me.MobileNumberEditBox.Name = "MobileNumberEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MobileNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.MobileNumberEditBox, False)
            Me.MobileNumberEditBox.Size = New System.Drawing.Size(190, 20)
            Me.MobileNumberEditBox.TabIndex = 8
            Me.MobileNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.PhoneNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PhoneNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PhoneNumberEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PhoneNumberEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PhoneNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.PhoneNumberEditBox, "General==>Phone")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.PhoneNumberEditBox, "")
            Me.PhoneNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PhoneNumberEditBox.Location = New System.Drawing.Point(416, 52)
            Me.PhoneNumberEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.PhoneNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.PhoneNumberEditBox, "")
            Me.PhoneNumberEditBox.Name = "PhoneNumberEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PhoneNumberEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.PhoneNumberEditBox, False)
            Me.PhoneNumberEditBox.Size = New System.Drawing.Size(190, 20)
            Me.PhoneNumberEditBox.TabIndex = 7
            Me.PhoneNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactNameEditBox, "General==>Contact Name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactNameEditBox, "")
            Me.ContactNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ContactNameEditBox.Location = New System.Drawing.Point(416, 24)
            Me.ContactNameEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactNameEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactNameEditBox, "")
            Me.ContactNameEditBox.Name = "ContactNameEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactNameEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ContactNameEditBox, False)
            Me.ContactNameEditBox.Size = New System.Drawing.Size(190, 20)
            Me.ContactNameEditBox.TabIndex = 6
            Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "General==>City")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
            Me.MainErrorProvider.SetError(Me.CityEditBox, "General==>City is required.")
            Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CityEditBox.Location = New System.Drawing.Point(90, 100)
            Me.CityEditBox.MaxLength = 20
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
            Me.CityEditBox.Name = "CityEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, True)
            Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
            Me.CityEditBox.TabIndex = 2
            Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.FaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.FaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FaxEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FaxEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.FaxEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.FaxEditBox, "General==>Fax Number")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.FaxEditBox, "")
            Me.FaxEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FaxEditBox.Location = New System.Drawing.Point(416, 108)
            Me.FaxEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.FaxEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.FaxEditBox, "")
            Me.FaxEditBox.Name = "FaxEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FaxEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.FaxEditBox, False)
            Me.FaxEditBox.Size = New System.Drawing.Size(190, 20)
            Me.FaxEditBox.TabIndex = 9
            Me.FaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.AddressEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "General==>Address")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
            Me.MainErrorProvider.SetError(Me.AddressEditBox, "General==>Address is required.")
            Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
            Me.AddressEditBox.TabIndex = 1
            Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.string)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "General==>Name")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
            Me.MainErrorProvider.SetError(Me.NameEditBox, "General==>Name is required.")
            Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NameEditBox.Location = New System.Drawing.Point(90, 24)
            Me.NameEditBox.MaxLength = 50
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
            Me.NameEditBox.Name = "NameEditBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
            Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
            Me.NameEditBox.TabIndex = 0
            Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AddressLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.AddressLabel.Location = New System.Drawing.Point(8, 61)
            Me.AddressLabel.Name = "AddressLabel"
            Me.AddressLabel.Size = New System.Drawing.Size(100, 20)
            Me.AddressLabel.TabIndex = 2
            Me.AddressLabel.Text = "Address:"
            Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.NameLabel.Location = New System.Drawing.Point(8, 24)
            Me.NameLabel.Name = "NameLabel"
            Me.NameLabel.Size = New System.Drawing.Size(100, 20)
            Me.NameLabel.TabIndex = 0
            Me.NameLabel.Text = "Name:"
            Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CountryLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CountryLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CountryLabel.Location = New System.Drawing.Point(8, 154)
            Me.CountryLabel.Name = "CountryLabel"
            Me.CountryLabel.Size = New System.Drawing.Size(100, 20)
            Me.CountryLabel.TabIndex = 8
            Me.CountryLabel.Text = "Country:"
            Me.CountryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CityLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CityLabel.Location = New System.Drawing.Point(8, 100)
            Me.CityLabel.Name = "CityLabel"
            Me.CityLabel.Size = New System.Drawing.Size(100, 20)
            Me.CityLabel.TabIndex = 4
            Me.CityLabel.Text = "City:"
            Me.CityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.StateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.StateLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.StateLabel.Location = New System.Drawing.Point(8, 181)
            Me.StateLabel.Name = "StateLabel"
            Me.StateLabel.Size = New System.Drawing.Size(100, 20)
            Me.StateLabel.TabIndex = 10
            Me.StateLabel.Text = "State/Region:"
            Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ZipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ZipLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ZipLabel.Location = New System.Drawing.Point(8, 127)
            Me.ZipLabel.Name = "ZipLabel"
            Me.ZipLabel.Size = New System.Drawing.Size(100, 20)
            Me.ZipLabel.TabIndex = 6
            Me.ZipLabel.Text = "Zip Code:"
            Me.ZipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.ContactNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ContactNameLabel.Location = New System.Drawing.Point(328, 24)
            Me.ContactNameLabel.Name = "ContactNameLabel"
            Me.ContactNameLabel.Size = New System.Drawing.Size(100, 20)
            Me.ContactNameLabel.TabIndex = 12
            Me.ContactNameLabel.Text = "Contact Name:"
            Me.ContactNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.PhoneNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PhoneNumberLabel.Location = New System.Drawing.Point(328, 52)
            Me.PhoneNumberLabel.Name = "PhoneNumberLabel"
            Me.PhoneNumberLabel.Size = New System.Drawing.Size(100, 20)
            Me.PhoneNumberLabel.TabIndex = 14
            Me.PhoneNumberLabel.Text = "Phone:"
            Me.PhoneNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.MobileNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MobileNumberLabel.Location = New System.Drawing.Point(328, 80)
            Me.MobileNumberLabel.Name = "MobileNumberLabel"
            Me.MobileNumberLabel.Size = New System.Drawing.Size(100, 20)
            Me.MobileNumberLabel.TabIndex = 16
            Me.MobileNumberLabel.Text = "Mobile:"
            Me.MobileNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.FaxNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FaxNumberLabel.Location = New System.Drawing.Point(328, 108)
            Me.FaxNumberLabel.Name = "FaxNumberLabel"
            Me.FaxNumberLabel.Size = New System.Drawing.Size(100, 20)
            Me.FaxNumberLabel.TabIndex = 18
            Me.FaxNumberLabel.Text = "Fax Number:"
            Me.FaxNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.UiTabPageStoreSetUp.Controls.Add(Me.SublocationPanel)
            Me.UiTabPageStoreSetUp.Location = New System.Drawing.Point(1, 21)
            Me.UiTabPageStoreSetUp.Name = "UiTabPageStoreSetUp"
            Me.UiTabPageStoreSetUp.Padding = New System.Windows.Forms.Padding(5)
            Me.UiTabPageStoreSetUp.Size = New System.Drawing.Size(662, 481)
            Me.UiTabPageStoreSetUp.TabIndex = 0
            Me.UiTabPageStoreSetUp.Text = "Sublocations"
            Me.SublocationPanel.AutoScroll = True
            Me.SublocationPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
            Me.SublocationPanel.AutoScrollMinSize = New System.Drawing.Size(460, 300)
            Me.SublocationPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.SublocationPanel.Controls.Add(Me.LocatioTreePanel)
            Me.SublocationPanel.Controls.Add(Me.AddLocationButton)
            Me.SublocationPanel.Controls.Add(Me.RemoveLocationButton)
            Me.SublocationPanel.Controls.Add(Me.EditLocationButton)
            Me.SublocationPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SublocationPanel.Location = New System.Drawing.Point(5, 5)
            Me.SublocationPanel.Name = "SublocationPanel"
            Me.SublocationPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.SublocationPanel.Size = New System.Drawing.Size(652, 471)
            Me.SublocationPanel.TabIndex = 0
            Me.LocatioTreePanel.BackColor = System.Drawing.Color.Navy
            Me.LocatioTreePanel.Controls.Add(Me.LocationsTreeView)
            Me.LocatioTreePanel.Location = New System.Drawing.Point(8, 8)
            Me.LocatioTreePanel.Name = "LocatioTreePanel"
            Me.LocatioTreePanel.Padding = New System.Windows.Forms.Padding(1)
            Me.LocatioTreePanel.Size = New System.Drawing.Size(464, 424)
            Me.LocatioTreePanel.TabIndex = 42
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
            Me.LocationsImageList.ImageStream = CType(resources.GetObject("LocationsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.LocationsImageList.TransparentColor = System.Drawing.Color.Transparent
            Me.LocationsImageList.Images.SetKeyName(0, "")
            Me.LocationsImageList.Images.SetKeyName(1, "")
            Me.LocationsImageList.Images.SetKeyName(2, "")
            Me.LocationsImageList.Images.SetKeyName(3, "")
            Me.LocationsImageList.Images.SetKeyName(4, "")
            Me.AddLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.AddLocationButton.Image = CType(resources.GetObject("AddLocationButton.Image"), System.Drawing.Image)
            Me.AddLocationButton.Location = New System.Drawing.Point(5, 440)
            Me.AddLocationButton.Name = "AddLocationButton"
            Me.AddLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.AddLocationButton.TabIndex = 1
            Me.AddLocationButton.Text = "Add Location..."
            Me.RemoveLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.RemoveLocationButton.Image = CType(resources.GetObject("RemoveLocationButton.Image"), System.Drawing.Image)
            Me.RemoveLocationButton.Location = New System.Drawing.Point(269, 440)
            Me.RemoveLocationButton.Name = "RemoveLocationButton"
            Me.RemoveLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.RemoveLocationButton.TabIndex = 3
            Me.RemoveLocationButton.Text = "Remove Location"
            Me.EditLocationButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.EditLocationButton.Image = CType(resources.GetObject("EditLocationButton.Image"), System.Drawing.Image)
            Me.EditLocationButton.Location = New System.Drawing.Point(137, 440)
            Me.EditLocationButton.Name = "EditLocationButton"
            Me.EditLocationButton.Size = New System.Drawing.Size(124, 24)
            Me.EditLocationButton.TabIndex = 2
            Me.EditLocationButton.Text = "Edit Location..."
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(664, 1)
            Me.MainErrorSplitter.TabIndex = 13
            Me.MainErrorSplitter.TabStop = False
            Me.MainErrorBox.Caption = "This form is valid."
        End Sub
    End Class
End Namespace
