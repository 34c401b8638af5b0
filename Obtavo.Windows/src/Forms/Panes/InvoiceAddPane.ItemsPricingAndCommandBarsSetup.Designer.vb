Namespace Forms.Panes
Partial Public Class InvoiceAddPane
    Inherits GenericPane

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim GridEXLayout19 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout20 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout21 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout22 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceAddPane))
        '
        'ItemsMultiColumnCombo
        '
        Me.ItemsMultiColumnCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ItemsMultiColumnCombo.Location = New System.Drawing.Point(356, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ItemsMultiColumnCombo, "")
        Me.ItemsMultiColumnCombo.Name = "ItemsMultiColumnCombo"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ItemsMultiColumnCombo, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ItemsMultiColumnCombo, False)
        Me.ItemsMultiColumnCombo.SelectedItem = Nothing
        Me.ItemsMultiColumnCombo.SelectedObject = Nothing
        Me.ItemsMultiColumnCombo.Size = New System.Drawing.Size(180, 20)
        Me.ItemsMultiColumnCombo.SortName = Nothing
        Me.ItemsMultiColumnCombo.TabIndex = 4
        Me.ItemsMultiColumnCombo.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.ItemsMultiColumnCombo.Value = Nothing
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label13.Location = New System.Drawing.Point(280, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Select an Item:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchByComboBox
        '
        Me.SearchByComboBox.AllowDelete = False
        Me.SearchByComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.SearchByComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.SearchByComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.SearchByComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.SearchByComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoCheck)
        GridEXLayout19.LayoutString = resources.GetString("GridEXLayout19.LayoutString")
        Me.SearchByComboBox.DesignTimeLayout = GridEXLayout19
        Me.SearchByComboBox.DisplayMember = "SearchType"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.SearchByComboBox, "Invoice Items==>Search By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchByComboBox.Location = New System.Drawing.Point(72, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.SearchByComboBox, "")
        Me.SearchByComboBox.Name = "SearchByComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.SearchByComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.SearchByComboBox, False)
        Me.SearchByComboBox.SelectedItem = Nothing
        Me.SearchByComboBox.SelectedObject = Nothing
        Me.SearchByComboBox.Size = New System.Drawing.Size(180, 20)
        Me.SearchByComboBox.SortName = Nothing
        Me.SearchByComboBox.TabIndex = 3
        Me.SearchByComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.SearchByComboBox.Value = Nothing
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 20)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Search By:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SelectPIGroupBox
        '
        Me.SelectPIGroupBox.Controls.Add(Me.PriceListComboBox)
        Me.SelectPIGroupBox.Controls.Add(Me.CurrencyComboBox)
        Me.SelectPIGroupBox.Controls.Add(Me.Label15)
        Me.SelectPIGroupBox.Controls.Add(Me.Label16)
        Me.SelectPIGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.SelectPIGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SelectPIGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Top
        Me.SelectPIGroupBox.Location = New System.Drawing.Point(5, 5)
        Me.SelectPIGroupBox.Name = "SelectPIGroupBox"
        Me.SelectPIGroupBox.Size = New System.Drawing.Size(810, 54)
        Me.SelectPIGroupBox.TabIndex = 163
        Me.SelectPIGroupBox.Text = "1. Select pricing info"
        '
        'PriceListComboBox
        '
        Me.PriceListComboBox.AllowDelete = False
        Me.PriceListComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PriceListComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PriceListComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PriceListComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PriceListComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoCheck)
        GridEXLayout20.LayoutString = resources.GetString("GridEXLayout20.LayoutString")
        Me.PriceListComboBox.DesignTimeLayout = GridEXLayout20
        Me.PriceListComboBox.DisplayMember = "SearchType"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PriceListComboBox, "Invoice Items==>Price List")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PriceListComboBox, "")
        Me.PriceListComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PriceListComboBox.Location = New System.Drawing.Point(72, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PriceListComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PriceListComboBox, "")
        Me.PriceListComboBox.Name = "PriceListComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PriceListComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PriceListComboBox, False)
        Me.PriceListComboBox.SelectedItem = Nothing
        Me.PriceListComboBox.SelectedObject = Nothing
        Me.PriceListComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PriceListComboBox.SortName = Nothing
        Me.PriceListComboBox.TabIndex = 1
        Me.PriceListComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.PriceListComboBox.Value = Nothing
        '
        'CurrencyComboBox
        '
        Me.CurrencyComboBox.AllowDelete = False
        Me.CurrencyComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CurrencyComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CurrencyComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CurrencyComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CurrencyComboBox, Obtavo.Windows.Forms.DataTypeConstants.NoCheck)
        GridEXLayout21.LayoutString = resources.GetString("GridEXLayout21.LayoutString")
        Me.CurrencyComboBox.DesignTimeLayout = GridEXLayout21
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CurrencyComboBox, "Invoice Items==>Currency")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CurrencyComboBox, "")
        Me.CurrencyComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CurrencyComboBox.Location = New System.Drawing.Point(356, 24)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CurrencyComboBox, "")
        Me.CurrencyComboBox.Name = "CurrencyComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CurrencyComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CurrencyComboBox, False)
        Me.CurrencyComboBox.SelectedItem = Nothing
        Me.CurrencyComboBox.SelectedObject = Nothing
        Me.CurrencyComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CurrencyComboBox.SortName = Nothing
        Me.CurrencyComboBox.TabIndex = 2
        Me.CurrencyComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CurrencyComboBox.Value = Nothing
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label15.Location = New System.Drawing.Point(280, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Currency:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 20)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Price List:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UiTabPageReferenceAndShippingInfo
        '
        Me.UiTabPageReferenceAndShippingInfo.Controls.Add(Me.PanelReferences)
        Me.UiTabPageReferenceAndShippingInfo.Controls.Add(Me.PanelShippingInfo)
        Me.UiTabPageReferenceAndShippingInfo.Key = "ReferencesAndShippingInfo"
        Me.UiTabPageReferenceAndShippingInfo.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageReferenceAndShippingInfo.Name = "UiTabPageReferenceAndShippingInfo"
        Me.UiTabPageReferenceAndShippingInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageReferenceAndShippingInfo.Size = New System.Drawing.Size(698, 525)
        Me.UiTabPageReferenceAndShippingInfo.TabIndex = 3
        Me.UiTabPageReferenceAndShippingInfo.TabVisible = False
        Me.UiTabPageReferenceAndShippingInfo.Text = "References and Shipping Info"
        '
        'PanelReferences
        '
        Me.PanelReferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReferences.Location = New System.Drawing.Point(5, 5)
        Me.PanelReferences.Name = "PanelReferences"
        Me.PanelReferences.Padding = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.PanelReferences.Size = New System.Drawing.Size(688, 331)
        Me.PanelReferences.TabIndex = 0
        '
        'PanelShippingInfo
        '
        Me.PanelShippingInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelShippingInfo.Location = New System.Drawing.Point(5, 336)
        Me.PanelShippingInfo.Name = "PanelShippingInfo"
        Me.PanelShippingInfo.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.PanelShippingInfo.Size = New System.Drawing.Size(688, 184)
        Me.PanelShippingInfo.TabIndex = 1
        '
        'UiTabPagePricing
        '
        Me.UiTabPagePricing.Controls.Add(Me.DeleteServiceButton)
        Me.UiTabPagePricing.Controls.Add(Me.GridServicePrice)
        Me.UiTabPagePricing.Controls.Add(Me.EditServiceButton)
        Me.UiTabPagePricing.Controls.Add(Me.AddServiceButton)
        Me.UiTabPagePricing.Key = "Services"
        Me.UiTabPagePricing.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPagePricing.Name = "UiTabPagePricing"
        Me.UiTabPagePricing.Padding = New System.Windows.Forms.Padding(5, 5, 5, 36)
        Me.UiTabPagePricing.Size = New System.Drawing.Size(766, 539)
        Me.UiTabPagePricing.TabIndex = 4
        Me.UiTabPagePricing.TabVisible = False
        Me.UiTabPagePricing.Text = "Services"
        '
        'DeleteServiceButton
        '
        Me.DeleteServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DeleteServiceButton.Location = New System.Drawing.Point(269, 510)
        Me.DeleteServiceButton.Name = "DeleteServiceButton"
        Me.DeleteServiceButton.Size = New System.Drawing.Size(124, 24)
        Me.DeleteServiceButton.TabIndex = 27
        Me.DeleteServiceButton.Text = "Remove Service"
        '
        'GridServicePrice
        '
        Me.GridServicePrice.AlternatingColors = True
        Me.GridServicePrice.ByWhichColumnToSort = Nothing
        Me.GridServicePrice.ColumnAutoResize = True
        Me.GridServicePrice.ColumnToSort = Nothing
        Me.GridServicePrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridServicePrice.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.GridServicePrice.EmptyMessage = GRID_EMPTY_MESSAGE
        Me.GridServicePrice.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.GridServicePrice.FilterRowFormatStyle.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.GridServicePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridServicePrice.GroupByBoxVisible = False
        Me.GridServicePrice.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.GridServicePrice.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.GridServicePrice.GroupRowVisualStyle = Janus.Windows.GridEX.GroupRowVisualStyle.UseControlStyle
        Me.GridServicePrice.HeaderFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GridServicePrice.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridServicePrice.LabelFontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        GridEXLayout22.IsCurrentLayout = True
        GridEXLayout22.Key = "OwnerService"
        GridEXLayout22.LayoutString = resources.GetString("GridEXLayout22.LayoutString")
        Me.GridServicePrice.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEXLayout22})
        Me.GridServicePrice.Location = New System.Drawing.Point(5, 5)
        Me.GridServicePrice.Name = "GridServicePrice"
        Me.GridServicePrice.RecordNavigator = True
        Me.GridServicePrice.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridServicePrice.ShowEmptyMessage = False
        Me.GridServicePrice.Size = New System.Drawing.Size(756, 498)
        Me.GridServicePrice.TabIndex = 28
        Me.GridServicePrice.TabKeyBehavior = Janus.Windows.GridEX.TabKeyBehavior.NextControl
        Me.GridServicePrice.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'EditServiceButton
        '
        Me.EditServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EditServiceButton.Location = New System.Drawing.Point(137, 510)
        Me.EditServiceButton.Name = "EditServiceButton"
        Me.EditServiceButton.Size = New System.Drawing.Size(124, 24)
        Me.EditServiceButton.TabIndex = 26
        Me.EditServiceButton.Text = "Edit Service..."
        '
        'AddServiceButton
        '
        Me.AddServiceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AddServiceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddServiceButton.Location = New System.Drawing.Point(5, 510)
        Me.AddServiceButton.Name = "AddServiceButton"
        Me.AddServiceButton.Size = New System.Drawing.Size(124, 24)
        Me.AddServiceButton.TabIndex = 25
        Me.AddServiceButton.Text = "Add Service..."
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.CollapseExpandCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.WorkOrderCommandBar)
        Me.TopRebar1.Controls.Add(Me.CollapseExpandCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(832, 52)
        Me.TopRebar1.TabIndex = 0
        '
        'CollapseExpandCommandBar
        '
        Me.CollapseExpandCommandBar.CommandManager = Me.MainCommandManager
        Me.CollapseExpandCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandExpand1, Me.CommandCollapse1, Me.CommandViewGroupBy1})
        Me.CollapseExpandCommandBar.Key = "CollapseExpandBar"
        Me.CollapseExpandCommandBar.Location = New System.Drawing.Point(0, 26)
        Me.CollapseExpandCommandBar.Name = "CollapseExpandCommandBar"
        Me.CollapseExpandCommandBar.RowIndex = 1
        Me.CollapseExpandCommandBar.Size = New System.Drawing.Size(134, 26)
        Me.CollapseExpandCommandBar.TabIndex = 1
        Me.CollapseExpandCommandBar.Text = "CollapseExpandBar"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.WorkOrderCommandBar, Me.CollapseExpandCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClear, Me.CommandClose, Me.CommandPost, Me.CommandViewGroupBy, Me.CommandPrint, Me.CommandBillOfLading, Me.CommandPostWithPrint, Me.CommandPostNoPrint, Me.CommandPrintGrid, Me.CommandRefersh, Me.CommandSaveAndClose, Me.CommandPrintSipingReference, Me.CommandPreintWOReference, Me.CommandWOReference, Me.CommandShippingReference, Me.CommandCollapse, Me.CommandExpand, Me.CommandDeliveryOptions})
        Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("812fbb68-3c69-4e48-8649-f98d0e807842")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 624)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(856, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'WorkOrderCommandBar
        '
        Me.WorkOrderCommandBar.CommandManager = Me.MainCommandManager
        Me.WorkOrderCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandPost1, Me.CommandPrint1, Me.CommandRefersh1, Me.CommandExit2, Me.Separator6, Me.CommandPrintGrid1, Me.Separator4, Me.CommandDeliveryOptions1})
        Me.WorkOrderCommandBar.Key = "WorkOrderBar"
        Me.WorkOrderCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.WorkOrderCommandBar.LockCommandBar = Janus.Windows.UI.InheritableBoolean.True
        Me.WorkOrderCommandBar.Name = "WorkOrderCommandBar"
        Me.WorkOrderCommandBar.RowIndex = 0
        Me.WorkOrderCommandBar.Size = New System.Drawing.Size(832, 26)
        Me.WorkOrderCommandBar.TabIndex = 0
        Me.WorkOrderCommandBar.Text = "WorkOrderBar"
        Me.WorkOrderCommandBar.View = Janus.Windows.UI.CommandBars.View.SingleRow
        Me.WorkOrderCommandBar.Wrappable = Janus.Windows.UI.InheritableBoolean.True
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose1.ToolTipText = "Save and Close Window"
        '
        'CommandPost1
        '
        Me.CommandPost1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPost1.Key = COMMAND_Post
        Me.CommandPost1.Name = "CommandPost1"
        Me.CommandPost1.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.CommandPost1.ToolTipText = "Post Invoice"
        '
        'CommandPrint1
        '
        Me.CommandPrint1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPrint1.Key = COMMAND_Print
        Me.CommandPrint1.Name = "CommandPrint1"
        Me.CommandPrint1.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.CommandPrint1.ToolTipText = "Print Selected Purchase Order"
        '
        'CommandRefersh1
        '
        Me.CommandRefersh1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandRefersh1.Key = "CommandRefersh"
        Me.CommandRefersh1.Name = "CommandRefersh1"
        Me.CommandRefersh1.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefersh1.ToolTipText = "Refresh "
        '
        'CommandExit2
        '
        Me.CommandExit2.Key = COMMAND_Close
        Me.CommandExit2.Name = "CommandExit2"
        Me.CommandExit2.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.CommandExit2.ToolTipText = "Close Window"
        '
        'Separator6
        '
        Me.Separator6.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator6.Key = "Separator"
        Me.Separator6.Name = "Separator6"
        '
        'CommandPrintGrid1
        '
        Me.CommandPrintGrid1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPrintGrid1.Image = CType(resources.GetObject("CommandPrintGrid1.Image"), System.Drawing.Image)
        Me.CommandPrintGrid1.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid1.Name = "CommandPrintGrid1"
        Me.CommandPrintGrid1.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.CommandPrintGrid1.ToolTipText = "Print Table"
        '
        'Separator4
        '
        Me.Separator4.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator4.Key = "Separator"
        Me.Separator4.Name = "Separator4"
        '
        'CommandDeliveryOptions1
        '
        Me.CommandDeliveryOptions1.Image = CType(resources.GetObject("CommandDeliveryOptions1.Image"), System.Drawing.Image)
        Me.CommandDeliveryOptions1.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions1.Name = "CommandDeliveryOptions1"
        Me.CommandDeliveryOptions1.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandDeliveryOptions1.Text = "Delivery &Options"
        Me.CommandDeliveryOptions1.ToolTipText = "Set Delivery Method And Settings"
        '
        'CommandSave
        '
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Submit Purchase Order To Pending"
        '
        'CommandClear
        '
        Me.CommandClear.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandClear.ControlWidth = 500
        Me.CommandClear.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandClear.Key = COMMAND_Clear
        Me.CommandClear.Name = COMMAND_Clear
        Me.CommandClear.Text = "Clear"
        '
        'CommandClose
        '
        Me.CommandClose.ControlWidth = 500
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        '
        'CommandPost
        '
        Me.CommandPost.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPostWithPrint1, Me.CommandPostNoPrint1})
        Me.CommandPost.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandPost.Image = CType(resources.GetObject("CommandPost.Image"), System.Drawing.Image)
        Me.CommandPost.Key = COMMAND_Post
        Me.CommandPost.Name = COMMAND_Post
        Me.CommandPost.Text = "P&ost Invoice"
        '
        'CommandPostWithPrint1
        '
        Me.CommandPostWithPrint1.Checked = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPostWithPrint1.Key = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint1.Name = "CommandPostWithPrint1"
        Me.CommandPostWithPrint1.Text = "Post and &print Invoice"
        '
        'CommandPostNoPrint1
        '
        Me.CommandPostNoPrint1.Checked = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandPostNoPrint1.Key = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint1.Name = "CommandPostNoPrint1"
        Me.CommandPostNoPrint1.Text = "Post &without printing"
        '
        'CommandViewGroupBy
        '
        Me.CommandViewGroupBy.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandShippingReference1, Me.CommandWOReference1})
        Me.CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
        Me.CommandViewGroupBy.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy.Name = COMMAND_GroupBy
        Me.CommandViewGroupBy.Text = "&Group By "
        '
        'CommandShippingReference1
        '
        Me.CommandShippingReference1.Key = "CommandShippingReference"
        Me.CommandShippingReference1.Name = "CommandShippingReference1"
        Me.CommandShippingReference1.Text = "&Shipping References"
        '
        'CommandWOReference1
        '
        Me.CommandWOReference1.Key = "CommandWOReference"
        Me.CommandWOReference1.Name = "CommandWOReference1"
        Me.CommandWOReference1.Text = "&Work Order References"
        '
        'CommandPrint
        '
        Me.CommandPrint.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandPrint.Image = CType(resources.GetObject("CommandPrint.Image"), System.Drawing.Image)
        Me.CommandPrint.Key = COMMAND_Print
        Me.CommandPrint.Name = COMMAND_Print
        Me.CommandPrint.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandPrint.Text = "P&rint Purchase Order"
        Me.CommandPrint.Visible = Janus.Windows.UI.InheritableBoolean.False
        '
        'CommandBillOfLading
        '
        Me.CommandBillOfLading.Key = COMMAND_BillOfLading
        Me.CommandBillOfLading.Name = COMMAND_BillOfLading
        Me.CommandBillOfLading.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.CommandBillOfLading.Text = "&Bill Of Lading"
        Me.CommandBillOfLading.ToolTipText = "Print Bill Of Lading"
        '
        'CommandPostWithPrint
        '
        Me.CommandPostWithPrint.Key = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Name = COMMAND_Post_WithPrint
        Me.CommandPostWithPrint.Text = "Post and print Invoice"
        '
        'CommandPostNoPrint
        '
        Me.CommandPostNoPrint.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPostNoPrint.Key = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Name = COMMAND_Post_NoPrint
        Me.CommandPostNoPrint.Text = "Post without printing"
        '
        'CommandPrintGrid
        '
        Me.CommandPrintGrid.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandPrintSipingReference1, Me.CommandPreintWOReference1})
        Me.CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
        Me.CommandPrintGrid.IsEditableControl = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandPrintGrid.Key = COMMAND_PrintGrid
        Me.CommandPrintGrid.Name = COMMAND_PrintGrid
        Me.CommandPrintGrid.Text = "&Print "
        '
        'CommandPrintSipingReference1
        '
        Me.CommandPrintSipingReference1.Key = "CommandPrintSipingReference"
        Me.CommandPrintSipingReference1.Name = "CommandPrintSipingReference1"
        Me.CommandPrintSipingReference1.Text = "&Shipping References"
        '
        'CommandPreintWOReference1
        '
        Me.CommandPreintWOReference1.Key = "CommandPreintWOReference"
        Me.CommandPreintWOReference1.Name = "CommandPreintWOReference1"
        Me.CommandPreintWOReference1.Text = "&Work Order References"
        '
        'CommandRefersh
        '
        Me.CommandRefersh.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandRefersh.Image = CType(resources.GetObject("CommandRefersh.Image"), System.Drawing.Image)
        Me.CommandRefersh.Key = "CommandRefersh"
        Me.CommandRefersh.Name = "CommandRefersh"
        Me.CommandRefersh.Text = "Refresh"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Text = "&Save and Close"
        Me.CommandSaveAndClose.Visible = Janus.Windows.UI.InheritableBoolean.True
        '
        'CommandPrintSipingReference
        '
        Me.CommandPrintSipingReference.Key = "CommandPrintSipingReference"
        Me.CommandPrintSipingReference.Name = "CommandPrintSipingReference"
        Me.CommandPrintSipingReference.Text = "Shipping References"
        '
        'CommandPreintWOReference
        '
        Me.CommandPreintWOReference.Key = "CommandPreintWOReference"
        Me.CommandPreintWOReference.Name = "CommandPreintWOReference"
        Me.CommandPreintWOReference.Text = "Work Order References"
        '
        'CommandWOReference
        '
        Me.CommandWOReference.Key = "CommandWOReference"
        Me.CommandWOReference.Name = "CommandWOReference"
        Me.CommandWOReference.Text = "Work Order Order References"
        '
        'CommandShippingReference
        '
        Me.CommandShippingReference.Key = "CommandShippingReference"
        Me.CommandShippingReference.Name = "CommandShippingReference"
        Me.CommandShippingReference.Text = "Shipping References"
        '
        'CommandCollapse
        '
        Me.CommandCollapse.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandCollapse.Icon = CType(resources.GetObject("CommandCollapse.Icon"), System.Drawing.Icon)
        Me.CommandCollapse.Key = COMMAND_Collapse_All
        Me.CommandCollapse.Name = COMMAND_Collapse_All
        Me.CommandCollapse.Text = "Collapse All"
        '
        'CommandExpand
        '
        Me.CommandExpand.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Me.CommandExpand.Icon = CType(resources.GetObject("CommandExpand.Icon"), System.Drawing.Icon)
        Me.CommandExpand.Key = COMMAND_Expand_All
        Me.CommandExpand.Name = COMMAND_Expand_All
        Me.CommandExpand.Text = "Expand All"
        '
        'CommandDeliveryOptions
        '
        Me.CommandDeliveryOptions.Key = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Name = COMMAND_DeliverOptions
        Me.CommandDeliveryOptions.Text = "&Delivery &Options"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 598)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(856, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 598)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandExpand1
        '
        Me.CommandExpand1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandExpand1.Key = COMMAND_Expand_All
        Me.CommandExpand1.Name = "CommandExpand1"
        Me.CommandExpand1.ToolTipText = "Expand All"
        '
        'CommandCollapse1
        '
        Me.CommandCollapse1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandCollapse1.Key = COMMAND_Collapse_All
        Me.CommandCollapse1.Name = "CommandCollapse1"
        Me.CommandCollapse1.ToolTipText = "Collapse All"
        '
        'CommandViewGroupBy1
        '
        Me.CommandViewGroupBy1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Me.CommandViewGroupBy1.Key = COMMAND_GroupBy
        Me.CommandViewGroupBy1.Name = "CommandViewGroupBy1"
        Me.CommandViewGroupBy1.ToolTipText = "Show Group By Box"
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 52)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(832, 700)
        Me.MainPanel.TabIndex = 6
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Controls.Add(Me.UiTabGeneral)
        Me.ContentPanel.Controls.Add(Me.WorkOrderTypeUiGroupBox)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(832, 677)
        Me.ContentPanel.TabIndex = 7
        '
        'WorkOrderTypeUiGroupBox
        '
        Me.WorkOrderTypeUiGroupBox.Controls.Add(Me.AddWorkOrderOutUiButton)
        Me.WorkOrderTypeUiGroupBox.Controls.Add(Me.AddWorkOrderInUiButton)
        Me.WorkOrderTypeUiGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WorkOrderTypeUiGroupBox.Location = New System.Drawing.Point(48, 32)
        Me.WorkOrderTypeUiGroupBox.Name = "WorkOrderTypeUiGroupBox"
        Me.WorkOrderTypeUiGroupBox.Size = New System.Drawing.Size(520, 100)
        Me.WorkOrderTypeUiGroupBox.TabIndex = 87
        Me.WorkOrderTypeUiGroupBox.Text = "Please select the type of work order to add:"
        '
        'AddWorkOrderOutUiButton
        '
        Me.AddWorkOrderOutUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddWorkOrderOutUiButton.Location = New System.Drawing.Point(296, 38)
        Me.AddWorkOrderOutUiButton.Name = "AddWorkOrderOutUiButton"
        Me.AddWorkOrderOutUiButton.Size = New System.Drawing.Size(112, 24)
        Me.AddWorkOrderOutUiButton.TabIndex = 2
        Me.AddWorkOrderOutUiButton.Text = "Add Work Order Out"
        '
        'AddWorkOrderInUiButton
        '
        Me.AddWorkOrderInUiButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddWorkOrderInUiButton.Location = New System.Drawing.Point(132, 38)
        Me.AddWorkOrderInUiButton.Name = "AddWorkOrderInUiButton"
        Me.AddWorkOrderInUiButton.Size = New System.Drawing.Size(112, 24)
        Me.AddWorkOrderInUiButton.TabIndex = 0
        Me.AddWorkOrderInUiButton.Text = "Add Work Order In"
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(832, 1)
        Me.MainErrorSplitter.TabIndex = 8
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(832, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 900
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar14
        '
        Me.TopRebar14.CommandManager = Me.MainCommandManager
        Me.TopRebar14.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar14.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar14.Name = "TopRebar14"
        Me.TopRebar14.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar14.TabIndex = 0
        '
        'LeftRebar14
        '
        Me.LeftRebar14.CommandManager = Me.MainCommandManager
        Me.LeftRebar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar14.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar14.Name = "LeftRebar14"
        Me.LeftRebar14.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar14.TabIndex = 0
        '
        'RightRebar14
        '
        Me.RightRebar14.CommandManager = Me.MainCommandManager
        Me.RightRebar14.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar14.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar14.Name = "RightRebar14"
        Me.RightRebar14.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar14.TabIndex = 0
        '
        'TopRebar13
        '
        Me.TopRebar13.CommandManager = Me.MainCommandManager
        Me.TopRebar13.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar13.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar13.Name = "TopRebar13"
        Me.TopRebar13.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar13.TabIndex = 0
        '
        'LeftRebar13
        '
        Me.LeftRebar13.CommandManager = Me.MainCommandManager
        Me.LeftRebar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar13.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar13.Name = "LeftRebar13"
        Me.LeftRebar13.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar13.TabIndex = 0
        '
        'RightRebar13
        '
        Me.RightRebar13.CommandManager = Me.MainCommandManager
        Me.RightRebar13.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar13.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar13.Name = "RightRebar13"
        Me.RightRebar13.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar13.TabIndex = 0
        '
        'TopRebar12
        '
        Me.TopRebar12.CommandManager = Me.MainCommandManager
        Me.TopRebar12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar12.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar12.Name = "TopRebar12"
        Me.TopRebar12.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar12.TabIndex = 0
        '
        'LeftRebar12
        '
        Me.LeftRebar12.CommandManager = Me.MainCommandManager
        Me.LeftRebar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar12.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar12.Name = "LeftRebar12"
        Me.LeftRebar12.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar12.TabIndex = 0
        '
        'RightRebar12
        '
        Me.RightRebar12.CommandManager = Me.MainCommandManager
        Me.RightRebar12.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar12.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar12.Name = "RightRebar12"
        Me.RightRebar12.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar12.TabIndex = 0
        '
        'TopRebar11
        '
        Me.TopRebar11.CommandManager = Me.MainCommandManager
        Me.TopRebar11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar11.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar11.Name = "TopRebar11"
        Me.TopRebar11.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar11.TabIndex = 0
        '
        'LeftRebar11
        '
        Me.LeftRebar11.CommandManager = Me.MainCommandManager
        Me.LeftRebar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar11.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar11.Name = "LeftRebar11"
        Me.LeftRebar11.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar11.TabIndex = 0
        '
        'RightRebar11
        '
        Me.RightRebar11.CommandManager = Me.MainCommandManager
        Me.RightRebar11.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar11.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar11.Name = "RightRebar11"
        Me.RightRebar11.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar11.TabIndex = 0
        '
        'TopRebar10
        '
        Me.TopRebar10.CommandManager = Me.MainCommandManager
        Me.TopRebar10.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar10.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar10.Name = "TopRebar10"
        Me.TopRebar10.Size = New System.Drawing.Size(0, 0)
        Me.TopRebar10.TabIndex = 0
        '
        'LeftRebar10
        '
        Me.LeftRebar10.CommandManager = Me.MainCommandManager
        Me.LeftRebar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar10.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar10.Name = "LeftRebar10"
        Me.LeftRebar10.Size = New System.Drawing.Size(0, 0)
        Me.LeftRebar10.TabIndex = 0
        '
        'RightRebar10
        '
        Me.RightRebar10.CommandManager = Me.MainCommandManager
        Me.RightRebar10.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar10.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar10.Name = "RightRebar10"
        Me.RightRebar10.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar10.TabIndex = 0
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
    End Sub
End Class
End Namespace
