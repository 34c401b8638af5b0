Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports System.Windows.Forms

Namespace Forms.Panes

    Partial Public Class PurchaseOrderAddPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart2()
            Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout6 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout11 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim GridEXLayout12 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseOrderAddPane))
            '
            'ShipFromEditBox
            '
            Me.ShipFromEditBox.Location = New System.Drawing.Point(196, 96)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShipFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ShipFromEditBox, "")
            Me.ShipFromEditBox.Multiline = True
            Me.ShipFromEditBox.Name = "ShipFromEditBox"
            Me.ShipFromEditBox.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShipFromEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ShipFromEditBox, False)
            Me.ShipFromEditBox.Size = New System.Drawing.Size(180, 72)
            Me.ShipFromEditBox.TabIndex = 18
            Me.ShipFromEditBox.TabStop = False
            Me.ShipFromEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'LabelShipFrom
            '
            Me.LabelShipFrom.BackColor = System.Drawing.Color.Transparent
            Me.LabelShipFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelShipFrom.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelShipFrom.Location = New System.Drawing.Point(196, 56)
            Me.LabelShipFrom.Name = "LabelShipFrom"
            Me.LabelShipFrom.Size = New System.Drawing.Size(100, 16)
            Me.LabelShipFrom.TabIndex = 97
            Me.LabelShipFrom.Text = "Shipped From:"
            Me.LabelShipFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'BillToEditBox
            '
            Me.BillToEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.BillToEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.BillToEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillToEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillToEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.BillToEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillToEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillToEditBox, "")
            Me.BillToEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.BillToEditBox.Location = New System.Drawing.Point(384, 96)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillToEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.BillToEditBox, "")
            Me.BillToEditBox.Multiline = True
            Me.BillToEditBox.Name = "BillToEditBox"
            Me.BillToEditBox.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillToEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.BillToEditBox, False)
            Me.BillToEditBox.Size = New System.Drawing.Size(180, 72)
            Me.BillToEditBox.TabIndex = 20
            Me.BillToEditBox.TabStop = False
            Me.BillToEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'ShipToEditBox
            '
            Me.ShipToEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ShipToEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.ShipToEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShipToEditBox, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShipToEditBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ShipToEditBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShipToEditBox, "")
            Me.ShipToEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.ShipToEditBox.Location = New System.Drawing.Point(8, 96)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ShipToEditBox, "")
            Me.ShipToEditBox.Multiline = True
            Me.ShipToEditBox.Name = "ShipToEditBox"
            Me.ShipToEditBox.ReadOnly = True
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShipToEditBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ShipToEditBox, False)
            Me.ShipToEditBox.Size = New System.Drawing.Size(180, 72)
            Me.ShipToEditBox.TabIndex = 16
            Me.ShipToEditBox.TabStop = False
            Me.ShipToEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'LabelShipTo
            '
            Me.LabelShipTo.BackColor = System.Drawing.Color.Transparent
            Me.LabelShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelShipTo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LabelShipTo.Location = New System.Drawing.Point(8, 56)
            Me.LabelShipTo.Name = "LabelShipTo"
            Me.LabelShipTo.Size = New System.Drawing.Size(100, 16)
            Me.LabelShipTo.TabIndex = 99
            Me.LabelShipTo.Text = "Consigned To:"
            Me.LabelShipTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelBillTo
            '
            Me.LabelBillTo.BackColor = System.Drawing.Color.Transparent
            Me.LabelBillTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.LabelBillTo.Location = New System.Drawing.Point(384, 56)
            Me.LabelBillTo.Name = "LabelBillTo"
            Me.LabelBillTo.Size = New System.Drawing.Size(100, 16)
            Me.LabelBillTo.TabIndex = 98
            Me.LabelBillTo.Text = "Billing Information:"
            Me.LabelBillTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'WOandShippRefPanel
            '
            Me.WOandShippRefPanel.Controls.Add(Me.UiGroupBoxWorkOrderData)
            Me.WOandShippRefPanel.Controls.Add(Me.UiGroupBox2)
            Me.WOandShippRefPanel.Controls.Add(Me.ExpandButton3)
            Me.WOandShippRefPanel.Dock = System.Windows.Forms.DockStyle.Top
            Me.WOandShippRefPanel.Location = New System.Drawing.Point(5, 289)
            Me.WOandShippRefPanel.Name = "WOandShippRefPanel"
            Me.WOandShippRefPanel.Size = New System.Drawing.Size(858, 146)
            Me.WOandShippRefPanel.TabIndex = 164
            '
            'UiGroupBoxWorkOrderData
            '
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.CollapseButton13)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonDeleteReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonEditReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.UiButtonAddReference)
            Me.UiGroupBoxWorkOrderData.Controls.Add(Me.DataGridReferences)
            Me.UiGroupBoxWorkOrderData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBoxWorkOrderData.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            Me.UiGroupBoxWorkOrderData.Location = New System.Drawing.Point(0, 0)
            Me.UiGroupBoxWorkOrderData.Name = "UiGroupBoxWorkOrderData"
            Me.UiGroupBoxWorkOrderData.Padding = New System.Windows.Forms.Padding(10, 5, 10, 22)
            Me.UiGroupBoxWorkOrderData.Size = New System.Drawing.Size(339, 146)
            Me.UiGroupBoxWorkOrderData.TabIndex = 0
            Me.UiGroupBoxWorkOrderData.Text = "   Purchase Order References"
            '
            'CollapseButton13
            '
            Me.CollapseButton13.Icon = CType(resources.GetObject("CollapseButton13.Icon"), System.Drawing.Icon)
            Me.CollapseButton13.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.CollapseButton13.Location = New System.Drawing.Point(0, 0)
            Me.CollapseButton13.Name = "CollapseButton13"
            Me.CollapseButton13.Size = New System.Drawing.Size(13, 13)
            Me.CollapseButton13.TabIndex = 0
            Me.CollapseButton13.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'UiButtonDeleteReference
            '
            Me.UiButtonDeleteReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonDeleteReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonDeleteReference.Location = New System.Drawing.Point(146, 124)
            Me.UiButtonDeleteReference.Name = "UiButtonDeleteReference"
            Me.UiButtonDeleteReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonDeleteReference.TabIndex = 4
            Me.UiButtonDeleteReference.Text = "Remove"
            '
            'UiButtonEditReference
            '
            Me.UiButtonEditReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonEditReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonEditReference.Location = New System.Drawing.Point(78, 124)
            Me.UiButtonEditReference.Name = "UiButtonEditReference"
            Me.UiButtonEditReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonEditReference.TabIndex = 3
            Me.UiButtonEditReference.Text = "Edit..."
            '
            'UiButtonAddReference
            '
            Me.UiButtonAddReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonAddReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonAddReference.Location = New System.Drawing.Point(10, 124)
            Me.UiButtonAddReference.Name = "UiButtonAddReference"
            Me.UiButtonAddReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonAddReference.TabIndex = 2
            Me.UiButtonAddReference.Text = "Add..."
            '
            'DataGridReferences
            '
            Me.DataGridReferences.AlternatingColors = True
            Me.DataGridReferences.ByWhichColumnToSort = Nothing
            Me.DataGridReferences.ColumnAutoResize = True
            Me.DataGridReferences.ColumnToSort = Nothing
            Me.DataGridReferences.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridReferences.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.DataGridReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.GroupByBoxVisible = False
            Me.DataGridReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.DataGridReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.DataGridReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout1.IsCurrentLayout = True
            GridEXLayout1.Key = "ReferencesGrid"
            GridEXLayout1.LayoutString = resources.GetString("GridEXLayout5.LayoutString")
            Me.DataGridReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout1})
            Me.DataGridReferences.Location = New System.Drawing.Point(10, 23)
            Me.DataGridReferences.Name = "DataGridReferences"
            Me.DataGridReferences.RepeatHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            Me.DataGridReferences.ShowEmptyMessage = False
            Me.DataGridReferences.Size = New System.Drawing.Size(319, 98)
            Me.DataGridReferences.TabIndex = 1
            Me.DataGridReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextCell
            Me.DataGridReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'UiGroupBox2
            '
            Me.UiGroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.UiGroupBox2.Controls.Add(Me.UiButtonRemoveShippingReference)
            Me.UiGroupBox2.Controls.Add(Me.UiButtonEditShippingReference)
            Me.UiGroupBox2.Controls.Add(Me.UiButtonAddShippingReference)
            Me.UiGroupBox2.Controls.Add(Me.DataGridShippingReferences)
            Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            Me.UiGroupBox2.Location = New System.Drawing.Point(336, 0)
            Me.UiGroupBox2.Name = "UiGroupBox2"
            Me.UiGroupBox2.Padding = New System.Windows.Forms.Padding(10, 5, 5, 22)
            Me.UiGroupBox2.Size = New System.Drawing.Size(339, 146)
            Me.UiGroupBox2.TabIndex = 1
            Me.UiGroupBox2.Text = "Inbound Shipping References"
            '
            'UiButtonRemoveShippingReference
            '
            Me.UiButtonRemoveShippingReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonRemoveShippingReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonRemoveShippingReference.Location = New System.Drawing.Point(146, 124)
            Me.UiButtonRemoveShippingReference.Name = "UiButtonRemoveShippingReference"
            Me.UiButtonRemoveShippingReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonRemoveShippingReference.TabIndex = 3
            Me.UiButtonRemoveShippingReference.Text = "Remove"
            '
            'UiButtonEditShippingReference
            '
            Me.UiButtonEditShippingReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonEditShippingReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonEditShippingReference.Location = New System.Drawing.Point(78, 124)
            Me.UiButtonEditShippingReference.Name = "UiButtonEditShippingReference"
            Me.UiButtonEditShippingReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonEditShippingReference.TabIndex = 2
            Me.UiButtonEditShippingReference.Text = "Edit..."
            '
            'UiButtonAddShippingReference
            '
            Me.UiButtonAddShippingReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.UiButtonAddShippingReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.UiButtonAddShippingReference.Location = New System.Drawing.Point(10, 124)
            Me.UiButtonAddShippingReference.Name = "UiButtonAddShippingReference"
            Me.UiButtonAddShippingReference.Size = New System.Drawing.Size(60, 20)
            Me.UiButtonAddShippingReference.TabIndex = 1
            Me.UiButtonAddShippingReference.Text = "Add..."
            '
            'DataGridShippingReferences
            '
            Me.DataGridShippingReferences.AlternatingColors = True
            Me.DataGridShippingReferences.ByWhichColumnToSort = Nothing
            Me.DataGridShippingReferences.ColumnAutoResize = True
            Me.DataGridShippingReferences.ColumnToSort = Nothing
            Me.DataGridShippingReferences.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridShippingReferences.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            Me.DataGridShippingReferences.EmptyMessage = GRID_EMPTY_MESSAGE
            Me.DataGridShippingReferences.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            Me.DataGridShippingReferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridShippingReferences.GroupByBoxVisible = False
            Me.DataGridShippingReferences.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
            Me.DataGridShippingReferences.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            Me.DataGridShippingReferences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            Me.DataGridShippingReferences.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
            Me.DataGridShippingReferences.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DataGridShippingReferences.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            GridEXLayout2.IsCurrentLayout = True
            GridEXLayout2.Key = "ReferencesGrid"
            GridEXLayout2.LayoutString = resources.GetString("GridEXLayout6.LayoutString")
            Me.DataGridShippingReferences.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout2})
            Me.DataGridShippingReferences.Location = New System.Drawing.Point(10, 23)
            Me.DataGridShippingReferences.Name = "DataGridShippingReferences"
            Me.DataGridShippingReferences.ShowEmptyMessage = False
            Me.DataGridShippingReferences.Size = New System.Drawing.Size(324, 98)
            Me.DataGridShippingReferences.TabIndex = 0
            Me.DataGridShippingReferences.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextCell
            Me.DataGridShippingReferences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'ExpandButton3
            '
            Me.ExpandButton3.Icon = CType(resources.GetObject("ExpandButton3.Icon"), System.Drawing.Icon)
            Me.ExpandButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.ExpandButton3.Location = New System.Drawing.Point(0, 0)
            Me.ExpandButton3.Name = "ExpandButton3"
            Me.ExpandButton3.Size = New System.Drawing.Size(13, 13)
            Me.ExpandButton3.TabIndex = 163
            Me.ExpandButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'PurchaseOrderInfoGroupBox
            '
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.TotalComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.PaymentTermsComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.AuthorizedByComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.ComboBoxRequestor)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.POStatusComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.HandlingComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.FreightComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.TaxComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.SubtotalComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.SalesPersonComboBox)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.TotalLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.PaymentTermsLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.TaxLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.SubtotalLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.FreightLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.HandlingLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.POStatusLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.SalesPersonLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.RequestorLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.AuthorizedByLabel)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.CollapseButton2)
            Me.PurchaseOrderInfoGroupBox.Controls.Add(Me.ExpandButton2)
            Me.PurchaseOrderInfoGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.PurchaseOrderInfoGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.PurchaseOrderInfoGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            Me.PurchaseOrderInfoGroupBox.Location = New System.Drawing.Point(5, 133)
            Me.PurchaseOrderInfoGroupBox.Name = "PurchaseOrderInfoGroupBox"
            Me.PurchaseOrderInfoGroupBox.Size = New System.Drawing.Size(858, 156)
            Me.PurchaseOrderInfoGroupBox.TabIndex = 1
            Me.PurchaseOrderInfoGroupBox.Text = "   Purchase Order Info"
            '
            'TotalComboBox
            '
            Me.TotalComboBox.AllowDelete = False
            Me.TotalComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TotalComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TotalComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout3.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
            Me.TotalComboBox.DesignTimeLayout = GridEXLayout3
            Me.TotalComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalComboBox, "General==>Total")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalComboBox, "")
            Me.TotalComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TotalComboBox.Location = New System.Drawing.Point(400, 130)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalComboBox, "")
            Me.TotalComboBox.Name = "TotalComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TotalComboBox, False)
            Me.TotalComboBox.SelectedItem = Nothing
            Me.TotalComboBox.SelectedObject = Nothing
            Me.TotalComboBox.Size = New System.Drawing.Size(180, 20)
            Me.TotalComboBox.SortName = Nothing
            Me.TotalComboBox.TabIndex = 10
            Me.TotalComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.TotalComboBox.Value = Nothing
            Me.TotalComboBox.ValueMember = "RealIdentity"
            '
            'PaymentTermsComboBox
            '
            Me.PaymentTermsComboBox.AllowDelete = False
            Me.PaymentTermsComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.PaymentTermsComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PaymentTermsComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PaymentTermsComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.PaymentTermsComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout4.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
            Me.PaymentTermsComboBox.DesignTimeLayout = GridEXLayout4
            Me.PaymentTermsComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.PaymentTermsComboBox, "General==>Payment terms")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.PaymentTermsComboBox, "")
            Me.PaymentTermsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PaymentTermsComboBox.Location = New System.Drawing.Point(90, 130)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.PaymentTermsComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.PaymentTermsComboBox, "")
            Me.PaymentTermsComboBox.Name = "PaymentTermsComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PaymentTermsComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.PaymentTermsComboBox, False)
            Me.PaymentTermsComboBox.SelectedItem = Nothing
            Me.PaymentTermsComboBox.SelectedObject = Nothing
            Me.PaymentTermsComboBox.Size = New System.Drawing.Size(180, 20)
            Me.PaymentTermsComboBox.SortName = Nothing
            Me.PaymentTermsComboBox.TabIndex = 5
            Me.PaymentTermsComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.PaymentTermsComboBox.Value = Nothing
            Me.PaymentTermsComboBox.ValueMember = "RealIdentity"
            '
            'AuthorizedByComboBox
            '
            Me.AuthorizedByComboBox.AllowDelete = False
            Me.AuthorizedByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.AuthorizedByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AuthorizedByComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AuthorizedByComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.AuthorizedByComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout5.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
            Me.AuthorizedByComboBox.DesignTimeLayout = GridEXLayout5
            Me.AuthorizedByComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.AuthorizedByComboBox, "General==>Authorized by")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.AuthorizedByComboBox, "")
            Me.AuthorizedByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.AuthorizedByComboBox.Location = New System.Drawing.Point(90, 102)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.AuthorizedByComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.AuthorizedByComboBox, "")
            Me.AuthorizedByComboBox.Name = "AuthorizedByComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AuthorizedByComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.AuthorizedByComboBox, False)
            Me.AuthorizedByComboBox.SelectedItem = Nothing
            Me.AuthorizedByComboBox.SelectedObject = Nothing
            Me.AuthorizedByComboBox.Size = New System.Drawing.Size(180, 20)
            Me.AuthorizedByComboBox.SortName = Nothing
            Me.AuthorizedByComboBox.TabIndex = 4
            Me.AuthorizedByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.AuthorizedByComboBox.Value = Nothing
            Me.AuthorizedByComboBox.ValueMember = "RealIdentity"
            '
            'ComboBoxRequestor
            '
            Me.ComboBoxRequestor.AllowDelete = False
            Me.ComboBoxRequestor.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.ComboBoxRequestor.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ComboBoxRequestor, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ComboBoxRequestor, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.ComboBoxRequestor, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout6.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
            Me.ComboBoxRequestor.DesignTimeLayout = GridEXLayout6
            Me.ComboBoxRequestor.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.ComboBoxRequestor, "General==>Requestor")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.ComboBoxRequestor, "")
            Me.ComboBoxRequestor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ComboBoxRequestor.Location = New System.Drawing.Point(90, 74)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.ComboBoxRequestor, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.ComboBoxRequestor, "")
            Me.ComboBoxRequestor.Name = "ComboBoxRequestor"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ComboBoxRequestor, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.ComboBoxRequestor, False)
            Me.ComboBoxRequestor.SelectedItem = Nothing
            Me.ComboBoxRequestor.SelectedObject = Nothing
            Me.ComboBoxRequestor.Size = New System.Drawing.Size(180, 20)
            Me.ComboBoxRequestor.SortName = Nothing
            Me.ComboBoxRequestor.TabIndex = 3
            Me.ComboBoxRequestor.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.ComboBoxRequestor.Value = Nothing
            Me.ComboBoxRequestor.ValueMember = "RealIdentity"
            '
            'POStatusComboBox
            '
            Me.POStatusComboBox.AllowDelete = False
            Me.POStatusComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.POStatusComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.POStatusComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.POStatusComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.POStatusComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout7.LayoutString = resources.GetString("GridEXLayout11.LayoutString")
            Me.POStatusComboBox.DesignTimeLayout = GridEXLayout7
            Me.POStatusComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.POStatusComboBox, "General==>PO Status")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.POStatusComboBox, "")
            Me.POStatusComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.POStatusComboBox.Location = New System.Drawing.Point(90, 46)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.POStatusComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.POStatusComboBox, "")
            Me.POStatusComboBox.Name = "POStatusComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.POStatusComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.POStatusComboBox, False)
            Me.POStatusComboBox.SelectedItem = Nothing
            Me.POStatusComboBox.SelectedObject = Nothing
            Me.POStatusComboBox.Size = New System.Drawing.Size(180, 20)
            Me.POStatusComboBox.SortName = Nothing
            Me.POStatusComboBox.TabIndex = 2
            Me.POStatusComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.POStatusComboBox.Value = Nothing
            Me.POStatusComboBox.ValueMember = "RealIdentity"
            '
            'HandlingComboBox
            '
            Me.HandlingComboBox.AllowDelete = False
            Me.HandlingComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.HandlingComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.HandlingComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.HandlingComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.HandlingComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout8.LayoutString = resources.GetString("GridEXLayout12.LayoutString")
            Me.HandlingComboBox.DesignTimeLayout = GridEXLayout8
            Me.HandlingComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.HandlingComboBox, "General==>Handling")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.HandlingComboBox, "")
            Me.HandlingComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.HandlingComboBox.Location = New System.Drawing.Point(400, 102)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.HandlingComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.HandlingComboBox, "")
            Me.HandlingComboBox.Name = "HandlingComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.HandlingComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.HandlingComboBox, False)
            Me.HandlingComboBox.SelectedItem = Nothing
            Me.HandlingComboBox.SelectedObject = Nothing
            Me.HandlingComboBox.Size = New System.Drawing.Size(180, 20)
            Me.HandlingComboBox.SortName = Nothing
            Me.HandlingComboBox.TabIndex = 9
            Me.HandlingComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.HandlingComboBox.Value = Nothing
            Me.HandlingComboBox.ValueMember = "RealIdentity"
            '
            'FreightComboBox
            '
            Me.FreightComboBox.AllowDelete = False
            Me.FreightComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.FreightComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FreightComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FreightComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.FreightComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout9.LayoutString = resources.GetString("GridEXLayout13.LayoutString")
            Me.FreightComboBox.DesignTimeLayout = GridEXLayout9
            Me.FreightComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.FreightComboBox, "General==>Freight")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.FreightComboBox, "")
            Me.FreightComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FreightComboBox.Location = New System.Drawing.Point(400, 74)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.FreightComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.FreightComboBox, "")
            Me.FreightComboBox.Name = "FreightComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FreightComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.FreightComboBox, False)
            Me.FreightComboBox.SelectedItem = Nothing
            Me.FreightComboBox.SelectedObject = Nothing
            Me.FreightComboBox.Size = New System.Drawing.Size(180, 20)
            Me.FreightComboBox.SortName = Nothing
            Me.FreightComboBox.TabIndex = 8
            Me.FreightComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.FreightComboBox.Value = Nothing
            Me.FreightComboBox.ValueMember = "RealIdentity"
            '
            'TaxComboBox
            '
            Me.TaxComboBox.AllowDelete = False
            Me.TaxComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.TaxComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TaxComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TaxComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.TaxComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout10.LayoutString = resources.GetString("GridEXLayout14.LayoutString")
            Me.TaxComboBox.DesignTimeLayout = GridEXLayout10
            Me.TaxComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.TaxComboBox, "General==>Tax")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.TaxComboBox, "")
            Me.TaxComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TaxComboBox.Location = New System.Drawing.Point(400, 46)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.TaxComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.TaxComboBox, "")
            Me.TaxComboBox.Name = "TaxComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TaxComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.TaxComboBox, False)
            Me.TaxComboBox.SelectedItem = Nothing
            Me.TaxComboBox.SelectedObject = Nothing
            Me.TaxComboBox.Size = New System.Drawing.Size(180, 20)
            Me.TaxComboBox.SortName = Nothing
            Me.TaxComboBox.TabIndex = 7
            Me.TaxComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.TaxComboBox.Value = Nothing
            Me.TaxComboBox.ValueMember = "RealIdentity"
            '
            'SubtotalComboBox
            '
            Me.SubtotalComboBox.AllowDelete = False
            Me.SubtotalComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.SubtotalComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SubtotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SubtotalComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.SubtotalComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout11.LayoutString = resources.GetString("GridEXLayout15.LayoutString")
            Me.SubtotalComboBox.DesignTimeLayout = GridEXLayout11
            Me.SubtotalComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.SubtotalComboBox, "General==>Subtotal")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.SubtotalComboBox, "")
            Me.SubtotalComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SubtotalComboBox.Location = New System.Drawing.Point(400, 18)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.SubtotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.SubtotalComboBox, "")
            Me.SubtotalComboBox.Name = "SubtotalComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SubtotalComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.SubtotalComboBox, False)
            Me.SubtotalComboBox.SelectedItem = Nothing
            Me.SubtotalComboBox.SelectedObject = Nothing
            Me.SubtotalComboBox.Size = New System.Drawing.Size(180, 20)
            Me.SubtotalComboBox.SortName = Nothing
            Me.SubtotalComboBox.TabIndex = 6
            Me.SubtotalComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            Me.SubtotalComboBox.Value = Nothing
            Me.SubtotalComboBox.ValueMember = "RealIdentity"
            '
            'SalesPersonComboBox
            '
            Me.SalesPersonComboBox.AllowDelete = False
            Me.SalesPersonComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.SalesPersonComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SalesPersonComboBox, True)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SalesPersonComboBox, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.SalesPersonComboBox, Obtavo.Windows.Forms.DataTypeConstants.Text)
            GridEXLayout12.LayoutString = resources.GetString("GridEXLayout16.LayoutString")
            Me.SalesPersonComboBox.DesignTimeLayout = GridEXLayout12
            Me.SalesPersonComboBox.DisplayMember = "Name"
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.SalesPersonComboBox, "General==>Sales Person")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.SalesPersonComboBox, "")
            Me.SalesPersonComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.SalesPersonComboBox.Location = New System.Drawing.Point(90, 18)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.SalesPersonComboBox, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.SalesPersonComboBox, "")
            Me.SalesPersonComboBox.Name = "SalesPersonComboBox"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SalesPersonComboBox, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.SalesPersonComboBox, False)
            Me.SalesPersonComboBox.SelectedItem = Nothing
            Me.SalesPersonComboBox.SelectedObject = Nothing
        End Sub

#End Region

    End Class

End Namespace
