Namespace Forms.Panes
    Partial Class UpdatePane
        Inherits GenericPane

        'Form overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdatePane))
            Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
            Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.ComboItemCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
            Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
            Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
            Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
            Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
            Me.ControlTab = New Janus.Windows.UI.Tab.UITab()
            Me.CheckFoUpdateTabPage = New Janus.Windows.UI.Tab.UITabPage()
            Me.CheckUpdatesMessageLabel = New System.Windows.Forms.Label()
            Me.CurrentVersionLabel = New System.Windows.Forms.Label()
            Me.DownloadNewVersionTabPage = New Janus.Windows.UI.Tab.UITabPage()
            Me.DownloadLabel = New System.Windows.Forms.Label()
            Me.InstalNewVersionTabPage = New Janus.Windows.UI.Tab.UITabPage()
            Me.InstallLabel = New System.Windows.Forms.Label()
            Me.OkButton = New Janus.Windows.EditControls.UIButton()
            Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
            Me.CancelButton = New Janus.Windows.EditControls.UIButton()
            Me.ButtonPanel = New System.Windows.Forms.Panel()
            Me.MainPanel = New System.Windows.Forms.Panel()
            Me.ContentPanel = New System.Windows.Forms.Panel()
            Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ComboItemCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TopRebar1.SuspendLayout()
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ControlTab, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ControlTab.SuspendLayout()
            Me.CheckFoUpdateTabPage.SuspendLayout()
            Me.DownloadNewVersionTabPage.SuspendLayout()
            Me.InstalNewVersionTabPage.SuspendLayout()
            Me.ButtonPanel.SuspendLayout()
            Me.MainPanel.SuspendLayout()
            Me.ContentPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[True]
            Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[True]
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboItemCommandBar})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("349c6862-3f63-479a-a4c9-91a1a7b80947")
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[True]
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[True]
            Me.MainCommandManager.ShowQuickCustomizeMenu = False
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'BottomRebar1
            '
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 0)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(0, 0)
            Me.BottomRebar1.TabIndex = 0
            '
            'ComboItemCommandBar
            '
            Me.ComboItemCommandBar.CommandManager = Me.MainCommandManager
            Me.ComboItemCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose1})
            Me.ComboItemCommandBar.Key = "ComboItemCommandBar"
            Me.ComboItemCommandBar.Location = New System.Drawing.Point(0, 0)
            Me.ComboItemCommandBar.Name = "ComboItemCommandBar"
            Me.ComboItemCommandBar.RowIndex = 0
            Me.ComboItemCommandBar.Size = New System.Drawing.Size(57, 26)
            Me.ComboItemCommandBar.TabIndex = 0
            Me.ComboItemCommandBar.Text = "CommandBar1"
            '
            'CommandClose1
            '
            Me.CommandClose1.Key = COMMAND_Close
            Me.CommandClose1.Name = "CommandClose1"
            Me.CommandClose1.Text = "Close"
            '
            'CommandClose
            '
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Cancel"
            Me.CommandClose.ToolTipText = "Cancel window"
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar1.TabIndex = 0
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar1.TabIndex = 0
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.ComboItemCommandBar})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.ComboItemCommandBar)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(423, 26)
            Me.TopRebar1.TabIndex = 0
            Me.TopRebar1.Visible = False
            '
            'MainErrorProvider
            '
            Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
            Me.MainErrorProvider.ContainerControl = Me
            '
            'MainErrorTextBoxValidator
            '
            Me.MainErrorTextBoxValidator.DisplayControl = Nothing
            Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
            Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
            Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
            '
            'MainErrorSplitter
            '
            Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
            Me.MainErrorSplitter.Name = "MainErrorSplitter"
            Me.MainErrorSplitter.Size = New System.Drawing.Size(423, 1)
            Me.MainErrorSplitter.TabIndex = 13
            Me.MainErrorSplitter.TabStop = False
            '
            'ControlTab
            '
            Me.ControlTab.Controls.Add(Me.CheckFoUpdateTabPage)
            Me.ControlTab.Controls.Add(Me.DownloadNewVersionTabPage)
            Me.ControlTab.Controls.Add(Me.InstalNewVersionTabPage)
            Me.ControlTab.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ControlTab.Location = New System.Drawing.Point(10, 10)
            Me.ControlTab.Name = "ControlTab"
            Me.ControlTab.Size = New System.Drawing.Size(403, 122)
            Me.ControlTab.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.Icon
            Me.ControlTab.TabIndex = 14
            Me.ControlTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.CheckFoUpdateTabPage, Me.DownloadNewVersionTabPage, Me.InstalNewVersionTabPage})
            Me.ControlTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VS2005
            '
            'CheckFoUpdateTabPage
            '
            Me.CheckFoUpdateTabPage.Controls.Add(Me.CheckUpdatesMessageLabel)
            Me.CheckFoUpdateTabPage.Controls.Add(Me.CurrentVersionLabel)
            Me.CheckFoUpdateTabPage.Location = New System.Drawing.Point(1, 21)
            Me.CheckFoUpdateTabPage.Name = "CheckFoUpdateTabPage"
            Me.CheckFoUpdateTabPage.Size = New System.Drawing.Size(401, 100)
            Me.CheckFoUpdateTabPage.TabIndex = 0
            Me.CheckFoUpdateTabPage.Text = "Check For Update"
            '
            'CheckUpdatesMessageLabel
            '
            Me.CheckUpdatesMessageLabel.BackColor = System.Drawing.Color.Transparent
            Me.CheckUpdatesMessageLabel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CheckUpdatesMessageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CheckUpdatesMessageLabel.Location = New System.Drawing.Point(0, 0)
            Me.CheckUpdatesMessageLabel.Name = "CheckUpdatesMessageLabel"
            Me.CheckUpdatesMessageLabel.Size = New System.Drawing.Size(401, 78)
            Me.CheckUpdatesMessageLabel.TabIndex = 4
            Me.CheckUpdatesMessageLabel.Text = resources.GetString("CheckUpdatesMessageLabel.Text")
            '
            'CurrentVersionLabel
            '
            Me.CurrentVersionLabel.BackColor = System.Drawing.Color.Transparent
            Me.CurrentVersionLabel.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.CurrentVersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.CurrentVersionLabel.Location = New System.Drawing.Point(0, 78)
            Me.CurrentVersionLabel.Name = "CurrentVersionLabel"
            Me.CurrentVersionLabel.Size = New System.Drawing.Size(401, 22)
            Me.CurrentVersionLabel.TabIndex = 5
            Me.CurrentVersionLabel.Text = "Current version"
            Me.CurrentVersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CurrentVersionLabel.Visible = False
            '
            'DownloadNewVersionTabPage
            '
            Me.DownloadNewVersionTabPage.Controls.Add(Me.DownloadLabel)
            Me.DownloadNewVersionTabPage.Location = New System.Drawing.Point(1, 21)
            Me.DownloadNewVersionTabPage.Name = "DownloadNewVersionTabPage"
            Me.DownloadNewVersionTabPage.Size = New System.Drawing.Size(401, 100)
            Me.DownloadNewVersionTabPage.TabIndex = 1
            Me.DownloadNewVersionTabPage.Text = "Download"
            '
            'DownloadLabel
            '
            Me.DownloadLabel.BackColor = System.Drawing.Color.Transparent
            Me.DownloadLabel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DownloadLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.DownloadLabel.Location = New System.Drawing.Point(0, 0)
            Me.DownloadLabel.Name = "DownloadLabel"
            Me.DownloadLabel.Size = New System.Drawing.Size(401, 100)
            Me.DownloadLabel.TabIndex = 5
            '
            'InstalNewVersionTabPage
            '
            Me.InstalNewVersionTabPage.Controls.Add(Me.InstallLabel)
            Me.InstalNewVersionTabPage.Location = New System.Drawing.Point(1, 21)
            Me.InstalNewVersionTabPage.Name = "InstalNewVersionTabPage"
            Me.InstalNewVersionTabPage.Size = New System.Drawing.Size(401, 100)
            Me.InstalNewVersionTabPage.TabIndex = 2
            Me.InstalNewVersionTabPage.Text = "Install"
            '
            'InstallLabel
            '
            Me.InstallLabel.BackColor = System.Drawing.Color.Transparent
            Me.InstallLabel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.InstallLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.InstallLabel.Location = New System.Drawing.Point(0, 0)
            Me.InstallLabel.Name = "InstallLabel"
            Me.InstallLabel.Size = New System.Drawing.Size(401, 100)
            Me.InstallLabel.TabIndex = 6
            Me.InstallLabel.Text = "The wizard has finished downloading the update setup file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To install the update now," & _
                " please press Next. WMSmart will be closed and the setup wizard will guide you t" & _
                "hrough the update process."
            '
            'OkButton
            '
            Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.OkButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
            Me.OkButton.ImageIndex = 1
            Me.OkButton.ImageList = Me.ImageList
            Me.OkButton.Location = New System.Drawing.Point(291, 8)
            Me.OkButton.Name = "OkButton"
            Me.OkButton.Size = New System.Drawing.Size(124, 23)
            Me.OkButton.TabIndex = 5
            Me.OkButton.Text = "&Next"
            Me.OkButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ImageList
            '
            Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
            Me.ImageList.Images.SetKeyName(0, "cancel_16.gif")
            Me.ImageList.Images.SetKeyName(1, "control-play_16.gif")
            Me.ImageList.Images.SetKeyName(2, "confirm_16.gif")
            '
            'CancelButton
            '
            Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.CancelButton.ImageIndex = 0
            Me.CancelButton.ImageList = Me.ImageList
            Me.CancelButton.Location = New System.Drawing.Point(161, 8)
            Me.CancelButton.Name = "CancelButton"
            Me.CancelButton.Size = New System.Drawing.Size(124, 23)
            Me.CancelButton.TabIndex = 6
            Me.CancelButton.Text = "Cancel"
            Me.CancelButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
            '
            'ButtonPanel
            '
            Me.ButtonPanel.BackColor = System.Drawing.Color.Transparent
            Me.ButtonPanel.Controls.Add(Me.CancelButton)
            Me.ButtonPanel.Controls.Add(Me.OkButton)
            Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.ButtonPanel.Location = New System.Drawing.Point(0, 142)
            Me.ButtonPanel.Name = "ButtonPanel"
            Me.ButtonPanel.Padding = New System.Windows.Forms.Padding(5)
            Me.ButtonPanel.Size = New System.Drawing.Size(423, 40)
            Me.ButtonPanel.TabIndex = 15
            '
            'MainPanel
            '
            Me.MainPanel.BackColor = System.Drawing.Color.Transparent
            Me.MainPanel.Controls.Add(Me.ContentPanel)
            Me.MainPanel.Controls.Add(Me.ButtonPanel)
            Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainPanel.Location = New System.Drawing.Point(0, 49)
            Me.MainPanel.Name = "MainPanel"
            Me.MainPanel.Size = New System.Drawing.Size(423, 182)
            Me.MainPanel.TabIndex = 16
            '
            'ContentPanel
            '
            Me.ContentPanel.Controls.Add(Me.ControlTab)
            Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
            Me.ContentPanel.Name = "ContentPanel"
            Me.ContentPanel.Padding = New System.Windows.Forms.Padding(10)
            Me.ContentPanel.Size = New System.Drawing.Size(423, 142)
            Me.ContentPanel.TabIndex = 15
            '
            'MainErrorBox
            '
            Me.MainErrorBox.Caption = ""
            Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
            Me.MainErrorBox.IsExpandable = False
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 26)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(423, 22)
            Me.MainErrorBox.Splitter = Nothing
            Me.MainErrorBox.TabIndex = 17
            Me.MainErrorBox.VisibilityTimerDelay = 100
            Me.MainErrorBox.Visible = False
            '
            'UpdatePane
            '
            Me.BackColor = System.Drawing.Color.LightSteelBlue
            Me.Controls.Add(Me.MainPanel)
            Me.Controls.Add(Me.MainErrorSplitter)
            Me.Controls.Add(Me.MainErrorBox)
            Me.Controls.Add(Me.TopRebar1)
            Me.Name = "UpdatePane"
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator
            Me.Size = New System.Drawing.Size(423, 231)
            Me.Title = "Check for Updates"
            CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ComboItemCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TopRebar1.ResumeLayout(False)
            CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ControlTab, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ControlTab.ResumeLayout(False)
            Me.CheckFoUpdateTabPage.ResumeLayout(False)
            Me.DownloadNewVersionTabPage.ResumeLayout(False)
            Me.InstalNewVersionTabPage.ResumeLayout(False)
            Me.ButtonPanel.ResumeLayout(False)
            Me.MainPanel.ResumeLayout(False)
            Me.ContentPanel.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents ComboItemCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents ControlTab As Janus.Windows.UI.Tab.UITab
        Friend WithEvents CheckFoUpdateTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents CheckUpdatesMessageLabel As System.Windows.Forms.Label
        Friend WithEvents DownloadNewVersionTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents InstalNewVersionTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents OkButton As Janus.Windows.EditControls.UIButton
        Friend WithEvents DownloadLabel As System.Windows.Forms.Label
        Friend WithEvents CancelButton As Janus.Windows.EditControls.UIButton
        Friend WithEvents ImageList As System.Windows.Forms.ImageList
        Friend WithEvents InstallLabel As System.Windows.Forms.Label
        Friend WithEvents CurrentVersionLabel As System.Windows.Forms.Label
        Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand

    End Class

End Namespace
