Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageBoxPane
    Inherits GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageBoxPane))
        Me.MessageBoxImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.CommandOk = New Janus.Windows.UI.CommandBars.UICommand("CommandOk")
        Me.CommandYes = New Janus.Windows.UI.CommandBars.UICommand("CommandYes")
        Me.CommandNo = New Janus.Windows.UI.CommandBars.UICommand("CommandNo")
        Me.CommandCancel = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cancel)
        Me.CommandSendBugReport = New Janus.Windows.UI.CommandBars.UICommand("CommandSendBugReport")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MessagePanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.MessagePanel = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.DetailsPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.DetailsPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.DetailsTextBox = New System.Windows.Forms.RichTextBox
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagePanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MessagePanel.SuspendLayout()
        CType(Me.DetailsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsPanel.SuspendLayout()
        Me.DetailsPanelContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MessageBoxImageList
        '
        Me.MessageBoxImageList.ImageStream = CType(resources.GetObject("MessageBoxImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MessageBoxImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MessageBoxImageList.Images.SetKeyName(0, "")
        Me.MessageBoxImageList.Images.SetKeyName(1, "")
        Me.MessageBoxImageList.Images.SetKeyName(2, "")
        Me.MessageBoxImageList.Images.SetKeyName(3, "")
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(240, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 152)
        Me.RightRebar1.TabIndex = 23
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandOk, Me.CommandYes, Me.CommandNo, Me.CommandCancel, Me.CommandSendBugReport})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("ffab87f8-7f50-4b73-8503-5657ed159d61")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 152)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(240, 0)
        Me.BottomRebar1.TabIndex = 24
        '
        'CommandOk
        '
        Me.CommandOk.Image = CType(resources.GetObject("CommandOk.Image"), System.Drawing.Image)
        Me.CommandOk.Key = "CommandOk"
        Me.CommandOk.Name = "CommandOk"
        Me.CommandOk.Tag = 1
        Me.CommandOk.Text = "Ok"
        Me.CommandOk.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandYes
        '
        Me.CommandYes.Image = CType(resources.GetObject("CommandYes.Image"), System.Drawing.Image)
        Me.CommandYes.Key = "CommandYes"
        Me.CommandYes.Name = "CommandYes"
        Me.CommandYes.Tag = 6
        Me.CommandYes.Text = "Yes"
        Me.CommandYes.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandNo
        '
        Me.CommandNo.Image = CType(resources.GetObject("CommandNo.Image"), System.Drawing.Image)
        Me.CommandNo.Key = "CommandNo"
        Me.CommandNo.Name = "CommandNo"
        Me.CommandNo.Tag = 7
        Me.CommandNo.Text = "No"
        Me.CommandNo.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandCancel
        '
        Me.CommandCancel.Image = CType(resources.GetObject("CommandCancel.Image"), System.Drawing.Image)
        Me.CommandCancel.Key = COMMAND_Cancel
        Me.CommandCancel.Name = COMMAND_Cancel
        Me.CommandCancel.Tag = 2
        Me.CommandCancel.Text = "Cancel"
        Me.CommandCancel.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'CommandSendBugReport
        '
        Me.CommandSendBugReport.Image = CType(resources.GetObject("CommandSendBugReport.Image"), System.Drawing.Image)
        Me.CommandSendBugReport.Key = "CommandSendBugReport"
        Me.CommandSendBugReport.Name = "CommandSendBugReport"
        Me.CommandSendBugReport.Tag = 20
        Me.CommandSendBugReport.Text = "Send Bug Report"
        Me.CommandSendBugReport.Visible = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 152)
        Me.LeftRebar1.TabIndex = 16
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(240, 0)
        Me.TopRebar1.TabIndex = 0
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
        'RightRebar6
        '
        Me.RightRebar6.CommandManager = Me.MainCommandManager
        Me.RightRebar6.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar6.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar6.Name = "RightRebar6"
        Me.RightRebar6.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar6.TabIndex = 0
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
        'RightRebar5
        '
        Me.RightRebar5.CommandManager = Me.MainCommandManager
        Me.RightRebar5.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar5.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar5.Name = "RightRebar5"
        Me.RightRebar5.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar5.TabIndex = 0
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
        'RightRebar4
        '
        Me.RightRebar4.CommandManager = Me.MainCommandManager
        Me.RightRebar4.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar4.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar4.Name = "RightRebar4"
        Me.RightRebar4.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar4.TabIndex = 0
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
        'RightRebar3
        '
        Me.RightRebar3.CommandManager = Me.MainCommandManager
        Me.RightRebar3.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar3.Location = New System.Drawing.Point(0, 0)
        Me.RightRebar3.Name = "RightRebar3"
        Me.RightRebar3.Size = New System.Drawing.Size(0, 0)
        Me.RightRebar3.TabIndex = 0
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
        'MessagePanelManager
        '
        Me.MessagePanelManager.AllowPanelDrag = False
        Me.MessagePanelManager.AllowPanelDrop = False
        Me.MessagePanelManager.AllowPanelResize = False
        Me.MessagePanelManager.BackColorAutoHideStrip = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MessagePanelManager.BackColorGradientAutoHideStrip = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.MessagePanelManager.BackColorSplitter = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MessagePanelManager.ContainerControl = Me
        Me.MessagePanelManager.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.MessagePanelManager.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.PinUnpin
        Me.MessagePanelManager.DefaultPanelSettings.CloseButtonVisible = False
        Me.MessagePanelManager.ImageList = Me.MessageBoxImageList
        Me.MessagePanelManager.PanelPadding.Bottom = 0
        Me.MessagePanelManager.PanelPadding.Left = 0
        Me.MessagePanelManager.PanelPadding.Right = 0
        Me.MessagePanelManager.PanelPadding.Top = 0
        Me.MessagePanelManager.SplitterSize = 0
        '
        'MessagePanel
        '
        Me.MessagePanel.Id = New System.Guid("305eff13-5714-4fdb-8c2e-af13facc632b")
        Me.MessagePanel.StaticGroup = True
        Me.DetailsPanel.Id = New System.Guid("208d2662-a088-4787-b5e8-d0cf337d39e2")
        Me.MessagePanel.Panels.Add(Me.DetailsPanel)
        Me.MessagePanelManager.Panels.Add(Me.MessagePanel)
        Me.MessagePanelManager.BeginPanelInfo()
        Me.MessagePanelManager.AddDockPanelInfo(New System.Guid("305eff13-5714-4fdb-8c2e-af13facc632b"), CType(0, Janus.Windows.UI.Dock.PanelGroupStyle), CType(4, Janus.Windows.UI.Dock.PanelDockStyle), True, New System.Drawing.Size(240, 152), True)
        Me.MessagePanelManager.AddDockPanelInfo(New System.Guid("208d2662-a088-4787-b5e8-d0cf337d39e2"), New System.Guid("305eff13-5714-4fdb-8c2e-af13facc632b"), 284, True)
        Me.MessagePanelManager.AddFloatingPanelInfo(New System.Guid("305eff13-5714-4fdb-8c2e-af13facc632b"), CType(0, Janus.Windows.UI.Dock.PanelGroupStyle), True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MessagePanelManager.AddFloatingPanelInfo(New System.Guid("64c17a5d-c1e2-488e-bea1-6cf251b33946"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MessagePanelManager.AddFloatingPanelInfo(New System.Guid("208d2662-a088-4787-b5e8-d0cf337d39e2"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MessagePanelManager.EndPanelInfo()
        '
        'MessagePanel
        '
        Me.MessagePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MessagePanel.CaptionFormatStyle.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.MessagePanel.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.[True]
        Me.MessagePanel.CaptionFormatStyle.FontItalic = Janus.Windows.UI.TriState.[True]
        Me.MessagePanel.CaptionFormatStyle.FontName = "Arial"
        Me.MessagePanel.CaptionFormatStyle.FontSize = 14.0!
        Me.MessagePanel.CaptionFormatStyle.FontUnderline = Janus.Windows.UI.TriState.[True]
        Me.MessagePanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dropdown
        Me.MessagePanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MessagePanel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.MessagePanel.Location = New System.Drawing.Point(0, 0)
        Me.MessagePanel.Name = "MessagePanel"
        Me.MessagePanel.Size = New System.Drawing.Size(240, 152)
        Me.MessagePanel.TabIndex = 4
        Me.MessagePanel.Text = "WMSmart"
        Me.MessagePanel.TextAlignment = Janus.Windows.UI.Dock.PanelTextAlignment.Far
        Me.MessagePanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'DetailsPanel
        '
        Me.DetailsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsPanel.BorderCaption = Janus.Windows.UI.InheritableBoolean.[False]
        Me.DetailsPanel.BorderPanel = Janus.Windows.UI.InheritableBoolean.[False]
        Me.DetailsPanel.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.PinUnpin
        Me.DetailsPanel.CaptionFormatStyle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailsPanel.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.[False]
        Me.DetailsPanel.CaptionFormatStyle.FontSize = 12.0!
        Me.DetailsPanel.CaptionHeight = 36
        Me.DetailsPanel.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Panel
        Me.DetailsPanel.ImageIndex = 0
        Me.DetailsPanel.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlContainer
        Me.DetailsPanel.InnerContainer = Me.DetailsPanelContainer
        Me.DetailsPanel.InnerContainerFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsPanel.InnerContainerFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsPanel.Location = New System.Drawing.Point(0, 0)
        Me.DetailsPanel.Name = "DetailsPanel"
        Me.DetailsPanel.Size = New System.Drawing.Size(240, 152)
        Me.DetailsPanel.TabIndex = 4
        Me.DetailsPanel.Text = "Subtitle"
        Me.DetailsPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
        '
        'DetailsPanelContainer
        '
        Me.DetailsPanelContainer.Controls.Add(Me.DetailsTextBox)
        Me.DetailsPanelContainer.Location = New System.Drawing.Point(0, 35)
        Me.DetailsPanelContainer.Name = "DetailsPanelContainer"
        Me.DetailsPanelContainer.Padding = New System.Windows.Forms.Padding(10, 10, 0, 0)
        Me.DetailsPanelContainer.Size = New System.Drawing.Size(240, 117)
        Me.DetailsPanelContainer.TabIndex = 0
        '
        'DetailsTextBox
        '
        Me.DetailsTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailsTextBox.BulletIndent = 5
        Me.DetailsTextBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DetailsTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DetailsTextBox.Location = New System.Drawing.Point(10, 10)
        Me.DetailsTextBox.Name = "DetailsTextBox"
        Me.DetailsTextBox.ReadOnly = True
        Me.DetailsTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.DetailsTextBox.Size = New System.Drawing.Size(230, 107)
        Me.DetailsTextBox.TabIndex = 36
        Me.DetailsTextBox.TabStop = False
        Me.DetailsTextBox.Text = vbLf & "Details"
        '
        'MessageBoxPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.MessagePanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.Name = "MessageBoxPane"
        Me.Size = New System.Drawing.Size(240, 152)
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagePanelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MessagePanel.ResumeLayout(False)
        CType(Me.DetailsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsPanel.ResumeLayout(False)
        Me.DetailsPanelContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MessageBoxImageList As System.Windows.Forms.ImageList
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents CommandOk As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandYes As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandNo As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCancel As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSendBugReport As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MessagePanelManager As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents MessagePanel As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents DetailsPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents DetailsPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents DetailsTextBox As System.Windows.Forms.RichTextBox

End Class
End Namespace
