Namespace Forms.Panes
Partial Public Class InventoryOwnerPane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryOwnerPane))
        '
        'ShippingCountryComboBox
        '
        Me.ShippingCountryComboBox.Location = New System.Drawing.Point(90, 151)
        MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCountryComboBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ShippingCountryComboBox, "")
        Me.ShippingCountryComboBox.Name = "ShippingCountryComboBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCountryComboBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ShippingCountryComboBox, True)
        Me.ShippingCountryComboBox.SelectedItem = Nothing
        Me.ShippingCountryComboBox.SelectedObject = Nothing
        Me.ShippingCountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingCountryComboBox.SortName = Nothing
        Me.ShippingCountryComboBox.TabIndex = 15
        Me.ShippingCountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ShippingCountryComboBox.Value = Nothing
        Me.ShippingCountryComboBox.ValueMember = "Id"
        Me.ShippingCountryComboBox.WasSelected = False
        '
        'ShippingStateComboBox
        '
        Me.ShippingStateComboBox.AllowDelete = False
        Me.ShippingStateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingStateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingStateComboBox, True)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingStateComboBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.ShippingStateComboBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
        Me.ShippingStateComboBox.DesignTimeLayout = GridEXLayout4
        Me.ShippingStateComboBox.DisplayMember = "Id"
        MainErrorTextBoxValidator.SetDisplayName(Me.ShippingStateComboBox, "General==>Shipping State")
        MainErrorTextBoxValidator.SetEmptyText(Me.ShippingStateComboBox, "")
        Me.ShippingStateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingStateComboBox.IsMouseWheelEnabled = True
        Me.ShippingStateComboBox.Location = New System.Drawing.Point(90, 179)
        MainErrorTextBoxValidator.SetMaxValue(Me.ShippingStateComboBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ShippingStateComboBox, "")
        Me.ShippingStateComboBox.Name = "ShippingStateComboBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingStateComboBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ShippingStateComboBox, False)
        Me.ShippingStateComboBox.SelectedItem = Nothing
        Me.ShippingStateComboBox.SelectedObject = Nothing
        Me.ShippingStateComboBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingStateComboBox.SortName = Nothing
        Me.ShippingStateComboBox.TabIndex = 16
        Me.ShippingStateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ShippingStateComboBox.Value = Nothing
        Me.ShippingStateComboBox.ValueMember = "Id"
        Me.ShippingStateComboBox.WasSelected = False
        '
        'ShippingZipEditBox
        '
        Me.ShippingZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingZipEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingZipEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.ShippingZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.ShippingZipEditBox, "General==>Shipping Zip Code")
        MainErrorTextBoxValidator.SetEmptyText(Me.ShippingZipEditBox, "")
        MainErrorProvider.SetError(Me.ShippingZipEditBox, "General==>Shipping Zip Code is required.")
        Me.ShippingZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingZipEditBox.Location = New System.Drawing.Point(90, 123)
        Me.ShippingZipEditBox.MaxLength = 15
        MainErrorTextBoxValidator.SetMaxValue(Me.ShippingZipEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ShippingZipEditBox, "")
        Me.ShippingZipEditBox.Name = "ShippingZipEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingZipEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ShippingZipEditBox, True)
        Me.ShippingZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingZipEditBox.TabIndex = 14
        Me.ShippingZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ShippingCityEditBox
        '
        Me.ShippingCityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingCityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingCityEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingCityEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.ShippingCityEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.ShippingCityEditBox, "General==>Shipping City")
        MainErrorTextBoxValidator.SetEmptyText(Me.ShippingCityEditBox, "")
        MainErrorProvider.SetError(Me.ShippingCityEditBox, "General==>Shipping City is required.")
        Me.ShippingCityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingCityEditBox.Location = New System.Drawing.Point(90, 95)
        Me.ShippingCityEditBox.MaxLength = 20
        MainErrorTextBoxValidator.SetMaxValue(Me.ShippingCityEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ShippingCityEditBox, "")
        Me.ShippingCityEditBox.Name = "ShippingCityEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingCityEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ShippingCityEditBox, True)
        Me.ShippingCityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ShippingCityEditBox.TabIndex = 13
        Me.ShippingCityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ShippingAddressEditBox
        '
        Me.ShippingAddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingAddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingAddressEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingAddressEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.ShippingAddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.ShippingAddressEditBox, "General==>Shipping Address")
        MainErrorTextBoxValidator.SetEmptyText(Me.ShippingAddressEditBox, "")
        MainErrorProvider.SetError(Me.ShippingAddressEditBox, "General==>Shipping Address is required.")
        Me.ShippingAddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingAddressEditBox.Location = New System.Drawing.Point(90, 47)
        Me.ShippingAddressEditBox.MaxLength = 200
        MainErrorTextBoxValidator.SetMaxValue(Me.ShippingAddressEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ShippingAddressEditBox, "")
        Me.ShippingAddressEditBox.Multiline = True
        Me.ShippingAddressEditBox.Name = "ShippingAddressEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingAddressEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ShippingAddressEditBox, True)
        Me.ShippingAddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ShippingAddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.ShippingAddressEditBox.TabIndex = 12
        Me.ShippingAddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelShippingZip
        '
        Me.LabelShippingZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelShippingZip.Location = New System.Drawing.Point(8, 123)
        Me.LabelShippingZip.Name = "LabelShippingZip"
        Me.LabelShippingZip.Size = New System.Drawing.Size(100, 20)
        Me.LabelShippingZip.TabIndex = 113
        Me.LabelShippingZip.Text = "Zip Code:"
        Me.LabelShippingZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelShippingCity
        '
        Me.LabelShippingCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelShippingCity.Location = New System.Drawing.Point(8, 95)
        Me.LabelShippingCity.Name = "LabelShippingCity"
        Me.LabelShippingCity.Size = New System.Drawing.Size(100, 20)
        Me.LabelShippingCity.TabIndex = 112
        Me.LabelShippingCity.Text = "City:"
        Me.LabelShippingCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelShippingState
        '
        Me.LabelShippingState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelShippingState.Location = New System.Drawing.Point(8, 179)
        Me.LabelShippingState.Name = "LabelShippingState"
        Me.LabelShippingState.Size = New System.Drawing.Size(75, 20)
        Me.LabelShippingState.TabIndex = 111
        Me.LabelShippingState.Text = "State/Region:"
        Me.LabelShippingState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelShippingCountry
        '
        Me.LabelShippingCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelShippingCountry.Location = New System.Drawing.Point(8, 151)
        Me.LabelShippingCountry.Name = "LabelShippingCountry"
        Me.LabelShippingCountry.Size = New System.Drawing.Size(100, 20)
        Me.LabelShippingCountry.TabIndex = 110
        Me.LabelShippingCountry.Text = "Country:"
        Me.LabelShippingCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMailingAddress
        '
        Me.LabelMailingAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelMailingAddress.Location = New System.Drawing.Point(8, 56)
        Me.LabelMailingAddress.Name = "LabelMailingAddress"
        Me.LabelMailingAddress.Size = New System.Drawing.Size(100, 20)
        Me.LabelMailingAddress.TabIndex = 109
        Me.LabelMailingAddress.Text = " Address:"
        Me.LabelMailingAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingSameCheckBox
        '
        Me.ShippingSameCheckBox.Checked = True
        Me.ShippingSameCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShippingSameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingSameCheckBox.Location = New System.Drawing.Point(8, 19)
        Me.ShippingSameCheckBox.Name = "ShippingSameCheckBox"
        Me.ShippingSameCheckBox.Size = New System.Drawing.Size(206, 23)
        Me.ShippingSameCheckBox.TabIndex = 11
        Me.ShippingSameCheckBox.Text = "Same as Mailing Address"
        '
        'UiGroupBoxGeneral
        '
        Me.UiGroupBoxGeneral.Controls.Add(Me.StatusComboBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelStatus)
        Me.UiGroupBoxGeneral.Controls.Add(Me.CountryComboBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.StateComboBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.NameEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.WebPageEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelWebPage)
        Me.UiGroupBoxGeneral.Controls.Add(Me.OfficeFaxEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelOfficeFax)
        Me.UiGroupBoxGeneral.Controls.Add(Me.OfficePhoneEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelOfficePhone)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LastNameEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.ZipEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.CityEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.AddressEditBox)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelLastName)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelZip)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelState)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelCity)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelCountry)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelAddress)
        Me.UiGroupBoxGeneral.Controls.Add(Me.LabelName)
        Me.UiGroupBoxGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBoxGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxGeneral.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxGeneral.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBoxGeneral.Name = "UiGroupBoxGeneral"
        Me.UiGroupBoxGeneral.Size = New System.Drawing.Size(738, 236)
        Me.UiGroupBoxGeneral.TabIndex = 125
        Me.UiGroupBoxGeneral.Text = "Business Details"
        '
        'StatusComboBox
        '
        Me.StatusComboBox.AllowDelete = False
        Me.StatusComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StatusComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.StatusComboBox, True)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StatusComboBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.StatusComboBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
        Me.StatusComboBox.DesignTimeLayout = GridEXLayout5
        Me.StatusComboBox.DisplayMember = "Description"
        MainErrorTextBoxValidator.SetDisplayName(Me.StatusComboBox, "General==>Status")
        MainErrorTextBoxValidator.SetEmptyText(Me.StatusComboBox, "")
        Me.StatusComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StatusComboBox.IsMouseWheelEnabled = True
        Me.StatusComboBox.Location = New System.Drawing.Point(410, 108)
        MainErrorTextBoxValidator.SetMaxValue(Me.StatusComboBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.StatusComboBox, "")
        Me.StatusComboBox.Name = "StatusComboBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.StatusComboBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.StatusComboBox, False)
        Me.StatusComboBox.SelectedItem = Nothing
        Me.StatusComboBox.SelectedObject = Nothing
        Me.StatusComboBox.Size = New System.Drawing.Size(180, 20)
        Me.StatusComboBox.SortName = Nothing
        Me.StatusComboBox.TabIndex = 124
        Me.StatusComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StatusComboBox.Value = Nothing
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.WasSelected = False
        '
        'LabelStatus
        '
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus.Location = New System.Drawing.Point(328, 108)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(71, 20)
        Me.LabelStatus.TabIndex = 125
        Me.LabelStatus.Text = "Status:"
        '
        'CountryComboBox
        '
        Me.CountryComboBox.AllowDelete = False
        Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
        Me.CountryComboBox.DesignTimeLayout = GridEXLayout6
        Me.CountryComboBox.DisplayMember = "Id"
        MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "General==>Country")
        MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
        MainErrorProvider.SetError(Me.CountryComboBox, "General==>Country is required.")
        Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CountryComboBox.IsMouseWheelEnabled = True
        Me.CountryComboBox.Location = New System.Drawing.Point(90, 184)
        MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
        Me.CountryComboBox.Name = "CountryComboBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
        Me.CountryComboBox.SelectedItem = Nothing
        Me.CountryComboBox.SelectedObject = Nothing
        Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CountryComboBox.SortName = Nothing
        Me.CountryComboBox.TabIndex = 6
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
        MainErrorTextBoxValidator.SetConstrainToList(Me.StateComboBox, True)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StateComboBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.StateComboBox.DesignTimeLayout = GridEXLayout7
        Me.StateComboBox.DisplayMember = "Id"
        MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "General==>State")
        MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
        Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StateComboBox.IsMouseWheelEnabled = True
        Me.StateComboBox.Location = New System.Drawing.Point(90, 212)
        MainErrorTextBoxValidator.SetMaxValue(Me.StateComboBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.StateComboBox, "")
        Me.StateComboBox.Name = "StateComboBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.StateComboBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.StateComboBox, False)
        Me.StateComboBox.SelectedItem = Nothing
        Me.StateComboBox.SelectedObject = Nothing
        Me.StateComboBox.Size = New System.Drawing.Size(180, 20)
        Me.StateComboBox.SortName = Nothing
        Me.StateComboBox.TabIndex = 7
        Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StateComboBox.Value = Nothing
        Me.StateComboBox.ValueMember = "Id"
        Me.StateComboBox.WasSelected = False
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "General==>Name")
        MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        MainErrorProvider.SetError(Me.NameEditBox, "General==>Name is required.")
        Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameEditBox.Location = New System.Drawing.Point(90, 24)
        Me.NameEditBox.MaxLength = 50
        MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 1
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'WebPageEditBox
        '
        Me.WebPageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WebPageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.WebPageEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        MainErrorTextBoxValidator.SetConstrainToList(Me.WebPageEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WebPageEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.WebPageEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.WebPageEditBox, "General==>Web Page")
        MainErrorTextBoxValidator.SetEmptyText(Me.WebPageEditBox, "")
        Me.WebPageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WebPageEditBox.Location = New System.Drawing.Point(410, 80)
        Me.WebPageEditBox.MaxLength = 50
        MainErrorTextBoxValidator.SetMaxValue(Me.WebPageEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.WebPageEditBox, "")
        Me.WebPageEditBox.Name = "WebPageEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.WebPageEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.WebPageEditBox, False)
        Me.WebPageEditBox.Size = New System.Drawing.Size(180, 20)
        Me.WebPageEditBox.TabIndex = 10
        Me.WebPageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelWebPage
        '
        Me.LabelWebPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelWebPage.Location = New System.Drawing.Point(328, 80)
        Me.LabelWebPage.Name = "LabelWebPage"
        Me.LabelWebPage.Size = New System.Drawing.Size(104, 20)
        Me.LabelWebPage.TabIndex = 123
        Me.LabelWebPage.Text = "Web Page:"
        '
        'OfficeFaxEditBox
        '
        Me.OfficeFaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficeFaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeFaxEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeFaxEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.OfficeFaxEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.OfficeFaxEditBox, "General==>Office Fax")
        MainErrorTextBoxValidator.SetEmptyText(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficeFaxEditBox.Location = New System.Drawing.Point(410, 52)
        Me.OfficeFaxEditBox.MaxLength = 50
        MainErrorTextBoxValidator.SetMaxValue(Me.OfficeFaxEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Name = "OfficeFaxEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeFaxEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.OfficeFaxEditBox, False)
        Me.OfficeFaxEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficeFaxEditBox.TabIndex = 9
        Me.OfficeFaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelOfficeFax
        '
        Me.LabelOfficeFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelOfficeFax.Location = New System.Drawing.Point(328, 52)
        Me.LabelOfficeFax.Name = "LabelOfficeFax"
        Me.LabelOfficeFax.Size = New System.Drawing.Size(104, 20)
        Me.LabelOfficeFax.TabIndex = 121
        Me.LabelOfficeFax.Text = "Office Fax:"
        Me.LabelOfficeFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficePhoneEditBox
        '
        Me.OfficePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.OfficePhoneEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficePhoneEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.OfficePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.OfficePhoneEditBox, "General==>Office Phone")
        MainErrorTextBoxValidator.SetEmptyText(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficePhoneEditBox.Location = New System.Drawing.Point(410, 24)
        Me.OfficePhoneEditBox.MaxLength = 50
        MainErrorTextBoxValidator.SetMaxValue(Me.OfficePhoneEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Name = "OfficePhoneEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.OfficePhoneEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.OfficePhoneEditBox, False)
        Me.OfficePhoneEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficePhoneEditBox.TabIndex = 8
        Me.OfficePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelOfficePhone
        '
        Me.LabelOfficePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelOfficePhone.Location = New System.Drawing.Point(328, 24)
        Me.LabelOfficePhone.Name = "LabelOfficePhone"
        Me.LabelOfficePhone.Size = New System.Drawing.Size(104, 20)
        Me.LabelOfficePhone.TabIndex = 119
        Me.LabelOfficePhone.Text = "Office Phone:"
        Me.LabelOfficePhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastNameEditBox
        '
        Me.LastNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LastNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.LastNameEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LastNameEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.LastNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "General==>Initials")
        MainErrorTextBoxValidator.SetEmptyText(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LastNameEditBox.Location = New System.Drawing.Point(90, 52)
        Me.LastNameEditBox.MaxLength = 50
        MainErrorTextBoxValidator.SetMaxValue(Me.LastNameEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Name = "LastNameEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.LastNameEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
        Me.LastNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LastNameEditBox.TabIndex = 2
        Me.LastNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ZipEditBox
        '
        Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "General==>Zip Code")
        MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
        MainErrorProvider.SetError(Me.ZipEditBox, "General==>Zip Code is required.")
        Me.ZipEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ZipEditBox.Location = New System.Drawing.Point(90, 156)
        Me.ZipEditBox.MaxLength = 15
        MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
        Me.ZipEditBox.Name = "ZipEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, True)
        Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ZipEditBox.TabIndex = 5
        Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'CityEditBox
        '
        Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "General==>City")
        MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
        MainErrorProvider.SetError(Me.CityEditBox, "General==>City is required.")
        Me.CityEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CityEditBox.Location = New System.Drawing.Point(90, 128)
        Me.CityEditBox.MaxLength = 20
        MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
        Me.CityEditBox.Name = "CityEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, True)
        Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CityEditBox.TabIndex = 4
        Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AddressEditBox
        '
        Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
        MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, Obtavo.Windows.Forms.DataTypeConstants.dtAlphanumeric)
        MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "General==>Address")
        MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
        MainErrorProvider.SetError(Me.AddressEditBox, "General==>Address is required.")
        Me.AddressEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddressEditBox.Location = New System.Drawing.Point(90, 80)
        Me.AddressEditBox.MaxLength = 200
        MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
        MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
        Me.AddressEditBox.Multiline = True
        Me.AddressEditBox.Name = "AddressEditBox"
        MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
        MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, True)
        Me.AddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.AddressEditBox.TabIndex = 3
        Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelLastName
        '
        Me.LabelLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelLastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLastName.Location = New System.Drawing.Point(8, 52)
        Me.LabelLastName.Name = "LabelLastName"
        Me.LabelLastName.Size = New System.Drawing.Size(100, 20)
        Me.LabelLastName.TabIndex = 70
        Me.LabelLastName.Text = "Initials:"
        Me.LabelLastName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelZip
        '
        Me.LabelZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelZip.Location = New System.Drawing.Point(8, 156)
        Me.LabelZip.Name = "LabelZip"
        Me.LabelZip.Size = New System.Drawing.Size(100, 20)
        Me.LabelZip.TabIndex = 58
        Me.LabelZip.Text = "Zip Code:"
        Me.LabelZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelState
        '
        Me.LabelState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelState.Location = New System.Drawing.Point(8, 212)
        Me.LabelState.Name = "LabelState"
        Me.LabelState.Size = New System.Drawing.Size(75, 20)
        Me.LabelState.TabIndex = 57
        Me.LabelState.Text = "State/Region:"
        Me.LabelState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCity
        '
        Me.LabelCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCity.Location = New System.Drawing.Point(8, 128)
        Me.LabelCity.Name = "LabelCity"
        Me.LabelCity.Size = New System.Drawing.Size(100, 20)
        Me.LabelCity.TabIndex = 45
        Me.LabelCity.Text = "City:"
        Me.LabelCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCountry
        '
        Me.LabelCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCountry.Location = New System.Drawing.Point(8, 184)
        Me.LabelCountry.Name = "LabelCountry"
        Me.LabelCountry.Size = New System.Drawing.Size(100, 20)
        Me.LabelCountry.TabIndex = 44
        Me.LabelCountry.Text = "Country:"
        Me.LabelCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAddress
        '
        Me.LabelAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAddress.Location = New System.Drawing.Point(8, 88)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelAddress.Size = New System.Drawing.Size(100, 20)
        Me.LabelAddress.TabIndex = 43
        Me.LabelAddress.Text = "Address:"
        Me.LabelAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelName
        '
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelName.Location = New System.Drawing.Point(8, 24)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(100, 20)
        Me.LabelName.TabIndex = 42
        Me.LabelName.Text = "Name:"
        Me.LabelName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiTabPageDetails
        '
        Me.UiTabPageDetails.AutoScroll = True
        Me.UiTabPageDetails.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.UiTabPageDetails.AutoScrollMinSize = New System.Drawing.Size(620, 460)
        Me.UiTabPageDetails.Controls.Add(Me.PanelOwnerAliases)
        Me.UiTabPageDetails.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageDetails.Name = "UiTabPageDetails"
        Me.UiTabPageDetails.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageDetails.Size = New System.Drawing.Size(758, 481)
        Me.UiTabPageDetails.TabIndex = 1
        Me.UiTabPageDetails.Text = "Details"
        '
        'PanelOwnerAliases
        '
        Me.PanelOwnerAliases.Controls.Add(Me.UiGroupBoxAliases)
        Me.PanelOwnerAliases.Controls.Add(Me.UiGroupBoxDetails)
        Me.PanelOwnerAliases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOwnerAliases.Location = New System.Drawing.Point(5, 5)
        Me.PanelOwnerAliases.Name = "PanelOwnerAliases"
        Me.PanelOwnerAliases.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelOwnerAliases.Size = New System.Drawing.Size(748, 471)
        Me.PanelOwnerAliases.TabIndex = 1
        '
        'UiGroupBoxAliases
        '
        Me.UiGroupBoxAliases.Controls.Add(Me.UiButtonEditAlias)
        Me.UiGroupBoxAliases.Controls.Add(Me.UiButtonAddAlias)
        Me.UiGroupBoxAliases.Controls.Add(Me.DataGridAliase)
        Me.UiGroupBoxAliases.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBoxAliases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxAliases.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxAliases.Location = New System.Drawing.Point(5, 174)
        Me.UiGroupBoxAliases.Name = "UiGroupBoxAliases"
        Me.UiGroupBoxAliases.Padding = New System.Windows.Forms.Padding(10, 5, 0, 36)
        Me.UiGroupBoxAliases.Size = New System.Drawing.Size(738, 200)
        Me.UiGroupBoxAliases.TabIndex = 123
        Me.UiGroupBoxAliases.Text = "Aliases"
    End Sub

#End Region

End Class
End Namespace
