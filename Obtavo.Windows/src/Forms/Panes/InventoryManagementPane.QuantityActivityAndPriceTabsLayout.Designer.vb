Imports System.ComponentModel
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Tab
Imports Obtavo.Windows.Forms


Namespace Forms.Panes

    Partial Public Class InventoryManagementPane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

        <DebuggerStepThrough()> _
        Private Sub InitializeComponentPart4()
            Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(InventoryManagementPane))
            Dim ItemQuantityAndLocations_Layout_0 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim ActivityDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim ActivityPreDefinedDatesComboBox_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim ActivityLocationsComboBox_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim PriceListBuyGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
            Dim PriceListSellDataGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout

            '
            'UiComboBoxMeasurmentUnits
            '
            UiComboBoxMeasurmentUnits.SelectedItem = Nothing
            UiComboBoxMeasurmentUnits.SelectedObject = Nothing
            UiComboBoxMeasurmentUnits.Size = New System.Drawing.Size(180, 20)
            UiComboBoxMeasurmentUnits.SortName = Nothing
            UiComboBoxMeasurmentUnits.TabIndex = 8
            UiComboBoxMeasurmentUnits.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            UiComboBoxMeasurmentUnits.Value = Nothing
            UiComboBoxMeasurmentUnits.ValueMember = "Id"
            UiComboBoxMeasurmentUnits.WasSelected = False
            '
            'LabelWeightUnits
            '
            LabelWeightUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            LabelWeightUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelWeightUnits.ForeColor = System.Drawing.SystemColors.ControlText
            LabelWeightUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
            LabelWeightUnits.Location = New System.Drawing.Point(334, 80)
            LabelWeightUnits.Name = "LabelWeightUnits"
            LabelWeightUnits.Size = New System.Drawing.Size(112, 22)
            LabelWeightUnits.TabIndex = 14
            LabelWeightUnits.Text = "Weight Unit:"
            LabelWeightUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CUFTLabel
            '
            CUFTLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            CUFTLabel.Location = New System.Drawing.Point(201, 80)
            CUFTLabel.Name = "CUFTLabel"
            CUFTLabel.Size = New System.Drawing.Size(38, 20)
            CUFTLabel.TabIndex = 12
            CUFTLabel.Text = "CU FT"
            CUFTLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DepthNumericEditBox
            '
            DepthNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            DepthNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            MainErrorTextBoxValidator.SetConstrainToList(DepthNumericEditBox, False)
            MainErrorTextBoxValidator.SetCustomValidationEnabled(DepthNumericEditBox, True)
            MainErrorTextBoxValidator.SetDataType(DepthNumericEditBox, Windows.Forms.DataTypeConstants.DoubleType)
            MainErrorTextBoxValidator.SetDisplayName(DepthNumericEditBox, "Dimensions==>Item Depth")
            MainErrorTextBoxValidator.SetEmptyText(DepthNumericEditBox, "")
            DepthNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            DepthNumericEditBox.Location = New System.Drawing.Point(252, 52)
            MainErrorTextBoxValidator.SetMaxValue(DepthNumericEditBox, "9999999999999.99")
            MainErrorTextBoxValidator.SetMinValue(DepthNumericEditBox, "0")
            DepthNumericEditBox.Name = "DepthNumericEditBox"
            MainErrorTextBoxValidator.SetRegularExpression(DepthNumericEditBox, "")
            MainErrorTextBoxValidator.SetRequired(DepthNumericEditBox, False)
            DepthNumericEditBox.Size = New System.Drawing.Size(56, 20)
            DepthNumericEditBox.TabIndex = 6
            DepthNumericEditBox.Text = "0.00"
            DepthNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            DepthNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LabelSizeD
            '
            LabelSizeD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelSizeD.Location = New System.Drawing.Point(236, 52)
            LabelSizeD.Name = "LabelSizeD"
            LabelSizeD.Size = New System.Drawing.Size(16, 20)
            LabelSizeD.TabIndex = 123
            LabelSizeD.Text = "D"
            LabelSizeD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'SizeLable
            '
            SizeLable.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            SizeLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            SizeLable.ImeMode = System.Windows.Forms.ImeMode.NoControl
            SizeLable.Location = New System.Drawing.Point(14, 52)
            SizeLable.Name = "SizeLable"
            SizeLable.Size = New System.Drawing.Size(60, 20)
            SizeLable.TabIndex = 2
            SizeLable.Text = "Size:"
            SizeLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelSizeW
            '
            LabelSizeW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelSizeW.Location = New System.Drawing.Point(164, 52)
            LabelSizeW.Name = "LabelSizeW"
            LabelSizeW.Size = New System.Drawing.Size(16, 20)
            LabelSizeW.TabIndex = 4
            LabelSizeW.Text = "W"
            LabelSizeW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'WeightLable
            '
            WeightLable.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            WeightLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            WeightLable.ImeMode = System.Windows.Forms.ImeMode.NoControl
            WeightLable.Location = New System.Drawing.Point(14, 108)
            WeightLable.Name = "WeightLable"
            WeightLable.Size = New System.Drawing.Size(60, 20)
            WeightLable.TabIndex = 16
            WeightLable.Text = "Weight:"
            WeightLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelSizeH
            '
            LabelSizeH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelSizeH.Location = New System.Drawing.Point(94, 52)
            LabelSizeH.Name = "LabelSizeH"
            LabelSizeH.Size = New System.Drawing.Size(16, 20)
            LabelSizeH.TabIndex = 3
            LabelSizeH.Text = "H"
            LabelSizeH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'WeightNumericEditBox
            '
            WeightNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            WeightNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            MainErrorTextBoxValidator.SetConstrainToList(WeightNumericEditBox, False)
            MainErrorTextBoxValidator.SetCustomValidationEnabled(WeightNumericEditBox, True)
            MainErrorTextBoxValidator.SetDataType(WeightNumericEditBox, Windows.Forms.DataTypeConstants.DoubleType)
            MainErrorTextBoxValidator.SetDisplayName(WeightNumericEditBox, "Dimensions==>Item Weight")
            MainErrorTextBoxValidator.SetEmptyText(WeightNumericEditBox, "")
            WeightNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            WeightNumericEditBox.Location = New System.Drawing.Point(94, 108)
            MainErrorTextBoxValidator.SetMaxValue(WeightNumericEditBox, "9999999999999.99")
            MainErrorTextBoxValidator.SetMinValue(WeightNumericEditBox, "0")
            WeightNumericEditBox.Name = "WeightNumericEditBox"
            MainErrorTextBoxValidator.SetRegularExpression(WeightNumericEditBox, "")
            MainErrorTextBoxValidator.SetRequired(WeightNumericEditBox, False)
            WeightNumericEditBox.Size = New System.Drawing.Size(180, 20)
            WeightNumericEditBox.TabIndex = 17
            WeightNumericEditBox.Text = "0.00"
            WeightNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            WeightNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'HeightNumericEditBox
            '
            HeightNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            HeightNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            MainErrorTextBoxValidator.SetConstrainToList(HeightNumericEditBox, False)
            MainErrorTextBoxValidator.SetCustomValidationEnabled(HeightNumericEditBox, True)
            MainErrorTextBoxValidator.SetDataType(HeightNumericEditBox, Windows.Forms.DataTypeConstants.DoubleType)
            MainErrorTextBoxValidator.SetDisplayName(HeightNumericEditBox, "Dimensions==>Item Height")
            MainErrorTextBoxValidator.SetEmptyText(HeightNumericEditBox, "")
            HeightNumericEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            HeightNumericEditBox.Location = New System.Drawing.Point(110, 52)
            MainErrorTextBoxValidator.SetMaxValue(HeightNumericEditBox, "9999999999999.99")
            MainErrorTextBoxValidator.SetMinValue(HeightNumericEditBox, "0")
            HeightNumericEditBox.Name = "HeightNumericEditBox"
            MainErrorTextBoxValidator.SetRegularExpression(HeightNumericEditBox, "")
            MainErrorTextBoxValidator.SetRequired(HeightNumericEditBox, False)
            HeightNumericEditBox.Size = New System.Drawing.Size(54, 20)
            HeightNumericEditBox.TabIndex = 2
            HeightNumericEditBox.Text = "0.00"
            HeightNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
            HeightNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LabelMeasurmentUnits
            '
            LabelMeasurmentUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            LabelMeasurmentUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelMeasurmentUnits.ForeColor = System.Drawing.SystemColors.ControlText
            LabelMeasurmentUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
            LabelMeasurmentUnits.Location = New System.Drawing.Point(334, 52)
            LabelMeasurmentUnits.Name = "LabelMeasurmentUnits"
            LabelMeasurmentUnits.Size = New System.Drawing.Size(109, 22)
            LabelMeasurmentUnits.TabIndex = 7
            LabelMeasurmentUnits.Text = "Measurement Unit:"
            LabelMeasurmentUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LabelPackageType
            '
            LabelPackageType.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            LabelPackageType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            LabelPackageType.ForeColor = System.Drawing.SystemColors.ControlText
            LabelPackageType.ImeMode = System.Windows.Forms.ImeMode.NoControl
            LabelPackageType.Location = New System.Drawing.Point(14, 24)
            LabelPackageType.Name = "LabelPackageType"
            LabelPackageType.Size = New System.Drawing.Size(80, 20)
            LabelPackageType.TabIndex = 0
            LabelPackageType.Text = "Package Type:"
            LabelPackageType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DimensionsExpandButton1
            '
            DimensionsExpandButton1.Icon = CType(resources.GetObject("DimensionsExpandButton1.Icon"), System.Drawing.Icon)
            DimensionsExpandButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            DimensionsExpandButton1.Location = New System.Drawing.Point(0, 0)
            DimensionsExpandButton1.Name = "DimensionsExpandButton1"
            DimensionsExpandButton1.Size = New System.Drawing.Size(13, 13)
            DimensionsExpandButton1.TabIndex = 125
            DimensionsExpandButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
            '
            'UiTabPageQuantityAdndLocations
            '
            UiTabPageQuantityAdndLocations.Controls.Add(Me.QuantityAndLocationPanel)
            UiTabPageQuantityAdndLocations.Location = New System.Drawing.Point(1, 21)
            UiTabPageQuantityAdndLocations.Name = "UiTabPageQuantityAdndLocations"
            UiTabPageQuantityAdndLocations.Size = New System.Drawing.Size(718, 506)
            UiTabPageQuantityAdndLocations.TabIndex = 3
            UiTabPageQuantityAdndLocations.Text = "Quantity and Locations"
            UiTabPageQuantityAdndLocations.Visible = False
            '
            'QuantityAndLocationPanel
            '
            QuantityAndLocationPanel.BackColor = System.Drawing.Color.Transparent
            QuantityAndLocationPanel.Controls.Add(Me.ItemQuantityAndLocations)
            QuantityAndLocationPanel.Dock = System.Windows.Forms.DockStyle.Fill
            QuantityAndLocationPanel.Location = New System.Drawing.Point(0, 0)
            QuantityAndLocationPanel.Name = "QuantityAndLocationPanel"
            QuantityAndLocationPanel.Padding = New System.Windows.Forms.Padding(5)
            QuantityAndLocationPanel.Size = New System.Drawing.Size(718, 506)
            QuantityAndLocationPanel.TabIndex = 0
            '
            'ItemQuantityAndLocations
            '
            ItemQuantityAndLocations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
            ItemQuantityAndLocations.ByWhichColumnToSort = Nothing
            ItemQuantityAndLocations.ColumnAutoResize = True
            ItemQuantityAndLocations.ColumnToSort = Nothing
            ItemQuantityAndLocations.Dock = System.Windows.Forms.DockStyle.Fill
            ItemQuantityAndLocations.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            ItemQuantityAndLocations.EmptyMessage = ""
            ItemQuantityAndLocations.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
            ItemQuantityAndLocations.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            ItemQuantityAndLocations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            ItemQuantityAndLocations.GroupByBoxVisible = False
            ItemQuantityAndLocations.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
            ItemQuantityAndLocations.GroupRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(231, Byte), Integer))
            ItemQuantityAndLocations.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
            ItemQuantityAndLocations.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
            ItemQuantityAndLocations.GroupTotalRowFormatStyle.BackColor = System.Drawing.SystemColors.ScrollBar
            ItemQuantityAndLocations.GroupTotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
            ItemQuantityAndLocations.GroupTotalRowFormatStyle.ForeColor = System.Drawing.SystemColors.HotTrack
            ItemQuantityAndLocations.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
            ItemQuantityAndLocations.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            ItemQuantityAndLocations.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            ItemQuantityAndLocations.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[False]
            ItemQuantityAndLocations.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
            ItemQuantityAndLocations.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ItemQuantityAndLocations.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            ItemQuantityAndLocations_Layout_0.IsCurrentLayout = True
            ItemQuantityAndLocations_Layout_0.Key = "Items"
            ItemQuantityAndLocations_Layout_0.LayoutString = resources.GetString("GridEXLayout13.LayoutString")
            Me.ItemQuantityAndLocations.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {ItemQuantityAndLocations_Layout_0})
            Me.ItemQuantityAndLocations.Location = New System.Drawing.Point(5, 5)
            Me.ItemQuantityAndLocations.Name = "ItemQuantityAndLocations"
            ItemQuantityAndLocations.RecordNavigator = True
            ItemQuantityAndLocations.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            ItemQuantityAndLocations.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            ItemQuantityAndLocations.ShowEmptyMessage = False
            Me.ItemQuantityAndLocations.Size = New System.Drawing.Size(708, 496)
            Me.ItemQuantityAndLocations.TabIndex = 0
            ItemQuantityAndLocations.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[False]
            ItemQuantityAndLocations.TotalRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            ItemQuantityAndLocations.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'UiTabPageActivity
            '
            UiTabPageActivity.AutoScroll = True
            UiTabPageActivity.AutoScrollMargin = New System.Drawing.Size(10, 10)
            UiTabPageActivity.AutoScrollMinSize = New System.Drawing.Size(708, 472)
            UiTabPageActivity.Controls.Add(Me.ActivityPanel)
            UiTabPageActivity.Location = New System.Drawing.Point(1, 21)
            UiTabPageActivity.Name = "UiTabPageActivity"
            UiTabPageActivity.Padding = New System.Windows.Forms.Padding(5)
            UiTabPageActivity.Size = New System.Drawing.Size(718, 506)
            UiTabPageActivity.TabIndex = 0
            UiTabPageActivity.Text = "Activity"
            '
            'ActivityPanel
            '
            ActivityPanel.Controls.Add(Me.UiGroupBox1)
            ActivityPanel.Controls.Add(Me.FiltersGroupBox)
            ActivityPanel.Dock = System.Windows.Forms.DockStyle.Fill
            ActivityPanel.Location = New System.Drawing.Point(5, 5)
            ActivityPanel.Name = "ActivityPanel"
            ActivityPanel.Padding = New System.Windows.Forms.Padding(5)
            ActivityPanel.Size = New System.Drawing.Size(708, 496)
            ActivityPanel.TabIndex = 0
            '
            'UiGroupBox1
            '
            UiGroupBox1.Controls.Add(Me.ActivityDataGrid)
            UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
            UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            UiGroupBox1.Location = New System.Drawing.Point(5, 126)
            UiGroupBox1.Name = "UiGroupBox1"
            UiGroupBox1.Padding = New System.Windows.Forms.Padding(10, 15, 0, 10)
            UiGroupBox1.Size = New System.Drawing.Size(698, 354)
            UiGroupBox1.TabIndex = 1
            '
            'ActivityDataGrid
            '
            ActivityDataGrid.AlternatingColors = True
            ActivityDataGrid.ByWhichColumnToSort = Nothing
            ActivityDataGrid.ColumnAutoResize = True
            ActivityDataGrid.ColumnToSort = Nothing
            ActivityDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout14.LayoutString")
            ActivityDataGrid.DesignTimeLayout = ActivityDataGrid_DesignTimeLayout
            ActivityDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            ActivityDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            ActivityDataGrid.EmptyMessage = ""
            ActivityDataGrid.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
            ActivityDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            ActivityDataGrid.GroupByBoxVisible = False
            ActivityDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            ActivityDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[False]
            ActivityDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            ActivityDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            ActivityDataGrid.Location = New System.Drawing.Point(10, 17)
            ActivityDataGrid.Name = "ActivityDataGrid"
            ActivityDataGrid.RecordNavigator = True
            ActivityDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            ActivityDataGrid.ShowEmptyMessage = False
            ActivityDataGrid.Size = New System.Drawing.Size(688, 324)
            ActivityDataGrid.TabIndex = 0
            ActivityDataGrid.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextRow
            ActivityDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'FiltersGroupBox
            '
            FiltersGroupBox.Controls.Add(Me.ActivityPreDefinedDatesComboBox)
            FiltersGroupBox.Controls.Add(Me.ActivityLocationsComboBox)
            FiltersGroupBox.Controls.Add(Me.ActivityButton)
            FiltersGroupBox.Controls.Add(Me.ActivityEndDateCalendarCombo)
            FiltersGroupBox.Controls.Add(Me.Label3)
            FiltersGroupBox.Controls.Add(Me.ActivityStartDateCalendarCombo)
            FiltersGroupBox.Controls.Add(Me.ActivityStartDateLabel)
            FiltersGroupBox.Controls.Add(Me.ActivityEndDateLabel)
            FiltersGroupBox.Controls.Add(Me.ActivityLocationsLabel)
            FiltersGroupBox.Dock = System.Windows.Forms.DockStyle.Top
            FiltersGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            FiltersGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
            FiltersGroupBox.Location = New System.Drawing.Point(5, 5)
            FiltersGroupBox.Name = "FiltersGroupBox"
            FiltersGroupBox.Size = New System.Drawing.Size(698, 121)
            FiltersGroupBox.TabIndex = 0
            FiltersGroupBox.Text = "Filters"
            '
            'ActivityPreDefinedDatesComboBox
            '
            ActivityPreDefinedDatesComboBox.AllowDelete = False
            ActivityPreDefinedDatesComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            ActivityPreDefinedDatesComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            MainErrorTextBoxValidator.SetConstrainToList(ActivityPreDefinedDatesComboBox, False)
            MainErrorTextBoxValidator.SetCustomValidationEnabled(ActivityPreDefinedDatesComboBox, False)
            MainErrorTextBoxValidator.SetDataType(ActivityPreDefinedDatesComboBox, Windows.Forms.DataTypeConstants.StringType)
            ActivityPreDefinedDatesComboBox_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout15.LayoutString")
            ActivityPreDefinedDatesComboBox.DesignTimeLayout = ActivityPreDefinedDatesComboBox_DesignTimeLayout
            ActivityPreDefinedDatesComboBox.DisplayMember = "Description"
            MainErrorTextBoxValidator.SetDisplayName(ActivityPreDefinedDatesComboBox, "Activity==>Date")
            MainErrorTextBoxValidator.SetEmptyText(ActivityPreDefinedDatesComboBox, "")
            ActivityPreDefinedDatesComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityPreDefinedDatesComboBox.IsMouseWheelEnabled = True
            ActivityPreDefinedDatesComboBox.Location = New System.Drawing.Point(8, 88)
            MainErrorTextBoxValidator.SetMaxValue(ActivityPreDefinedDatesComboBox, "")
            MainErrorTextBoxValidator.SetMinValue(ActivityPreDefinedDatesComboBox, "")
            ActivityPreDefinedDatesComboBox.Name = "ActivityPreDefinedDatesComboBox"
            MainErrorTextBoxValidator.SetRegularExpression(ActivityPreDefinedDatesComboBox, "")
            MainErrorTextBoxValidator.SetRequired(ActivityPreDefinedDatesComboBox, False)
            ActivityPreDefinedDatesComboBox.SelectedItem = Nothing
            ActivityPreDefinedDatesComboBox.SelectedObject = Nothing
            ActivityPreDefinedDatesComboBox.Size = New System.Drawing.Size(180, 20)
            ActivityPreDefinedDatesComboBox.SortName = Nothing
            ActivityPreDefinedDatesComboBox.TabIndex = 3
            ActivityPreDefinedDatesComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            ActivityPreDefinedDatesComboBox.Value = Nothing
            ActivityPreDefinedDatesComboBox.ValueMember = "Id"
            ActivityPreDefinedDatesComboBox.WasSelected = False
            '
            'ActivityLocationsComboBox
            '
            ActivityLocationsComboBox.AllowDelete = False
            ActivityLocationsComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
            ActivityLocationsComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            MainErrorTextBoxValidator.SetConstrainToList(ActivityLocationsComboBox, True)
            MainErrorTextBoxValidator.SetCustomValidationEnabled(ActivityLocationsComboBox, True)
            MainErrorTextBoxValidator.SetDataType(ActivityLocationsComboBox, Windows.Forms.DataTypeConstants.StringType)
            ActivityLocationsComboBox_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout16.LayoutString")
            ActivityLocationsComboBox.DesignTimeLayout = ActivityLocationsComboBox_DesignTimeLayout
            ActivityLocationsComboBox.DisplayMember = "Name"
            MainErrorTextBoxValidator.SetDisplayName(ActivityLocationsComboBox, "Activity==>Location")
            MainErrorTextBoxValidator.SetEmptyText(ActivityLocationsComboBox, "")
            ActivityLocationsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityLocationsComboBox.IsMouseWheelEnabled = True
            ActivityLocationsComboBox.Location = New System.Drawing.Point(8, 40)
            MainErrorTextBoxValidator.SetMaxValue(ActivityLocationsComboBox, "")
            MainErrorTextBoxValidator.SetMinValue(ActivityLocationsComboBox, "")
            ActivityLocationsComboBox.Name = "ActivityLocationsComboBox"
            MainErrorTextBoxValidator.SetRegularExpression(ActivityLocationsComboBox, "")
            MainErrorTextBoxValidator.SetRequired(ActivityLocationsComboBox, False)
            ActivityLocationsComboBox.SelectedItem = Nothing
            ActivityLocationsComboBox.SelectedObject = Nothing
            ActivityLocationsComboBox.Size = New System.Drawing.Size(180, 20)
            ActivityLocationsComboBox.SortName = Nothing
            ActivityLocationsComboBox.TabIndex = 1
            ActivityLocationsComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            ActivityLocationsComboBox.Value = Nothing
            ActivityLocationsComboBox.ValueMember = "Id"
            ActivityLocationsComboBox.WasSelected = False
            '
            'ActivityButton
            '
            ActivityButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityButton.Location = New System.Drawing.Point(620, 88)
            ActivityButton.Name = "ActivityButton"
            ActivityButton.Size = New System.Drawing.Size(75, 20)
            ActivityButton.TabIndex = 8
            ActivityButton.Text = "Update"
            '
            'ActivityEndDateCalendarCombo
            '
            ActivityEndDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
            ActivityEndDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
            ActivityEndDateCalendarCombo.DropDownCalendar.Name = ""
            ActivityEndDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
            ActivityEndDateCalendarCombo.DropDownCalendar.TabIndex = 0
            ActivityEndDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
            ActivityEndDateCalendarCombo.Enabled = False
            ActivityEndDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityEndDateCalendarCombo.Location = New System.Drawing.Point(416, 88)
            ActivityEndDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
            ActivityEndDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            ActivityEndDateCalendarCombo.Name = "ActivityEndDateCalendarCombo"
            ActivityEndDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
            ActivityEndDateCalendarCombo.TabIndex = 7
            '
            'Label3
            '
            Label3.BackColor = System.Drawing.Color.Transparent
            Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Label3.Location = New System.Drawing.Point(8, 72)
            Label3.Name = "Label3"
            Label3.Size = New System.Drawing.Size(100, 16)
            Label3.TabIndex = 2
            Label3.Text = "Date:"
            '
            'ActivityStartDateCalendarCombo
            '
            ActivityStartDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
            ActivityStartDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
            ActivityStartDateCalendarCombo.DropDownCalendar.Name = ""
            ActivityStartDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
            ActivityStartDateCalendarCombo.DropDownCalendar.TabIndex = 0
            ActivityStartDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
            ActivityStartDateCalendarCombo.Enabled = False
            ActivityStartDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityStartDateCalendarCombo.Location = New System.Drawing.Point(212, 88)
            ActivityStartDateCalendarCombo.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
            ActivityStartDateCalendarCombo.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            ActivityStartDateCalendarCombo.Name = "ActivityStartDateCalendarCombo"
            ActivityStartDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
            ActivityStartDateCalendarCombo.TabIndex = 5
            '
            'ActivityStartDateLabel
            '
            ActivityStartDateLabel.BackColor = System.Drawing.Color.Transparent
            ActivityStartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityStartDateLabel.Location = New System.Drawing.Point(212, 72)
            ActivityStartDateLabel.Name = "ActivityStartDateLabel"
            ActivityStartDateLabel.Size = New System.Drawing.Size(100, 16)
            ActivityStartDateLabel.TabIndex = 4
            ActivityStartDateLabel.Text = "From:"
            '
            'ActivityEndDateLabel
            '
            ActivityEndDateLabel.BackColor = System.Drawing.Color.Transparent
            ActivityEndDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityEndDateLabel.Location = New System.Drawing.Point(416, 72)
            ActivityEndDateLabel.Name = "ActivityEndDateLabel"
            ActivityEndDateLabel.Size = New System.Drawing.Size(100, 16)
            ActivityEndDateLabel.TabIndex = 6
            ActivityEndDateLabel.Text = "To:"
            '
            'ActivityLocationsLabel
            '
            ActivityLocationsLabel.BackColor = System.Drawing.Color.Transparent
            ActivityLocationsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            ActivityLocationsLabel.Location = New System.Drawing.Point(8, 24)
            ActivityLocationsLabel.Name = "ActivityLocationsLabel"
            ActivityLocationsLabel.Size = New System.Drawing.Size(100, 23)
            ActivityLocationsLabel.TabIndex = 0
            ActivityLocationsLabel.Text = "Locations:"
            '
            'PriceListTabPage
            '
            PriceListTabPage.Controls.Add(Me.PricingTabPage)
            PriceListTabPage.Location = New System.Drawing.Point(1, 21)
            PriceListTabPage.Name = "PriceListTabPage"
            PriceListTabPage.Padding = New System.Windows.Forms.Padding(5)
            PriceListTabPage.Size = New System.Drawing.Size(718, 506)
            PriceListTabPage.TabIndex = 5
            PriceListTabPage.Text = "Pricing"
            '
            'PricingTabPage
            '
            PricingTabPage.Controls.Add(Me.BuyTabPage)
            PricingTabPage.Controls.Add(Me.SellTabPage)
            PricingTabPage.Dock = System.Windows.Forms.DockStyle.Fill
            PricingTabPage.Location = New System.Drawing.Point(5, 5)
            PricingTabPage.Name = "PricingTabPage"
            PricingTabPage.Size = New System.Drawing.Size(708, 496)
            PricingTabPage.TabIndex = 0
            PricingTabPage.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.BuyTabPage, Me.SellTabPage})
            PricingTabPage.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
            '
            'BuyTabPage
            '
            BuyTabPage.Controls.Add(Me.PriceListBuyGrid)
            BuyTabPage.Location = New System.Drawing.Point(1, 1)
            BuyTabPage.Name = "BuyTabPage"
            BuyTabPage.Padding = New System.Windows.Forms.Padding(5)
            BuyTabPage.Size = New System.Drawing.Size(706, 492)
            BuyTabPage.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            BuyTabPage.TabIndex = 0
            BuyTabPage.Text = "Buy"
            '
            'PriceListBuyGrid
            '
            PriceListBuyGrid.ByWhichColumnToSort = Nothing
            PriceListBuyGrid.ColumnAutoResize = True
            PriceListBuyGrid.ColumnToSort = Nothing
            PriceListBuyGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout17.LayoutString")
            PriceListBuyGrid.DesignTimeLayout = PriceListBuyGrid_DesignTimeLayout
            PriceListBuyGrid.Dock = System.Windows.Forms.DockStyle.Fill
            PriceListBuyGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            PriceListBuyGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            PriceListBuyGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            PriceListBuyGrid.GroupByBoxVisible = False
            PriceListBuyGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
            PriceListBuyGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
            PriceListBuyGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            PriceListBuyGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[False]
            PriceListBuyGrid.Hierarchical = True
            PriceListBuyGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            PriceListBuyGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            PriceListBuyGrid.Location = New System.Drawing.Point(5, 5)
            PriceListBuyGrid.Name = "PriceListBuyGrid"
            PriceListBuyGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            PriceListBuyGrid.ShowEmptyMessage = False
            PriceListBuyGrid.Size = New System.Drawing.Size(696, 482)
            PriceListBuyGrid.TabIndex = 46
            PriceListBuyGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'SellTabPage
            '
            SellTabPage.Controls.Add(Me.PriceListSellDataGrid)
            SellTabPage.Location = New System.Drawing.Point(1, 21)
            SellTabPage.Name = "SellTabPage"
            SellTabPage.Padding = New System.Windows.Forms.Padding(5)
            SellTabPage.Size = New System.Drawing.Size(706, 474)
            SellTabPage.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            SellTabPage.TabIndex = 1
            SellTabPage.Text = "Sell"
            '
            'PriceListSellDataGrid
            '
            PriceListSellDataGrid.ByWhichColumnToSort = Nothing
            PriceListSellDataGrid.ColumnAutoResize = True
            PriceListSellDataGrid.ColumnToSort = Nothing
            PriceListSellDataGrid_DesignTimeLayout.LayoutString = resources.GetString("GridEXLayout18.LayoutString")
            PriceListSellDataGrid.DesignTimeLayout = PriceListSellDataGrid_DesignTimeLayout
            PriceListSellDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
            PriceListSellDataGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
            PriceListSellDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            PriceListSellDataGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
            PriceListSellDataGrid.GroupByBoxVisible = False
            PriceListSellDataGrid.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
            PriceListSellDataGrid.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.Office2007
            PriceListSellDataGrid.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
            PriceListSellDataGrid.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[False]
            PriceListSellDataGrid.Hierarchical = True
            PriceListSellDataGrid.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            PriceListSellDataGrid.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
            PriceListSellDataGrid.Location = New System.Drawing.Point(5, 5)
            PriceListSellDataGrid.Name = "PriceListSellDataGrid"
            PriceListSellDataGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
            PriceListSellDataGrid.ShowEmptyMessage = False
            PriceListSellDataGrid.Size = New System.Drawing.Size(696, 464)
            PriceListSellDataGrid.TabIndex = 47
            PriceListSellDataGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
            '
            'MainErrorBox
            '
            MainErrorBox.Caption = "This form is valid."
            MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            MainErrorBox.IsAlwaysVisible = True
            MainErrorBox.IsExpandable = True
            MainErrorBox.Location = New System.Drawing.Point(0, 0)
            MainErrorBox.Name = "MainErrorBox"
            MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            MainErrorBox.Size = New System.Drawing.Size(720, 22)
            MainErrorBox.Splitter = MainErrorSplitter
            MainErrorBox.TabIndex = 0
            MainErrorBox.TabStop = False
            MainErrorBox.VisibilityTimerDelay = 100
            '
            'TopRebar43
            '
            TopRebar43.CommandManager = MainCommandManager
            TopRebar43.Dock = System.Windows.Forms.DockStyle.Top
            TopRebar43.Location = New System.Drawing.Point(0, 0)
            TopRebar43.Name = "TopRebar43"
            TopRebar43.Size = New System.Drawing.Size(0, 0)
            TopRebar43.TabIndex = 0
            '
            'LeftRebar43
            '
            LeftRebar43.CommandManager = MainCommandManager
            LeftRebar43.Dock = System.Windows.Forms.DockStyle.Left
            LeftRebar43.Location = New System.Drawing.Point(0, 0)
            LeftRebar43.Name = "LeftRebar43"
            LeftRebar43.Size = New System.Drawing.Size(0, 0)
            LeftRebar43.TabIndex = 0
            '
            'RightRebar43
            '
            RightRebar43.CommandManager = MainCommandManager
            RightRebar43.Dock = System.Windows.Forms.DockStyle.Right
            RightRebar43.Location = New System.Drawing.Point(0, 0)
            RightRebar43.Name = "RightRebar43"
            RightRebar43.Size = New System.Drawing.Size(0, 0)
            RightRebar43.TabIndex = 0
            '
            'TopRebar42
            '
            TopRebar42.CommandManager = MainCommandManager
            TopRebar42.Dock = System.Windows.Forms.DockStyle.Top
            TopRebar42.Location = New System.Drawing.Point(0, 0)
            TopRebar42.Name = "TopRebar42"
            TopRebar42.Size = New System.Drawing.Size(0, 0)
            TopRebar42.TabIndex = 0
            '
            'LeftRebar42
            '
            LeftRebar42.CommandManager = MainCommandManager
            LeftRebar42.Dock = System.Windows.Forms.DockStyle.Left
            LeftRebar42.Location = New System.Drawing.Point(0, 0)
            LeftRebar42.Name = "LeftRebar42"
            LeftRebar42.Size = New System.Drawing.Size(0, 0)
            LeftRebar42.TabIndex = 0
            '
            'RightRebar42
            '
            RightRebar42.CommandManager = MainCommandManager
            RightRebar42.Dock = System.Windows.Forms.DockStyle.Right
            RightRebar42.Location = New System.Drawing.Point(0, 0)
            RightRebar42.Name = "RightRebar42"
            RightRebar42.Size = New System.Drawing.Size(0, 0)
            RightRebar42.TabIndex = 0
            '
            'TopRebar41
            '
            TopRebar41.CommandManager = MainCommandManager
            TopRebar41.Dock = System.Windows.Forms.DockStyle.Top
        End Sub

#End Region

    End Class

End Namespace
