Option Strict Off
Option Explicit On

Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Namespace Forms.Panes

    Partial Public Class InventoryManagementPane
        Inherits GenericPane

        <System.Diagnostics.DebuggerStepThrough()> _
            Private Sub InitializeComponentPart6()
            '
            'LeftRebar9
            '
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
            'uiPanelRicture
            '
            Me.uiPanelRicture.InnerContainer = Me.uiPanelRictureContainer
            Me.uiPanelRicture.Location = New System.Drawing.Point(4, 22)
            Me.uiPanelRicture.Name = "uiPanelRicture"
            Me.uiPanelRicture.Size = New System.Drawing.Size(196, 250)
            Me.uiPanelRicture.TabIndex = 4
            Me.uiPanelRicture.Text = "Panel 0"
            '
            'uiPanelRictureContainer
            '
            Me.uiPanelRictureContainer.Location = New System.Drawing.Point(0, 0)
            Me.uiPanelRictureContainer.Name = "uiPanelRictureContainer"
            Me.uiPanelRictureContainer.Size = New System.Drawing.Size(196, 250)
            Me.uiPanelRictureContainer.TabIndex = 0
            '
            'EditBoxWeight
            '
            Me.EditBoxWeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.EditBoxWeight.AutoScrollMargin = New System.Drawing.Size(0, 0)
            Me.EditBoxWeight.AutoScrollMinSize = New System.Drawing.Size(0, 0)
            Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EditBoxWeight, False)
            Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EditBoxWeight, True)
            Me.MainErrorTextBoxValidator.SetDataType(Me.EditBoxWeight, Obtavo.Windows.Forms.DataTypeConstants.Default)
            Me.MainErrorTextBoxValidator.SetDisplayName(Me.EditBoxWeight, "")
            Me.MainErrorTextBoxValidator.SetEmptyText(Me.EditBoxWeight, "")
            Me.EditBoxWeight.Location = New System.Drawing.Point(512, 160)
            Me.MainErrorTextBoxValidator.SetMaxValue(Me.EditBoxWeight, "")
            Me.MainErrorTextBoxValidator.SetMinValue(Me.EditBoxWeight, "")
            Me.EditBoxWeight.Name = "EditBoxWeight"
            Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EditBoxWeight, "")
            Me.MainErrorTextBoxValidator.SetRequired(Me.EditBoxWeight, False)
            Me.EditBoxWeight.Size = New System.Drawing.Size(136, 20)
            Me.EditBoxWeight.TabIndex = 74
            Me.EditBoxWeight.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
            '
            'AddPictureDialog
            '
            Me.AddPictureDialog.Filter = "Image files|*.jpg;*.jpeg;*.gif;*.bmp;*.tiff|All files|*.*"
            Me.AddPictureDialog.Title = "Select a picture to add to the item"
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
            'InventoryManagementPane
            '
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.FirstFocusControl = Me.EditBoxItemCode
            Me.Name = "InventoryManagementPane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(720, 576)
            Me.Title = "Item Details"
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.InventoryCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.CollapseExpandCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.UiTabInventoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabInventoryEdit.ResumeLayout(False)
            Me.GeneralTabPage.ResumeLayout(False)
            Me.GenerealPanel.ResumeLayout(False)
            CType(Me.UiGroupBoxGeneralInfo, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBoxGeneralInfo.ResumeLayout(False)
            Me.MovingPanel.ResumeLayout(False)
            CType(Me.OtherLanguageDescriptionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.OtherLanguageDescriptionGroupBox.ResumeLayout(False)
            CType(Me.LanguageDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PictureGroupBox.ResumeLayout(False)
            Me.PictureBoxPanel.ResumeLayout(False)
            Me.PicturePanel.ResumeLayout(False)
            Me.SecondPictureBoxPanel.ResumeLayout(False)
            CType(Me.ItemCatalogPicture, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ColorGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ColorGroupBox.ResumeLayout(False)
            CType(Me.ColorDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabPageDimensions.ResumeLayout(False)
            Me.PanelRatioDifinition.ResumeLayout(False)
            CType(Me.UiGroupBoxMasterCartonDefinition, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBoxMasterCartonDefinition.ResumeLayout(False)
            CType(Me.ItemRatioDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GenericPricesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GenericPricesGroupBox.ResumeLayout(False)
            CType(Me.UiGroupBoxMeasurmentDifinition, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBoxMeasurmentDifinition.ResumeLayout(False)
            Me.UiTabPageQuantityAdndLocations.ResumeLayout(False)
            Me.QuantityAndLocationPanel.ResumeLayout(False)
            CType(Me.ItemQuantityAndLocations, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabPageActivity.ResumeLayout(False)
            Me.ActivityPanel.ResumeLayout(False)
            CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiGroupBox1.ResumeLayout(False)
            CType(Me.ActivityDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FiltersGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.FiltersGroupBox.ResumeLayout(False)
            Me.PriceListTabPage.ResumeLayout(False)
            CType(Me.PricingTabPage, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PricingTabPage.ResumeLayout(False)
            Me.BuyTabPage.ResumeLayout(False)
            CType(Me.PriceListBuyGrid, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SellTabPage.ResumeLayout(False)
            CType(Me.PriceListSellDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar43, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar43, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar43, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar42, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar42, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar42, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar41, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar41, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar41, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar40, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar40, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar40, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar39, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar39, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar39, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar38, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar38, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar38, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar37, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar37, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar37, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar36, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar36, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar36, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar35, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar35, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar35, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar34, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar34, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar34, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar33, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar33, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar33, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar32, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar32, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar32, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar31, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar31, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar31, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar30, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar30, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar30, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar29, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar29, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar29, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar28, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar28, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar28, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar27, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar27, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar27, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar26, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar26, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar26, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar25, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar25, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar25, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar24, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar24, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar24, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar23, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar23, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar23, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar22, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar22, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar22, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar21, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar21, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar21, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar20, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar20, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar20, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar19, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar19, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar19, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar18, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar18, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar18, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar17, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar17, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar17, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar16, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar16, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar16, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).EndInit()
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
            CType(Me.uiPanelRicture, System.ComponentModel.ISupportInitialize).EndInit()
            Me.uiPanelRicture.ResumeLayout(False)
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
