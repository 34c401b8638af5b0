Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShippingReferencePane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShippingReferencePane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.RemarksEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ShippingMethodComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.PaymentMethodComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.EditBoxShipTo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CarrierInitialsEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CarrierMultiColumnCombo = New Obtavo.Windows.Forms.ComboBox
        Me.CarrierBillOfLadingEditBox = New Obtavo.Windows.Forms.EditBoxControl
        Me.DriverNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.TrailerNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SealNumberEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.CarrierBillOfLadingLabel = New System.Windows.Forms.Label
        Me.ShippingMethodLabel = New System.Windows.Forms.Label
        Me.DriverNameLabel = New System.Windows.Forms.Label
        Me.TrailerNumberLabel = New System.Windows.Forms.Label
        Me.SealNumberLabel = New System.Windows.Forms.Label
        Me.CarrierLabel = New System.Windows.Forms.Label
        Me.BillOfLadingInstructionsEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.BillOfLadingInstructionsLabel = New System.Windows.Forms.Label
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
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
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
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
        Me.MainPanel.Size = New System.Drawing.Size(336, 425)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.RemarksEditBox)
        Me.ContentPanel.Controls.Add(Me.Label3)
        Me.ContentPanel.Controls.Add(Me.ShippingMethodComboBox)
        Me.ContentPanel.Controls.Add(Me.PaymentMethodComboBox)
        Me.ContentPanel.Controls.Add(Me.EditBoxShipTo)
        Me.ContentPanel.Controls.Add(Me.Label2)
        Me.ContentPanel.Controls.Add(Me.CarrierInitialsEditBox)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.CarrierMultiColumnCombo)
        Me.ContentPanel.Controls.Add(Me.CarrierBillOfLadingEditBox)
        Me.ContentPanel.Controls.Add(Me.DriverNameEditBox)
        Me.ContentPanel.Controls.Add(Me.TrailerNumberEditBox)
        Me.ContentPanel.Controls.Add(Me.SealNumberEditBox)
        Me.ContentPanel.Controls.Add(Me.CarrierBillOfLadingLabel)
        Me.ContentPanel.Controls.Add(Me.ShippingMethodLabel)
        Me.ContentPanel.Controls.Add(Me.DriverNameLabel)
        Me.ContentPanel.Controls.Add(Me.TrailerNumberLabel)
        Me.ContentPanel.Controls.Add(Me.SealNumberLabel)
        Me.ContentPanel.Controls.Add(Me.CarrierLabel)
        Me.ContentPanel.Controls.Add(Me.BillOfLadingInstructionsEditBox)
        Me.ContentPanel.Controls.Add(Me.BillOfLadingInstructionsLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(336, 402)
        Me.ContentPanel.TabIndex = 0
        '
        'RemarksEditBox
        '
        Me.RemarksEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RemarksEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.RemarksEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RemarksEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RemarksEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RemarksEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RemarksEditBox, "Remarks")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RemarksEditBox, "")
        Me.RemarksEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemarksEditBox.Location = New System.Drawing.Point(136, 341)
        Me.RemarksEditBox.MaxLength = 256
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RemarksEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RemarksEditBox, "")
        Me.RemarksEditBox.Multiline = True
        Me.RemarksEditBox.Name = "RemarksEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RemarksEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RemarksEditBox, False)
        Me.RemarksEditBox.Size = New System.Drawing.Size(180, 50)
        Me.RemarksEditBox.TabIndex = 11
        Me.RemarksEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 342)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 20)
        Me.Label3.TabIndex = 151
        Me.Label3.Text = "Remarks:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingMethodComboBox
        '
        Me.ShippingMethodComboBox.AllowDelete = False
        Me.ShippingMethodComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ShippingMethodComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ShippingMethodComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ShippingMethodComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ShippingMethodComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.ShippingMethodComboBox.DesignTimeLayout = GridEXLayout1
        Me.ShippingMethodComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ShippingMethodComboBox, "Shipping Method")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ShippingMethodComboBox, "")
        Me.ShippingMethodComboBox.Image = CType(resources.GetObject("ShippingMethodComboBox.Image"), System.Drawing.Image)
        Me.ShippingMethodComboBox.IsMouseWheelEnabled = True
        Me.ShippingMethodComboBox.Location = New System.Drawing.Point(136, 119)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ShippingMethodComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ShippingMethodComboBox, "")
        Me.ShippingMethodComboBox.Name = "ShippingMethodComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ShippingMethodComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ShippingMethodComboBox, False)
        Me.ShippingMethodComboBox.SelectedItem = Nothing
        Me.ShippingMethodComboBox.SelectedObject = Nothing
        Me.ShippingMethodComboBox.Size = New System.Drawing.Size(180, 22)
        Me.ShippingMethodComboBox.SortName = Nothing
        Me.ShippingMethodComboBox.TabIndex = 4
        Me.ShippingMethodComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.ShippingMethodComboBox.Value = Nothing
        Me.ShippingMethodComboBox.ValueMember = "Id"
        Me.ShippingMethodComboBox.WasSelected = False
        '
        'PaymentMethodComboBox
        '
        Me.PaymentMethodComboBox.AllowDelete = False
        Me.PaymentMethodComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PaymentMethodComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PaymentMethodComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PaymentMethodComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PaymentMethodComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.PaymentMethodComboBox.DesignTimeLayout = GridEXLayout2
        Me.PaymentMethodComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PaymentMethodComboBox, "Payment Method")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PaymentMethodComboBox, "")
        Me.PaymentMethodComboBox.Image = CType(resources.GetObject("PaymentMethodComboBox.Image"), System.Drawing.Image)
        Me.PaymentMethodComboBox.IsMouseWheelEnabled = True
        Me.PaymentMethodComboBox.Location = New System.Drawing.Point(136, 147)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PaymentMethodComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PaymentMethodComboBox, "")
        Me.PaymentMethodComboBox.Name = "PaymentMethodComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PaymentMethodComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PaymentMethodComboBox, False)
        Me.PaymentMethodComboBox.SelectedItem = Nothing
        Me.PaymentMethodComboBox.SelectedObject = Nothing
        Me.PaymentMethodComboBox.Size = New System.Drawing.Size(180, 22)
        Me.PaymentMethodComboBox.SortName = Nothing
        Me.PaymentMethodComboBox.TabIndex = 5
        Me.PaymentMethodComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PaymentMethodComboBox.Value = Nothing
        Me.PaymentMethodComboBox.ValueMember = "Id"
        Me.PaymentMethodComboBox.WasSelected = False
        '
        'EditBoxShipTo
        '
        Me.EditBoxShipTo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EditBoxShipTo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.EditBoxShipTo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.EditBoxShipTo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxShipTo, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxShipTo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxShipTo, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxShipTo, "")
        Me.EditBoxShipTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditBoxShipTo.Location = New System.Drawing.Point(136, 33)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxShipTo, "")
        Me.EditBoxShipTo.Multiline = True
        Me.EditBoxShipTo.Name = "EditBoxShipTo"
        Me.EditBoxShipTo.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxShipTo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxShipTo, False)
        Me.EditBoxShipTo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EditBoxShipTo.Size = New System.Drawing.Size(180, 50)
        Me.EditBoxShipTo.TabIndex = 2
        Me.EditBoxShipTo.TabStop = False
        Me.EditBoxShipTo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 149
        Me.Label2.Text = "Payment Method:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CarrierInitialsEditBox
        '
        Me.CarrierInitialsEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CarrierInitialsEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.CarrierInitialsEditBox.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CarrierInitialsEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CarrierInitialsEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CarrierInitialsEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CarrierInitialsEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CarrierInitialsEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CarrierInitialsEditBox, "")
        Me.CarrierInitialsEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierInitialsEditBox.Location = New System.Drawing.Point(136, 91)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CarrierInitialsEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CarrierInitialsEditBox, "")
        Me.CarrierInitialsEditBox.Name = "CarrierInitialsEditBox"
        Me.CarrierInitialsEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CarrierInitialsEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CarrierInitialsEditBox, False)
        Me.CarrierInitialsEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CarrierInitialsEditBox.TabIndex = 3
        Me.CarrierInitialsEditBox.TabStop = False
        Me.CarrierInitialsEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "Carrier Initials:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CarrierMultiColumnCombo
        '
        Me.CarrierMultiColumnCombo.AllowDelete = True
        Me.CarrierMultiColumnCombo.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CarrierMultiColumnCombo.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CarrierMultiColumnCombo, False)
        Me.CarrierMultiColumnCombo.ControlStyle.ControlColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CarrierMultiColumnCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CarrierMultiColumnCombo, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CarrierMultiColumnCombo, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        GridEXLayout3.LayoutString = resources.GetString("GridEXLayout3.LayoutString")
        Me.CarrierMultiColumnCombo.DesignTimeLayout = GridEXLayout3
        Me.CarrierMultiColumnCombo.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CarrierMultiColumnCombo, "Carrier")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CarrierMultiColumnCombo, EMPTYCOMBO_TEXT)
        Me.CarrierMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierMultiColumnCombo.IsMouseWheelEnabled = True
        Me.CarrierMultiColumnCombo.Location = New System.Drawing.Point(136, 13)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CarrierMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CarrierMultiColumnCombo, "")
        Me.CarrierMultiColumnCombo.Name = "CarrierMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CarrierMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CarrierMultiColumnCombo, False)
        Me.CarrierMultiColumnCombo.SelectedItem = Nothing
        Me.CarrierMultiColumnCombo.SelectedObject = Nothing
        Me.CarrierMultiColumnCombo.Size = New System.Drawing.Size(180, 20)
        Me.CarrierMultiColumnCombo.SortName = Nothing
        Me.CarrierMultiColumnCombo.TabIndex = 1
        Me.CarrierMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.CarrierMultiColumnCombo.Value = Nothing
        Me.CarrierMultiColumnCombo.ValueMember = "Id"
        Me.CarrierMultiColumnCombo.WasSelected = False
        '
        'CarrierBillOfLadingEditBox
        '
        Me.CarrierBillOfLadingEditBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CarrierBillOfLadingEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CarrierBillOfLadingEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CarrierBillOfLadingEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CarrierBillOfLadingEditBox, "Carrier Bill of Lading")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CarrierBillOfLadingEditBox, "")
        Me.CarrierBillOfLadingEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierBillOfLadingEditBox.Location = New System.Drawing.Point(136, 259)
        Me.CarrierBillOfLadingEditBox.MaxLength = "50"
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CarrierBillOfLadingEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CarrierBillOfLadingEditBox, "")
        Me.CarrierBillOfLadingEditBox.Multiline = True
        Me.CarrierBillOfLadingEditBox.Name = "CarrierBillOfLadingEditBox"
        Me.CarrierBillOfLadingEditBox.ReadOnly = False
        Me.CarrierBillOfLadingEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CarrierBillOfLadingEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CarrierBillOfLadingEditBox, False)
        Me.CarrierBillOfLadingEditBox.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.CarrierBillOfLadingEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CarrierBillOfLadingEditBox.TabIndex = 9
        '
        'DriverNameEditBox
        '
        Me.DriverNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DriverNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.DriverNameEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DriverNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DriverNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DriverNameEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DriverNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DriverNameEditBox, "")
        Me.DriverNameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DriverNameEditBox.Location = New System.Drawing.Point(136, 231)
        Me.DriverNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DriverNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DriverNameEditBox, "")
        Me.DriverNameEditBox.Name = "DriverNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DriverNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DriverNameEditBox, False)
        Me.DriverNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DriverNameEditBox.TabIndex = 8
        Me.DriverNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'TrailerNumberEditBox
        '
        Me.TrailerNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TrailerNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TrailerNumberEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TrailerNumberEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TrailerNumberEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TrailerNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TrailerNumberEditBox, "Trailer Number")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TrailerNumberEditBox, "")
        Me.TrailerNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TrailerNumberEditBox.Location = New System.Drawing.Point(136, 203)
        Me.TrailerNumberEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TrailerNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TrailerNumberEditBox, "")
        Me.TrailerNumberEditBox.Name = "TrailerNumberEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TrailerNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TrailerNumberEditBox, False)
        Me.TrailerNumberEditBox.Size = New System.Drawing.Size(180, 20)
        Me.TrailerNumberEditBox.TabIndex = 7
        Me.TrailerNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'SealNumberEditBox
        '
        Me.SealNumberEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SealNumberEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.SealNumberEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SealNumberEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SealNumberEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SealNumberEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SealNumberEditBox, "Seal Number")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SealNumberEditBox, "")
        Me.SealNumberEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SealNumberEditBox.Location = New System.Drawing.Point(136, 175)
        Me.SealNumberEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SealNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SealNumberEditBox, "")
        Me.SealNumberEditBox.Name = "SealNumberEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SealNumberEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SealNumberEditBox, False)
        Me.SealNumberEditBox.Size = New System.Drawing.Size(180, 20)
        Me.SealNumberEditBox.TabIndex = 6
        Me.SealNumberEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'CarrierBillOfLadingLabel
        '
        Me.CarrierBillOfLadingLabel.BackColor = System.Drawing.Color.Transparent
        Me.CarrierBillOfLadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierBillOfLadingLabel.Location = New System.Drawing.Point(3, 259)
        Me.CarrierBillOfLadingLabel.Name = "CarrierBillOfLadingLabel"
        Me.CarrierBillOfLadingLabel.Size = New System.Drawing.Size(154, 20)
        Me.CarrierBillOfLadingLabel.TabIndex = 143
        Me.CarrierBillOfLadingLabel.Text = "Carrier Bill of Lading (CBL):"
        Me.CarrierBillOfLadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShippingMethodLabel
        '
        Me.ShippingMethodLabel.BackColor = System.Drawing.Color.Transparent
        Me.ShippingMethodLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ShippingMethodLabel.Location = New System.Drawing.Point(3, 119)
        Me.ShippingMethodLabel.Name = "ShippingMethodLabel"
        Me.ShippingMethodLabel.Size = New System.Drawing.Size(120, 20)
        Me.ShippingMethodLabel.TabIndex = 141
        Me.ShippingMethodLabel.Text = "Shipping Method:"
        Me.ShippingMethodLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DriverNameLabel
        '
        Me.DriverNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.DriverNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DriverNameLabel.Location = New System.Drawing.Point(3, 231)
        Me.DriverNameLabel.Name = "DriverNameLabel"
        Me.DriverNameLabel.Size = New System.Drawing.Size(120, 20)
        Me.DriverNameLabel.TabIndex = 139
        Me.DriverNameLabel.Text = "Driver Name:"
        Me.DriverNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrailerNumberLabel
        '
        Me.TrailerNumberLabel.BackColor = System.Drawing.Color.Transparent
        Me.TrailerNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TrailerNumberLabel.Location = New System.Drawing.Point(3, 203)
        Me.TrailerNumberLabel.Name = "TrailerNumberLabel"
        Me.TrailerNumberLabel.Size = New System.Drawing.Size(120, 20)
        Me.TrailerNumberLabel.TabIndex = 135
        Me.TrailerNumberLabel.Text = "Trailer No:"
        Me.TrailerNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SealNumberLabel
        '
        Me.SealNumberLabel.BackColor = System.Drawing.Color.Transparent
        Me.SealNumberLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SealNumberLabel.Location = New System.Drawing.Point(3, 175)
        Me.SealNumberLabel.Name = "SealNumberLabel"
        Me.SealNumberLabel.Size = New System.Drawing.Size(120, 20)
        Me.SealNumberLabel.TabIndex = 133
        Me.SealNumberLabel.Text = "Seal No:"
        Me.SealNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CarrierLabel
        '
        Me.CarrierLabel.BackColor = System.Drawing.Color.Transparent
        Me.CarrierLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CarrierLabel.Location = New System.Drawing.Point(3, 13)
        Me.CarrierLabel.Name = "CarrierLabel"
        Me.CarrierLabel.Size = New System.Drawing.Size(120, 20)
        Me.CarrierLabel.TabIndex = 13
        Me.CarrierLabel.Text = "Carrier:"
        Me.CarrierLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BillOfLadingInstructionsEditBox
        '
        Me.BillOfLadingInstructionsEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BillOfLadingInstructionsEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.BillOfLadingInstructionsEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.BillOfLadingInstructionsEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.BillOfLadingInstructionsEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.BillOfLadingInstructionsEditBox, Obtavo.Windows.Forms.DataTypeConstants.NoDataType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.BillOfLadingInstructionsEditBox, "Bill of Lading Instructions")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.BillOfLadingInstructionsEditBox, "")
        Me.BillOfLadingInstructionsEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillOfLadingInstructionsEditBox.Location = New System.Drawing.Point(136, 285)
        Me.BillOfLadingInstructionsEditBox.MaxLength = 256
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.BillOfLadingInstructionsEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.BillOfLadingInstructionsEditBox, "")
        Me.BillOfLadingInstructionsEditBox.Multiline = True
        Me.BillOfLadingInstructionsEditBox.Name = "BillOfLadingInstructionsEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.BillOfLadingInstructionsEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.BillOfLadingInstructionsEditBox, False)
        Me.BillOfLadingInstructionsEditBox.Size = New System.Drawing.Size(180, 50)
        Me.BillOfLadingInstructionsEditBox.TabIndex = 10
        Me.BillOfLadingInstructionsEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'BillOfLadingInstructionsLabel
        '
        Me.BillOfLadingInstructionsLabel.BackColor = System.Drawing.Color.Transparent
        Me.BillOfLadingInstructionsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BillOfLadingInstructionsLabel.Location = New System.Drawing.Point(3, 287)
        Me.BillOfLadingInstructionsLabel.Name = "BillOfLadingInstructionsLabel"
        Me.BillOfLadingInstructionsLabel.Size = New System.Drawing.Size(134, 20)
        Me.BillOfLadingInstructionsLabel.TabIndex = 145
        Me.BillOfLadingInstructionsLabel.Text = "Bill of Lading Instructions:"
        Me.BillOfLadingInstructionsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(336, 1)
        Me.MainErrorSplitter.TabIndex = 4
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
        Me.MainErrorBox.Size = New System.Drawing.Size(336, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 5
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
        Me.TopRebar1.Size = New System.Drawing.Size(336, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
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
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("eb90d3f6-6b09-456e-a3aa-fca59a8597f3")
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
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 451)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(336, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.ImageAndText
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 425)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(336, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 425)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        '
        'CommandClose2
        '
        Me.CommandClose2.Key = COMMAND_Close
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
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
        Me.CommandSave1.Key = COMMAND_Save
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
        Me.CommandClose1.Key = COMMAND_Close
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
        'ShippingReferencePane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.Name = "ShippingReferencePane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(336, 451)
        Me.Title = "Add/Edit Carrier Info"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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

    Friend WithEvents UiCommandBarService As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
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
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CarrierMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents CarrierBillOfLadingEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents BillOfLadingInstructionsEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DriverNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TrailerNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents SealNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents BillOfLadingInstructionsLabel As System.Windows.Forms.Label
    Friend WithEvents CarrierBillOfLadingLabel As System.Windows.Forms.Label
    Friend WithEvents ShippingMethodLabel As System.Windows.Forms.Label
    Friend WithEvents DriverNameLabel As System.Windows.Forms.Label
    Friend WithEvents TrailerNumberLabel As System.Windows.Forms.Label
    Friend WithEvents SealNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CarrierLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CarrierInitialsEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PaymentMethodComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents ShippingMethodComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents RemarksEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EditBoxShipTo As Janus.Windows.GridEX.EditControls.EditBox
End Class
End Namespace
