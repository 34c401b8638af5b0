Namespace Forms.Panes
Partial Public Class InventoryManagementPane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryManagementPane))
    Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
    Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
    Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
    Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
    Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxItemCode, False)
    Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxItemCode, Obtavo.Windows.Forms.DataTypeConstants.String)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxItemCode, "General==>Item Code")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxItemCode, "")
    Me.MainErrorProvider.SetError(Me.EditBoxItemCode, "General==>Item Code is required.")
    Me.EditBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditBoxItemCode.Location = New System.Drawing.Point(92, 80)
    Me.EditBoxItemCode.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxItemCode, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxItemCode, "")
    Me.EditBoxItemCode.Name = "EditBoxItemCode"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxItemCode, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxItemCode, True)
    Me.EditBoxItemCode.Size = New System.Drawing.Size(180, 20)
    Me.EditBoxItemCode.TabIndex = 2
    Me.EditBoxItemCode.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    '
    'MovingPanel
    '
    Me.MovingPanel.Controls.Add(Me.EditBoxItemCategory)
    Me.MovingPanel.Controls.Add(Me.MaskedEditBoxEntryDate)
    Me.MovingPanel.Controls.Add(Me.EditBoxUPCNumber)
    Me.MovingPanel.Controls.Add(Me.CountryOfOriginComboBox)
    Me.MovingPanel.Controls.Add(Me.ManufacturerComboBox)
    Me.MovingPanel.Controls.Add(Me.AssembledInComboBox)
    Me.MovingPanel.Controls.Add(Me.UiComboBoxStatus)
    Me.MovingPanel.Controls.Add(Me.LabelCategory)
    Me.MovingPanel.Controls.Add(Me.LabelManufacturer)
    Me.MovingPanel.Controls.Add(Me.LabelUPCNumber)
    Me.MovingPanel.Controls.Add(Me.LabelAssembledIn)
    Me.MovingPanel.Controls.Add(Me.LabelEntryDate)
    Me.MovingPanel.Controls.Add(Me.LabelCountryOfOrigin)
    Me.MovingPanel.Controls.Add(Me.LabelStatus)
    Me.MovingPanel.Location = New System.Drawing.Point(0, 131)
    Me.MovingPanel.Name = "MovingPanel"
    Me.MovingPanel.Size = New System.Drawing.Size(312, Me.HEIGHT_GROUPBOX_Ratios)
    Me.MovingPanel.TabIndex = 4
    '
    'EditBoxItemCategory
    '
    Me.EditBoxItemCategory.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.EditBoxItemCategory.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.EditBoxItemCategory.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditBoxItemCategory.ButtonImage = CType(resources.GetObject("EditBoxItemCategory.ButtonImage"), System.Drawing.Image)
    Me.EditBoxItemCategory.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxItemCategory, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxItemCategory, False)
    Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxItemCategory, Obtavo.Windows.Forms.DataTypeConstants.String)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxItemCategory, "General==>Item Category")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxItemCategory, "")
    Me.EditBoxItemCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditBoxItemCategory.Location = New System.Drawing.Point(92, 140)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxItemCategory, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxItemCategory, "")
    Me.EditBoxItemCategory.Name = "EditBoxItemCategory"
    Me.EditBoxItemCategory.ReadOnly = True
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxItemCategory, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxItemCategory, False)
    Me.EditBoxItemCategory.Size = New System.Drawing.Size(180, 20)
    Me.EditBoxItemCategory.TabIndex = 9
    Me.EditBoxItemCategory.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    '
    'MaskedEditBoxEntryDate
    '
    Me.MaskedEditBoxEntryDate.BackColor = System.Drawing.Color.White
    Me.MaskedEditBoxEntryDate.BorderStyle = Janus.Windows.CalendarCombo.BorderStyle.Flat
    Me.MaskedEditBoxEntryDate.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
    Me.MaskedEditBoxEntryDate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
    Me.MaskedEditBoxEntryDate.DropDownCalendar.Name = ""
    Me.MaskedEditBoxEntryDate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
    Me.MaskedEditBoxEntryDate.DropDownCalendar.TabIndex = 0
    Me.MaskedEditBoxEntryDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
    Me.MaskedEditBoxEntryDate.FlatBorderColor = System.Drawing.Color.FromArgb((CType(255, Byte)), (CType(192, Byte)), (CType(128, Byte)))
    Me.MaskedEditBoxEntryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.MaskedEditBoxEntryDate.Location = New System.Drawing.Point(92, 28)
    Me.MaskedEditBoxEntryDate.MinDate = New Date(1989, 7, 3, 0, 0, 0, 0)
    Me.MaskedEditBoxEntryDate.Name = "MaskedEditBoxEntryDate"
    Me.MaskedEditBoxEntryDate.Size = New System.Drawing.Size(180, 20)
    Me.MaskedEditBoxEntryDate.TabIndex = 5
    '
    'EditBoxUPCNumber
    '
    Me.EditBoxUPCNumber.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.EditBoxUPCNumber.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxUPCNumber, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxUPCNumber, False)
    Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxUPCNumber, Obtavo.Windows.Forms.DataTypeConstants.String)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxUPCNumber, "General==>UPC No.")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxUPCNumber, "")
    Me.EditBoxUPCNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditBoxUPCNumber.Location = New System.Drawing.Point(92, 112)
    Me.EditBoxUPCNumber.MaxLength = 50
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxUPCNumber, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxUPCNumber, "")
    Me.EditBoxUPCNumber.Name = "EditBoxUPCNumber"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxUPCNumber, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxUPCNumber, False)
    Me.EditBoxUPCNumber.Size = New System.Drawing.Size(180, 20)
    Me.EditBoxUPCNumber.TabIndex = 8
    Me.EditBoxUPCNumber.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    '
    'CountryOfOriginComboBox
    '
    Me.CountryOfOriginComboBox.AllowDelete = False
    Me.CountryOfOriginComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.CountryOfOriginComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryOfOriginComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryOfOriginComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.CountryOfOriginComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
    GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
    Me.CountryOfOriginComboBox.DesignTimeLayout = GridEXLayout2
    Me.CountryOfOriginComboBox.DisplayMember = "DisplayName"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryOfOriginComboBox, "General==>Country Of Origin")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryOfOriginComboBox, Me.EMPTYCOMBO_TEXT)
    Me.CountryOfOriginComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.CountryOfOriginComboBox.IsMouseWheelEnabled = True
    Me.CountryOfOriginComboBox.Location = New System.Drawing.Point(92, 56)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryOfOriginComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryOfOriginComboBox, "")
    Me.CountryOfOriginComboBox.Name = "CountryOfOriginComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryOfOriginComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.CountryOfOriginComboBox, False)
    Me.CountryOfOriginComboBox.SelectedItem = Nothing
    Me.CountryOfOriginComboBox.SelectedObject = Nothing
    Me.CountryOfOriginComboBox.Size = New System.Drawing.Size(180, 20)
    Me.CountryOfOriginComboBox.SortName = Nothing
    Me.CountryOfOriginComboBox.TabIndex = 6
    Me.CountryOfOriginComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    Me.CountryOfOriginComboBox.Value = Nothing
    Me.CountryOfOriginComboBox.ValueMember = "Id"
    Me.CountryOfOriginComboBox.WasSelected = False
    '
    'ManufacturerComboBox
    '
    Me.ManufacturerComboBox.AllowDelete = True
    Me.ManufacturerComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.ManufacturerComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManufacturerComboBox, True)
    Me.ManufacturerComboBox.ControlStyle.ControlColor = System.Drawing.Color.FromArgb((CType(255, Byte)), (CType(192, Byte)), (CType(192, Byte)))
    Me.ManufacturerComboBox.Cursor = System.Windows.Forms.Cursors.Default
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManufacturerComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.ManufacturerComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
    GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
    Me.ManufacturerComboBox.DesignTimeLayout = GridEXLayout3
    Me.ManufacturerComboBox.DisplayMember = "Name"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManufacturerComboBox, "General==>Manufacturer")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.ManufacturerComboBox, Me.EMPTYCOMBO_TEXT)
    Me.MainErrorProvider.SetError(Me.ManufacturerComboBox, "General==>Manufacturer is required.")
    Me.ManufacturerComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.ManufacturerComboBox.Image = CType(resources.GetObject("ManufacturerComboBox.Image"), System.Drawing.Image)
    Me.ManufacturerComboBox.IsMouseWheelEnabled = True
    Me.ManufacturerComboBox.Location = New System.Drawing.Point(92, 0)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.ManufacturerComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.ManufacturerComboBox, "")
    Me.ManufacturerComboBox.Name = "ManufacturerComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ManufacturerComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.ManufacturerComboBox, True)
    Me.ManufacturerComboBox.SelectedItem = Nothing
    Me.ManufacturerComboBox.SelectedObject = Nothing
    Me.ManufacturerComboBox.Size = New System.Drawing.Size(180, 22)
    Me.ManufacturerComboBox.SortName = Nothing
    Me.ManufacturerComboBox.TabIndex = 4
    Me.ManufacturerComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    Me.ManufacturerComboBox.Value = Nothing
    Me.ManufacturerComboBox.ValueMember = "Id"
    Me.ManufacturerComboBox.WasSelected = False
    '
    'AssembledInComboBox
    '
    Me.AssembledInComboBox.AllowDelete = False
    Me.AssembledInComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.AssembledInComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssembledInComboBox, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssembledInComboBox, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.AssembledInComboBox, Obtavo.Windows.Forms.DataTypeConstants.String)
    GridEXLayout4.LayoutString = resources.GetString("GridEXLayout4.LayoutString")
    Me.AssembledInComboBox.DesignTimeLayout = GridEXLayout4
    Me.AssembledInComboBox.DisplayMember = "DisplayName"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssembledInComboBox, "General==>Assembled In")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssembledInComboBox, Me.EMPTYCOMBO_TEXT)
    Me.AssembledInComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.AssembledInComboBox.IsMouseWheelEnabled = True
    Me.AssembledInComboBox.Location = New System.Drawing.Point(92, 84)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssembledInComboBox, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.AssembledInComboBox, "")
    Me.AssembledInComboBox.Name = "AssembledInComboBox"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssembledInComboBox, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.AssembledInComboBox, False)
    Me.AssembledInComboBox.SelectedItem = Nothing
    Me.AssembledInComboBox.SelectedObject = Nothing
    Me.AssembledInComboBox.Size = New System.Drawing.Size(180, 20)
    Me.AssembledInComboBox.SortName = Nothing
    Me.AssembledInComboBox.TabIndex = 7
    Me.AssembledInComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    Me.AssembledInComboBox.Value = Nothing
    Me.AssembledInComboBox.ValueMember = "Id"
    Me.AssembledInComboBox.WasSelected = False
    '
    'UiComboBoxStatus
    '
    Me.UiComboBoxStatus.AllowDelete = False
    Me.UiComboBoxStatus.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.UiComboBoxStatus.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxStatus, True)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxStatus, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxStatus, Obtavo.Windows.Forms.DataTypeConstants.String)
    GridEXLayout5.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
    Me.UiComboBoxStatus.DesignTimeLayout = GridEXLayout5
    Me.UiComboBoxStatus.DisplayMember = "Description"
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxStatus, "General==>Item status")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxStatus, "")
    Me.UiComboBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.UiComboBoxStatus.IsMouseWheelEnabled = True
    Me.UiComboBoxStatus.Location = New System.Drawing.Point(92, 168)
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxStatus, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxStatus, "")
    Me.UiComboBoxStatus.Name = "UiComboBoxStatus"
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxStatus, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxStatus, False)
    Me.UiComboBoxStatus.SelectedItem = Nothing
    Me.UiComboBoxStatus.SelectedObject = Nothing
    Me.UiComboBoxStatus.Size = New System.Drawing.Size(180, 20)
    Me.UiComboBoxStatus.SortName = Nothing
    Me.UiComboBoxStatus.TabIndex = 10
    Me.UiComboBoxStatus.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
    Me.UiComboBoxStatus.Value = Nothing
    Me.UiComboBoxStatus.ValueMember = "Id"
    Me.UiComboBoxStatus.Visible = False
    Me.UiComboBoxStatus.WasSelected = False
    '
    'LabelCategory
    '
    Me.LabelCategory.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelCategory.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelCategory.Location = New System.Drawing.Point(8, 140)
    Me.LabelCategory.Name = "LabelCategory"
    Me.LabelCategory.Size = New System.Drawing.Size(100, 20)
    Me.LabelCategory.TabIndex = 0
    Me.LabelCategory.Text = "Item Category:"
    Me.LabelCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelManufacturer
    '
    Me.LabelManufacturer.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelManufacturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelManufacturer.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelManufacturer.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelManufacturer.Location = New System.Drawing.Point(8, 0)
    Me.LabelManufacturer.Name = "LabelManufacturer"
    Me.LabelManufacturer.Size = New System.Drawing.Size(100, 20)
    Me.LabelManufacturer.TabIndex = 0
    Me.LabelManufacturer.Text = "Manufacturer:"
    Me.LabelManufacturer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelUPCNumber
    '
    Me.LabelUPCNumber.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelUPCNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelUPCNumber.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelUPCNumber.Location = New System.Drawing.Point(8, 112)
    Me.LabelUPCNumber.Name = "LabelUPCNumber"
    Me.LabelUPCNumber.Size = New System.Drawing.Size(100, 20)
    Me.LabelUPCNumber.TabIndex = 0
    Me.LabelUPCNumber.Text = "UPC No.:"
    Me.LabelUPCNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelAssembledIn
    '
    Me.LabelAssembledIn.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelAssembledIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelAssembledIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelAssembledIn.Location = New System.Drawing.Point(8, 84)
    Me.LabelAssembledIn.Name = "LabelAssembledIn"
    Me.LabelAssembledIn.Size = New System.Drawing.Size(100, 20)
    Me.LabelAssembledIn.TabIndex = 0
    Me.LabelAssembledIn.Text = "Assembled In:"
    Me.LabelAssembledIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelEntryDate
    '
    Me.LabelEntryDate.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelEntryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelEntryDate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelEntryDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelEntryDate.Location = New System.Drawing.Point(8, 28)
    Me.LabelEntryDate.Name = "LabelEntryDate"
    Me.LabelEntryDate.Size = New System.Drawing.Size(100, 20)
    Me.LabelEntryDate.TabIndex = 0
    Me.LabelEntryDate.Text = "Entry Date:"
    Me.LabelEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelCountryOfOrigin
    '
    Me.LabelCountryOfOrigin.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelCountryOfOrigin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelCountryOfOrigin.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelCountryOfOrigin.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelCountryOfOrigin.Location = New System.Drawing.Point(8, 56)
    Me.LabelCountryOfOrigin.Name = "LabelCountryOfOrigin"
    Me.LabelCountryOfOrigin.Size = New System.Drawing.Size(100, 20)
    Me.LabelCountryOfOrigin.TabIndex = 0
    Me.LabelCountryOfOrigin.Text = "Country of Origin:"
    Me.LabelCountryOfOrigin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelStatus
    '
    Me.LabelStatus.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelStatus.Location = New System.Drawing.Point(8, 168)
    Me.LabelStatus.Name = "LabelStatus"
    Me.LabelStatus.Size = New System.Drawing.Size(100, 20)
    Me.LabelStatus.TabIndex = 0
    Me.LabelStatus.Text = "Item Status:"
    Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.LabelStatus.Visible = False
    '
    'OtherLanguageDescriptionGroupBox
    '
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.LanguageDataGrid)
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.RemoveLanguageUiButton)
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.EditLanguageUiButton)
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.AddLanguageUiButton)
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.ExpandButton2)
    Me.OtherLanguageDescriptionGroupBox.Controls.Add(Me.CollapseButton2)
    Me.OtherLanguageDescriptionGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.OtherLanguageDescriptionGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
    Me.OtherLanguageDescriptionGroupBox.Location = New System.Drawing.Point(11, 339)
    Me.OtherLanguageDescriptionGroupBox.Name = "OtherLanguageDescriptionGroupBox"
    Me.OtherLanguageDescriptionGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 16, 20)
    Me.OtherLanguageDescriptionGroupBox.Size = New System.Drawing.Size(264, 16)
    Me.OtherLanguageDescriptionGroupBox.TabIndex = 4
    Me.OtherLanguageDescriptionGroupBox.Text = "  Descriptions in Other Languages"
    Me.OtherLanguageDescriptionGroupBox.Visible = False
    '
    'LanguageDataGrid
    '
    Me.LanguageDataGrid.ByWhichColumnToSort = Nothing
    Me.LanguageDataGrid.ColumnAutoResize = True
    Me.LanguageDataGrid.ColumnToSort = Nothing
    GridEXLayout6.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
    Me.LanguageDataGrid.DesignTimeLayout = GridEXLayout6
    Me.LanguageDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LanguageDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
    Me.LanguageDataGrid.EmptyMessage = Me.GRID_EMPTY_MESSAGE
    Me.LanguageDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.LanguageDataGrid.GroupByBoxVisible = False
    Me.LanguageDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LanguageDataGrid.LabelFontColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(45, Byte)), (CType(150, Byte)))
    Me.LanguageDataGrid.Location = New System.Drawing.Point(10, 23)
    Me.LanguageDataGrid.Name = "LanguageDataGrid"
    Me.LanguageDataGrid.ShowEmptyMessage = False
    Me.LanguageDataGrid.Size = New System.Drawing.Size(238, 0)
    Me.LanguageDataGrid.TabIndex = 1
    Me.LanguageDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
    Me.LanguageDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
    '
    'RemoveLanguageUiButton
    '
    Me.RemoveLanguageUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.RemoveLanguageUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.RemoveLanguageUiButton.Location = New System.Drawing.Point(154, -4)
    Me.RemoveLanguageUiButton.Name = "RemoveLanguageUiButton"
    Me.RemoveLanguageUiButton.Size = New System.Drawing.Size(64, 20)
    Me.RemoveLanguageUiButton.TabIndex = 4
    Me.RemoveLanguageUiButton.TabStop = False
    Me.RemoveLanguageUiButton.Text = "Remove"
    Me.RemoveLanguageUiButton.Visible = False
    '
    'EditLanguageUiButton
    '
    Me.EditLanguageUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.EditLanguageUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditLanguageUiButton.Location = New System.Drawing.Point(82, -4)
    Me.EditLanguageUiButton.Name = "EditLanguageUiButton"
    Me.EditLanguageUiButton.Size = New System.Drawing.Size(64, 20)
    Me.EditLanguageUiButton.TabIndex = 3
    Me.EditLanguageUiButton.TabStop = False
    Me.EditLanguageUiButton.Text = "Edit..."
    Me.EditLanguageUiButton.Visible = False
    '
    'AddLanguageUiButton
    '
    Me.AddLanguageUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.AddLanguageUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.AddLanguageUiButton.Location = New System.Drawing.Point(10, -4)
    Me.AddLanguageUiButton.Name = "AddLanguageUiButton"
    Me.AddLanguageUiButton.Size = New System.Drawing.Size(64, 20)
    Me.AddLanguageUiButton.TabIndex = 2
    Me.AddLanguageUiButton.TabStop = False
    Me.AddLanguageUiButton.Text = "Add..."
    Me.AddLanguageUiButton.Visible = False
    '
    'ExpandButton2
    '
    Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
    Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
    Me.ExpandButton2.Location = New System.Drawing.Point(0, 0)
    Me.ExpandButton2.Name = "ExpandButton2"
    Me.ExpandButton2.Size = New System.Drawing.Size(13, 13)
    Me.ExpandButton2.TabIndex = 0
    Me.ExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
    '
    'CollapseButton2
    '
    Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
    Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
    Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
    Me.CollapseButton2.Name = "CollapseButton2"
    Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
    Me.CollapseButton2.TabIndex = 0
    Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
    '
    'MaskedEditBoxEnteredBy
    '
    Me.MaskedEditBoxEnteredBy.BackColor = System.Drawing.SystemColors.Window
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MaskedEditBoxEnteredBy, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MaskedEditBoxEnteredBy, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.MaskedEditBoxEnteredBy, Obtavo.Windows.Forms.DataTypeConstants.String)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.MaskedEditBoxEnteredBy, "")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.MaskedEditBoxEnteredBy, "")
    Me.MaskedEditBoxEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.MaskedEditBoxEnteredBy.Location = New System.Drawing.Point(92, 52)
    Me.MaskedEditBoxEnteredBy.MaxLength = "32767"
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.MaskedEditBoxEnteredBy, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.MaskedEditBoxEnteredBy, "")
    Me.MaskedEditBoxEnteredBy.Multiline = True
    Me.MaskedEditBoxEnteredBy.Name = "MaskedEditBoxEnteredBy"
    Me.MaskedEditBoxEnteredBy.ReadOnly = True
    Me.MaskedEditBoxEnteredBy.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MaskedEditBoxEnteredBy, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.MaskedEditBoxEnteredBy, False)
    Me.MaskedEditBoxEnteredBy.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.MaskedEditBoxEnteredBy.Size = New System.Drawing.Size(180, 20)
    Me.MaskedEditBoxEnteredBy.TabIndex = 1
    Me.MaskedEditBoxEnteredBy.TabStop = False
    '
    'EditBoxItemNumber
    '
    Me.EditBoxItemNumber.BackColor = System.Drawing.SystemColors.Window
    Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxItemNumber, False)
    Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxItemNumber, True)
    Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxItemNumber, Obtavo.Windows.Forms.DataTypeConstants.String)
    Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxItemNumber, "")
    Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxItemNumber, "")
    Me.EditBoxItemNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditBoxItemNumber.Location = New System.Drawing.Point(92, 24)
    Me.EditBoxItemNumber.MaxLength = "32767"
    Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxItemNumber, "")
    Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxItemNumber, "")
    Me.EditBoxItemNumber.Multiline = True
    Me.EditBoxItemNumber.Name = "EditBoxItemNumber"
    Me.EditBoxItemNumber.ReadOnly = True
    Me.EditBoxItemNumber.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
    Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxItemNumber, "")
    Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxItemNumber, False)
    Me.EditBoxItemNumber.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.EditBoxItemNumber.Size = New System.Drawing.Size(180, 20)
    Me.EditBoxItemNumber.TabIndex = 0
    Me.EditBoxItemNumber.TabStop = False
    '
    'PictureGroupBox
    '
    Me.PictureGroupBox.Controls.Add(Me.PictureBoxPanel)
    Me.PictureGroupBox.Controls.Add(Me.RemovePictureButton)
    Me.PictureGroupBox.Controls.Add(Me.AddPictureButton)
    Me.PictureGroupBox.Controls.Add(Me.CollapseButton)
    Me.PictureGroupBox.Controls.Add(Me.ExpandButton)
    Me.PictureGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.PictureGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
    Me.PictureGroupBox.Location = New System.Drawing.Point(318, 21)
    Me.PictureGroupBox.Name = "PictureGroupBox"
    Me.PictureGroupBox.Padding = New System.Windows.Forms.Padding(5, 0, 5, 20)
    Me.PictureGroupBox.Size = New System.Drawing.Size(304, 298)
    Me.PictureGroupBox.TabIndex = 5
    Me.PictureGroupBox.Text = "  Catalog Picture"
    '
    'PictureBoxPanel
    '
    Me.PictureBoxPanel.BackColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(45, Byte)), (CType(150, Byte)))
    Me.PictureBoxPanel.Controls.Add(Me.PicturePanel)
    Me.PictureBoxPanel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PictureBoxPanel.Location = New System.Drawing.Point(5, 18)
    Me.PictureBoxPanel.Name = "PictureBoxPanel"
    Me.PictureBoxPanel.Padding = New System.Windows.Forms.Padding(1)
    Me.PictureBoxPanel.Size = New System.Drawing.Size(294, 257)
    Me.PictureBoxPanel.TabIndex = 0
    '
    'PicturePanel
    '
    Me.PicturePanel.Controls.Add(Me.SecondPictureBoxPanel)
    Me.PicturePanel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PicturePanel.Location = New System.Drawing.Point(1, 1)
    Me.PicturePanel.Name = "PicturePanel"
    Me.PicturePanel.Size = New System.Drawing.Size(292, 255)
    Me.PicturePanel.TabIndex = 0
    '
    'SecondPictureBoxPanel
    '
    Me.SecondPictureBoxPanel.BackColor = System.Drawing.Color.White
    Me.SecondPictureBoxPanel.Controls.Add(Me.ItemCatalogPicture)
    Me.SecondPictureBoxPanel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SecondPictureBoxPanel.Location = New System.Drawing.Point(0, 0)
    Me.SecondPictureBoxPanel.Name = "SecondPictureBoxPanel"
    Me.SecondPictureBoxPanel.Size = New System.Drawing.Size(292, 255)
    Me.SecondPictureBoxPanel.TabIndex = 0
    '
    'ItemCatalogPicture
    '
    Me.ItemCatalogPicture.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.ItemCatalogPicture.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ItemCatalogPicture.Location = New System.Drawing.Point(0, 0)
    Me.ItemCatalogPicture.Name = "ItemCatalogPicture"
    Me.ItemCatalogPicture.Size = New System.Drawing.Size(292, 255)
    Me.ItemCatalogPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.ItemCatalogPicture.TabIndex = 0
    Me.ItemCatalogPicture.TabStop = False
    '
    'RemovePictureButton
    '
    Me.RemovePictureButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.RemovePictureButton.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.RemovePictureButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.RemovePictureButton.Location = New System.Drawing.Point(73, 278)
    Me.RemovePictureButton.Name = "RemovePictureButton"
    Me.RemovePictureButton.Size = New System.Drawing.Size(60, 20)
    Me.RemovePictureButton.TabIndex = 2
    Me.RemovePictureButton.Text = "Remove"
    '
    'AddPictureButton
    '
    Me.AddPictureButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.AddPictureButton.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.AddPictureButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.AddPictureButton.Location = New System.Drawing.Point(5, 278)
    Me.AddPictureButton.Name = "AddPictureButton"
    Me.AddPictureButton.Size = New System.Drawing.Size(60, 20)
    Me.AddPictureButton.TabIndex = 1
    Me.AddPictureButton.Text = "Choose..."
    '
    'CollapseButton
    '
    Me.CollapseButton.Icon = CType(resources.GetObject("CollapseButton.Icon"), System.Drawing.Icon)
    Me.CollapseButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
    Me.CollapseButton.Location = New System.Drawing.Point(0, 0)
    Me.CollapseButton.Name = "CollapseButton"
    Me.CollapseButton.Size = New System.Drawing.Size(13, 13)
    Me.CollapseButton.TabIndex = 0
    Me.CollapseButton.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
    '
    'ExpandButton
    '
    Me.ExpandButton.Icon = CType(resources.GetObject("ExpandButton.Icon"), System.Drawing.Icon)
    Me.ExpandButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Center
    Me.ExpandButton.Location = New System.Drawing.Point(0, 0)
    Me.ExpandButton.Name = "ExpandButton"
    Me.ExpandButton.Size = New System.Drawing.Size(13, 13)
    Me.ExpandButton.TabIndex = 0
    Me.ExpandButton.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
    '
    'LabelItemCode
    '
    Me.LabelItemCode.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelItemCode.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelItemCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelItemCode.Location = New System.Drawing.Point(8, 80)
    Me.LabelItemCode.Name = "LabelItemCode"
    Me.LabelItemCode.Size = New System.Drawing.Size(100, 20)
    Me.LabelItemCode.TabIndex = 0
    Me.LabelItemCode.Text = "Item Code:"
    Me.LabelItemCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelItemNumber
    '
    Me.LabelItemNumber.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelItemNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelItemNumber.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelItemNumber.Location = New System.Drawing.Point(8, 24)
    Me.LabelItemNumber.Name = "LabelItemNumber"
    Me.LabelItemNumber.Size = New System.Drawing.Size(100, 20)
    Me.LabelItemNumber.TabIndex = 0
    Me.LabelItemNumber.Text = "No.:"
    Me.LabelItemNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelItemDescripiton
    '
    Me.LabelItemDescripiton.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelItemDescripiton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelItemDescripiton.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LabelItemDescripiton.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelItemDescripiton.Location = New System.Drawing.Point(8, 108)
    Me.LabelItemDescripiton.Name = "LabelItemDescripiton"
    Me.LabelItemDescripiton.Size = New System.Drawing.Size(100, 20)
    Me.LabelItemDescripiton.TabIndex = 0
    Me.LabelItemDescripiton.Text = "Description:"
    Me.LabelItemDescripiton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelEnteredBy
    '
    Me.LabelEnteredBy.BackColor = System.Drawing.Color.FromArgb((CType(248, Byte)), (CType(248, Byte)), (CType(247, Byte)))
    Me.LabelEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.LabelEnteredBy.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.LabelEnteredBy.Location = New System.Drawing.Point(8, 52)
    Me.LabelEnteredBy.Name = "LabelEnteredBy"
    Me.LabelEnteredBy.Size = New System.Drawing.Size(100, 20)
    Me.LabelEnteredBy.TabIndex = 0
    Me.LabelEnteredBy.Text = "Entered By:"
    Me.LabelEnteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ColorGroupBox
    '
    Me.ColorGroupBox.Controls.Add(Me.DefaultColorUiButton)
    Me.ColorGroupBox.Controls.Add(Me.RemoveColorUiButton)
    Me.ColorGroupBox.Controls.Add(Me.EditColorUiButton)
    Me.ColorGroupBox.Controls.Add(Me.AddColorUiButton)
    Me.ColorGroupBox.Controls.Add(Me.ColorDataGrid)
    Me.ColorGroupBox.Controls.Add(Me.CollapseButton1)
    Me.ColorGroupBox.Controls.Add(Me.ExpandButton1)
    Me.ColorGroupBox.Enabled = False
    Me.ColorGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
    Me.ColorGroupBox.Location = New System.Drawing.Point(318, 355)
    Me.ColorGroupBox.Name = "ColorGroupBox"
    Me.ColorGroupBox.Padding = New System.Windows.Forms.Padding(5, 0, 10, 20)
    Me.ColorGroupBox.Size = New System.Drawing.Size(304, Me.HEIGHT_DESCRIPTION)
    Me.ColorGroupBox.TabIndex = 8
    Me.ColorGroupBox.Text = "  Colors"
    Me.ColorGroupBox.Visible = False
    '
    'DefaultColorUiButton
    '
    Me.DefaultColorUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.DefaultColorUiButton.Enabled = False
    Me.DefaultColorUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.DefaultColorUiButton.Location = New System.Drawing.Point(221, 108)
    Me.DefaultColorUiButton.Name = "DefaultColorUiButton"
    Me.DefaultColorUiButton.Size = New System.Drawing.Size(64, 20)
    Me.DefaultColorUiButton.TabIndex = 5
    Me.DefaultColorUiButton.Text = "Set Default"
    '
    'RemoveColorUiButton
    '
    Me.RemoveColorUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.RemoveColorUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.RemoveColorUiButton.Location = New System.Drawing.Point(149, 108)
    Me.RemoveColorUiButton.Name = "RemoveColorUiButton"
    Me.RemoveColorUiButton.Size = New System.Drawing.Size(64, 20)
    Me.RemoveColorUiButton.TabIndex = 4
    Me.RemoveColorUiButton.Text = "Remove"
    '
    'EditColorUiButton
    '
    Me.EditColorUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.EditColorUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.EditColorUiButton.Location = New System.Drawing.Point(77, 108)
    Me.EditColorUiButton.Name = "EditColorUiButton"
    Me.EditColorUiButton.Size = New System.Drawing.Size(64, 20)
  End Sub

#End Region

End Class
End Namespace
