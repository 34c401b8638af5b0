Imports Obtavo.Common

Namespace Forms.Panes
Partial Public Class InvoiceAddPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim GridEXLayout17 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout18 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceAddPane))
        MainErrorTextBoxValidator.SetRequired(Me.SalesPersonComboBox, False)
        Me.SalesPersonComboBox.SelectedItem = Nothing
        Me.SalesPersonComboBox.SelectedObject = Nothing
        Me.SalesPersonComboBox.Size = New System.Drawing.Size(180, 20)
        Me.SalesPersonComboBox.SortName = Nothing
        Me.SalesPersonComboBox.TabIndex = 2
        Me.SalesPersonComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.SalesPersonComboBox.Value = Nothing
        Me.SalesPersonComboBox.ValueMember = "RealIdentity"
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalLabel.Location = New System.Drawing.Point(328, 130)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(80, 20)
        Me.TotalLabel.TabIndex = 19
        Me.TotalLabel.Text = "Total:"
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PaymentTermsLabel
        '
        Me.PaymentTermsLabel.BackColor = System.Drawing.Color.Transparent
        Me.PaymentTermsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PaymentTermsLabel.Location = New System.Drawing.Point(8, 130)
        Me.PaymentTermsLabel.Name = "PaymentTermsLabel"
        Me.PaymentTermsLabel.Size = New System.Drawing.Size(90, 20)
        Me.PaymentTermsLabel.TabIndex = 9
        Me.PaymentTermsLabel.Text = "Payment terms:"
        Me.PaymentTermsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.Transparent
        Me.TaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TaxLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TaxLabel.Location = New System.Drawing.Point(328, 46)
        Me.TaxLabel.Name = "TaxLabel"
        Me.TaxLabel.Size = New System.Drawing.Size(80, 20)
        Me.TaxLabel.TabIndex = 13
        Me.TaxLabel.Text = "Tax:"
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.BackColor = System.Drawing.Color.Transparent
        Me.SubtotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SubtotalLabel.Location = New System.Drawing.Point(328, 18)
        Me.SubtotalLabel.Name = "SubtotalLabel"
        Me.SubtotalLabel.Size = New System.Drawing.Size(80, 20)
        Me.SubtotalLabel.TabIndex = 11
        Me.SubtotalLabel.Text = "Subtotal:"
        Me.SubtotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FreightLabel
        '
        Me.FreightLabel.BackColor = System.Drawing.Color.Transparent
        Me.FreightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FreightLabel.Location = New System.Drawing.Point(328, 74)
        Me.FreightLabel.Name = "FreightLabel"
        Me.FreightLabel.Size = New System.Drawing.Size(80, 20)
        Me.FreightLabel.TabIndex = 15
        Me.FreightLabel.Text = "Freight:"
        Me.FreightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HandlingLabel
        '
        Me.HandlingLabel.BackColor = System.Drawing.Color.Transparent
        Me.HandlingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.HandlingLabel.Location = New System.Drawing.Point(328, 102)
        Me.HandlingLabel.Name = "HandlingLabel"
        Me.HandlingLabel.Size = New System.Drawing.Size(80, 20)
        Me.HandlingLabel.TabIndex = 17
        Me.HandlingLabel.Text = "Handling:"
        Me.HandlingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POStatusLabel
        '
        Me.POStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.POStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.POStatusLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.POStatusLabel.Location = New System.Drawing.Point(8, 46)
        Me.POStatusLabel.Name = "POStatusLabel"
        Me.POStatusLabel.Size = New System.Drawing.Size(80, 20)
        Me.POStatusLabel.TabIndex = 3
        Me.POStatusLabel.Text = "Invoice Status:"
        Me.POStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SalesPersonLabel
        '
        Me.SalesPersonLabel.BackColor = System.Drawing.Color.Transparent
        Me.SalesPersonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SalesPersonLabel.Location = New System.Drawing.Point(8, 18)
        Me.SalesPersonLabel.Name = "SalesPersonLabel"
        Me.SalesPersonLabel.Size = New System.Drawing.Size(80, 20)
        Me.SalesPersonLabel.TabIndex = 1
        Me.SalesPersonLabel.Text = "Sales Person:"
        Me.SalesPersonLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RequestorLabel
        '
        Me.RequestorLabel.BackColor = System.Drawing.Color.Transparent
        Me.RequestorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RequestorLabel.Location = New System.Drawing.Point(8, 74)
        Me.RequestorLabel.Name = "RequestorLabel"
        Me.RequestorLabel.Size = New System.Drawing.Size(80, 20)
        Me.RequestorLabel.TabIndex = 5
        Me.RequestorLabel.Text = "Requestor:"
        Me.RequestorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AuthorizedByLabel
        '
        Me.AuthorizedByLabel.BackColor = System.Drawing.Color.Transparent
        Me.AuthorizedByLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AuthorizedByLabel.Location = New System.Drawing.Point(8, 102)
        Me.AuthorizedByLabel.Name = "AuthorizedByLabel"
        Me.AuthorizedByLabel.Size = New System.Drawing.Size(80, 20)
        Me.AuthorizedByLabel.TabIndex = 7
        Me.AuthorizedByLabel.Text = "Authorized by:"
        Me.AuthorizedByLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapseButton2
        '
        Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
        Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton2.Name = "CollapseButton2"
        Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton2.TabIndex = 0
        Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ExpandButton2
        '
        Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
        Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton2.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton2.Name = "ExpandButton2"
        Me.ExpandButton2.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton2.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExpandButton2.TabIndex = 90
        Me.ExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GeneralInfoGroupBox
        '
        Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOrderNumber)
        Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxEnteredBy)
        Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboCompletedDate)
        Me.GeneralInfoGroupBox.Controls.Add(Me.CalendarComboWorkOrderDate)
        Me.GeneralInfoGroupBox.Controls.Add(Me.LabelWorkOrderdate)
        Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOrderNumber)
        Me.GeneralInfoGroupBox.Controls.Add(Me.LabelEnteredBy)
        Me.GeneralInfoGroupBox.Controls.Add(Me.LabelCompletedDate)
        Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxRemarks)
        Me.GeneralInfoGroupBox.Controls.Add(Me.EditBoxOwner)
        Me.GeneralInfoGroupBox.Controls.Add(Me.Label1)
        Me.GeneralInfoGroupBox.Controls.Add(Me.LabelOwner)
        Me.GeneralInfoGroupBox.Controls.Add(Me.CollapseButton1)
        Me.GeneralInfoGroupBox.Controls.Add(Me.ExpandButton1)
        Me.GeneralInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GeneralInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.GeneralInfoGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.GeneralInfoGroupBox.Name = "GeneralInfoGroupBox"
        Me.GeneralInfoGroupBox.Size = New System.Drawing.Size(810, 128)
        Me.GeneralInfoGroupBox.TabIndex = 0
        Me.GeneralInfoGroupBox.Text = "   General Info"
        '
        'EditBoxOrderNumber
        '
        Me.EditBoxOrderNumber.BackColor = System.Drawing.SystemColors.Window
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOrderNumber, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOrderNumber, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBoxOrderNumber, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOrderNumber, "")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOrderNumber, "")
        Me.EditBoxOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxOrderNumber.Location = New System.Drawing.Point(90, 18)
        Me.EditBoxOrderNumber.MaxLength = "32767"
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOrderNumber, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOrderNumber, "")
        Me.EditBoxOrderNumber.Multiline = True
        Me.EditBoxOrderNumber.Name = "EditBoxOrderNumber"
        Me.EditBoxOrderNumber.ReadOnly = True
        Me.EditBoxOrderNumber.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOrderNumber, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBoxOrderNumber, False)
        Me.EditBoxOrderNumber.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.EditBoxOrderNumber.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxOrderNumber.TabIndex = 2
        Me.EditBoxOrderNumber.TabStop = False
        '
        'EditBoxEnteredBy
        '
        Me.EditBoxEnteredBy.BackColor = System.Drawing.SystemColors.Window
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxEnteredBy, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxEnteredBy, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBoxEnteredBy, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxEnteredBy, "")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxEnteredBy, "")
        Me.EditBoxEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxEnteredBy.Location = New System.Drawing.Point(90, 74)
        Me.EditBoxEnteredBy.MaxLength = "32767"
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxEnteredBy, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBoxEnteredBy, "")
        Me.EditBoxEnteredBy.Multiline = True
        Me.EditBoxEnteredBy.Name = "EditBoxEnteredBy"
        Me.EditBoxEnteredBy.ReadOnly = True
        Me.EditBoxEnteredBy.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxEnteredBy, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBoxEnteredBy, False)
        Me.EditBoxEnteredBy.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.EditBoxEnteredBy.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxEnteredBy.TabIndex = 6
        Me.EditBoxEnteredBy.TabStop = False
        '
        'CalendarComboCompletedDate
        '
        Me.CalendarComboCompletedDate.BackColor = System.Drawing.Color.White
        Me.CalendarComboCompletedDate.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.CalendarComboCompletedDate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarComboCompletedDate.DropDownCalendar.Name = ""
        Me.CalendarComboCompletedDate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarComboCompletedDate.DropDownCalendar.TabIndex = 0
        Me.CalendarComboCompletedDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.CalendarComboCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CalendarComboCompletedDate.ForeColor = System.Drawing.Color.Black
        Me.CalendarComboCompletedDate.Location = New System.Drawing.Point(90, 102)
        Me.CalendarComboCompletedDate.Name = "CalendarComboCompletedDate"
        Me.CalendarComboCompletedDate.Size = New System.Drawing.Size(180, 20)
        Me.CalendarComboCompletedDate.TabIndex = 8
        Me.CalendarComboCompletedDate.Value = New Date(2006, 1, 22, 0, 0, 0, 0)
        '
        'CalendarComboWorkOrderDate
        '
        Me.CalendarComboWorkOrderDate.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CalendarComboWorkOrderDate.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.CalendarComboWorkOrderDate.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CalendarComboWorkOrderDate.DropDownCalendar.Name = ""
        Me.CalendarComboWorkOrderDate.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CalendarComboWorkOrderDate.DropDownCalendar.TabIndex = 0
        Me.CalendarComboWorkOrderDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.CalendarComboWorkOrderDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CalendarComboWorkOrderDate.ForeColor = System.Drawing.Color.Black
        Me.CalendarComboWorkOrderDate.Location = New System.Drawing.Point(90, 46)
        Me.CalendarComboWorkOrderDate.Name = "CalendarComboWorkOrderDate"
        Me.CalendarComboWorkOrderDate.ReadOnly = True
        Me.CalendarComboWorkOrderDate.Size = New System.Drawing.Size(180, 20)
        Me.CalendarComboWorkOrderDate.TabIndex = 4
        Me.CalendarComboWorkOrderDate.TabStop = False
        Me.CalendarComboWorkOrderDate.Value = New Date(2006, 1, 22, 0, 0, 0, 0)
        '
        'LabelWorkOrderdate
        '
        Me.LabelWorkOrderdate.BackColor = System.Drawing.Color.Transparent
        Me.LabelWorkOrderdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelWorkOrderdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWorkOrderdate.Location = New System.Drawing.Point(8, 46)
        Me.LabelWorkOrderdate.Name = "LabelWorkOrderdate"
        Me.LabelWorkOrderdate.Size = New System.Drawing.Size(80, 20)
        Me.LabelWorkOrderdate.TabIndex = 3
        Me.LabelWorkOrderdate.Text = "Creation Date:"
        Me.LabelWorkOrderdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelOrderNumber
        '
        Me.LabelOrderNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelOrderNumber.Location = New System.Drawing.Point(8, 18)
        Me.LabelOrderNumber.Name = "LabelOrderNumber"
        Me.LabelOrderNumber.Size = New System.Drawing.Size(80, 20)
        Me.LabelOrderNumber.TabIndex = 1
        Me.LabelOrderNumber.Text = "Invoice No.:"
        '
        'LabelEnteredBy
        '
        Me.LabelEnteredBy.BackColor = System.Drawing.Color.Transparent
        Me.LabelEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelEnteredBy.Location = New System.Drawing.Point(8, 74)
        Me.LabelEnteredBy.Name = "LabelEnteredBy"
        Me.LabelEnteredBy.Size = New System.Drawing.Size(80, 20)
        Me.LabelEnteredBy.TabIndex = 5
        Me.LabelEnteredBy.Text = "Entered By:"
        Me.LabelEnteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompletedDate
        '
        Me.LabelCompletedDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelCompletedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelCompletedDate.Location = New System.Drawing.Point(8, 102)
        Me.LabelCompletedDate.Name = "LabelCompletedDate"
        Me.LabelCompletedDate.Size = New System.Drawing.Size(80, 19)
        Me.LabelCompletedDate.TabIndex = 7
        Me.LabelCompletedDate.Text = "Completed On:"
        Me.LabelCompletedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditBoxRemarks
        '
        Me.EditBoxRemarks.BackColor = System.Drawing.SystemColors.Window
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxRemarks, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxRemarks, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBoxRemarks, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxRemarks, "General==>Remarks")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxRemarks.Location = New System.Drawing.Point(400, 86)
        Me.EditBoxRemarks.MaxLength = "32767"
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxRemarks, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Multiline = True
        Me.EditBoxRemarks.Name = "EditBoxRemarks"
        Me.EditBoxRemarks.ReadOnly = False
        Me.EditBoxRemarks.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxRemarks, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBoxRemarks, False)
        Me.EditBoxRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxRemarks.Size = New System.Drawing.Size(180, 40)
        Me.EditBoxRemarks.TabIndex = 12
        '
        'EditBoxOwner
        '
        Me.EditBoxOwner.BackColor = System.Drawing.SystemColors.Window
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOwner, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOwner, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBoxOwner, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOwner, "")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOwner, "")
        Me.EditBoxOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxOwner.Location = New System.Drawing.Point(400, 18)
        Me.EditBoxOwner.MaxLength = "32767"
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOwner, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOwner, "")
        Me.EditBoxOwner.Multiline = True
        Me.EditBoxOwner.Name = "EditBoxOwner"
        Me.EditBoxOwner.ReadOnly = True
        Me.EditBoxOwner.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOwner, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBoxOwner, False)
        Me.EditBoxOwner.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxOwner.Size = New System.Drawing.Size(180, 60)
        Me.EditBoxOwner.TabIndex = 10
        Me.EditBoxOwner.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(328, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Remarks:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelOwner
        '
        Me.LabelOwner.BackColor = System.Drawing.Color.Transparent
        Me.LabelOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelOwner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOwner.Location = New System.Drawing.Point(328, 18)
        Me.LabelOwner.Name = "LabelOwner"
        Me.LabelOwner.Size = New System.Drawing.Size(80, 20)
        Me.LabelOwner.TabIndex = 9
        Me.LabelOwner.Text = "Account:"
        Me.LabelOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapseButton1
        '
        Me.CollapseButton1.Icon = CType(resources.GetObject("CollapseButton1.Icon"), System.Drawing.Icon)
        Me.CollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.CollapseButton1.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton1.Name = "CollapseButton1"
        Me.CollapseButton1.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton1.TabIndex = 0
        Me.CollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ExpandButton1
        '
        Me.ExpandButton1.Icon = CType(resources.GetObject("ExpandButton1.Icon"), System.Drawing.Icon)
        Me.ExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.ExpandButton1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton1.Name = "ExpandButton1"
        Me.ExpandButton1.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton1.TabIndex = 89
        Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'InvoiceTabPage
        '
        Me.InvoiceTabPage.AutoScroll = True
        Me.InvoiceTabPage.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.InvoiceTabPage.AutoScrollMinSize = New System.Drawing.Size(774, 430)
        Me.InvoiceTabPage.CausesValidation = False
        Me.InvoiceTabPage.Controls.Add(Me.POItemsPanel)
        Me.InvoiceTabPage.Key = "WorkOrderItems"
        Me.InvoiceTabPage.Location = New System.Drawing.Point(1, 21)
        Me.InvoiceTabPage.Name = "InvoiceTabPage"
        Me.InvoiceTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.InvoiceTabPage.Size = New System.Drawing.Size(830, 655)
        Me.InvoiceTabPage.TabIndex = 5
        Me.InvoiceTabPage.Text = "Invoice Items"
        '
        'POItemsPanel
        '
        Me.POItemsPanel.Controls.Add(Me.TotalsGroupBox)
        Me.POItemsPanel.Controls.Add(Me.AddItemGroupBox)
        Me.POItemsPanel.Controls.Add(Me.SelectItemGroupBox4)
        Me.POItemsPanel.Controls.Add(Me.SelectPIGroupBox)
        Me.POItemsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POItemsPanel.Location = New System.Drawing.Point(5, 5)
        Me.POItemsPanel.Name = "POItemsPanel"
        Me.POItemsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.POItemsPanel.Size = New System.Drawing.Size(820, 645)
        Me.POItemsPanel.TabIndex = 24
        '
        'TotalsGroupBox
        '
        Me.TotalsGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TotalsGroupBox.Controls.Add(Me.NumericEditBox1)
        Me.TotalsGroupBox.Controls.Add(Me.EditBox5)
        Me.TotalsGroupBox.Controls.Add(Me.EditBox2)
        Me.TotalsGroupBox.Controls.Add(Me.EditBox1)
        Me.TotalsGroupBox.Controls.Add(Me.Label2)
        Me.TotalsGroupBox.Controls.Add(Me.Label3)
        Me.TotalsGroupBox.Controls.Add(Me.Label4)
        Me.TotalsGroupBox.Controls.Add(Me.Label5)
        Me.TotalsGroupBox.Controls.Add(Me.Label6)
        Me.TotalsGroupBox.Controls.Add(Me.NumericEditBox2)
        Me.TotalsGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TotalsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalsGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.TotalsGroupBox.Location = New System.Drawing.Point(5, 373)
        Me.TotalsGroupBox.Name = "TotalsGroupBox"
        Me.TotalsGroupBox.Size = New System.Drawing.Size(810, 64)
        Me.TotalsGroupBox.TabIndex = 167
        Me.TotalsGroupBox.Text = "4.Totals"
        '
        'NumericEditBox1
        '
        Me.NumericEditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumericEditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.NumericEditBox1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        MainErrorTextBoxValidator.SetConstrainToList(Me.NumericEditBox1, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumericEditBox1, True)
        MainErrorTextBoxValidator.SetDataType(Me.NumericEditBox1, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.NumericEditBox1, "Invoice Items==>Total")
        MainErrorTextBoxValidator.SetEmptyText(Me.NumericEditBox1, "")
        Me.NumericEditBox1.Location = New System.Drawing.Point(450, 40)
        MainErrorTextBoxValidator.SetMaxValue(Me.NumericEditBox1, "")
        MainErrorTextBoxValidator.SetMinValue(Me.NumericEditBox1, "")
        Me.NumericEditBox1.Name = "NumericEditBox1"
        MainErrorTextBoxValidator.SetRegularExpression(Me.NumericEditBox1, "")
        MainErrorTextBoxValidator.SetRequired(Me.NumericEditBox1, False)
        Me.NumericEditBox1.Size = New System.Drawing.Size(136, 22)
        Me.NumericEditBox1.TabIndex = 10
        Me.NumericEditBox1.Text = "0.00"
        Me.NumericEditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.NumericEditBox1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'EditBox5
        '
        Me.EditBox5.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox5.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox5.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox5, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox5, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBox5, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBox5, "Invoice Items==>Freight")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBox5, "")
        Me.EditBox5.Location = New System.Drawing.Point(250, 40)
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBox5, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBox5, "")
        Me.EditBox5.Name = "EditBox5"
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox5, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBox5, False)
        Me.EditBox5.Size = New System.Drawing.Size(88, 22)
        Me.EditBox5.TabIndex = 8
        Me.EditBox5.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EditBox2
        '
        Me.EditBox2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox2.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox2, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox2, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBox2, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBox2, "Invoice Items==>Handling")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBox2, "")
        Me.EditBox2.Location = New System.Drawing.Point(346, 40)
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBox2, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBox2, "")
        Me.EditBox2.Name = "EditBox2"
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox2, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBox2, False)
        Me.EditBox2.Size = New System.Drawing.Size(88, 22)
        Me.EditBox2.TabIndex = 9
        Me.EditBox2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EditBox1
        '
        Me.EditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox1.BackColor = System.Drawing.Color.White
        Me.EditBox1.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox1, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox1, True)
        MainErrorTextBoxValidator.SetDataType(Me.EditBox1, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.EditBox1, "Invoice Items==>Tax")
        MainErrorTextBoxValidator.SetEmptyText(Me.EditBox1, "")
        Me.EditBox1.Location = New System.Drawing.Point(154, 40)
        MainErrorTextBoxValidator.SetMaxValue(Me.EditBox1, "")
        MainErrorTextBoxValidator.SetMinValue(Me.EditBox1, "")
        Me.EditBox1.Name = "EditBox1"
        MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox1, "")
        MainErrorTextBoxValidator.SetRequired(Me.EditBox1, False)
        Me.EditBox1.Size = New System.Drawing.Size(88, 22)
        Me.EditBox1.TabIndex = 7
        Me.EditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(450, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Total:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(154, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Tax:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 113
        Me.Label4.Text = "Subtotal:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(250, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 20)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Freight:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(346, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Handling:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericEditBox2
        '
        Me.NumericEditBox2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumericEditBox2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.NumericEditBox2.BackColor = System.Drawing.Color.Gainsboro
        MainErrorTextBoxValidator.SetConstrainToList(Me.NumericEditBox2, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumericEditBox2, True)
        MainErrorTextBoxValidator.SetDataType(Me.NumericEditBox2, Obtavo.Windows.Forms.DataTypeConstants.String)
        MainErrorTextBoxValidator.SetDisplayName(Me.NumericEditBox2, "Invoice Items==>Subtotal")
        MainErrorTextBoxValidator.SetEmptyText(Me.NumericEditBox2, "")
        Me.NumericEditBox2.Location = New System.Drawing.Point(8, 40)
        MainErrorTextBoxValidator.SetMaxValue(Me.NumericEditBox2, "")
        MainErrorTextBoxValidator.SetMinValue(Me.NumericEditBox2, "")
        Me.NumericEditBox2.Name = "NumericEditBox2"
        MainErrorTextBoxValidator.SetRegularExpression(Me.NumericEditBox2, "")
        MainErrorTextBoxValidator.SetRequired(Me.NumericEditBox2, False)
        Me.NumericEditBox2.Size = New System.Drawing.Size(136, 22)
        Me.NumericEditBox2.TabIndex = 6
        Me.NumericEditBox2.TabStop = False
        Me.NumericEditBox2.Text = "0.00"
        Me.NumericEditBox2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.NumericEditBox2.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'AddItemGroupBox
        '
        Me.AddItemGroupBox.Controls.Add(Me.POEntriesDataGrid)
        Me.AddItemGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddItemGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddItemGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.AddItemGroupBox.Location = New System.Drawing.Point(5, 113)
        Me.AddItemGroupBox.Name = "AddItemGroupBox"
        Me.AddItemGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 0)
        Me.AddItemGroupBox.Size = New System.Drawing.Size(810, 260)
        Me.AddItemGroupBox.TabIndex = 165
        Me.AddItemGroupBox.Text = "3. Add an item"
        '
        'POEntriesDataGrid
        '
        Me.POEntriesDataGrid.AlternatingColors = True
        Me.POEntriesDataGrid.BorderStyle = Janus.Windows.GridEX.BorderStyle.Sunken
        Me.POEntriesDataGrid.ByWhichColumnToSort = Nothing
        Me.POEntriesDataGrid.ColumnAutoResize = True
        Me.POEntriesDataGrid.ColumnToSort = Nothing
        Me.POEntriesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POEntriesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.POEntriesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.POEntriesDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.POEntriesDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.POEntriesDataGrid.FocusCellFormatStyle.Key = "FocusedSell"
        Me.POEntriesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.POEntriesDataGrid.GroupByBoxVisible = False
        Me.POEntriesDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.POEntriesDataGrid.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.POEntriesDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.POEntriesDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
        Me.POEntriesDataGrid.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.POEntriesDataGrid.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.POEntriesDataGrid.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.POEntriesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.POEntriesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.POEntriesDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.POEntriesDataGrid.Indent = 24
        Me.POEntriesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POEntriesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout17.IsCurrentLayout = True
        GridEXLayout17.Key = "Items"
        GridEXLayout17.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
        Me.POEntriesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout17})
        Me.POEntriesDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.POEntriesDataGrid.Name = "POEntriesDataGrid"
        Me.POEntriesDataGrid.RecordNavigator = True
        Me.POEntriesDataGrid.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.POEntriesDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.POEntriesDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.POEntriesDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.POEntriesDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.POEntriesDataGrid.ShowEmptyMessage = False
        Me.POEntriesDataGrid.Size = New System.Drawing.Size(800, 234)
        Me.POEntriesDataGrid.TabIndex = 11
        Me.POEntriesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.POEntriesDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.POEntriesDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.POEntriesDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.POEntriesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'SelectItemGroupBox4
        '
        Me.SelectItemGroupBox4.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.SelectItemGroupBox4.Controls.Add(Me.Label13)
        Me.SelectItemGroupBox4.Controls.Add(Me.SearchByComboBox)
        Me.SelectItemGroupBox4.Controls.Add(Me.Label14)
        Me.SelectItemGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.SelectItemGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SelectItemGroupBox4.FrameStyle = Janus.Windows.EditControls.FrameStyle.Etched
        Me.SelectItemGroupBox4.Location = New System.Drawing.Point(5, 59)
        Me.SelectItemGroupBox4.Name = "SelectItemGroupBox4"
        Me.SelectItemGroupBox4.Size = New System.Drawing.Size(810, 54)
        Me.SelectItemGroupBox4.TabIndex = 164
        Me.SelectItemGroupBox4.Text = "2. Select an item"
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
        MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.String)
        GridEXLayout18.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = GridEXLayout18
        MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Invoice Items==>Select an Item")
        MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
    End Sub
End Class
End Namespace
