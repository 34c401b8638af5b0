Imports Obtavo.Common

Partial Public Class MainAppForm
    Inherits TaskForm
    Implements IProgrssBarIndicator

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainAppForm))
        Dim UIStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UIStatusBarPanel2 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UIStatusBarPanel3 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UIStatusBarPanel4 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        '
        'RightRebar12
        '
        Me.RightRebar12.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar12.Name = "RightRebar12"
        Me.RightRebar12.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar12.TabIndex = 0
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
        'MainStatusBar
        '
        Me.MainStatusBar.Controls.Add(Me.LoadingProgressBar)
        Me.MainStatusBar.Location = New System.Drawing.Point(0, 723)
        Me.MainStatusBar.Name = "MainStatusBar"
        UIStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        UIStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel1.Key = STATUS_UserData
        UIStatusBarPanel1.ProgressBarValue = 0
        UIStatusBarPanel1.Width = 541
        UIStatusBarPanel2.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel2.Control = Me.LoadingProgressBar
        UIStatusBarPanel2.Key = STATUS_ProgressBar
        UIStatusBarPanel2.MinWidth = 160
        UIStatusBarPanel2.PanelType = Janus.Windows.UI.StatusBar.StatusBarPanelType.Control
        UIStatusBarPanel2.ProgressBarValue = 0
        UIStatusBarPanel2.Width = 160
        UIStatusBarPanel3.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel3.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UIStatusBarPanel3.Key = STATUS_Ready
        UIStatusBarPanel3.MinWidth = 160
        UIStatusBarPanel3.ProgressBarValue = 0
        UIStatusBarPanel3.Text = "Ready"
        UIStatusBarPanel3.Width = 160
        UIStatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        UIStatusBarPanel4.BorderColor = System.Drawing.Color.Empty
        UIStatusBarPanel4.Key = STATUS_Time
        UIStatusBarPanel4.MinWidth = 140
        UIStatusBarPanel4.ProgressBarValue = 0
        UIStatusBarPanel4.Width = 140
        Me.MainStatusBar.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UIStatusBarPanel1, UIStatusBarPanel2, UIStatusBarPanel3, UIStatusBarPanel4})
        Me.MainStatusBar.PanelsBorderColor = System.Drawing.SystemColors.ControlDark
        Me.MainStatusBar.Size = New System.Drawing.Size(1028, 23)
        Me.MainStatusBar.TabIndex = 13
        '
        'PanelsContainerPanel
        '
        Me.PanelsContainerPanel.Controls.Add(Me.ClosePaneButton)
        Me.PanelsContainerPanel.Controls.Add(Me.ContentUPanel)
        Me.PanelsContainerPanel.Controls.Add(Me.TasksManagerUPanel)
        Me.PanelsContainerPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelsContainerPanel.Location = New System.Drawing.Point(0, 48)
        Me.PanelsContainerPanel.Name = "PanelsContainerPanel"
        Me.PanelsContainerPanel.Size = New System.Drawing.Size(1028, 675)
        Me.PanelsContainerPanel.TabIndex = 3
        '
        'ClosePaneButton
        '
        Me.ClosePaneButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClosePaneButton.Appearance = Janus.Windows.UI.Appearance.FlatBorder
        Me.ClosePaneButton.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClosePaneButton.HighlightActiveButton = False
        Me.ClosePaneButton.Image = CType(resources.GetObject("ClosePaneButton.Image"), System.Drawing.Image)
        Me.ClosePaneButton.Location = New System.Drawing.Point(1007, 5)
        Me.ClosePaneButton.Name = "ClosePaneButton"
        Me.ClosePaneButton.ShowFocusRectangle = False
        Me.ClosePaneButton.Size = New System.Drawing.Size(16, 15)
        Me.ClosePaneButton.StateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ClosePaneButton.TabIndex = 13
        Me.ClosePaneButton.TabStop = False
        Me.ClosePaneButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ContentUPanel
        '
        Me.ContentUPanel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ContentUPanel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[False]
        Me.ContentUPanel.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.ContentUPanel.InnerContainer = Me.ContentUPanelContainer
        Me.ContentUPanel.Location = New System.Drawing.Point(23, 3)
        Me.ContentUPanel.Name = "ContentUPanel"
        Me.ContentUPanel.Size = New System.Drawing.Size(1002, 633)
        Me.ContentUPanel.TabIndex = 11
        Me.ContentUPanel.Text = "Content"
        '
        'ContentUPanelContainer
        '
        Me.ContentUPanelContainer.Controls.Add(Me.MainExplorerPane)
        Me.ContentUPanelContainer.Location = New System.Drawing.Point(1, 20)
        Me.ContentUPanelContainer.Name = "ContentUPanelContainer"
        Me.ContentUPanelContainer.Size = New System.Drawing.Size(1000, 612)
        Me.ContentUPanelContainer.TabIndex = 0
        '
        'MainExplorerPane
        '
        Me.MainExplorerPane.ActiveNode = Nothing
        Me.MainExplorerPane.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainExplorerPane.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MainExplorerPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainExplorerPane.FirstFocusControl = Me.ContentUPanelContainer
        Me.MainExplorerPane.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainExplorerPane.IsAsyncMethod = False
        Me.MainExplorerPane.IsModified = False
        Me.MainExplorerPane.Location = New System.Drawing.Point(0, 0)
        Me.MainExplorerPane.Name = "MainExplorerPane"
        Me.MainExplorerPane.PaneErrorBox = Nothing
        Me.MainExplorerPane.PaneErrorProvider = Nothing
        Me.MainExplorerPane.PaneValidator = Nothing
        Me.MainExplorerPane.Size = New System.Drawing.Size(1000, 612)
        Me.MainExplorerPane.TabIndex = 2
        Me.MainExplorerPane.ThreadsCount = 0
        Me.MainExplorerPane.Title = "Start Page"
        '
        'TasksManagerUPanel
        '
        Me.TasksManagerUPanel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
        Me.TasksManagerUPanel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[False]
        Me.TasksManagerUPanel.AllowResize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.TasksManagerUPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.TasksManagerUPanel.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.TasksManagerUPanel.InnerContainer = Me.TasksManagerUPanelContainer
        Me.TasksManagerUPanel.Location = New System.Drawing.Point(23, 636)
        Me.TasksManagerUPanel.Name = "TasksManagerUPanel"
        Me.TasksManagerUPanel.Size = New System.Drawing.Size(1002, 36)
        Me.TasksManagerUPanel.TabIndex = 10
        Me.TasksManagerUPanel.Visible = False
        '
        'TasksManagerUPanelContainer
        '
        Me.TasksManagerUPanelContainer.BackColor = System.Drawing.Color.White
        Me.TasksManagerUPanelContainer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TasksManagerUPanelContainer.Controls.Add(Me.TaskManagerControl)
        Me.TasksManagerUPanelContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TasksManagerUPanelContainer.Location = New System.Drawing.Point(1, 5)
        Me.TasksManagerUPanelContainer.Name = "TasksManagerUPanelContainer"
        Me.TasksManagerUPanelContainer.Padding = New System.Windows.Forms.Padding(2)
        Me.TasksManagerUPanelContainer.Size = New System.Drawing.Size(1000, 30)
        Me.TasksManagerUPanelContainer.TabIndex = 0
        '
        'NavigatorUPanel
        '
        Me.NavigatorUPanel.AllowDrop = True
        Me.NavigatorUPanel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
        Me.NavigatorUPanel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[True]
        Me.NavigatorUPanel.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.NavigatorUPanel.AutoHide = True
        Me.NavigatorUPanel.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.NavigatorUPanel.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Dock
        Me.NavigatorUPanel.CaptionFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.NavigatorUPanel.CaptionFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.NavigatorUPanel.CaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBox
        Me.NavigatorUPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.NavigatorUPanel.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.NavigatorUPanel.FloatingLocation = New System.Drawing.Point(23, 219)
        Me.NavigatorUPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NavigatorUPanel.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.ToolBox
        Me.NavigatorUPanel.Location = New System.Drawing.Point(3, 3)
        Me.NavigatorUPanel.MaximumSize = New System.Drawing.Size(600, -1)
        Me.NavigatorUPanel.MinimumSize = New System.Drawing.Size(100, -1)
        Me.NavigatorUPanel.Name = "NavigatorUPanel"
        Me.NavigatorUPanel.SelectedPanel = Me.AdministrativeUtilUPanel
        Me.NavigatorUPanel.Size = New System.Drawing.Size(181, 669)
        Me.NavigatorUPanel.TabIndex = 3
        Me.NavigatorUPanel.TabStateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.NavigatorUPanel.TabStateStyles.DisabledFormatStyle.BackColorGradient = System.Drawing.Color.SteelBlue
        Me.NavigatorUPanel.TabStateStyles.DisabledFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.TabStateStyles.DisabledFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.NavigatorUPanel.TabStateStyles.FormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.NavigatorUPanel.TabStateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.SteelBlue
        Me.NavigatorUPanel.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.NavigatorUPanel.TabStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.NavigatorUPanel.TabStateStyles.HotFormatStyle.BackColorGradient = System.Drawing.Color.LightSkyBlue
        Me.NavigatorUPanel.TabStateStyles.HotFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.TabStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.NavigatorUPanel.TabStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.RoyalBlue
        Me.NavigatorUPanel.TabStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.TabStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.NavigatorUPanel.TabStateStyles.SelectedFormatStyle.BackColorGradient = System.Drawing.Color.CornflowerBlue
        Me.NavigatorUPanel.TabStateStyles.SelectedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.NavigatorUPanel.Text = "Navigator"
        Me.NavigatorUPanel.TextAlignment = Janus.Windows.UI.Dock.PanelTextAlignment.Far
        Me.NavigatorUPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'AdministrativeUtilUPanel
        '
        Me.AdministrativeUtilUPanel.CaptionFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.AdministrativeUtilUPanel.CaptionFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.AdministrativeUtilUPanel.CaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.AdministrativeUtilUPanel.CaptionFormatStyle.BackgroundImageDrawMode = Janus.Windows.UI.BackgroundImageDrawMode.Stretched
        Me.AdministrativeUtilUPanel.CaptionFormatStyle.Blend = 0.3!
        Me.AdministrativeUtilUPanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBox
        Me.AdministrativeUtilUPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.AdministrativeUtilUPanel.Image = CType(resources.GetObject("AdministrativeUtilUPanel.Image"), System.Drawing.Image)
        Me.AdministrativeUtilUPanel.InnerContainer = Me.AdministrativeUtilUPanelContainer
        Me.AdministrativeUtilUPanel.Location = New System.Drawing.Point(0, 0)
        Me.AdministrativeUtilUPanel.Name = "AdministrativeUtilUPanel"
        Me.AdministrativeUtilUPanel.Size = New System.Drawing.Size(177, 535)
        Me.AdministrativeUtilUPanel.TabIndex = 8
        Me.AdministrativeUtilUPanel.TabStateStyles.DisabledFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.AdministrativeUtilUPanel.TabStateStyles.DisabledFormatStyle.BackgroundImageDrawMode = Janus.Windows.UI.BackgroundImageDrawMode.ActualSize
        Me.AdministrativeUtilUPanel.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.AdministrativeUtilUPanel.Text = "Administration"
        Me.AdministrativeUtilUPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        Me.AdministrativeUtilUPanel.Visible = False
        '
        'AdministrativeUtilUPanelContainer
        '
        Me.AdministrativeUtilUPanelContainer.BackColor = System.Drawing.SystemColors.Desktop
        Me.AdministrativeUtilUPanelContainer.Controls.Add(Me.AdminTreeView)
        Me.AdministrativeUtilUPanelContainer.Location = New System.Drawing.Point(1, 20)
        Me.AdministrativeUtilUPanelContainer.Name = "AdministrativeUtilUPanelContainer"
        Me.AdministrativeUtilUPanelContainer.Size = New System.Drawing.Size(175, 515)
        Me.AdministrativeUtilUPanelContainer.TabIndex = 9
        '
        'AdminTreeView
        '
        Me.AdminTreeView.AllowSelect = False
        Me.AdminTreeView.CurrentDropTarget = Nothing
        Me.AdminTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdminTreeView.HideSelection = False
        Me.AdminTreeView.HotTracking = True
        Me.AdminTreeView.Indent = 20
        Me.AdminTreeView.ItemHeight = 20
        Me.AdminTreeView.Location = New System.Drawing.Point(0, 0)
        Me.AdminTreeView.Name = "AdminTreeView"
        Me.AdminTreeView.Size = New System.Drawing.Size(175, 515)
        Me.AdminTreeView.Sorted = True
        Me.AdminTreeView.SortProperty = "Sequence"
        Me.AdminTreeView.TabIndex = 9
        '
        'OwnerActivityUPanel
        '
        Me.OwnerActivityUPanel.CaptionFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.OwnerActivityUPanel.CaptionFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.OwnerActivityUPanel.CaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.OwnerActivityUPanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBox
        Me.OwnerActivityUPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.OwnerActivityUPanel.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.OwnerActivityUPanel.Image = CType(resources.GetObject("OwnerActivityUPanel.Image"), System.Drawing.Image)
        Me.OwnerActivityUPanel.InnerContainer = Me.OwnerActivityUPanelContainer
        Me.OwnerActivityUPanel.Location = New System.Drawing.Point(0, 0)
        Me.OwnerActivityUPanel.Name = "OwnerActivityUPanel"
        Me.OwnerActivityUPanel.Size = New System.Drawing.Size(177, 535)
        Me.OwnerActivityUPanel.TabIndex = 4
        Me.OwnerActivityUPanel.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.OwnerActivityUPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'OwnerActivityUPanelContainer
        '
        Me.OwnerActivityUPanelContainer.Controls.Add(Me.OwnerActivityTreeView)
        Me.OwnerActivityUPanelContainer.Location = New System.Drawing.Point(1, 20)
        Me.OwnerActivityUPanelContainer.Name = "OwnerActivityUPanelContainer"
        Me.OwnerActivityUPanelContainer.Size = New System.Drawing.Size(175, 515)
        Me.OwnerActivityUPanelContainer.TabIndex = 5
        '
        'OwnerActivityTreeView
        '
        Me.OwnerActivityTreeView.AllowSelect = False
        Me.OwnerActivityTreeView.CurrentDropTarget = Nothing
        Me.OwnerActivityTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OwnerActivityTreeView.HideSelection = False
        Me.OwnerActivityTreeView.HotTracking = True
        Me.OwnerActivityTreeView.Indent = 20
        Me.OwnerActivityTreeView.ItemHeight = 20
        Me.OwnerActivityTreeView.LabelEdit = True
        Me.OwnerActivityTreeView.Location = New System.Drawing.Point(0, 0)
        Me.OwnerActivityTreeView.Name = "OwnerActivityTreeView"
        Me.OwnerActivityTreeView.Size = New System.Drawing.Size(175, 515)
        Me.OwnerActivityTreeView.SortProperty = "Sequence"
        Me.OwnerActivityTreeView.TabIndex = 1
        '
        'GeneralActivityUIPanel
        '
        Me.GeneralActivityUIPanel.BorderPanel = Janus.Windows.UI.InheritableBoolean.[True]
        Me.GeneralActivityUIPanel.BorderPanelColor = System.Drawing.SystemColors.InactiveCaption
        Me.GeneralActivityUIPanel.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Dock
        Me.GeneralActivityUIPanel.CaptionFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.GeneralActivityUIPanel.CaptionFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.GeneralActivityUIPanel.CaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.GeneralActivityUIPanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBox
        Me.GeneralActivityUIPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.GeneralActivityUIPanel.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.GeneralActivityUIPanel.Image = CType(resources.GetObject("GeneralActivityUIPanel.Image"), System.Drawing.Image)
        Me.GeneralActivityUIPanel.InfoTextFormatStyle.BackColor = System.Drawing.SystemColors.Desktop
        Me.GeneralActivityUIPanel.InfoTextFormatStyle.BackColorGradient = System.Drawing.SystemColors.InactiveCaption
        Me.GeneralActivityUIPanel.InfoTextFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.BackwardDiagonal
        Me.GeneralActivityUIPanel.InnerContainer = Me.GeneralActivityUIPanelContainer
        Me.GeneralActivityUIPanel.InnerContainerFormatStyle.BackColor = System.Drawing.Color.White
        Me.GeneralActivityUIPanel.InnerContainerFormatStyle.BackColorGradient = System.Drawing.SystemColors.InactiveCaptionText
        Me.GeneralActivityUIPanel.InnerContainerFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Vertical
        Me.GeneralActivityUIPanel.Location = New System.Drawing.Point(0, 0)
        Me.GeneralActivityUIPanel.Name = "GeneralActivityUIPanel"
        Me.GeneralActivityUIPanel.Size = New System.Drawing.Size(177, 535)
        Me.GeneralActivityUIPanel.TabIndex = 6
        Me.GeneralActivityUIPanel.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.GeneralActivityUIPanel.Text = "General Activity"
        Me.GeneralActivityUIPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'GeneralActivityUIPanelContainer
        '
        Me.GeneralActivityUIPanelContainer.Controls.Add(Me.GeneralActivityTreeView)
        Me.GeneralActivityUIPanelContainer.Location = New System.Drawing.Point(1, 20)
        Me.GeneralActivityUIPanelContainer.Name = "GeneralActivityUIPanelContainer"
        Me.GeneralActivityUIPanelContainer.Size = New System.Drawing.Size(175, 515)
        Me.GeneralActivityUIPanelContainer.TabIndex = 7
        '
        'GeneralActivityTreeView
        '
        Me.GeneralActivityTreeView.AllowSelect = False
        Me.GeneralActivityTreeView.CurrentDropTarget = Nothing
        Me.GeneralActivityTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralActivityTreeView.HideSelection = False
        Me.GeneralActivityTreeView.HotTracking = True
        Me.GeneralActivityTreeView.Indent = 20
        Me.GeneralActivityTreeView.ItemHeight = 20
        Me.GeneralActivityTreeView.Location = New System.Drawing.Point(0, 0)
        Me.GeneralActivityTreeView.Name = "GeneralActivityTreeView"
        Me.GeneralActivityTreeView.Size = New System.Drawing.Size(175, 515)
        Me.GeneralActivityTreeView.SortProperty = "Sequence"
        Me.GeneralActivityTreeView.TabIndex = 8
        '
        'MainPanelManager
        '
        Me.MainPanelManager.BackColorAutoHideStrip = System.Drawing.SystemColors.InactiveCaptionText
        Me.MainPanelManager.BackColorGradientAutoHideStrip = System.Drawing.Color.Empty
        Me.MainPanelManager.BackColorSplitter = System.Drawing.SystemColors.InactiveCaptionText
        Me.MainPanelManager.ContainerControl = Me.PanelsContainerPanel
        Me.MainPanelManager.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.MainPanelManager.DefaultPanelSettings.BorderCaptionColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.BorderPanelColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Dock
        Me.MainPanelManager.DefaultPanelSettings.CaptionFormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Translucent
        Me.MainPanelManager.DefaultPanelSettings.CaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MainPanelManager.DefaultPanelSettings.CaptionFormatStyle.FontSize = 10.0!
        Me.MainPanelManager.DefaultPanelSettings.CaptionHeight = 20
        Me.MainPanelManager.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.ToolBox
        Me.MainPanelManager.DefaultPanelSettings.CloseButtonVisible = False
        Me.MainPanelManager.DefaultPanelSettings.DarkCaptionFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.MainPanelManager.DefaultPanelSettings.DarkCaptionFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.DarkCaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MainPanelManager.DefaultPanelSettings.DarkCaptionFormatStyle.FontSize = 11.0!
        Me.MainPanelManager.DefaultPanelSettings.ImageSize = New System.Drawing.Size(16, 16)
        Me.MainPanelManager.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseInnerContainerFormatStyle
        Me.MainPanelManager.DefaultPanelSettings.InnerContainerFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.MainPanelManager.DefaultPanelSettings.InnerContainerFormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.MainPanelManager.DefaultPanelSettings.InnerContainerFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.LargeImageSize = New System.Drawing.Size(16, 16)
        Me.MainPanelManager.DefaultPanelSettings.LightCaptionFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.MainPanelManager.DefaultPanelSettings.LightCaptionFormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.MainPanelManager.DefaultPanelSettings.LightCaptionFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.LightCaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MainPanelManager.DefaultPanelSettings.LightCaptionFormatStyle.FontSize = 11.0!
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.Silver
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.DisabledFormatStyle.BackColorGradient = System.Drawing.Color.Silver
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.DisabledFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.DisabledFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.Blend = 0.1!
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.BlendGradient = 0.1!
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.FormatStyle.FontBold = Janus.Windows.UI.TriState.[False]
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.HotFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.HotFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.HotFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.HotFormatStyle.Blend = 0.1!
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.HotFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.LightGreen
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.BackColorGradient = System.Drawing.Color.LightGreen
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Horizontal
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.LightGreen
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.BackColorGradient = System.Drawing.Color.LightGreen
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MainPanelManager.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.MainPanelManager.DefaultPanelSettings.UseActiveCaptionStyle = False
        Me.MainPanelManager.DefaultTabGroupStyle = Janus.Windows.UI.Dock.TabGroupStyle.ToolBox
        Me.MainPanelManager.TabbedMdiSettings.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.MainPanelManager.TabbedMdiSettings.TabStateStyles.DisabledFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabbedMdiSettings.TabStateStyles.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabbedMdiSettings.TabStateStyles.HotFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabbedMdiSettings.TabStateStyles.PressedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabbedMdiSettings.TabStateStyles.SelectedFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabbedMdiSettings.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.TabStripFormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.MainPanelManager.TabStripFormatStyle.BackColorGradient = System.Drawing.Color.LightSteelBlue
        Me.MainPanelManager.TabStripFormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.ForwardDiagonal
        Me.MainPanelManager.UseThemes = False
        Me.MainPanelManager.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.ToolBox
        '
        'NavigatorUPanel
        '
        Me.NavigatorUPanel.Id = New System.Guid("ffa2d338-7124-4197-83e1-0bbe28aa396c")
        Me.NavigatorUPanel.StaticGroup = True
        '
        'OwnerActivityUPanel
        '
        Me.OwnerActivityUPanel.Id = New System.Guid("bce0db30-c1c8-4fbb-959d-d9707260604e")
        Me.NavigatorUPanel.Panels.Add(Me.OwnerActivityUPanel)
        '
        'GeneralActivityUIPanel
        '
        Me.GeneralActivityUIPanel.Id = New System.Guid("53be9441-57c6-41ff-a86c-9c5b8e1ae07f")
        Me.NavigatorUPanel.Panels.Add(Me.GeneralActivityUIPanel)
        '
        'AdministrativeUtilUPanel
        '
        Me.AdministrativeUtilUPanel.Id = New System.Guid("8aecc2ce-5834-4d3f-902d-746dc1e581b5")
        Me.NavigatorUPanel.Panels.Add(Me.AdministrativeUtilUPanel)
        Me.MainPanelManager.Panels.Add(Me.NavigatorUPanel)
        '
        'TasksManagerUPanel
        '
        Me.TasksManagerUPanel.Id = New System.Guid("76377eb0-b789-4ff2-9be2-14dc756ad9e0")
        Me.MainPanelManager.Panels.Add(Me.TasksManagerUPanel)
        '
        'ContentUPanel
        '
        Me.ContentUPanel.Id = New System.Guid("1a8ffc0e-f322-42ff-9f13-79964e848f77")
        Me.MainPanelManager.Panels.Add(Me.ContentUPanel)
        Me.MainPanelManager.BeginPanelInfo()
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("ffa2d338-7124-4197-83e1-0bbe28aa396c"), Janus.Windows.UI.Dock.PanelGroupStyle.ToolBox, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(181, 669), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("bce0db30-c1c8-4fbb-959d-d9707260604e"), New System.Guid("ffa2d338-7124-4197-83e1-0bbe28aa396c"), -1, True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("53be9441-57c6-41ff-a86c-9c5b8e1ae07f"), New System.Guid("ffa2d338-7124-4197-83e1-0bbe28aa396c"), -1, True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("8aecc2ce-5834-4d3f-902d-746dc1e581b5"), New System.Guid("ffa2d338-7124-4197-83e1-0bbe28aa396c"), -1, True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("76377eb0-b789-4ff2-9be2-14dc756ad9e0"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(1002, 36), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("1a8ffc0e-f322-42ff-9f13-79964e848f77"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(1002, 633), True)
    End Sub

End Class
