Namespace Forms.Panes
Partial Public Class InventoryManagementPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryManagementPane))
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout10 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout11 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout12 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        '
        'EditColorUiButton
        '
        Me.EditColorUiButton.TabIndex = 3
        Me.EditColorUiButton.Text = "Edit..."
        '
        'AddColorUiButton
        '
        Me.AddColorUiButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddColorUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddColorUiButton.Location = New System.Drawing.Point(5, 108)
        Me.AddColorUiButton.Name = "AddColorUiButton"
        Me.AddColorUiButton.Size = New System.Drawing.Size(64, 20)
        Me.AddColorUiButton.TabIndex = 2
        Me.AddColorUiButton.Text = "Add..."
        '
        'ColorDataGrid
        '
        Me.ColorDataGrid.ByWhichColumnToSort = Nothing
        Me.ColorDataGrid.ColumnAutoResize = True
        Me.ColorDataGrid.ColumnToSort = Nothing
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.ColorDataGrid.DesignTimeLayout = GridEXLayout7
        Me.ColorDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ColorDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.ColorDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ColorDataGrid.GroupByBoxVisible = False
        Me.ColorDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ColorDataGrid.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.ColorDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ColorDataGrid.Location = New System.Drawing.Point(5, 18)
        Me.ColorDataGrid.Name = "ColorDataGrid"
        Me.ColorDataGrid.ShowEmptyMessage = False
        Me.ColorDataGrid.Size = New System.Drawing.Size(289, 87)
        Me.ColorDataGrid.TabIndex = 1
        Me.ColorDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ColorDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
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
        Me.ExpandButton1.TabIndex = 0
        Me.ExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiTabPageDimensions
        '
        Me.UiTabPageDimensions.AutoScroll = True
        Me.UiTabPageDimensions.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.UiTabPageDimensions.AutoScrollMinSize = New System.Drawing.Size(676, 472)
        Me.UiTabPageDimensions.Controls.Add(Me.PanelRatioDifinition)
        Me.UiTabPageDimensions.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageDimensions.Name = "UiTabPageDimensions"
        Me.UiTabPageDimensions.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageDimensions.Size = New System.Drawing.Size(718, 506)
        Me.UiTabPageDimensions.TabIndex = 100
        Me.UiTabPageDimensions.Text = "Dimensions"
        Me.UiTabPageDimensions.Visible = False
        '
        'PanelRatioDifinition
        '
        Me.PanelRatioDifinition.Controls.Add(Me.UiGroupBoxMasterCartonDefinition)
        Me.PanelRatioDifinition.Controls.Add(Me.GenericPricesGroupBox)
        Me.PanelRatioDifinition.Controls.Add(Me.UiGroupBoxMeasurmentDifinition)
        Me.PanelRatioDifinition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRatioDifinition.Location = New System.Drawing.Point(5, 5)
        Me.PanelRatioDifinition.Name = "PanelRatioDifinition"
        Me.PanelRatioDifinition.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelRatioDifinition.Size = New System.Drawing.Size(708, 496)
        Me.PanelRatioDifinition.TabIndex = 100
        '
        'UiGroupBoxMasterCartonDefinition
        '
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.DimensionsCollapseButton3)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.UiButtonAddRatio)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.UiButtonEditRatio)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.UiButtonDeleteRatio)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.ItemRatioDataGrid)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.Label6)
        Me.UiGroupBoxMasterCartonDefinition.Controls.Add(Me.DimensionsExpandButton3)
        Me.UiGroupBoxMasterCartonDefinition.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBoxMasterCartonDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxMasterCartonDefinition.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxMasterCartonDefinition.Location = New System.Drawing.Point(5, 275)
        Me.UiGroupBoxMasterCartonDefinition.Name = "UiGroupBoxMasterCartonDefinition"
        Me.UiGroupBoxMasterCartonDefinition.Padding = New System.Windows.Forms.Padding(10, 5, 0, 36)
        Me.UiGroupBoxMasterCartonDefinition.Size = New System.Drawing.Size(698, HEIGHT_GROUPBOX_Ratios)
        Me.UiGroupBoxMasterCartonDefinition.TabIndex = 2
        Me.UiGroupBoxMasterCartonDefinition.Text = "  Item Master Package Definition"
        '
        'DimensionsCollapseButton3
        '
        Me.DimensionsCollapseButton3.Icon = CType(resources.GetObject("DimensionsCollapseButton3.Icon"), System.Drawing.Icon)
        Me.DimensionsCollapseButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.DimensionsCollapseButton3.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCollapseButton3.Name = "DimensionsCollapseButton3"
        Me.DimensionsCollapseButton3.Size = New System.Drawing.Size(13, 13)
        Me.DimensionsCollapseButton3.TabIndex = 5
        Me.DimensionsCollapseButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiButtonAddRatio
        '
        Me.UiButtonAddRatio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonAddRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonAddRatio.Image = CType(resources.GetObject("UiButtonAddRatio.Image"), System.Drawing.Image)
        Me.UiButtonAddRatio.Location = New System.Drawing.Point(10, 170)
        Me.UiButtonAddRatio.Name = "UiButtonAddRatio"
        Me.UiButtonAddRatio.Size = New System.Drawing.Size(124, 24)
        Me.UiButtonAddRatio.TabIndex = 2
        Me.UiButtonAddRatio.Text = "Add..."
        Me.UiButtonAddRatio.ToolTipText = "Add new master package configuration"
        '
        'UiButtonEditRatio
        '
        Me.UiButtonEditRatio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonEditRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonEditRatio.Image = CType(resources.GetObject("UiButtonEditRatio.Image"), System.Drawing.Image)
        Me.UiButtonEditRatio.Location = New System.Drawing.Point(146, 170)
        Me.UiButtonEditRatio.Name = "UiButtonEditRatio"
        Me.UiButtonEditRatio.Size = New System.Drawing.Size(124, 24)
        Me.UiButtonEditRatio.TabIndex = 3
        Me.UiButtonEditRatio.Text = "Edit..."
        '
        'UiButtonDeleteRatio
        '
        Me.UiButtonDeleteRatio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonDeleteRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiButtonDeleteRatio.Image = CType(resources.GetObject("UiButtonDeleteRatio.Image"), System.Drawing.Image)
        Me.UiButtonDeleteRatio.Location = New System.Drawing.Point(282, 170)
        Me.UiButtonDeleteRatio.Name = "UiButtonDeleteRatio"
        Me.UiButtonDeleteRatio.Size = New System.Drawing.Size(124, 24)
        Me.UiButtonDeleteRatio.TabIndex = 4
        Me.UiButtonDeleteRatio.Text = "Delete"
        Me.UiButtonDeleteRatio.Visible = False
        '
        'ItemRatioDataGrid
        '
        Me.ItemRatioDataGrid.AlternatingColors = True
        Me.ItemRatioDataGrid.ByWhichColumnToSort = Nothing
        Me.ItemRatioDataGrid.ColumnAutoResize = True
        Me.ItemRatioDataGrid.ColumnToSort = Nothing
        Me.ItemRatioDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemRatioDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.ItemRatioDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.ItemRatioDataGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.ItemRatioDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.ItemRatioDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ItemRatioDataGrid.GroupByBoxVisible = False
        Me.ItemRatioDataGrid.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.ItemRatioDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.ItemRatioDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Outlook2003
        Me.ItemRatioDataGrid.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ItemRatioDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.ItemRatioDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ItemRatioDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemRatioDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout8.IsCurrentLayout = True
        GridEXLayout8.Key = "MastercartonGrid"
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.ItemRatioDataGrid.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout8})
        Me.ItemRatioDataGrid.Location = New System.Drawing.Point(10, 23)
        Me.ItemRatioDataGrid.Name = "ItemRatioDataGrid"
        Me.ItemRatioDataGrid.RecordNavigator = True
        Me.ItemRatioDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.ItemRatioDataGrid.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemRatioDataGrid.ShowEmptyMessage = False
        Me.ItemRatioDataGrid.Size = New System.Drawing.Size(688, 138)
        Me.ItemRatioDataGrid.TabIndex = 0
        Me.ItemRatioDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.ControlNavigation
        Me.ItemRatioDataGrid.TableSpacing = 11
        Me.ItemRatioDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Weight:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DimensionsExpandButton3
        '
        Me.DimensionsExpandButton3.Icon = CType(resources.GetObject("DimensionsExpandButton3.Icon"), System.Drawing.Icon)
        Me.DimensionsExpandButton3.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.DimensionsExpandButton3.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsExpandButton3.Name = "DimensionsExpandButton3"
        Me.DimensionsExpandButton3.Size = New System.Drawing.Size(13, 13)
        Me.DimensionsExpandButton3.TabIndex = 6
        Me.DimensionsExpandButton3.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GenericPricesGroupBox
        '
        Me.GenericPricesGroupBox.Controls.Add(Me.DimensionsCollapseButton2)
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericCurrencyComboBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericSellPriceNumericEditBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.GenericBuyPriceNumericEditBox)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label16)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label5)
        Me.GenericPricesGroupBox.Controls.Add(Me.Label13)
        Me.GenericPricesGroupBox.Controls.Add(Me.DimensionsExpandButton2)
        Me.GenericPricesGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GenericPricesGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericPricesGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.GenericPricesGroupBox.Location = New System.Drawing.Point(5, 171)
        Me.GenericPricesGroupBox.Name = "GenericPricesGroupBox"
        Me.GenericPricesGroupBox.Size = New System.Drawing.Size(698, HEIGHT_GROUPBOX_Pricing)
        Me.GenericPricesGroupBox.TabIndex = 1
        Me.GenericPricesGroupBox.Text = "  Item Generic Prices"
        '
        'DimensionsCollapseButton2
        '
        Me.DimensionsCollapseButton2.Icon = CType(resources.GetObject("DimensionsCollapseButton2.Icon"), System.Drawing.Icon)
        Me.DimensionsCollapseButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.DimensionsCollapseButton2.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCollapseButton2.Name = "DimensionsCollapseButton2"
        Me.DimensionsCollapseButton2.Size = New System.Drawing.Size(13, 13)
        Me.DimensionsCollapseButton2.TabIndex = 23
        Me.DimensionsCollapseButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'GenericCurrencyComboBox
        '
        Me.GenericCurrencyComboBox.AllowDelete = False
        Me.GenericCurrencyComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericCurrencyComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericCurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericCurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericCurrencyComboBox, Obtavo.Windows.Forms.DataTypeConstants.NotSet)
        GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.GenericCurrencyComboBox.DesignTimeLayout = GridEXLayout9
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericCurrencyComboBox, "Dimensions==>Currency")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericCurrencyComboBox, "")
        Me.GenericCurrencyComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericCurrencyComboBox.IsMouseWheelEnabled = True
        Me.GenericCurrencyComboBox.Location = New System.Drawing.Point(96, 23)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericCurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericCurrencyComboBox, "")
        Me.GenericCurrencyComboBox.Name = "GenericCurrencyComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericCurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericCurrencyComboBox, False)
        Me.GenericCurrencyComboBox.SelectedItem = Nothing
        Me.GenericCurrencyComboBox.SelectedObject = Nothing
        Me.GenericCurrencyComboBox.Size = New System.Drawing.Size(180, 20)
        Me.GenericCurrencyComboBox.SortName = Nothing
        Me.GenericCurrencyComboBox.TabIndex = 20
        Me.GenericCurrencyComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.GenericCurrencyComboBox.Value = Nothing
        Me.GenericCurrencyComboBox.WasSelected = False
        '
        'GenericSellPriceNumericEditBox
        '
        Me.GenericSellPriceNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericSellPriceNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericSellPriceNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericSellPriceNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericSellPriceNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Money)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericSellPriceNumericEditBox, "Dimensions==>Item Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericSellPriceNumericEditBox, "")
        Me.GenericSellPriceNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericSellPriceNumericEditBox.Location = New System.Drawing.Point(167, 71)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericSellPriceNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericSellPriceNumericEditBox, "0")
        Me.GenericSellPriceNumericEditBox.Name = "GenericSellPriceNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericSellPriceNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericSellPriceNumericEditBox, False)
        Me.GenericSellPriceNumericEditBox.Size = New System.Drawing.Size(123, 20)
        Me.GenericSellPriceNumericEditBox.TabIndex = 22
        Me.GenericSellPriceNumericEditBox.Text = "0.00"
        Me.GenericSellPriceNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.GenericSellPriceNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'GenericBuyPriceNumericEditBox
        '
        Me.GenericBuyPriceNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GenericBuyPriceNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GenericBuyPriceNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GenericBuyPriceNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GenericBuyPriceNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Money)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GenericBuyPriceNumericEditBox, "Dimensions==>Item Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GenericBuyPriceNumericEditBox, "")
        Me.GenericBuyPriceNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GenericBuyPriceNumericEditBox.Location = New System.Drawing.Point(17, 71)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GenericBuyPriceNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GenericBuyPriceNumericEditBox, "0")
        Me.GenericBuyPriceNumericEditBox.Name = "GenericBuyPriceNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GenericBuyPriceNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GenericBuyPriceNumericEditBox, False)
        Me.GenericBuyPriceNumericEditBox.Size = New System.Drawing.Size(123, 20)
        Me.GenericBuyPriceNumericEditBox.TabIndex = 21
        Me.GenericBuyPriceNumericEditBox.Text = "0.00"
        Me.GenericBuyPriceNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.GenericBuyPriceNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(14, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Currency:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(164, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Generic Sell Price:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(14, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 20)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Generic Buy Price:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DimensionsExpandButton2
        '
        Me.DimensionsExpandButton2.Icon = CType(resources.GetObject("DimensionsExpandButton2.Icon"), System.Drawing.Icon)
        Me.DimensionsExpandButton2.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.DimensionsExpandButton2.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsExpandButton2.Name = "DimensionsExpandButton2"
        Me.DimensionsExpandButton2.Size = New System.Drawing.Size(13, 13)
        Me.DimensionsExpandButton2.TabIndex = 24
        Me.DimensionsExpandButton2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiGroupBoxMeasurmentDifinition
        '
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.DimensionsCollapseButton1)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.TotalSizeCFEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.UiComboBoxPackageType)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.TotalItemSizeCUInNumEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.CUINLabel)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.SizeSameAsDefaultRatioCheckBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.TotalSizeInchLabel)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.WidthNumericEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.WeightUnitsComboBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.UiComboBoxMeasurmentUnits)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelWeightUnits)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.CUFTLabel)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.DepthNumericEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelSizeD)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.SizeLable)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelSizeW)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.WeightLable)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelSizeH)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.WeightNumericEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.HeightNumericEditBox)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelMeasurmentUnits)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.LabelPackageType)
        Me.UiGroupBoxMeasurmentDifinition.Controls.Add(Me.DimensionsExpandButton1)
        Me.UiGroupBoxMeasurmentDifinition.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBoxMeasurmentDifinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiGroupBoxMeasurmentDifinition.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.UiGroupBoxMeasurmentDifinition.Location = New System.Drawing.Point(5, 5)
        Me.UiGroupBoxMeasurmentDifinition.Name = "UiGroupBoxMeasurmentDifinition"
        Me.UiGroupBoxMeasurmentDifinition.Size = New System.Drawing.Size(698, HEIGHT_GROUPBOX_Dimensions)
        Me.UiGroupBoxMeasurmentDifinition.TabIndex = 0
        Me.UiGroupBoxMeasurmentDifinition.Text = "  Item Single Unit Definition"
        '
        'DimensionsCollapseButton1
        '
        Me.DimensionsCollapseButton1.Icon = CType(resources.GetObject("DimensionsCollapseButton1.Icon"), System.Drawing.Icon)
        Me.DimensionsCollapseButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.DimensionsCollapseButton1.Location = New System.Drawing.Point(0, 0)
        Me.DimensionsCollapseButton1.Name = "DimensionsCollapseButton1"
        Me.DimensionsCollapseButton1.Size = New System.Drawing.Size(13, 13)
        Me.DimensionsCollapseButton1.TabIndex = 124
        Me.DimensionsCollapseButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'TotalSizeCFEditBox
        '
        Me.TotalSizeCFEditBox.BackColor = System.Drawing.SystemColors.Window
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalSizeCFEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalSizeCFEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalSizeCFEditBox, Obtavo.Windows.Forms.DataTypeConstants.NotSet)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalSizeCFEditBox, "")
        Me.TotalSizeCFEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalSizeCFEditBox.Location = New System.Drawing.Point(239, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalSizeCFEditBox, "")
        Me.TotalSizeCFEditBox.Name = "TotalSizeCFEditBox"
        Me.TotalSizeCFEditBox.ReadOnly = True
        Me.TotalSizeCFEditBox.ReadOnlyBackColor = System.Drawing.SystemColors.ControlLight
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalSizeCFEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalSizeCFEditBox, False)
        Me.TotalSizeCFEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalSizeCFEditBox.TabIndex = 13
        Me.TotalSizeCFEditBox.TabStop = False
        Me.TotalSizeCFEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalSizeCFEditBox.ValueType = Janus.Windows.GridEX.NumericEditValueType.Money
        '
        'UiComboBoxPackageType
        '
        Me.UiComboBoxPackageType.AllowDelete = False
        Me.UiComboBoxPackageType.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxPackageType.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxPackageType, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxPackageType, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxPackageType, Obtavo.Windows.Forms.DataTypeConstants.NotSet)
        GridEXLayout10.LayoutString = resources.GetString("GridEXLayout10.LayoutString")
        Me.UiComboBoxPackageType.DesignTimeLayout = GridEXLayout10
        Me.UiComboBoxPackageType.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxPackageType, "Dimensions==>Package Type")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxPackageType, EMPTYCOMBO_TEXT)
        Me.MainErrorProvider.SetError(Me.UiComboBoxPackageType, "Dimensions==>Package Type is required.")
        Me.UiComboBoxPackageType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiComboBoxPackageType.Image = CType(resources.GetObject("UiComboBoxPackageType.Image"), System.Drawing.Image)
        Me.UiComboBoxPackageType.IsMouseWheelEnabled = True
        Me.UiComboBoxPackageType.Location = New System.Drawing.Point(96, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxPackageType, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxPackageType, "")
        Me.UiComboBoxPackageType.Name = "UiComboBoxPackageType"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxPackageType, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxPackageType, True)
        Me.UiComboBoxPackageType.SelectedItem = Nothing
        Me.UiComboBoxPackageType.SelectedObject = Nothing
        Me.UiComboBoxPackageType.Size = New System.Drawing.Size(180, 22)
        Me.UiComboBoxPackageType.SortName = Nothing
        Me.UiComboBoxPackageType.TabIndex = 1
        Me.UiComboBoxPackageType.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.UiComboBoxPackageType.Value = Nothing
        Me.UiComboBoxPackageType.ValueMember = "Id"
        Me.UiComboBoxPackageType.WasSelected = False
        '
        'TotalItemSizeCUInNumEditBox
        '
        Me.TotalItemSizeCUInNumEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.TotalItemSizeCUInNumEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.TotalItemSizeCUInNumEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.TotalItemSizeCUInNumEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.TotalItemSizeCUInNumEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.TotalItemSizeCUInNumEditBox, Obtavo.Windows.Forms.DataTypeConstants.Money)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.TotalItemSizeCUInNumEditBox, "Dimensions==>Total Size")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.TotalItemSizeCUInNumEditBox, "")
        Me.TotalItemSizeCUInNumEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalItemSizeCUInNumEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalItemSizeCUInNumEditBox.Location = New System.Drawing.Point(132, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.TotalItemSizeCUInNumEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.TotalItemSizeCUInNumEditBox, "")
        Me.TotalItemSizeCUInNumEditBox.Name = "TotalItemSizeCUInNumEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.TotalItemSizeCUInNumEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.TotalItemSizeCUInNumEditBox, False)
        Me.TotalItemSizeCUInNumEditBox.Size = New System.Drawing.Size(69, 20)
        Me.TotalItemSizeCUInNumEditBox.TabIndex = 11
        Me.TotalItemSizeCUInNumEditBox.Text = "0.00"
        Me.TotalItemSizeCUInNumEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.TotalItemSizeCUInNumEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CUINLabel
        '
        Me.CUINLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CUINLabel.Location = New System.Drawing.Point(94, 80)
        Me.CUINLabel.Name = "CUINLabel"
        Me.CUINLabel.Size = New System.Drawing.Size(38, 20)
        Me.CUINLabel.TabIndex = 10
        Me.CUINLabel.Text = "CU IN"
        Me.CUINLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SizeSameAsDefaultRatioCheckBox
        '
        Me.SizeSameAsDefaultRatioCheckBox.BackColor = System.Drawing.Color.LightYellow
        Me.SizeSameAsDefaultRatioCheckBox.Checked = True
        Me.SizeSameAsDefaultRatioCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SizeSameAsDefaultRatioCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SizeSameAsDefaultRatioCheckBox.Location = New System.Drawing.Point(14, 136)
        Me.SizeSameAsDefaultRatioCheckBox.Name = "SizeSameAsDefaultRatioCheckBox"
        Me.SizeSameAsDefaultRatioCheckBox.Size = New System.Drawing.Size(452, 24)
        Me.SizeSameAsDefaultRatioCheckBox.TabIndex = 18
        Me.SizeSameAsDefaultRatioCheckBox.Text = "The item's single unit is identical to the initial master package configuration."
        Me.SizeSameAsDefaultRatioCheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.Standard
        '
        'TotalSizeInchLabel
        '
        Me.TotalSizeInchLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TotalSizeInchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TotalSizeInchLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TotalSizeInchLabel.Location = New System.Drawing.Point(14, 80)
        Me.TotalSizeInchLabel.Name = "TotalSizeInchLabel"
        Me.TotalSizeInchLabel.Size = New System.Drawing.Size(60, 20)
        Me.TotalSizeInchLabel.TabIndex = 9
        Me.TotalSizeInchLabel.Text = "Total Size:"
        Me.TotalSizeInchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WidthNumericEditBox
        '
        Me.WidthNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WidthNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WidthNumericEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WidthNumericEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WidthNumericEditBox, Obtavo.Windows.Forms.DataTypeConstants.Money)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WidthNumericEditBox, "Dimensions==>Item Weight")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WidthNumericEditBox, "")
        Me.WidthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WidthNumericEditBox.Location = New System.Drawing.Point(180, 52)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WidthNumericEditBox, "9999999999999.99")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WidthNumericEditBox, "0")
        Me.WidthNumericEditBox.Name = "WidthNumericEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WidthNumericEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WidthNumericEditBox, False)
        Me.WidthNumericEditBox.Size = New System.Drawing.Size(56, 20)
        Me.WidthNumericEditBox.TabIndex = 5
        Me.WidthNumericEditBox.Text = "0.00"
        Me.WidthNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.WidthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'WeightUnitsComboBox
        '
        Me.WeightUnitsComboBox.AllowDelete = False
        Me.WeightUnitsComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WeightUnitsComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WeightUnitsComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WeightUnitsComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WeightUnitsComboBox, Obtavo.Windows.Forms.DataTypeConstants.NotSet)
        GridEXLayout11.LayoutString = resources.GetString("GridEXLayout11.LayoutString")
        Me.WeightUnitsComboBox.DesignTimeLayout = GridEXLayout11
        Me.WeightUnitsComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WeightUnitsComboBox, "Dimensions==>Weight Unit")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WeightUnitsComboBox, "")
        Me.WeightUnitsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WeightUnitsComboBox.IsMouseWheelEnabled = True
        Me.WeightUnitsComboBox.Location = New System.Drawing.Point(427, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WeightUnitsComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WeightUnitsComboBox, "")
        Me.WeightUnitsComboBox.Name = "WeightUnitsComboBox"
        Me.WeightUnitsComboBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WeightUnitsComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WeightUnitsComboBox, False)
        Me.WeightUnitsComboBox.SelectedItem = Nothing
        Me.WeightUnitsComboBox.SelectedObject = Nothing
        Me.WeightUnitsComboBox.Size = New System.Drawing.Size(180, 20)
        Me.WeightUnitsComboBox.SortName = Nothing
        Me.WeightUnitsComboBox.TabIndex = 15
        Me.WeightUnitsComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.WeightUnitsComboBox.Value = Nothing
        Me.WeightUnitsComboBox.ValueMember = "Id"
        Me.WeightUnitsComboBox.WasSelected = False
        '
        'UiComboBoxMeasurmentUnits
        '
        Me.UiComboBoxMeasurmentUnits.AllowDelete = False
        Me.UiComboBoxMeasurmentUnits.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UiComboBoxMeasurmentUnits.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UiComboBoxMeasurmentUnits, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UiComboBoxMeasurmentUnits, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UiComboBoxMeasurmentUnits, Obtavo.Windows.Forms.DataTypeConstants.NotSet)
        GridEXLayout12.LayoutString = resources.GetString("GridEXLayout12.LayoutString")
        Me.UiComboBoxMeasurmentUnits.DesignTimeLayout = GridEXLayout12
        Me.UiComboBoxMeasurmentUnits.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UiComboBoxMeasurmentUnits, "Dimensions==>Measurement Unit")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UiComboBoxMeasurmentUnits, "")
        Me.UiComboBoxMeasurmentUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UiComboBoxMeasurmentUnits.IsMouseWheelEnabled = True
        Me.UiComboBoxMeasurmentUnits.Location = New System.Drawing.Point(427, 52)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UiComboBoxMeasurmentUnits, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UiComboBoxMeasurmentUnits, "")
        Me.UiComboBoxMeasurmentUnits.Name = "UiComboBoxMeasurmentUnits"
        Me.UiComboBoxMeasurmentUnits.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UiComboBoxMeasurmentUnits, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UiComboBoxMeasurmentUnits, False)
    End Sub

End Class
End Namespace
