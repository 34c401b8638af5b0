Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Reports
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class PurchaseOrderAddPane
        Inherits GenericPane

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart5()
			Me.RightRebar9.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar9.Name = "RightRebar9"
			Me.RightRebar9.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar9.TabIndex = 0
			'
			'TopRebar8
			'
			Me.TopRebar8.CommandManager = MainCommandManager
			Me.TopRebar8.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar8.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar8.Name = "TopRebar8"
			Me.TopRebar8.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar8.TabIndex = 0
			'
			'LeftRebar8
			'
			Me.LeftRebar8.CommandManager = MainCommandManager
			Me.LeftRebar8.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar8.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar8.Name = "LeftRebar8"
			Me.LeftRebar8.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar8.TabIndex = 0
			'
			'RightRebar8
			'
			Me.RightRebar8.CommandManager = MainCommandManager
			Me.RightRebar8.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar8.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar8.Name = "RightRebar8"
			Me.RightRebar8.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar8.TabIndex = 0
			'
			'TopRebar7
			'
			Me.TopRebar7.CommandManager = MainCommandManager
			Me.TopRebar7.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar7.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar7.Name = "TopRebar7"
			Me.TopRebar7.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar7.TabIndex = 0
			'
			'LeftRebar7
			'
			Me.LeftRebar7.CommandManager = MainCommandManager
			Me.LeftRebar7.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar7.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar7.Name = "LeftRebar7"
			Me.LeftRebar7.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar7.TabIndex = 0
			'
			'RightRebar7
			'
			Me.RightRebar7.CommandManager = MainCommandManager
			Me.RightRebar7.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar7.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar7.Name = "RightRebar7"
			Me.RightRebar7.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar7.TabIndex = 0
			'
			'TopRebar6
			'
			Me.TopRebar6.CommandManager = MainCommandManager
			Me.TopRebar6.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar6.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar6.Name = "TopRebar6"
			Me.TopRebar6.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar6.TabIndex = 0
			'
			'LeftRebar6
			'
			Me.LeftRebar6.CommandManager = MainCommandManager
			Me.LeftRebar6.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar6.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar6.Name = "LeftRebar6"
			Me.LeftRebar6.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar6.TabIndex = 0
			'
			'RightRebar6
			'
			Me.RightRebar6.CommandManager = MainCommandManager
			Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar6.Name = "RightRebar6"
			Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar6.TabIndex = 0
			'
			'TopRebar5
			'
			Me.TopRebar5.CommandManager = MainCommandManager
			Me.TopRebar5.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar5.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar5.Name = "TopRebar5"
			Me.TopRebar5.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar5.TabIndex = 0
			'
			'LeftRebar5
			'
			Me.LeftRebar5.CommandManager = MainCommandManager
			Me.LeftRebar5.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar5.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar5.Name = "LeftRebar5"
			Me.LeftRebar5.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar5.TabIndex = 0
			'
			'RightRebar5
			'
			Me.RightRebar5.CommandManager = MainCommandManager
			Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar5.Name = "RightRebar5"
			Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar5.TabIndex = 0
			'
			'TopRebar4
			'
			Me.TopRebar4.CommandManager = MainCommandManager
			Me.TopRebar4.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar4.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar4.Name = "TopRebar4"
			Me.TopRebar4.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar4.TabIndex = 0
			'
			'LeftRebar4
			'
			Me.LeftRebar4.CommandManager = MainCommandManager
			Me.LeftRebar4.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar4.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar4.Name = "LeftRebar4"
			Me.LeftRebar4.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar4.TabIndex = 0
			'
			'RightRebar4
			'
			Me.RightRebar4.CommandManager = MainCommandManager
			Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar4.Name = "RightRebar4"
			Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar4.TabIndex = 0
			'
			'TopRebar3
			'
			Me.TopRebar3.CommandManager = MainCommandManager
			Me.TopRebar3.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar3.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar3.Name = "TopRebar3"
			Me.TopRebar3.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar3.TabIndex = 0
			'
			'LeftRebar3
			'
			Me.LeftRebar3.CommandManager = MainCommandManager
			Me.LeftRebar3.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar3.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar3.Name = "LeftRebar3"
			Me.LeftRebar3.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar3.TabIndex = 0
			'
			'RightRebar3
			'
			Me.RightRebar3.CommandManager = MainCommandManager
			Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar3.Name = "RightRebar3"
			Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar3.TabIndex = 0
			'
			'TopRebar2
			'
			Me.TopRebar2.CommandManager = MainCommandManager
			Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
			Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
			Me.TopRebar2.Name = "TopRebar2"
			Me.TopRebar2.Size = New System.Drawing.Size(0, 0)
			Me.TopRebar2.TabIndex = 0
			'
			'LeftRebar2
			'
			Me.LeftRebar2.CommandManager = MainCommandManager
			Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
			Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
			Me.LeftRebar2.Name = "LeftRebar2"
			Me.LeftRebar2.Size = New System.Drawing.Size(0, 0)
			Me.LeftRebar2.TabIndex = 0
			'
			'RightRebar2
			'
			Me.RightRebar2.CommandManager = MainCommandManager
			Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
			Me.RightRebar2.Location = New System.Drawing.Point(0, 0)
			Me.RightRebar2.Name = "RightRebar2"
			Me.RightRebar2.Size = New System.Drawing.Size(0, 0)
			Me.RightRebar2.TabIndex = 0
			'
			'UiTabPageDetails
			'
			Me.UiTabPageDetails.Location = New System.Drawing.Point(1, 21)
			Me.UiTabPageDetails.Name = "UiTabPageDetails"
			Me.UiTabPageDetails.Size = New System.Drawing.Size(796, 532)
			Me.UiTabPageDetails.TabIndex = 1
			Me.UiTabPageDetails.Text = "Details"
			Me.UiTabPageDetails.Visible = False
			'
			'UiTabPageGeneral
			'
			Me.UiTabPageGeneral.Location = New System.Drawing.Point(1, 21)
			Me.UiTabPageGeneral.Name = "UiTabPageGeneral"
			Me.UiTabPageGeneral.Padding = New System.Windows.Forms.Padding(5)
			Me.UiTabPageGeneral.Size = New System.Drawing.Size(796, 532)
			Me.UiTabPageGeneral.TabIndex = 0
			Me.UiTabPageGeneral.Text = "General"
			'
			'CommandSubmit1
			'
			Me.CommandSubmit1.Key = "CommandSubmit"
			Me.CommandSubmit1.Name = "CommandSubmit1"
			'
			'Separator1
			'
			Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
			Me.Separator1.Key = "Separator"
			Me.Separator1.Name = "Separator1"
			'
			'CommandClear1
			'
			Me.CommandClear1.Key = COMMAND_Clear
			Me.CommandClear1.Name = "CommandClear1"
			'
			'Separator2
			'
			Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
			Me.Separator2.Key = "Separator"
			Me.Separator2.Name = "Separator2"
			'
			'Separator3
			'
			Me.Separator3.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
			Me.Separator3.Key = "Separator"
			Me.Separator3.Name = "Separator3"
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
			'PurchaseOrderAddPane
			'
			Me.Controls.Add(Me.MainPanel)
			Me.Controls.Add(Me.TopRebar1)
			Me.FirstFocusControl = Me.CalendarComboCompletedDate.DropDownCalendar
			Me.Name = "PurchaseOrderAddPane"
			Me.PaneErrorBox = Me.MainErrorBox
			Me.PaneErrorProvider = Me.MainErrorProvider
			Me.PaneValidator = Me.MainErrorTextBoxValidator
			Me.Size = New System.Drawing.Size(880, 752)
			Me.Title = "Add/Edit Purchase  Order"
			CType(Me.UiTabGeneral,System.ComponentModel.ISupportInitialize).EndInit
			Me.UiTabGeneral.ResumeLayout(false)
			Me.GeneralInfoTabPage.ResumeLayout(false)
			Me.WODetailsPanel.ResumeLayout(false)
			CType(Me.ShippingInfoGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.ShippingInfoGroupBox.ResumeLayout(false)
			Me.WOandShippRefPanel.ResumeLayout(false)
			CType(Me.UiGroupBoxWorkOrderData,System.ComponentModel.ISupportInitialize).EndInit
			Me.UiGroupBoxWorkOrderData.ResumeLayout(false)
			CType(Me.DataGridReferences,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.UiGroupBox2,System.ComponentModel.ISupportInitialize).EndInit
			Me.UiGroupBox2.ResumeLayout(false)
			CType(Me.DataGridShippingReferences,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.PurchaseOrderInfoGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.PurchaseOrderInfoGroupBox.ResumeLayout(false)
			CType(Me.GeneralInfoGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.GeneralInfoGroupBox.ResumeLayout(false)
			Me.TabPageWorkOrdersItem.ResumeLayout(false)
			Me.POItemsPanel.ResumeLayout(false)
			CType(Me.UiGroupBox1,System.ComponentModel.ISupportInitialize).EndInit
			Me.UiGroupBox1.ResumeLayout(false)
			CType(Me.AddItemGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.AddItemGroupBox.ResumeLayout(false)
			CType(Me.POEntriesDataGrid,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.SelectItemGroupBox4,System.ComponentModel.ISupportInitialize).EndInit
			Me.SelectItemGroupBox4.ResumeLayout(false)
			CType(Me.SelectPIGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.SelectPIGroupBox.ResumeLayout(false)
			Me.UiTabPageReferenceAndShippingInfo.ResumeLayout(false)
			Me.UiTabPagePricing.ResumeLayout(false)
			CType(Me.GridServicePrice,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar1,System.ComponentModel.ISupportInitialize).EndInit
			Me.TopRebar1.ResumeLayout(false)
			CType(Me.CollapseExpandCommandBar,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.MainCommandManager,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.BottomRebar1,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.WorkOrderCommandBar,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar1,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar1,System.ComponentModel.ISupportInitialize).EndInit
			Me.MainPanel.ResumeLayout(false)
			Me.ContentPanel.ResumeLayout(false)
			CType(Me.WorkOrderTypeUiGroupBox,System.ComponentModel.ISupportInitialize).EndInit
			Me.WorkOrderTypeUiGroupBox.ResumeLayout(false)
			CType(Me.TopRebar14,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar14,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar14,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar13,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar13,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar13,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar12,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar12,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar12,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar11,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar11,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar11,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar10,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar10,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar10,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar9,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar9,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar9,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar8,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar8,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar8,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar7,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar7,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar7,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar6,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar6,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar6,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar5,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar5,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar5,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar4,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar4,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar4,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar3,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar3,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar3,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.TopRebar2,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.LeftRebar2,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.RightRebar2,System.ComponentModel.ISupportInitialize).EndInit
			CType(Me.MainErrorProvider,System.ComponentModel.ISupportInitialize).EndInit
			Me.ResumeLayout(false)

		End Sub

    End Class
End Namespace
