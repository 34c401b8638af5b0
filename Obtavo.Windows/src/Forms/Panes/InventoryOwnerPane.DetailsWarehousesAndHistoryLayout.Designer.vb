Namespace Forms.Panes
Partial Public Class InventoryOwnerPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryOwnerPane))
        '
        'UiButtonEditAlias
        '
        Me.UiButtonEditAlias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonEditAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonEditAlias.Image = CType(resources.GetObject("UiButtonEditAlias.Image"), System.Drawing.Image)
        Me.UiButtonEditAlias.Location = New System.Drawing.Point(146, 169)
        Me.UiButtonEditAlias.Name = "UiButtonEditAlias"
        Me.UiButtonEditAlias.Size = New System.Drawing.Size(124, 24)
        Me.UiButtonEditAlias.TabIndex = 34
        Me.UiButtonEditAlias.Text = "Edit Alias..."
        '
        'UiButtonAddAlias
        '
        Me.UiButtonAddAlias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonAddAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonAddAlias.Image = CType(resources.GetObject("UiButtonAddAlias.Image"), System.Drawing.Image)
        Me.UiButtonAddAlias.Location = New System.Drawing.Point(10, 169)
        Me.UiButtonAddAlias.Name = "UiButtonAddAlias"
        Me.UiButtonAddAlias.Size = New System.Drawing.Size(124, 24)
        Me.UiButtonAddAlias.TabIndex = 33
        Me.UiButtonAddAlias.Text = "Add Alias..."
        '
        'DataGridAliase
        '
        Me.DataGridAliase.AlternatingColors = True
        Me.DataGridAliase.ByWhichColumnToSort = Nothing
        Me.DataGridAliase.ColumnAutoResize = True
        Me.DataGridAliase.ColumnToSort = Nothing
        Me.DataGridAliase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridAliase.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.DataGridAliase.EmptyMessage = Me.GRID_EMPTY_MESSAGE
        Me.DataGridAliase.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.DataGridAliase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DataGridAliase.GroupByBoxVisible = False
        Me.DataGridAliase.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.DataGridAliase.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.DataGridAliase.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
        Me.DataGridAliase.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.DataGridAliase.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridAliase.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout8.IsCurrentLayout = True
        GridEXLayout8.Key = "ViewOwners"
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.DataGridAliase.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout8})
        Me.DataGridAliase.Location = New System.Drawing.Point(10, 23)
        Me.DataGridAliase.Name = "DataGridAliase"
        Me.DataGridAliase.RecordNavigator = True
        Me.DataGridAliase.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.DataGridAliase.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridAliase.ShowEmptyMessage = False
        Me.DataGridAliase.Size = New System.Drawing.Size(728, 138)
        Me.DataGridAliase.TabIndex = 35
        Me.DataGridAliase.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBoxDetails
        '
        Me.UiGroupBoxDetails.Controls.Add(Me.MobilePhoneEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.ContactEmailEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.ContactNameEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.BirthdayCalendarCombo)
        Me.UiGroupBoxDetails.Controls.Add(Me.TitleEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.AssistansNameEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.ManagerNameEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.ProfessionEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.DepartmentEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.OfficeNameEditBox)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelContactName)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelTitle)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelProfession)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelDepartment)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelOffice)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelMobilePhone)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelContactEmail)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelBirthday)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelAssistantName)
        Me.UiGroupBoxDetails.Controls.Add(Me.LabelManagerName)
        Me.UiGroupBoxDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBoxDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxDetails.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxDetails.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBoxDetails.Name = "UiGroupBoxDetails"
        Me.UiGroupBoxDetails.Size = New System.Drawing.Size(738, 169)
        Me.UiGroupBoxDetails.TabIndex = 1
        Me.UiGroupBoxDetails.Text = "Contact Details"
        '
        'MobilePhoneEditBox
        '
        Me.MobilePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MobilePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobilePhoneEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobilePhoneEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MobilePhoneEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MobilePhoneEditBox, "Details==>Mobile Phone")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MobilePhoneEditBox, "")
        Me.MobilePhoneEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MobilePhoneEditBox.Location = New System.Drawing.Point(410, 108)
        Me.MobilePhoneEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MobilePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MobilePhoneEditBox, "")
        Me.MobilePhoneEditBox.Name = "MobilePhoneEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MobilePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MobilePhoneEditBox, false)
        Me.MobilePhoneEditBox.Size = New System.Drawing.Size(180, 20)
        Me.MobilePhoneEditBox.TabIndex = 31
        Me.MobilePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ContactEmailEditBox
        '
        Me.ContactEmailEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ContactEmailEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactEmailEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactEmailEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ContactEmailEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactEmailEditBox, "Details==>Contact Email")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactEmailEditBox, "")
        Me.ContactEmailEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContactEmailEditBox.Location = New System.Drawing.Point(410, 136)
        Me.ContactEmailEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactEmailEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactEmailEditBox, "")
        Me.ContactEmailEditBox.Name = "ContactEmailEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactEmailEditBox, REGULAR_EMAIL_Expression)
        Me.MainErrorTextBoxValidator.SetRequired(Me.ContactEmailEditBox, false)
        Me.ContactEmailEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ContactEmailEditBox.TabIndex = 32
        Me.ContactEmailEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ContactNameEditBox
        '
        Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactNameEditBox, "Details==>Contact Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactNameEditBox, "")
        Me.ContactNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ContactNameEditBox.Location = New System.Drawing.Point(90, 24)
        Me.ContactNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactNameEditBox, "")
        Me.ContactNameEditBox.Name = "ContactNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ContactNameEditBox, false)
        Me.ContactNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ContactNameEditBox.TabIndex = 23
        Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'BirthdayCalendarCombo
        '
        Me.BirthdayCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.BirthdayCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.BirthdayCalendarCombo.DropDownCalendar.Name = ""
        Me.BirthdayCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.BirthdayCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.BirthdayCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.BirthdayCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BirthdayCalendarCombo.Location = New System.Drawing.Point(410, 24)
        Me.BirthdayCalendarCombo.MinDate = New Date(1900, 2, 1, 0, 0, 0, 0)
        Me.BirthdayCalendarCombo.Name = "BirthdayCalendarCombo"
        Me.BirthdayCalendarCombo.Nullable = True
        Me.BirthdayCalendarCombo.ShowNullButton = True
        Me.BirthdayCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.BirthdayCalendarCombo.TabIndex = 28
        Me.BirthdayCalendarCombo.Value = New Date(2005, 2, 20, 0, 0, 0, 0)
        '
        'TitleEditBox
        '
        Me.TitleEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TitleEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TitleEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TitleEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TitleEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TitleEditBox, "Details==>Title")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TitleEditBox, "")
        Me.TitleEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TitleEditBox.Location = New System.Drawing.Point(90, 108)
        Me.TitleEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TitleEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TitleEditBox, "")
        Me.TitleEditBox.Name = "TitleEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TitleEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TitleEditBox, false)
        Me.TitleEditBox.Size = New System.Drawing.Size(180, 20)
        Me.TitleEditBox.TabIndex = 26
        Me.TitleEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AssistansNameEditBox
        '
        Me.AssistansNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AssistansNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AssistansNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AssistansNameEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AssistansNameEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AssistansNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AssistansNameEditBox, "Details==>Assistant")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AssistansNameEditBox, "")
        Me.AssistansNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AssistansNameEditBox.Location = New System.Drawing.Point(410, 52)
        Me.AssistansNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AssistansNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AssistansNameEditBox, "")
        Me.AssistansNameEditBox.Name = "AssistansNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AssistansNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AssistansNameEditBox, false)
        Me.AssistansNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.AssistansNameEditBox.TabIndex = 29
        Me.AssistansNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ManagerNameEditBox
        '
        Me.ManagerNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ManagerNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ManagerNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ManagerNameEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ManagerNameEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ManagerNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ManagerNameEditBox, "Details==>Manager")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ManagerNameEditBox, "")
        Me.ManagerNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ManagerNameEditBox.Location = New System.Drawing.Point(410, 80)
        Me.ManagerNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ManagerNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ManagerNameEditBox, "")
        Me.ManagerNameEditBox.Name = "ManagerNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ManagerNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ManagerNameEditBox, false)
        Me.ManagerNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ManagerNameEditBox.TabIndex = 30
        Me.ManagerNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ProfessionEditBox
        '
        Me.ProfessionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ProfessionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ProfessionEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ProfessionEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ProfessionEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ProfessionEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ProfessionEditBox, "Details==>Profession")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ProfessionEditBox, "")
        Me.ProfessionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ProfessionEditBox.Location = New System.Drawing.Point(90, 52)
        Me.ProfessionEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ProfessionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ProfessionEditBox, "")
        Me.ProfessionEditBox.Name = "ProfessionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ProfessionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ProfessionEditBox, false)
        Me.ProfessionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ProfessionEditBox.TabIndex = 24
        Me.ProfessionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'DepartmentEditBox
        '
        Me.DepartmentEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DepartmentEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.DepartmentEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DepartmentEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DepartmentEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DepartmentEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DepartmentEditBox, "Details==>Department")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DepartmentEditBox, "")
        Me.DepartmentEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DepartmentEditBox.Location = New System.Drawing.Point(90, 80)
        Me.DepartmentEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DepartmentEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DepartmentEditBox, "")
        Me.DepartmentEditBox.Name = "DepartmentEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DepartmentEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DepartmentEditBox, false)
        Me.DepartmentEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DepartmentEditBox.TabIndex = 25
        Me.DepartmentEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficeNameEditBox
        '
        Me.OfficeNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficeNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.OfficeNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeNameEditBox, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeNameEditBox, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficeNameEditBox, "Details==>Office")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficeNameEditBox, "")
        Me.OfficeNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OfficeNameEditBox.Location = New System.Drawing.Point(90, 136)
        Me.OfficeNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficeNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficeNameEditBox, "")
        Me.OfficeNameEditBox.Name = "OfficeNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OfficeNameEditBox, false)
        Me.OfficeNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficeNameEditBox.TabIndex = 27
        Me.OfficeNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelContactName
        '
        Me.LabelContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelContactName.Location = New System.Drawing.Point(8, 24)
        Me.LabelContactName.Name = "LabelContactName"
        Me.LabelContactName.Size = New System.Drawing.Size(111, 20)
        Me.LabelContactName.TabIndex = 110
        Me.LabelContactName.Text = "Contact Name:"
        Me.LabelContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTitle
        '
        Me.LabelTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(8, 108)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(110, 20)
        Me.LabelTitle.TabIndex = 99
        Me.LabelTitle.Text = "Title:"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelProfession
        '
        Me.LabelProfession.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelProfession.Location = New System.Drawing.Point(8, 52)
        Me.LabelProfession.Name = "LabelProfession"
        Me.LabelProfession.Size = New System.Drawing.Size(110, 20)
        Me.LabelProfession.TabIndex = 91
        Me.LabelProfession.Text = "Profession:"
        Me.LabelProfession.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDepartment
        '
        Me.LabelDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelDepartment.Location = New System.Drawing.Point(8, 80)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.Size = New System.Drawing.Size(110, 20)
        Me.LabelDepartment.TabIndex = 88
        Me.LabelDepartment.Text = "Department:"
        Me.LabelDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelOffice
        '
        Me.LabelOffice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelOffice.Location = New System.Drawing.Point(8, 136)
        Me.LabelOffice.Name = "LabelOffice"
        Me.LabelOffice.Size = New System.Drawing.Size(110, 20)
        Me.LabelOffice.TabIndex = 87
        Me.LabelOffice.Text = "Office:"
        Me.LabelOffice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMobilePhone
        '
        Me.LabelMobilePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelMobilePhone.Location = New System.Drawing.Point(328, 108)
        Me.LabelMobilePhone.Name = "LabelMobilePhone"
        Me.LabelMobilePhone.Size = New System.Drawing.Size(100, 20)
        Me.LabelMobilePhone.TabIndex = 115
        Me.LabelMobilePhone.Text = "Mobile Phone:"
        Me.LabelMobilePhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelContactEmail
        '
        Me.LabelContactEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelContactEmail.Location = New System.Drawing.Point(328, 136)
        Me.LabelContactEmail.Name = "LabelContactEmail"
        Me.LabelContactEmail.Size = New System.Drawing.Size(100, 20)
        Me.LabelContactEmail.TabIndex = 113
        Me.LabelContactEmail.Text = "Contact Email:"
        Me.LabelContactEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBirthday
        '
        Me.LabelBirthday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelBirthday.Location = New System.Drawing.Point(328, 24)
        Me.LabelBirthday.Name = "LabelBirthday"
        Me.LabelBirthday.Size = New System.Drawing.Size(100, 20)
        Me.LabelBirthday.TabIndex = 100
        Me.LabelBirthday.Text = "Birthday:"
        Me.LabelBirthday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAssistantName
        '
        Me.LabelAssistantName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelAssistantName.Location = New System.Drawing.Point(328, 52)
        Me.LabelAssistantName.Name = "LabelAssistantName"
        Me.LabelAssistantName.Size = New System.Drawing.Size(100, 20)
        Me.LabelAssistantName.TabIndex = 94
        Me.LabelAssistantName.Text = "Assistant:"
        Me.LabelAssistantName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelManagerName
        '
        Me.LabelManagerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelManagerName.Location = New System.Drawing.Point(328, 80)
        Me.LabelManagerName.Name = "LabelManagerName"
        Me.LabelManagerName.Size = New System.Drawing.Size(100, 20)
        Me.LabelManagerName.TabIndex = 93
        Me.LabelManagerName.Text = "Manager:"
        Me.LabelManagerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiTabPagePricingAndWarehouses
        '
        Me.UiTabPagePricingAndWarehouses.AutoScroll = True
        Me.UiTabPagePricingAndWarehouses.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.UiTabPagePricingAndWarehouses.AutoScrollMinSize = New System.Drawing.Size(450, 370)
        Me.UiTabPagePricingAndWarehouses.Controls.Add(Me.PanelWarehousesDefinition)
        Me.UiTabPagePricingAndWarehouses.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPagePricingAndWarehouses.Name = "UiTabPagePricingAndWarehouses"
        Me.UiTabPagePricingAndWarehouses.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPagePricingAndWarehouses.Size = New System.Drawing.Size(758, 481)
        Me.UiTabPagePricingAndWarehouses.TabIndex = 2
        Me.UiTabPagePricingAndWarehouses.Text = "Storage Locations"
        '
        'PanelWarehousesDefinition
        '
        Me.PanelWarehousesDefinition.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PanelWarehousesDefinition.Controls.Add(Me.DataBoundListBoxesWarehouses)
        Me.PanelWarehousesDefinition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelWarehousesDefinition.Location = New System.Drawing.Point(5, 5)
        Me.PanelWarehousesDefinition.Name = "PanelWarehousesDefinition"
        Me.PanelWarehousesDefinition.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelWarehousesDefinition.Size = New System.Drawing.Size(748, 471)
        Me.PanelWarehousesDefinition.TabIndex = 1
        '
        'DataBoundListBoxesWarehouses
        '
        Me.DataBoundListBoxesWarehouses.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DataBoundListBoxesWarehouses.Description = "Select storage locations applicable to this account"
        Me.DataBoundListBoxesWarehouses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DataBoundListBoxesWarehouses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataBoundListBoxesWarehouses.IsReadOnly = False
        Me.DataBoundListBoxesWarehouses.Location = New System.Drawing.Point(5, 5)
        Me.DataBoundListBoxesWarehouses.Name = "DataBoundListBoxesWarehouses"
        Me.DataBoundListBoxesWarehouses.Size = New System.Drawing.Size(451, 371)
        Me.DataBoundListBoxesWarehouses.SourceCaption = "Available Storage Locations"
        Me.DataBoundListBoxesWarehouses.SourceCollection = Nothing
        Me.DataBoundListBoxesWarehouses.TabIndex = 36
        Me.DataBoundListBoxesWarehouses.TargetCaption = "Selected Storage Locations"
        Me.DataBoundListBoxesWarehouses.TargetCollection = Nothing
        '
        'UiTabPageHistoryAndGeneralInfo
        '
        Me.UiTabPageHistoryAndGeneralInfo.Controls.Add(Me.PanelGeneralInfo)
        Me.UiTabPageHistoryAndGeneralInfo.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageHistoryAndGeneralInfo.Name = "UiTabPageHistoryAndGeneralInfo"
        Me.UiTabPageHistoryAndGeneralInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageHistoryAndGeneralInfo.Size = New System.Drawing.Size(756, 515)
        Me.UiTabPageHistoryAndGeneralInfo.TabIndex = 3
        Me.UiTabPageHistoryAndGeneralInfo.TabVisible = False
        Me.UiTabPageHistoryAndGeneralInfo.Text = "History and General Information"
        '
        'PanelGeneralInfo
        '
        Me.PanelGeneralInfo.Controls.Add(Me.UiGroupBoxGeneralInformation)
        Me.PanelGeneralInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGeneralInfo.Location = New System.Drawing.Point(5, 5)
        Me.PanelGeneralInfo.Name = "PanelGeneralInfo"
        Me.PanelGeneralInfo.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.PanelGeneralInfo.Size = New System.Drawing.Size(746, 505)
        Me.PanelGeneralInfo.TabIndex = 1
        '
        'UiGroupBoxGeneralInformation
        '
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.EditBoxTotalZeroBalancedItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.LabelTotalZeroBalancedItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.EditBoxTotalIntactItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.LabelTotalIntactItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.TotalLoosedItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.EditBoxCurrentActiveGoods)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.EditBoxTotalItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.Label4)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.LabelCurrentActiveGoods)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.LabelTotalItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.EditBoxTotalBalancedItems)
        Me.UiGroupBoxGeneralInformation.Controls.Add(Me.LableTotalBalancedItems)
        Me.UiGroupBoxGeneralInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBoxGeneralInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxGeneralInformation.Location = New System.Drawing.Point(5, 0)
        Me.UiGroupBoxGeneralInformation.Name = "UiGroupBoxGeneralInformation"
        Me.UiGroupBoxGeneralInformation.Size = New System.Drawing.Size(736, 500)
        Me.UiGroupBoxGeneralInformation.TabIndex = 0
        Me.UiGroupBoxGeneralInformation.Text = "Additional Information"
        '
        'EditBoxTotalZeroBalancedItems
        '
        Me.EditBoxTotalZeroBalancedItems.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxTotalZeroBalancedItems.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxTotalZeroBalancedItems.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxTotalZeroBalancedItems, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxTotalZeroBalancedItems, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxTotalZeroBalancedItems, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxTotalZeroBalancedItems, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxTotalZeroBalancedItems, "")
        Me.EditBoxTotalZeroBalancedItems.Enabled = False
        Me.EditBoxTotalZeroBalancedItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditBoxTotalZeroBalancedItems.Location = New System.Drawing.Point(152, 153)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxTotalZeroBalancedItems, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxTotalZeroBalancedItems, "")
        Me.EditBoxTotalZeroBalancedItems.Name = "EditBoxTotalZeroBalancedItems"
        Me.EditBoxTotalZeroBalancedItems.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxTotalZeroBalancedItems, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxTotalZeroBalancedItems, false)
        Me.EditBoxTotalZeroBalancedItems.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxTotalZeroBalancedItems.TabIndex = 43
        Me.EditBoxTotalZeroBalancedItems.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelTotalZeroBalancedItems
        '
        Me.LabelTotalZeroBalancedItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalZeroBalancedItems.Location = New System.Drawing.Point(14, 154)
        Me.LabelTotalZeroBalancedItems.Name = "LabelTotalZeroBalancedItems"
        Me.LabelTotalZeroBalancedItems.Size = New System.Drawing.Size(162, 20)
        Me.LabelTotalZeroBalancedItems.TabIndex = 119
        Me.LabelTotalZeroBalancedItems.Text = "Total Zero-Balanced Items:"
        '
        'EditBoxTotalIntactItems
        '
        Me.EditBoxTotalIntactItems.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxTotalIntactItems.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxTotalIntactItems, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxTotalIntactItems, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxTotalIntactItems, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxTotalIntactItems, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxTotalIntactItems, "")
        Me.EditBoxTotalIntactItems.Enabled = False
        Me.EditBoxTotalIntactItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditBoxTotalIntactItems.Location = New System.Drawing.Point(152, 83)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxTotalIntactItems, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxTotalIntactItems, "")
        Me.EditBoxTotalIntactItems.Name = "EditBoxTotalIntactItems"
        Me.EditBoxTotalIntactItems.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxTotalIntactItems, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxTotalIntactItems, false)
        Me.EditBoxTotalIntactItems.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxTotalIntactItems.TabIndex = 41
        Me.EditBoxTotalIntactItems.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelTotalIntactItems
        '
        Me.LabelTotalIntactItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalIntactItems.Location = New System.Drawing.Point(14, 85)
        Me.LabelTotalIntactItems.Name = "LabelTotalIntactItems"
        Me.LabelTotalIntactItems.Size = New System.Drawing.Size(162, 20)
        Me.LabelTotalIntactItems.TabIndex = 116
        Me.LabelTotalIntactItems.Text = "Total Intact Items:"
        '
        'TotalLoosedItems
        '
        Me.TotalLoosedItems.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalLoosedItems.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalLoosedItems.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalLoosedItems, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalLoosedItems, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalLoosedItems, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalLoosedItems, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalLoosedItems, "")
        Me.TotalLoosedItems.Enabled = False
        Me.TotalLoosedItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLoosedItems.Location = New System.Drawing.Point(152, 223)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalLoosedItems, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalLoosedItems, "")
        Me.TotalLoosedItems.Name = "TotalLoosedItems"
        Me.TotalLoosedItems.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalLoosedItems, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalLoosedItems, false)
        Me.TotalLoosedItems.Size = New System.Drawing.Size(180, 20)
        Me.TotalLoosedItems.TabIndex = 45
        Me.TotalLoosedItems.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EditBoxCurrentActiveGoods
        '
        Me.EditBoxCurrentActiveGoods.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxCurrentActiveGoods.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxCurrentActiveGoods.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxCurrentActiveGoods, false)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxCurrentActiveGoods, true)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxCurrentActiveGoods, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxCurrentActiveGoods, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxCurrentActiveGoods, "")
        Me.EditBoxCurrentActiveGoods.Enabled = False
        Me.EditBoxCurrentActiveGoods.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditBoxCurrentActiveGoods.Location = New System.Drawing.Point(152, 188)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxCurrentActiveGoods, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxCurrentActiveGoods, "")
        Me.EditBoxCurrentActiveGoods.Name = "EditBoxCurrentActiveGoods"
        Me.EditBoxCurrentActiveGoods.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxCurrentActiveGoods, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxCurrentActiveGoods, false)
    End Sub

End Class
End Namespace
