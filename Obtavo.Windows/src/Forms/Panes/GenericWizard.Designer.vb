Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenericWizard
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MainPanelManager As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents TitlePanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents TitlePanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents ButtonsPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents ButtonsPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents HelpPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents HelpPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents InfoPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents InfoPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents ContentPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents ContentPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents NextButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents PreviousButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents MainButtonBar As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents HelpAndInfoPanelGroup As Janus.Windows.UI.Dock.UIPanelGroup

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim MenuGroup As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GenericWizard))
        Me.MainPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.MainButtonBar = New Janus.Windows.ButtonBar.ButtonBar
        Me.TitlePanel = New Janus.Windows.UI.Dock.UIPanel
        Me.TitlePanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.ButtonsPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.ButtonsPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.PreviousButton = New Janus.Windows.EditControls.UIButton
        Me.NextButton = New Janus.Windows.EditControls.UIButton
        Me.HelpAndInfoPanelGroup = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.HelpPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.HelpPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.InfoPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.InfoPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.ContentPanel = New Janus.Windows.UI.Dock.UIPanel
        Me.ContentPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        CType(Me.MainPanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.MainButtonBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitlePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TitlePanel.SuspendLayout()
        CType(Me.ButtonsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsPanel.SuspendLayout()
        Me.ButtonsPanelContainer.SuspendLayout()
        CType(Me.HelpAndInfoPanelGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HelpAndInfoPanelGroup.SuspendLayout()
        CType(Me.HelpPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HelpPanel.SuspendLayout()
        CType(Me.InfoPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoPanel.SuspendLayout()
        CType(Me.ContentPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanelManager
        '
        Me.MainPanelManager.ContainerControl = Me
        Me.MainPanelManager.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.MainPanelManager.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.MainPanelManager.DefaultPanelSettings.CaptionHeight = 16
        Me.MainPanelManager.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Office2003
        Me.MainPanelManager.DefaultPanelSettings.CloseButtonVisible = False
        Me.MainPanelManager.DefaultPanelSettings.UseActiveCaptionStyle = False
        Me.MainPanelManager.SplitterSize = 3
        Me.uiPanel0.Id = New System.Guid("99b6e304-723c-4e52-81af-c616ccf856e5")
        Me.MainPanelManager.Panels.Add(Me.uiPanel0)
        Me.TitlePanel.Id = New System.Guid("1e5213e3-c90f-4f43-83d1-91c80d9aa9dc")
        Me.MainPanelManager.Panels.Add(Me.TitlePanel)
        Me.ButtonsPanel.Id = New System.Guid("6e4cfdab-b536-4fad-a76e-8d4b34f3f12a")
        Me.MainPanelManager.Panels.Add(Me.ButtonsPanel)
        Me.HelpAndInfoPanelGroup.Id = New System.Guid("318dd0ae-c168-4c28-99ed-92d6f0b7e065")
        Me.HelpPanel.Id = New System.Guid("1c9296d7-829f-475e-a559-9cecc6a0ba64")
        Me.HelpAndInfoPanelGroup.Panels.Add(Me.HelpPanel)
        Me.InfoPanel.Id = New System.Guid("c070e922-43db-4da1-8820-69743c6e16a7")
        Me.HelpAndInfoPanelGroup.Panels.Add(Me.InfoPanel)
        Me.MainPanelManager.Panels.Add(Me.HelpAndInfoPanelGroup)
        Me.ContentPanel.Id = New System.Guid("9c8fda74-144b-4e5c-b461-655ac2e478e5")
        Me.MainPanelManager.Panels.Add(Me.ContentPanel)
        Me.MainPanelManager.BeginPanelInfo()
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("99b6e304-723c-4e52-81af-c616ccf856e5"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(121, 594), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("1e5213e3-c90f-4f43-83d1-91c80d9aa9dc"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(673, 43), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("6e4cfdab-b536-4fad-a76e-8d4b34f3f12a"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(673, 36), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("318dd0ae-c168-4c28-99ed-92d6f0b7e065"), Janus.Windows.UI.Dock.PanelGroupStyle.Linked, Janus.Windows.UI.Dock.PanelDockStyle.Bottom, False, New System.Drawing.Size(673, 95), True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("1c9296d7-829f-475e-a559-9cecc6a0ba64"), New System.Guid("318dd0ae-c168-4c28-99ed-92d6f0b7e065"), -1, True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("c070e922-43db-4da1-8820-69743c6e16a7"), New System.Guid("318dd0ae-c168-4c28-99ed-92d6f0b7e065"), -1, True)
        Me.MainPanelManager.AddDockPanelInfo(New System.Guid("9c8fda74-144b-4e5c-b461-655ac2e478e5"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(673, 420), True)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("99b6e304-723c-4e52-81af-c616ccf856e5"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("1e5213e3-c90f-4f43-83d1-91c80d9aa9dc"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("6e4cfdab-b536-4fad-a76e-8d4b34f3f12a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("1c9296d7-829f-475e-a559-9cecc6a0ba64"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("c070e922-43db-4da1-8820-69743c6e16a7"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.AddFloatingPanelInfo(New System.Guid("9c8fda74-144b-4e5c-b461-655ac2e478e5"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.MainPanelManager.EndPanelInfo()
        '
        'uiPanel0
        '
        Me.uiPanel0.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(676, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(121, 594)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Step Menu"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.MainButtonBar)
        Me.uiPanel0Container.Location = New System.Drawing.Point(4, 16)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(116, 577)
        Me.uiPanel0Container.TabIndex = 0
        '
        'MainButtonBar
        '
        Me.MainButtonBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainButtonBar.DragStyle = Janus.Windows.ButtonBar.DragStyle.Standard
        Me.MainButtonBar.ForeColor = System.Drawing.SystemColors.ControlText
        MenuGroup.Key = "MenuGroup"
        MenuGroup.Text = "New Group"
        MenuGroup.TextAlignment = Janus.Windows.ButtonBar.Alignment.Near
        MenuGroup.View = Janus.Windows.ButtonBar.ButtonBarView.Default
        Me.MainButtonBar.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {MenuGroup})
        Me.MainButtonBar.HeaderGroupVisible = False
        Me.MainButtonBar.Location = New System.Drawing.Point(0, 0)
        Me.MainButtonBar.Name = "MainButtonBar"
        Me.MainButtonBar.ScrollLocation = Janus.Windows.ButtonBar.ScrollLocation.Default
        Me.MainButtonBar.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Highlight
        Me.MainButtonBar.Size = New System.Drawing.Size(116, 577)
        Me.MainButtonBar.TabIndex = 0
        Me.MainButtonBar.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2003
        Me.MainButtonBar.VisualStyleAreas.BackgroundStyle = Janus.Windows.ButtonBar.VisualStyle.Office2003
        Me.MainButtonBar.VisualStyleAreas.ControlBorderStyle = Janus.Windows.ButtonBar.VisualStyle.Office2003
        Me.MainButtonBar.VisualStyleAreas.GroupsStyle = Janus.Windows.ButtonBar.VisualStyle.Office2003
        Me.MainButtonBar.VisualStyleAreas.ItemsStyle = Janus.Windows.ButtonBar.VisualStyle.Office2003
        '
        'TitlePanel
        '
        Me.TitlePanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.TitlePanel.InnerContainer = Me.TitlePanelContainer
        Me.TitlePanel.Location = New System.Drawing.Point(3, 3)
        Me.TitlePanel.Name = "TitlePanel"
        Me.TitlePanel.Size = New System.Drawing.Size(673, 43)
        Me.TitlePanel.TabIndex = 4
        Me.TitlePanel.Text = "WMSmart"
        '
        'TitlePanelContainer
        '
        Me.TitlePanelContainer.Location = New System.Drawing.Point(1, 1)
        Me.TitlePanelContainer.Name = "TitlePanelContainer"
        Me.TitlePanelContainer.Size = New System.Drawing.Size(671, 38)
        Me.TitlePanelContainer.TabIndex = 0
        '
        'ButtonsPanel
        '
        Me.ButtonsPanel.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.ButtonsPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.ButtonsPanel.InnerContainer = Me.ButtonsPanelContainer
        Me.ButtonsPanel.Location = New System.Drawing.Point(3, 561)
        Me.ButtonsPanel.Name = "ButtonsPanel"
        Me.ButtonsPanel.Size = New System.Drawing.Size(673, 36)
        Me.ButtonsPanel.TabIndex = 4
        Me.ButtonsPanel.Text = "Panel 2"
        '
        'ButtonsPanelContainer
        '
        Me.ButtonsPanelContainer.Controls.Add(Me.PreviousButton)
        Me.ButtonsPanelContainer.Controls.Add(Me.NextButton)
        Me.ButtonsPanelContainer.Location = New System.Drawing.Point(1, 4)
        Me.ButtonsPanelContainer.Name = "ButtonsPanelContainer"
        Me.ButtonsPanelContainer.Size = New System.Drawing.Size(671, 31)
        Me.ButtonsPanelContainer.TabIndex = 0
        '
        'PreviousButton
        '
        Me.PreviousButton.Image = CType(resources.GetObject("PreviousButton.Image"), System.Drawing.Image)
        Me.PreviousButton.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.PreviousButton.Location = New System.Drawing.Point(496, 4)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(75, 23)
        Me.PreviousButton.TabIndex = 1
        Me.PreviousButton.Text = "Previous"
        '
        'NextButton
        '
        Me.NextButton.Image = CType(resources.GetObject("NextButton.Image"), System.Drawing.Image)
        Me.NextButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.NextButton.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Near
        Me.NextButton.Location = New System.Drawing.Point(584, 4)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(75, 23)
        Me.NextButton.TabIndex = 0
        Me.NextButton.Text = "Next"
        '
        'HelpAndInfoPanelGroup
        '
        Me.HelpAndInfoPanelGroup.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.HelpAndInfoPanelGroup.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Linked
        Me.HelpAndInfoPanelGroup.Location = New System.Drawing.Point(3, 466)
        Me.HelpAndInfoPanelGroup.Name = "HelpAndInfoPanelGroup"
        Me.HelpAndInfoPanelGroup.Size = New System.Drawing.Size(673, 95)
        Me.HelpAndInfoPanelGroup.TabIndex = 5
        '
        'HelpPanel
        '
        Me.HelpPanel.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.HelpPanel.InnerContainer = Me.HelpPanelContainer
        Me.HelpPanel.Location = New System.Drawing.Point(0, 3)
        Me.HelpPanel.Name = "HelpPanel"
        Me.HelpPanel.Size = New System.Drawing.Size(673, 73)
        Me.HelpPanel.TabIndex = 4
        Me.HelpPanel.Text = "Help"
        '
        'HelpPanelContainer
        '
        Me.HelpPanelContainer.Location = New System.Drawing.Point(1, 16)
        Me.HelpPanelContainer.Name = "HelpPanelContainer"
        Me.HelpPanelContainer.Size = New System.Drawing.Size(671, 57)
        Me.HelpPanelContainer.TabIndex = 0
        '
        'InfoPanel
        '
        Me.InfoPanel.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.InfoPanel.InnerContainer = Me.InfoPanelContainer
        Me.InfoPanel.Location = New System.Drawing.Point(0, 3)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Size = New System.Drawing.Size(673, 73)
        Me.InfoPanel.TabIndex = 4
        Me.InfoPanel.Text = "Instructions"
        '
        'InfoPanelContainer
        '
        Me.InfoPanelContainer.Location = New System.Drawing.Point(1, 16)
        Me.InfoPanelContainer.Name = "InfoPanelContainer"
        Me.InfoPanelContainer.Size = New System.Drawing.Size(671, 57)
        Me.InfoPanelContainer.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.ContentPanel.InnerContainer = Me.ContentPanelContainer
        Me.ContentPanel.Location = New System.Drawing.Point(3, 46)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(673, 420)
        Me.ContentPanel.TabIndex = 4
        '
        'ContentPanelContainer
        '
        Me.ContentPanelContainer.DockPadding.All = 1
        Me.ContentPanelContainer.Location = New System.Drawing.Point(1, 1)
        Me.ContentPanelContainer.Name = "ContentPanelContainer"
        Me.ContentPanelContainer.Size = New System.Drawing.Size(671, 418)
        Me.ContentPanelContainer.TabIndex = 0
        '
        'GenericWizard
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.HelpAndInfoPanelGroup)
        Me.Controls.Add(Me.ButtonsPanel)
        Me.Controls.Add(Me.TitlePanel)
        Me.Controls.Add(Me.uiPanel0)
        Me.Name = "GenericWizard"
        Me.Title = "Wizard"
        CType(Me.MainPanelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.MainButtonBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitlePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TitlePanel.ResumeLayout(False)
        CType(Me.ButtonsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsPanel.ResumeLayout(False)
        Me.ButtonsPanelContainer.ResumeLayout(False)
        CType(Me.HelpAndInfoPanelGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HelpAndInfoPanelGroup.ResumeLayout(False)
        CType(Me.HelpPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HelpPanel.ResumeLayout(False)
        CType(Me.InfoPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoPanel.ResumeLayout(False)
        CType(Me.ContentPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
