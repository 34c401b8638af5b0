Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX

Namespace Forms.Panes
Partial Public Class PurchaseOrderAddPane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim WorkOrderEntityLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim WorkOrderItemEntityLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderAddPane))
        '
        'SalesPersonComboBox
        '
        Me.SalesPersonComboBox.Size = New System.Drawing.Size(180, 20)
        Me.SalesPersonComboBox.SortName = Nothing
        Me.SalesPersonComboBox.TabIndex = 1
        Me.SalesPersonComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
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
        Me.TotalLabel.TabIndex = 106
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
        Me.PaymentTermsLabel.TabIndex = 104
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
        Me.TaxLabel.TabIndex = 101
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
        Me.SubtotalLabel.TabIndex = 100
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
        Me.FreightLabel.TabIndex = 99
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
        Me.HandlingLabel.TabIndex = 102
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
        Me.POStatusLabel.TabIndex = 93
        Me.POStatusLabel.Text = "PO Status:"
        Me.POStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SalesPersonLabel
        '
        Me.SalesPersonLabel.BackColor = System.Drawing.Color.Transparent
        Me.SalesPersonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SalesPersonLabel.Location = New System.Drawing.Point(8, 18)
        Me.SalesPersonLabel.Name = "SalesPersonLabel"
        Me.SalesPersonLabel.Size = New System.Drawing.Size(80, 20)
        Me.SalesPersonLabel.TabIndex = 92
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
        Me.RequestorLabel.TabIndex = 91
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
        Me.AuthorizedByLabel.TabIndex = 94
        Me.AuthorizedByLabel.Text = "Authorized by:"
        Me.AuthorizedByLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapseButton2
        '
        Me.CollapseButton2.Icon = CType(resources.GetObject("CollapseButton2.Icon"), System.Drawing.Icon)
        Me.CollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.CollapseButton2.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton2.Name = "CollapseButton2"
        Me.CollapseButton2.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton2.TabIndex = 0
        Me.CollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ExpandButton2
        '
        Me.ExpandButton2.Icon = CType(resources.GetObject("ExpandButton2.Icon"), System.Drawing.Icon)
        Me.ExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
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
        Me.GeneralInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.GeneralInfoGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.GeneralInfoGroupBox.Name = "GeneralInfoGroupBox"
        Me.GeneralInfoGroupBox.Size = New System.Drawing.Size(858, 128)
        Me.GeneralInfoGroupBox.TabIndex = 0
        Me.GeneralInfoGroupBox.Text = "   General Info"
        '
        'EditBoxOrderNumber
        '
        Me.EditBoxOrderNumber.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOrderNumber, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOrderNumber, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxOrderNumber, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOrderNumber, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOrderNumber, "")
        Me.EditBoxOrderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxOrderNumber.Location = New System.Drawing.Point(90, 18)
        Me.EditBoxOrderNumber.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOrderNumber, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOrderNumber, "")
        Me.EditBoxOrderNumber.Multiline = True
        Me.EditBoxOrderNumber.Name = "EditBoxOrderNumber"
        Me.EditBoxOrderNumber.ReadOnly = True
        Me.EditBoxOrderNumber.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOrderNumber, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxOrderNumber, False)
        Me.EditBoxOrderNumber.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.EditBoxOrderNumber.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxOrderNumber.TabIndex = 1
        Me.EditBoxOrderNumber.TabStop = False
        '
        'EditBoxEnteredBy
        '
        Me.EditBoxEnteredBy.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxEnteredBy, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxEnteredBy, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxEnteredBy, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxEnteredBy, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxEnteredBy, "")
        Me.EditBoxEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxEnteredBy.Location = New System.Drawing.Point(90, 74)
        Me.EditBoxEnteredBy.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxEnteredBy, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxEnteredBy, "")
        Me.EditBoxEnteredBy.Multiline = True
        Me.EditBoxEnteredBy.Name = "EditBoxEnteredBy"
        Me.EditBoxEnteredBy.ReadOnly = True
        Me.EditBoxEnteredBy.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxEnteredBy, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxEnteredBy, False)
        Me.EditBoxEnteredBy.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.EditBoxEnteredBy.Size = New System.Drawing.Size(180, 20)
        Me.EditBoxEnteredBy.TabIndex = 3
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
        Me.CalendarComboCompletedDate.TabIndex = 4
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
        Me.CalendarComboWorkOrderDate.TabIndex = 2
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
        Me.LabelWorkOrderdate.TabIndex = 82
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
        Me.LabelOrderNumber.TabIndex = 81
        Me.LabelOrderNumber.Text = "Order No.:"
        '
        'LabelEnteredBy
        '
        Me.LabelEnteredBy.BackColor = System.Drawing.Color.Transparent
        Me.LabelEnteredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelEnteredBy.Location = New System.Drawing.Point(8, 74)
        Me.LabelEnteredBy.Name = "LabelEnteredBy"
        Me.LabelEnteredBy.Size = New System.Drawing.Size(80, 20)
        Me.LabelEnteredBy.TabIndex = 75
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
        Me.LabelCompletedDate.TabIndex = 86
        Me.LabelCompletedDate.Text = "Completed On:"
        Me.LabelCompletedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EditBoxRemarks
        '
        Me.EditBoxRemarks.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxRemarks, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxRemarks, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxRemarks, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxRemarks, "General==>Remarks")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxRemarks.Location = New System.Drawing.Point(400, 77)
        Me.EditBoxRemarks.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxRemarks, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxRemarks, "")
        Me.EditBoxRemarks.Multiline = True
        Me.EditBoxRemarks.Name = "EditBoxRemarks"
        Me.EditBoxRemarks.ReadOnly = False
        Me.EditBoxRemarks.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxRemarks, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxRemarks, False)
        Me.EditBoxRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxRemarks.Size = New System.Drawing.Size(180, 45)
        Me.EditBoxRemarks.TabIndex = 6
        '
        'EditBoxOwner
        '
        Me.EditBoxOwner.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxOwner, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxOwner, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxOwner, Obtavo.Windows.Forms.DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxOwner, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxOwner, "")
        Me.EditBoxOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxOwner.Location = New System.Drawing.Point(400, 18)
        Me.EditBoxOwner.MaxLength = "32767"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxOwner, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxOwner, "")
        Me.EditBoxOwner.Multiline = True
        Me.EditBoxOwner.Name = "EditBoxOwner"
        Me.EditBoxOwner.ReadOnly = True
        Me.EditBoxOwner.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxOwner, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxOwner, False)
        Me.EditBoxOwner.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxOwner.Size = New System.Drawing.Size(180, 45)
        Me.EditBoxOwner.TabIndex = 5
        Me.EditBoxOwner.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(328, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 87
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
        Me.LabelOwner.TabIndex = 72
        Me.LabelOwner.Text = "Account:"
        Me.LabelOwner.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CollapseButton1
        '
        Me.CollapseButton1.Icon = CType(resources.GetObject("CollapseButton1.Icon"), System.Drawing.Icon)
        Me.CollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.CollapseButton1.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton1.Name = "CollapseButton1"
        Me.CollapseButton1.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton1.TabIndex = 0
        Me.CollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ExpandButton1
        '
        Me.ExpandButton1.Icon = CType(resources.GetObject("ExpandButton1.Icon"), System.Drawing.Icon)
        Me.ExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.ExpandButton1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton1.Name = "ExpandButton1"
        Me.ExpandButton1.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton1.TabIndex = 89
        Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TabPageWorkOrdersItem
        '
        Me.TabPageWorkOrdersItem.AutoScroll = True
        Me.TabPageWorkOrdersItem.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabPageWorkOrdersItem.AutoScrollMinSize = New System.Drawing.Size(774, 430)
        Me.TabPageWorkOrdersItem.Controls.Add(Me.POItemsPanel)
        Me.TabPageWorkOrdersItem.Key = "WorkOrderItems"
        Me.TabPageWorkOrdersItem.Location = New System.Drawing.Point(1, 21)
        Me.TabPageWorkOrdersItem.Name = "TabPageWorkOrdersItem"
        Me.TabPageWorkOrdersItem.Padding = New System.Windows.Forms.Padding(5)
        Me.TabPageWorkOrdersItem.Size = New System.Drawing.Size(878, 655)
        Me.TabPageWorkOrdersItem.TabIndex = 0
        Me.TabPageWorkOrdersItem.Text = "Purchase Order Items"
        '
        'POItemsPanel
        '
        Me.POItemsPanel.Controls.Add(Me.UiGroupBox1)
        Me.POItemsPanel.Controls.Add(Me.AddItemGroupBox)
        Me.POItemsPanel.Controls.Add(Me.SelectItemGroupBox4)
        Me.POItemsPanel.Controls.Add(Me.SelectPIGroupBox)
        Me.POItemsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POItemsPanel.Location = New System.Drawing.Point(5, 5)
        Me.POItemsPanel.Name = "POItemsPanel"
        Me.POItemsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.POItemsPanel.Size = New System.Drawing.Size(868, 645)
        Me.POItemsPanel.TabIndex = 0
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.UiGroupBox1.Controls.Add(Me.NumericEditBox1)
        Me.UiGroupBox1.Controls.Add(Me.EditBox5)
        Me.UiGroupBox1.Controls.Add(Me.EditBox2)
        Me.UiGroupBox1.Controls.Add(Me.EditBox1)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.NumericEditBox2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(5, 373)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(858, 64)
        Me.UiGroupBox1.TabIndex = 166
        Me.UiGroupBox1.Text = "Totals"
        '
        'NumericEditBox1
        '
        Me.NumericEditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumericEditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.NumericEditBox1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumericEditBox1, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumericEditBox1, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NumericEditBox1, Obtavo.Windows.Forms.DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumericEditBox1, "Purchase Order Items==>Total")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumericEditBox1, "")
        Me.NumericEditBox1.Location = New System.Drawing.Point(448, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumericEditBox1, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NumericEditBox1, "")
        Me.NumericEditBox1.Name = "NumericEditBox1"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumericEditBox1, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NumericEditBox1, False)
        Me.NumericEditBox1.Size = New System.Drawing.Size(136, 22)
        Me.NumericEditBox1.TabIndex = 9
        Me.NumericEditBox1.Text = "0.00"
        Me.NumericEditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.NumericEditBox1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'EditBox5
        '
        Me.EditBox5.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox5.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox5.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox5, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox5, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox5, Obtavo.Windows.Forms.DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox5, "Purchase Order Items==>Freight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox5, "")
        Me.EditBox5.Location = New System.Drawing.Point(256, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox5, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox5, "")
        Me.EditBox5.Name = "EditBox5"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox5, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox5, False)
        Me.EditBox5.Size = New System.Drawing.Size(88, 22)
        Me.EditBox5.TabIndex = 7
        Me.EditBox5.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'EditBox2
        '
        Me.EditBox2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox2.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox2, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox2, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox2, Obtavo.Windows.Forms.DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox2, "Purchase Order Items==>Handling")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox2, "")
        Me.EditBox2.Location = New System.Drawing.Point(352, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox2, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox2, "")
        Me.EditBox2.Name = "EditBox2"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox2, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox2, False)
        Me.EditBox2.Size = New System.Drawing.Size(88, 22)
        Me.EditBox2.TabIndex = 8
        Me.EditBox2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'EditBox1
        '
        Me.EditBox1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBox1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBox1.BackColor = System.Drawing.Color.White
        Me.EditBox1.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBox1, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBox1, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBox1, Obtavo.Windows.Forms.DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBox1, "Purchase Order Items==>Tax")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBox1, "")
        Me.EditBox1.Location = New System.Drawing.Point(HEIGHT_PO_INFO, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBox1, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBox1, "")
        Me.EditBox1.Name = "EditBox1"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBox1, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBox1, False)
        Me.EditBox1.Size = New System.Drawing.Size(88, 22)
        Me.EditBox1.TabIndex = 6
        Me.EditBox1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(448, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Total:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(HEIGHT_PO_INFO, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Tax:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Subtotal:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(256, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 20)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Freight:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(352, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Handling:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericEditBox2
        '
        Me.NumericEditBox2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NumericEditBox2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.NumericEditBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NumericEditBox2, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NumericEditBox2, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NumericEditBox2, Obtavo.Windows.Forms.DataTypeConstants.[String])
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NumericEditBox2, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NumericEditBox2, "")
        Me.NumericEditBox2.Location = New System.Drawing.Point(16, 40)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NumericEditBox2, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NumericEditBox2, "")
        Me.NumericEditBox2.Name = "NumericEditBox2"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NumericEditBox2, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NumericEditBox2, False)
        Me.NumericEditBox2.Size = New System.Drawing.Size(136, 22)
        Me.NumericEditBox2.TabIndex = 5
        Me.NumericEditBox2.TabStop = False
        Me.NumericEditBox2.Text = "0.00"
        Me.NumericEditBox2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.NumericEditBox2.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'AddItemGroupBox
        '
        Me.AddItemGroupBox.Controls.Add(Me.POEntriesDataGrid)
        Me.AddItemGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddItemGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddItemGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.AddItemGroupBox.Location = New System.Drawing.Point(5, 113)
        Me.AddItemGroupBox.Name = "AddItemGroupBox"
        Me.AddItemGroupBox.Padding = New System.Windows.Forms.Padding(10, 5, 0, 0)
        Me.AddItemGroupBox.Size = New System.Drawing.Size(858, 260)
        Me.AddItemGroupBox.TabIndex = 165
        Me.AddItemGroupBox.Text = "3. Edit Prices"
        '
        'POEntriesDataGrid
        '
        Me.POEntriesDataGrid.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.POEntriesDataGrid.ByWhichColumnToSort = Nothing
        Me.POEntriesDataGrid.ColumnAutoResize = True
        Me.POEntriesDataGrid.ColumnToSort = Nothing
        Me.POEntriesDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POEntriesDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.POEntriesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.POEntriesDataGrid.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.NextCell
        Me.POEntriesDataGrid.ExpandableGroups = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.POEntriesDataGrid.FocusCellFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.None
        Me.POEntriesDataGrid.FocusCellFormatStyle.Key = "FocusedSell"
        Me.POEntriesDataGrid.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.POEntriesDataGrid.FocusCellFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.POEntriesDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.POEntriesDataGrid.GroupByBoxVisible = False
        Me.POEntriesDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.POEntriesDataGrid.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.POEntriesDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.POEntriesDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POEntriesDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        WorkOrderEntityLayout.IsCurrentLayout = True
        WorkOrderEntityLayout.Key = "AddWoEntity"
        WorkOrderEntityLayout.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
        Me.POEntriesDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {WorkOrderEntityLayout})
        Me.POEntriesDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.POEntriesDataGrid.Name = "POEntriesDataGrid"
        Me.POEntriesDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.POEntriesDataGrid.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.POEntriesDataGrid.SelectedFormatStyle.ForeColor = System.Drawing.Color.Empty
        Me.POEntriesDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Silver
        Me.POEntriesDataGrid.SelectedInactiveFormatStyle.BackColorGradient = System.Drawing.Color.Silver
        Me.POEntriesDataGrid.ShowEmptyMessage = False
        Me.POEntriesDataGrid.Size = New System.Drawing.Size(848, 234)
        Me.POEntriesDataGrid.TabIndex = 5
        Me.POEntriesDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.POEntriesDataGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.POEntriesDataGrid.TotalRowFormatStyle.BackColor = System.Drawing.SystemColors.Info
        Me.POEntriesDataGrid.UpdateMode = Janus.Windows.GridEX.UpdateMode.Continuous
        Me.POEntriesDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'SelectItemGroupBox4
        '
        Me.SelectItemGroupBox4.Controls.Add(Me.ItemsMultiColumnCombo)
        Me.SelectItemGroupBox4.Controls.Add(Me.Label13)
        Me.SelectItemGroupBox4.Controls.Add(Me.SearchByComboBox)
        Me.SelectItemGroupBox4.Controls.Add(Me.Label14)
        Me.SelectItemGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.SelectItemGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SelectItemGroupBox4.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.SelectItemGroupBox4.Location = New System.Drawing.Point(5, 59)
        Me.SelectItemGroupBox4.Name = "SelectItemGroupBox4"
        Me.SelectItemGroupBox4.Size = New System.Drawing.Size(858, 54)
        Me.SelectItemGroupBox4.TabIndex = 164
        Me.SelectItemGroupBox4.Text = "2. Select an item"
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.AllowDelete = False
        Me.ItemsMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ItemsMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ItemsMultiColumnCombo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ItemsMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ItemsMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.String)
        WorkOrderItemEntityLayout.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
        Me.ItemsMultiColumnCombo.DesignTimeLayout = WorkOrderItemEntityLayout
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ItemsMultiColumnCombo, "Purchase Order Items==>Select an Item")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(356, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
    End Sub
#End Region

End Class
End Namespace
