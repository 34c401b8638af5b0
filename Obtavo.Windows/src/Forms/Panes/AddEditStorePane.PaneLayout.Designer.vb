Namespace Forms.Panes
    Partial Public Class AddEditStorePane
        Inherits GenericPane

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart5()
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
            'AddEditStorePane
            '
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.TopRebar1)
            Me.Controls.Add(Me.LeftRebar1)
            Me.Controls.Add(Me.RightRebar1)
            Me.Controls.Add(Me.BottomRebar1)
            Me.FirstFocusControl = Me.NameEditBox
            Me.Name = "AddEditStorePane"
            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(664, 552)
            Me.Title = "Add/Edit Store"
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            CType(Me.UiTabAddEditStore, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UiTabAddEditStore.ResumeLayout(False)
            Me.UiTabPageGeneral.ResumeLayout(False)
            Me.StoreDataPanel.ResumeLayout(False)
            CType(Me.StoreSetupGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.StoreSetupGroupBox.ResumeLayout(False)
            CType(Me.StoreDefinitionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
            Me.StoreDefinitionGroupBox.ResumeLayout(False)
            Me.UiTabPageStoreSetUp.ResumeLayout(False)
            Me.SublocationPanel.ResumeLayout(False)
            Me.LocatioTreePanel.ResumeLayout(False)
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UiCommandBarStore, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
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
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
