Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExplorerPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelExplorerBars As System.Windows.Forms.Panel
    Friend WithEvents AdminMap1 As Obtavo.Windows.AdminMap
    Friend WithEvents MainUiPanelManager As Janus.Windows.UI.Dock.UIPanelManager
    Public WithEvents OwnerModulesExplorerBar As Janus.Windows.ExplorerBar.ExplorerBar
    Public WithEvents GlobalModulesExplorerBar As Janus.Windows.ExplorerBar.ExplorerBar
    Friend WithEvents RightPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents RightPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents MiddlePanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents MiddlePanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents MainImageList As System.Windows.Forms.ImageList
    Public WithEvents ViewsExplorerBar As Janus.Windows.ExplorerBar.ExplorerBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ExplorerBarGroup1 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem1 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem2 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem3 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem4 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem5 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem6 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExplorerPane))
        Dim ExplorerBarGroup2 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem7 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem8 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem9 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup3 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem10 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem11 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem12 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem13 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup4 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem14 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem15 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem16 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem17 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem18 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem19 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem20 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem21 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem22 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem23 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem24 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem25 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem26 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem27 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup5 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem28 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem29 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem30 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem31 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem32 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem33 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem34 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem35 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem36 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem37 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem38 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem39 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem40 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem41 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem42 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem43 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem44 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem45 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem46 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem47 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem48 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup6 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem49 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem50 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup7 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem51 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem52 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem53 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem54 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem55 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem56 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem57 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem58 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem59 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem60 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem61 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem62 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem63 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem64 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem65 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup8 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem66 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup9 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem67 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem68 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem69 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem70 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem71 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem72 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem73 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem74 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup10 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem75 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem76 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup11 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem77 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem78 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem79 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem80 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem81 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup12 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem82 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup13 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem83 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem84 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem85 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem86 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem87 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem88 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarGroup14 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup
        Dim ExplorerBarItem89 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
        Dim ExplorerBarItem90 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem
    Me.GlobalModulesExplorerBar = New Janus.Windows.ExplorerBar.ExplorerBar
    Me.OwnerModulesExplorerBar = New Janus.Windows.ExplorerBar.ExplorerBar
    Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
    Me.PanelExplorerBars = New System.Windows.Forms.Panel
    Me.MainUiPanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
    Me.MiddlePanel = New Janus.Windows.UI.Dock.UIPanel
    Me.MiddlePanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
    Me.RightPanel = New Janus.Windows.UI.Dock.UIPanel
    Me.RightPanelContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
    Me.ViewsExplorerBar = New Janus.Windows.ExplorerBar.ExplorerBar
    Me.AdminMap1 = New Obtavo.Windows.AdminMap
    CType(Me.GlobalModulesExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.OwnerModulesExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelExplorerBars.SuspendLayout()
    CType(Me.MainUiPanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MiddlePanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MiddlePanel.SuspendLayout()
    Me.MiddlePanelContainer.SuspendLayout()
    CType(Me.RightPanel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.RightPanel.SuspendLayout()
    Me.RightPanelContainer.SuspendLayout()
    CType(Me.ViewsExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GlobalModulesExplorerBar
    '
    Me.GlobalModulesExplorerBar.BackgroundFormatStyle.BackColor = System.Drawing.Color.White
    Me.GlobalModulesExplorerBar.BackgroundFormatStyle.BackColorGradient = System.Drawing.Color.White
    Me.GlobalModulesExplorerBar.BorderStyle = Janus.Windows.ExplorerBar.BorderStyle.None
    Me.GlobalModulesExplorerBar.Cursor = System.Windows.Forms.Cursors.Default
    Me.GlobalModulesExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GlobalModulesExplorerBar.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    ExplorerBarItem1.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem1.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem1.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem1.Key = "ReportDescription"
    ExplorerBarItem1.Text = "Customizable Reports"
    ExplorerBarItem1.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem2.Key = REPORT_InventoryReport
    ExplorerBarItem2.Text = "Inventory Report"
    ExplorerBarItem2.ToolTipText = "Inventory Report"
    ExplorerBarItem3.Key = "ActivityReport"
    ExplorerBarItem3.Text = "Item Activity Report"
    ExplorerBarItem3.ToolTipText = "Inventory Activity Report"
    ExplorerBarItem4.Key = "HistoryReport"
    ExplorerBarItem4.Text = "History Report "
    ExplorerBarItem4.ToolTipText = "History Report "
    ExplorerBarItem5.Key = "ForecastReport"
    ExplorerBarItem5.Text = "Forecast Report"
    ExplorerBarItem5.ToolTipText = "Forecast Report "
    ExplorerBarItem6.Key = "MonthlyVolumeReport"
    ExplorerBarItem6.Text = "Volume Report"
    ExplorerBarItem6.ToolTipText = "Inventory Volume Report"
    ExplorerBarGroup1.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem1, ExplorerBarItem2, ExplorerBarItem3, ExplorerBarItem4, ExplorerBarItem5, ExplorerBarItem6})
    ExplorerBarGroup1.Key = "GroupInventoryReports"
    ExplorerBarGroup1.Text = "Reports"
    Me.GlobalModulesExplorerBar.Groups.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarGroup() {ExplorerBarGroup1})
    Me.GlobalModulesExplorerBar.GroupSeparation = 16
    Me.GlobalModulesExplorerBar.GroupsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.GlobalModulesExplorerBar.GroupsFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.GlobalModulesExplorerBar.GroupsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GlobalModulesExplorerBar.GroupsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.GlobalModulesExplorerBar.HeaderRoundedCorners = Janus.Windows.ExplorerBar.HeaderRoundCorners.Top
    Me.GlobalModulesExplorerBar.ItemsFormatStyle.BackColor = System.Drawing.Color.White
    Me.GlobalModulesExplorerBar.ItemsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.GlobalModulesExplorerBar.ItemsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.GlobalModulesExplorerBar.LeftMargin = 5
    Me.GlobalModulesExplorerBar.Location = New System.Drawing.Point(0, 0)
    Me.GlobalModulesExplorerBar.Name = "GlobalModulesExplorerBar"
    Me.GlobalModulesExplorerBar.RightMargin = 5
    Me.GlobalModulesExplorerBar.Size = New System.Drawing.Size(150, 658)
    Me.GlobalModulesExplorerBar.SpecialGroupsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.GlobalModulesExplorerBar.TabIndex = 3
    Me.GlobalModulesExplorerBar.Text = "ExplorerBar1"
    Me.GlobalModulesExplorerBar.ThemedAreas = Janus.Windows.ExplorerBar.ThemedArea.All
    Me.GlobalModulesExplorerBar.TopMargin = 20
    Me.GlobalModulesExplorerBar.VisualStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2003
    Me.GlobalModulesExplorerBar.VisualStyleAreas.ItemsStyle = Janus.Windows.ExplorerBar.VisualStyle.VS2005
    Me.GlobalModulesExplorerBar.WatermarkImage.Image = CType(Resources.GetObject("GlobalModulesExplorerBar.WatermarkImage.Image"), System.Drawing.Image)
    Me.GlobalModulesExplorerBar.WatermarkImage.WashColor = System.Drawing.Color.CornflowerBlue
    Me.GlobalModulesExplorerBar.WatermarkImage.WashMode = Janus.Windows.ExplorerBar.WashMode.Light
    '
    'OwnerModulesExplorerBar
    '
    Me.OwnerModulesExplorerBar.BackgroundFormatStyle.BackColor = System.Drawing.Color.White
    Me.OwnerModulesExplorerBar.BackgroundFormatStyle.BackColorGradient = System.Drawing.Color.White
    Me.OwnerModulesExplorerBar.BorderStyle = Janus.Windows.ExplorerBar.BorderStyle.None
    Me.OwnerModulesExplorerBar.Columns = 2
    Me.OwnerModulesExplorerBar.Cursor = System.Windows.Forms.Cursors.Default
    Me.OwnerModulesExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
    Me.OwnerModulesExplorerBar.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    ExplorerBarGroup2.Image = CType(Resources.GetObject("ExplorerBarGroup2.Image"), System.Drawing.Image)
    ExplorerBarItem7.Icon = CType(Resources.GetObject("ExplorerBarItem7.Icon"), System.Drawing.Icon)
    ExplorerBarItem7.Key = ITEM_InventoryView
    ExplorerBarItem7.Selected = True
    ExplorerBarItem7.Text = "On-Hand Inventory"
    ExplorerBarItem7.ToolTipText = "On-Hand Inventory"
    ExplorerBarItem8.Icon = CType(Resources.GetObject("ExplorerBarItem8.Icon"), System.Drawing.Icon)
    ExplorerBarItem8.Key = ITEM_ItemList
    ExplorerBarItem8.Text = "View Item Catalog"
    ExplorerBarItem8.ToolTipText = "View Item Catalog"
    ExplorerBarItem9.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem9.ImageAlignment = Janus.Windows.ExplorerBar.Alignment.Center
    ExplorerBarItem9.Key = ITEM_AddItem
    ExplorerBarItem9.Text = "Add Item"
    ExplorerBarItem9.ToolTipText = "Add New Item"
    ExplorerBarGroup2.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem7, ExplorerBarItem8, ExplorerBarItem9})
    ExplorerBarGroup2.Key = "GroupInventory"
    ExplorerBarGroup2.Text = "Inventory Management"
    ExplorerBarGroup2.ToolTipText = "Inventory Management"
    ExplorerBarGroup3.Image = CType(Resources.GetObject("ExplorerBarGroup3.Image"), System.Drawing.Image)
    ExplorerBarItem10.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem10.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem10.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem10.Key = "UserManagementDescription"
    ExplorerBarItem10.Text = "User Management"
    ExplorerBarItem10.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem10.ToolTipText = "User Management"
    ExplorerBarItem11.Icon = CType(Resources.GetObject("ExplorerBarItem11.Icon"), System.Drawing.Icon)
    ExplorerBarItem11.Key = ITEM_UserManagement
    ExplorerBarItem11.Text = "View Users && Roles"
    ExplorerBarItem11.ToolTipText = "View Users &  Roles"
    ExplorerBarItem12.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem12.Key = ITEM_AddUser
    ExplorerBarItem12.Text = "Add User"
    ExplorerBarItem12.ToolTipText = "Add New User"
    ExplorerBarItem13.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem13.Key = ITEM_AddRole
    ExplorerBarItem13.Text = "Add Role"
    ExplorerBarItem13.ToolTipText = "Add New Role"
    ExplorerBarGroup3.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem10, ExplorerBarItem11, ExplorerBarItem12, ExplorerBarItem13})
    ExplorerBarGroup3.Key = "AdministrativeGroup"
    ExplorerBarGroup3.Text = "Administration"
    ExplorerBarGroup3.ToolTipText = "Administration"
    ExplorerBarGroup4.Image = CType(Resources.GetObject("ExplorerBarGroup4.Image"), System.Drawing.Image)
    ExplorerBarItem14.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem14.FormatStyle.ForeColor = System.Drawing.Color.DarkOrange
    ExplorerBarItem14.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem14.Key = "WorkOrderDescription"
    ExplorerBarItem14.Text = "Work Order"
    ExplorerBarItem14.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem15.Icon = CType(Resources.GetObject("ExplorerBarItem15.Icon"), System.Drawing.Icon)
    ExplorerBarItem15.Key = ITEM_PendingWorkOrders
    ExplorerBarItem15.Text = "View Pending Work Orders"
    ExplorerBarItem15.ToolTipText = "View All Pending Work Orders"
    ExplorerBarItem16.Icon = CType(Resources.GetObject("ExplorerBarItem16.Icon"), System.Drawing.Icon)
    ExplorerBarItem16.Key = ITEM_PostedWorkOrders
    ExplorerBarItem16.Text = "View Posted Work Orders"
    ExplorerBarItem16.ToolTipText = "View All Posted Work Orders"
    ExplorerBarItem17.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem17.Key = ITEM_AddWorkOrderIn
    ExplorerBarItem17.Text = "Add Work Order In"
    ExplorerBarItem17.ToolTipText = "Add New Work Order In"
    ExplorerBarItem18.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem18.Key = ITEM_AddWorkOrderOut
    ExplorerBarItem18.Text = "Add Work Order Out"
    ExplorerBarItem18.ToolTipText = "Add New Work Order Out"
    ExplorerBarItem19.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem19.Height = 2
    ExplorerBarItem19.ImageAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem19.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem19.Key = "TransferOrderSeparator"
    ExplorerBarItem20.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem20.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem20.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem20.Key = "TransferOrderDescription"
    ExplorerBarItem20.Text = "Transfer Order"
    ExplorerBarItem20.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem21.Icon = CType(Resources.GetObject("ExplorerBarItem21.Icon"), System.Drawing.Icon)
    ExplorerBarItem21.Key = ITEM_PendingTransferOrders
    ExplorerBarItem21.Text = "View Pending Transfer Orders"
    ExplorerBarItem21.ToolTipText = "View All Pending Transfer Orders"
    ExplorerBarItem22.Icon = CType(Resources.GetObject("ExplorerBarItem22.Icon"), System.Drawing.Icon)
    ExplorerBarItem22.Key = ITEM_PostedTransferOrders
    ExplorerBarItem22.Text = "View Posted Transfer Orders"
    ExplorerBarItem22.ToolTipText = "View All  Posted Transfer Orders"
    ExplorerBarItem23.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem23.Key = ITEM_AddTransferOrder
    ExplorerBarItem23.Text = "Add Transfer Order"
    ExplorerBarItem23.ToolTipText = "Add New Transfer Order"
    ExplorerBarItem24.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem24.Height = 2
    ExplorerBarItem24.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem24.Key = "RepackageOrderSeparator"
    ExplorerBarItem25.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem25.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem25.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem25.Key = "RepackageOrderDescription"
    ExplorerBarItem25.Text = "Repackage Order"
    ExplorerBarItem25.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem26.Icon = CType(Resources.GetObject("ExplorerBarItem26.Icon"), System.Drawing.Icon)
    ExplorerBarItem26.Key = ITEM_ViewRepackageOrder
    ExplorerBarItem26.Text = "View Repackage Orders"
    ExplorerBarItem26.ToolTipText = "View All Repackage Orders"
    ExplorerBarItem27.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem27.Key = ITEM_AddRepackageOrder
    ExplorerBarItem27.Text = "Add Repackage Order"
    ExplorerBarItem27.ToolTipText = "Add New Repackage Order"
    ExplorerBarGroup4.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem14, ExplorerBarItem15, ExplorerBarItem16, ExplorerBarItem17, ExplorerBarItem18, ExplorerBarItem19, ExplorerBarItem20, ExplorerBarItem21, ExplorerBarItem22, ExplorerBarItem23, ExplorerBarItem24, ExplorerBarItem25, ExplorerBarItem26, ExplorerBarItem27})
    ExplorerBarGroup4.Key = "GroupWarehouseManagement"
    ExplorerBarGroup4.Text = "Order Management"
    ExplorerBarGroup4.ToolTipText = "Order Management"
    ExplorerBarGroup5.Image = CType(Resources.GetObject("ExplorerBarGroup5.Image"), System.Drawing.Image)
    ExplorerBarItem28.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem28.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem28.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem28.Key = "WarehouseManagerDescription"
    ExplorerBarItem28.Text = "Business/Warehouse Management Information"
    ExplorerBarItem28.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem29.Image = CType(Resources.GetObject("ExplorerBarItem29.Image"), System.Drawing.Image)
    ExplorerBarItem29.Key = ITEM_ViewWarehousManager
    ExplorerBarItem29.Text = "View Business/Warehouse Manager"
    ExplorerBarItem30.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem30.Key = ITEM_AddWarehouseManager
    ExplorerBarItem30.Text = "Add Business/Warehouse Management Information"
    ExplorerBarItem30.ToolTipText = "Add Warehouse Manager"
    ExplorerBarItem31.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem31.Height = 2
    ExplorerBarItem31.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem31.Key = "Separator"
    ExplorerBarItem31.Text = "New Item"
    ExplorerBarItem32.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem32.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem32.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem32.Key = "StorageLocationsDescription"
    ExplorerBarItem32.Text = "Storage Locations"
    ExplorerBarItem32.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem33.Image = CType(Resources.GetObject("ExplorerBarItem33.Image"), System.Drawing.Image)
    ExplorerBarItem33.Key = ITEM_Warehouses
    ExplorerBarItem33.Text = "View Warehouses"
    ExplorerBarItem33.ToolTipText = "View Warehouses"
    ExplorerBarItem34.Image = CType(Resources.GetObject("ExplorerBarItem34.Image"), System.Drawing.Image)
    ExplorerBarItem34.Key = ITEM_Stores
    ExplorerBarItem34.Text = "View Stores"
    ExplorerBarItem34.ToolTipText = "View Stores"
    ExplorerBarItem35.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem35.Key = ITEM_AddWarehouse
    ExplorerBarItem35.Text = "Add Warehouse"
    ExplorerBarItem35.ToolTipText = "Add New Warehouse"
    ExplorerBarItem36.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem36.Key = ITEM_AddStore
    ExplorerBarItem36.Text = "Add Store"
    ExplorerBarItem36.ToolTipText = "Add New Store"
    ExplorerBarItem37.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem37.Height = 2
    ExplorerBarItem37.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem37.Key = "AccountSeparator"
    ExplorerBarItem38.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem38.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem38.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem38.Key = "AccountManagementDescription"
    ExplorerBarItem38.Text = "Account Management"
    ExplorerBarItem38.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem39.Image = CType(Resources.GetObject("ExplorerBarItem39.Image"), System.Drawing.Image)
    ExplorerBarItem39.Key = ITEM_Accounts
    ExplorerBarItem39.Text = "View Warehouse Customer Accounts"
    ExplorerBarItem39.ToolTipText = "View Warehouse Customer Accounts"
    ExplorerBarItem40.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem40.Key = ITEM_AddAccount
    ExplorerBarItem40.Text = "Add Warehouse Customer Account"
    ExplorerBarItem40.ToolTipText = "Add New Warehouse Customer Account"
    ExplorerBarItem41.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem41.Height = 2
    ExplorerBarItem41.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem41.Key = "Separator"
    ExplorerBarItem41.Text = "New Item"
    ExplorerBarItem42.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem42.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem42.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem42.Key = "BusinessAssetsDescription"
    ExplorerBarItem42.Text = "Business Assets"
    ExplorerBarItem42.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem43.Image = CType(Resources.GetObject("ExplorerBarItem43.Image"), System.Drawing.Image)
    ExplorerBarItem43.Key = ITEM_BusinessAssets
    ExplorerBarItem43.Text = "View Business Assets"
    ExplorerBarItem43.ToolTipText = "View Business Assets"
    ExplorerBarItem44.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem44.Key = ITEM_AddBusinessAsset
    ExplorerBarItem44.Text = "Add Business Asset"
    ExplorerBarItem44.ToolTipText = "Add New Business Asset"
    ExplorerBarItem45.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem45.Height = 2
    ExplorerBarItem45.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem45.Key = "Separator"
    ExplorerBarItem45.Text = "New Item"
    ExplorerBarItem46.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem46.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem46.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem46.Key = "CycleCountingDescription"
    ExplorerBarItem46.Text = "Cycle Counting History"
    ExplorerBarItem46.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem47.Image = CType(Resources.GetObject("ExplorerBarItem47.Image"), System.Drawing.Image)
    ExplorerBarItem47.Key = ITEM_CycleCountingHistory
    ExplorerBarItem47.Text = "View Cycle Counting History"
    ExplorerBarItem47.ToolTipText = "View Cycle Counting History"
    ExplorerBarItem48.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem48.Key = ITEM_AddCycleCounting
    ExplorerBarItem48.Text = "Add Cycle Counting"
    ExplorerBarItem48.ToolTipText = "Add New Cycle Counting"
    ExplorerBarGroup5.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem28, ExplorerBarItem29, ExplorerBarItem30, ExplorerBarItem31, ExplorerBarItem32, ExplorerBarItem33, ExplorerBarItem34, ExplorerBarItem35, ExplorerBarItem36, ExplorerBarItem37, ExplorerBarItem38, ExplorerBarItem39, ExplorerBarItem40, ExplorerBarItem41, ExplorerBarItem42, ExplorerBarItem43, ExplorerBarItem44, ExplorerBarItem45, ExplorerBarItem46, ExplorerBarItem47, ExplorerBarItem48})
    ExplorerBarGroup5.Key = "GeneralActivityGroup"
    ExplorerBarGroup5.Text = "Business  Management"
    ExplorerBarGroup5.ToolTipText = "Business Management"
    ExplorerBarGroup6.Image = CType(Resources.GetObject("ExplorerBarGroup6.Image"), System.Drawing.Image)
    ExplorerBarItem49.Icon = CType(Resources.GetObject("ExplorerBarItem49.Icon"), System.Drawing.Icon)
    ExplorerBarItem49.Key = ITEM_Contacts
    ExplorerBarItem49.Text = "View All Contacts"
    ExplorerBarItem49.ToolTipText = "View All Contacts"
    ExplorerBarItem50.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem50.Key = ITEM_AddContact
    ExplorerBarItem50.Text = "Add Contact"
    ExplorerBarItem50.ToolTipText = "Add New Contact"
    ExplorerBarGroup6.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem49, ExplorerBarItem50})
    ExplorerBarGroup6.Key = "GroupCrm"
    ExplorerBarGroup6.Text = "Contacts Management"
    ExplorerBarGroup6.ToolTipText = "Contacts Management"
    ExplorerBarGroup7.Image = CType(Resources.GetObject("ExplorerBarGroup7.Image"), System.Drawing.Image)
    ExplorerBarItem51.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem51.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem51.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem51.Key = "PriceListDescription "
    ExplorerBarItem51.Text = "Price List"
    ExplorerBarItem51.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem52.Image = CType(Resources.GetObject("ExplorerBarItem52.Image"), System.Drawing.Image)
    ExplorerBarItem52.Key = ITEM_ViewPriceList
    ExplorerBarItem52.Text = "View Price Lists"
    ExplorerBarItem53.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem53.Key = ITEM_AddPriceList
    ExplorerBarItem53.Text = "Add Price List"
    ExplorerBarItem53.ToolTipText = "Add New Price List"
    ExplorerBarItem54.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem54.Height = 2
    ExplorerBarItem54.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem54.Key = "Separator"
    ExplorerBarItem54.Text = "New Item"
    ExplorerBarItem55.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem55.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem55.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem55.Key = "PurchaseOrderDescription"
    ExplorerBarItem55.Text = "Purchase Order"
    ExplorerBarItem55.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem56.Image = CType(Resources.GetObject("ExplorerBarItem56.Image"), System.Drawing.Image)
    ExplorerBarItem56.Key = "ViewPendingPurchaseOrders"
    ExplorerBarItem56.Text = "View Pending Purchase Orders"
    ExplorerBarItem56.ToolTipText = "View Pending Purchase Orders"
    ExplorerBarItem57.Image = CType(Resources.GetObject("ExplorerBarItem57.Image"), System.Drawing.Image)
    ExplorerBarItem57.Key = "ViewApprovedPurchaseOrders"
    ExplorerBarItem57.Text = "View Approved Purchase Orders"
    ExplorerBarItem57.ToolTipText = "View Approved Purchase Orders"
    ExplorerBarItem58.Image = CType(Resources.GetObject("ExplorerBarItem58.Image"), System.Drawing.Image)
    ExplorerBarItem58.Key = "ViewPostedPurchaseOrders"
    ExplorerBarItem58.Text = "View Posted Purchase Orders"
    ExplorerBarItem58.ToolTipText = "View Posted Purchase Orders"
    ExplorerBarItem59.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem59.Key = ITEM_AddPurchaseOrder
    ExplorerBarItem59.Text = "Add Purchase Order"
    ExplorerBarItem59.ToolTipText = "Add New Purchase Order"
    ExplorerBarItem60.FormatStyle.BackColor = System.Drawing.SystemColors.InactiveCaption
    ExplorerBarItem60.Height = 2
    ExplorerBarItem60.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem60.Key = "Separator"
    ExplorerBarItem60.Text = "New Item"
    ExplorerBarItem61.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem61.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem61.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem61.Key = "InvoiceDescription"
    ExplorerBarItem61.Text = "Invoice"
    ExplorerBarItem61.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem62.Image = CType(Resources.GetObject("ExplorerBarItem62.Image"), System.Drawing.Image)
    ExplorerBarItem62.Key = "ViewPendingInvoices"
    ExplorerBarItem62.Text = "View Pending Invoices"
    ExplorerBarItem62.ToolTipText = "View Pending Invoices"
    ExplorerBarItem63.Image = CType(Resources.GetObject("ExplorerBarItem63.Image"), System.Drawing.Image)
    ExplorerBarItem63.Key = "ViewApprovedInvoices"
    ExplorerBarItem63.Text = "View Approved Invoices"
    ExplorerBarItem63.ToolTipText = "View Approved Invoices"
    ExplorerBarItem64.Image = CType(Resources.GetObject("ExplorerBarItem64.Image"), System.Drawing.Image)
    ExplorerBarItem64.Key = "ViewPostedInvoices"
    ExplorerBarItem64.Text = "View Posted Invoices"
    ExplorerBarItem64.ToolTipText = "View Posted Invoices"
    ExplorerBarItem65.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem65.Key = ITEM_Invoice
    ExplorerBarItem65.Text = "Add Invoice"
    ExplorerBarGroup7.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem51, ExplorerBarItem52, ExplorerBarItem53, ExplorerBarItem54, ExplorerBarItem55, ExplorerBarItem56, ExplorerBarItem57, ExplorerBarItem58, ExplorerBarItem59, ExplorerBarItem60, ExplorerBarItem61, ExplorerBarItem62, ExplorerBarItem63, ExplorerBarItem64, ExplorerBarItem65})
    ExplorerBarGroup7.Key = "GroupFinancial"
    ExplorerBarGroup7.Text = "Financial Management"
    ExplorerBarGroup8.Image = CType(Resources.GetObject("ExplorerBarGroup8.Image"), System.Drawing.Image)
    ExplorerBarItem66.Image = CType(Resources.GetObject("ExplorerBarItem66.Image"), System.Drawing.Image)
    ExplorerBarItem66.Key = ITEM_POS
    ExplorerBarItem66.Text = "Cash Register"
    ExplorerBarGroup8.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem66})
    ExplorerBarGroup8.Key = "PosGroup"
    ExplorerBarGroup8.Text = "Point of Sale (POS)"
    ExplorerBarGroup8.Visible = False
    ExplorerBarGroup9.HeaderHeight = 20
    ExplorerBarItem67.FormatStyle.BackColor = System.Drawing.Color.LightGreen
    ExplorerBarItem67.FormatStyle.BackColorGradient = System.Drawing.Color.LightGreen
    ExplorerBarItem67.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.ForwardDiagonal
    ExplorerBarItem67.FormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem67.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    ExplorerBarItem67.Height = 28
    ExplorerBarItem67.ItemType = Janus.Windows.ExplorerBar.ItemType.Description
    ExplorerBarItem67.Key = "DescriptionItem"
    ExplorerBarItem67.Text = "Follow these easy steps to complete the initial setup:"
    ExplorerBarItem67.TextAlignment = Janus.Windows.ExplorerBar.Alignment.Far
    ExplorerBarItem68.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem68.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem68.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Backward
    ExplorerBarItem68.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem68.Height = 34
    ExplorerBarItem68.ImageIndex = 0
    ExplorerBarItem68.Indent = 10
    ExplorerBarItem68.Key = ITEM_LOGIN_AddManager
    ExplorerBarItem68.Selected = True
    ExplorerBarItem68.Text = "1. Create a Business/Warehouse Manager"
    ExplorerBarItem69.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem69.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem69.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Backward
    ExplorerBarItem69.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem69.Height = 34
    ExplorerBarItem69.ImageIndex = 0
    ExplorerBarItem69.Indent = 10
    ExplorerBarItem69.Key = ITEM_LOGIN_AddStorage
    ExplorerBarItem69.Text = "2. Create a Storage Location (Warehouse)"
    ExplorerBarItem70.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem70.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem70.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Backward
    ExplorerBarItem70.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem70.Height = 34
    ExplorerBarItem70.ImageIndex = 0
    ExplorerBarItem70.Indent = 10
    ExplorerBarItem70.Key = ITEM_LOGIN_AddAccount
    ExplorerBarItem70.Text = "3. Create a Warehouse Customer Account"
    ExplorerBarItem71.Enabled = False
    ExplorerBarItem71.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem71.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem71.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem71.Height = 34
    ExplorerBarItem71.ImageIndex = 0
    ExplorerBarItem71.Indent = 10
    ExplorerBarItem71.Key = ITEM_LOGIN_AddUser
    ExplorerBarItem71.Text = "4. Create a User (Optional) "
    ExplorerBarItem72.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem72.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem72.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Backward
    ExplorerBarItem72.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem72.Height = 34
    ExplorerBarItem72.ImageIndex = 0
    ExplorerBarItem72.Indent = 10
    ExplorerBarItem72.Key = ITEM_LOGIN_MailManagerItem
    ExplorerBarItem72.Text = "5. Configure Email Settings (Optional)"
    ExplorerBarItem73.FormatStyle.BackColor = System.Drawing.Color.White
    ExplorerBarItem73.FormatStyle.BackColorGradient = System.Drawing.Color.White
    ExplorerBarItem73.FormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Backward
    ExplorerBarItem73.FormatStyle.FontUnderline = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarItem73.Height = 34
    ExplorerBarItem73.ImageIndex = 0
    ExplorerBarItem73.Indent = 10
    ExplorerBarItem73.Key = ITEM_LOGIN_LogIn
    ExplorerBarItem73.Text = "6. Login to the new Account"
    ExplorerBarGroup9.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem67, ExplorerBarItem68, ExplorerBarItem69, ExplorerBarItem70, ExplorerBarItem71, ExplorerBarItem72, ExplorerBarItem73})
    ExplorerBarGroup9.ItemsFormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.ForwardDiagonal
    ExplorerBarGroup9.ItemsFormatStyle.ForegroundThemeStyle = Janus.Windows.ExplorerBar.ForegroundThemeStyle.On
    ExplorerBarGroup9.Key = "LogInGroup"
    ExplorerBarGroup9.ShowGroupBorder = Janus.Windows.ExplorerBar.TriState.True
    ExplorerBarGroup9.Text = "Quick Setup Guide"
    ExplorerBarGroup9.Visible = False
    Me.OwnerModulesExplorerBar.Groups.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarGroup() {ExplorerBarGroup2, ExplorerBarGroup3, ExplorerBarGroup4, ExplorerBarGroup5, ExplorerBarGroup6, ExplorerBarGroup7, ExplorerBarGroup8, ExplorerBarGroup9})
    Me.OwnerModulesExplorerBar.GroupSeparation = 16
    Me.OwnerModulesExplorerBar.GroupsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.OwnerModulesExplorerBar.GroupsFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.OwnerModulesExplorerBar.GroupsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OwnerModulesExplorerBar.GroupsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.OwnerModulesExplorerBar.HeaderRoundedCorners = Janus.Windows.ExplorerBar.HeaderRoundCorners.Top
    Me.OwnerModulesExplorerBar.ImageList = Me.MainImageList
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.BackgroundGradientMode = Janus.Windows.ExplorerBar.BackgroundGradientMode.Horizontal
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.BlendGradient = 0.1!
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.OwnerModulesExplorerBar.ItemsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.OwnerModulesExplorerBar.LeftMargin = 5
    Me.OwnerModulesExplorerBar.Location = New System.Drawing.Point(0, 0)
    Me.OwnerModulesExplorerBar.Name = "OwnerModulesExplorerBar"
    Me.OwnerModulesExplorerBar.OwnerDrawnArea = Janus.Windows.ExplorerBar.OwnerDrawnArea.Items
    Me.OwnerModulesExplorerBar.RightMargin = 5
    ExplorerBarItem74.Indent = 10
    ExplorerBarItem74.Key = ITEM_LOGIN_AddManager
    ExplorerBarItem74.Selected = True
    ExplorerBarItem74.Text = "Add Warehouse/Business Manager"
    Me.OwnerModulesExplorerBar.SelectedItem = ExplorerBarItem74
    Me.OwnerModulesExplorerBar.Size = New System.Drawing.Size(580, 658)
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.Alpha = 2
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.BackColor = System.Drawing.Color.White
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.BackColorGradient = System.Drawing.Color.White
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.BackColorGradientAlphaMode = Janus.Windows.ExplorerBar.AlphaMode.Transparent
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.BackgroundThemeStyle = Janus.Windows.ExplorerBar.BackgroundThemeStyle.Gradient
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.ForeColorAlphaMode = Janus.Windows.ExplorerBar.AlphaMode.NoAlpha
    Me.OwnerModulesExplorerBar.SpecialGroupsFormatStyle.ForegroundThemeStyle = Janus.Windows.ExplorerBar.ForegroundThemeStyle.On
    Me.OwnerModulesExplorerBar.TabIndex = 2
    Me.OwnerModulesExplorerBar.ThemedAreas = Janus.Windows.ExplorerBar.ThemedArea.All
    Me.OwnerModulesExplorerBar.TopMargin = 20
    Me.OwnerModulesExplorerBar.VisualStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2003
    Me.OwnerModulesExplorerBar.VisualStyleAreas.ItemsStyle = Janus.Windows.ExplorerBar.VisualStyle.VS2005
    '
    'MainImageList
    '
    Me.MainImageList.ImageStream = CType(Resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
    Me.MainImageList.Images.SetKeyName(0, "diamond 3 blue.ico")
    Me.MainImageList.Images.SetKeyName(1, "arrow 4 right.ico")
    Me.MainImageList.Images.SetKeyName(2, "tick 2.ico")
    '
    'PanelExplorerBars
    '
    Me.PanelExplorerBars.Controls.Add(Me.OwnerModulesExplorerBar)
    Me.PanelExplorerBars.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelExplorerBars.Location = New System.Drawing.Point(0, 0)
    Me.PanelExplorerBars.Name = "PanelExplorerBars"
    Me.PanelExplorerBars.Size = New System.Drawing.Size(580, 658)
    Me.PanelExplorerBars.TabIndex = 3
    '
    'MainUiPanelManager
    '
    Me.MainUiPanelManager.AllowPanelDrag = False
    Me.MainUiPanelManager.AllowPanelDrop = False
    Me.MainUiPanelManager.BackColorGradientAutoHideStrip = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.MainUiPanelManager.ContainerControl = Me
    Me.MainUiPanelManager.DefaultPanelSettings.CaptionFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.MainUiPanelManager.DefaultPanelSettings.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.True
    Me.MiddlePanel.Id = New System.Guid("97cad970-bd75-4540-b0ab-482c6b218b92")
    Me.MainUiPanelManager.Panels.Add(Me.MiddlePanel)
    Me.RightPanel.Id = New System.Guid("e452dbfa-c62b-4cf7-b680-bd23023d75a0")
    Me.MainUiPanelManager.Panels.Add(Me.RightPanel)
    Me.MainUiPanelManager.BeginPanelInfo()
    Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("e452dbfa-c62b-4cf7-b680-bd23023d75a0"), Janus.Windows.UI.Dock.PanelDockStyle.Right, New System.Drawing.Size(152, 682), True)
    Me.MainUiPanelManager.AddDockPanelInfo(New System.Guid("97cad970-bd75-4540-b0ab-482c6b218b92"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(586, 682), True)
    Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("eb59a6a0-bb07-427e-909d-a0449888a52e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
    Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("97cad970-bd75-4540-b0ab-482c6b218b92"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
    Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("e452dbfa-c62b-4cf7-b680-bd23023d75a0"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
    Me.MainUiPanelManager.AddFloatingPanelInfo(New System.Guid("96c0ae65-bc9e-4122-a1d8-87cfae93ad6c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
    Me.MainUiPanelManager.EndPanelInfo()
    '
    'MiddlePanel
    '
    Me.MiddlePanel.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MiddlePanel.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.AutoHideClient
    Me.MiddlePanel.CaptionFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.MiddlePanel.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.True
    Me.MiddlePanel.CaptionFormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(127, Byte), Integer))
    Me.MiddlePanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
    Me.MiddlePanel.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
    Me.MiddlePanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.MiddlePanel.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlContainer
    Me.MiddlePanel.InnerContainer = Me.MiddlePanelContainer
    Me.MiddlePanel.Location = New System.Drawing.Point(3, 3)
    Me.MiddlePanel.MaximumSize = New System.Drawing.Size(800, -1)
    Me.MiddlePanel.MinimumSize = New System.Drawing.Size(200, -1)
    Me.MiddlePanel.Name = "MiddlePanel"
    Me.MiddlePanel.Size = New System.Drawing.Size(586, 682)
    Me.MiddlePanel.TabIndex = 1
    Me.MiddlePanel.Text = "Common Tasks"
    Me.MiddlePanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
    '
    'MiddlePanelContainer
    '
    Me.MiddlePanelContainer.Controls.Add(Me.PanelExplorerBars)
    Me.MiddlePanelContainer.Location = New System.Drawing.Point(1, 23)
    Me.MiddlePanelContainer.Name = "MiddlePanelContainer"
    Me.MiddlePanelContainer.Size = New System.Drawing.Size(580, 658)
    Me.MiddlePanelContainer.TabIndex = 0
    '
    'RightPanel
    '
    Me.RightPanel.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.[False]
    Me.RightPanel.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.[False]
    Me.RightPanel.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
    Me.RightPanel.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.AutoHideClient
    Me.RightPanel.CaptionFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
    Me.RightPanel.CaptionFormatStyle.FontBold = Janus.Windows.UI.TriState.True
    Me.RightPanel.CaptionFormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(127, Byte), Integer))
    Me.RightPanel.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
    Me.RightPanel.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
    Me.RightPanel.InnerContainer = Me.RightPanelContainer
    Me.RightPanel.InnerContainerFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.RightPanel.InnerContainerFormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.RightPanel.Location = New System.Drawing.Point(589, 3)
    Me.RightPanel.MaximumSize = New System.Drawing.Size(400, -1)
    Me.RightPanel.Name = "RightPanel"
    Me.RightPanel.Size = New System.Drawing.Size(152, 682)
    Me.RightPanel.TabIndex = 4
    Me.RightPanel.TabStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.RightPanel.TabStateStyles.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(127, Byte), Integer))
    Me.RightPanel.Text = "Common Reports"
    Me.RightPanel.UseActiveCaptionStyle = Janus.Windows.UI.InheritableBoolean.[False]
    '
    'RightPanelContainer
    '
    Me.RightPanelContainer.Controls.Add(Me.GlobalModulesExplorerBar)
    Me.RightPanelContainer.Location = New System.Drawing.Point(1, 23)
    Me.RightPanelContainer.Name = "RightPanelContainer"
    Me.RightPanelContainer.Size = New System.Drawing.Size(150, 658)
    Me.RightPanelContainer.TabIndex = 0
    '
    'ViewsExplorerBar
    '
    Me.ViewsExplorerBar.BackgroundFormatStyle.BackColor = System.Drawing.Color.White
    Me.ViewsExplorerBar.BackgroundFormatStyle.BackColorGradient = System.Drawing.Color.White
    Me.ViewsExplorerBar.BorderStyle = Janus.Windows.ExplorerBar.BorderStyle.None
    Me.ViewsExplorerBar.Cursor = System.Windows.Forms.Cursors.Default
    Me.ViewsExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ViewsExplorerBar.FlatBorderColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    ExplorerBarItem75.Key = ITEM_InventoryView
    ExplorerBarItem75.Text = "Inventory View"
    ExplorerBarItem75.ToolTipText = "View All Inventory"
    ExplorerBarItem76.Key = ITEM_ItemList
    ExplorerBarItem76.Text = "Item List"
    ExplorerBarItem76.ToolTipText = "List of Items"
    ExplorerBarGroup10.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem75, ExplorerBarItem76})
    ExplorerBarGroup10.Key = "InventoryGroup"
    ExplorerBarGroup10.Text = "Inventory/Items View"
    ExplorerBarItem77.Key = ITEM_PendingWorkOrders
    ExplorerBarItem77.Text = "Pending Work Orders"
    ExplorerBarItem77.ToolTipText = "View Pending Work Orders"
    ExplorerBarItem78.Key = ITEM_PostedWorkOrders
    ExplorerBarItem78.Text = "Posted Work Orders"
    ExplorerBarItem78.ToolTipText = "View Posted Work Orders"
    ExplorerBarItem79.Key = ITEM_PendingTransferOrders
    ExplorerBarItem79.Text = "Pending Transfer Orders"
    ExplorerBarItem79.ToolTipText = "View Pending Transfer Orders"
    ExplorerBarItem80.Key = ITEM_PostedTransferOrders
    ExplorerBarItem80.Text = "Posted Transfer Orders"
    ExplorerBarItem80.ToolTipText = "View Posted Transfer Orders"
    ExplorerBarItem81.Key = ITEM_ViewRepackageOrder
    ExplorerBarItem81.Text = "View Repackage Orders"
    ExplorerBarItem81.ToolTipText = "View All Repackage Orders"
    ExplorerBarGroup11.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem77, ExplorerBarItem78, ExplorerBarItem79, ExplorerBarItem80, ExplorerBarItem81})
    ExplorerBarGroup11.Key = "WarehouseManagementGroup"
    ExplorerBarGroup11.Text = "Orders View"
    ExplorerBarItem82.Key = ITEM_Contacts
    ExplorerBarItem82.Text = ITEM_Contacts
    ExplorerBarItem82.ToolTipText = "View Contacts"
    ExplorerBarGroup12.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem82})
    ExplorerBarGroup12.Key = "CrmGroup"
    ExplorerBarGroup12.Text = "Contacts View"
    ExplorerBarGroup13.Expanded = False
    ExplorerBarItem83.Key = ITEM_Warehouses
    ExplorerBarItem83.Text = ITEM_Warehouses
    ExplorerBarItem83.ToolTipText = "View Warehouses"
    ExplorerBarItem84.Key = ITEM_Stores
    ExplorerBarItem84.Text = ITEM_Stores
    ExplorerBarItem84.ToolTipText = "View Stores"
    ExplorerBarItem85.Key = ITEM_Accounts
    ExplorerBarItem85.Text = ITEM_Accounts
    ExplorerBarItem85.ToolTipText = "View Accounts"
    ExplorerBarItem86.Key = ITEM_BusinessAssets
    ExplorerBarItem86.Text = "Business Assets"
    ExplorerBarItem86.ToolTipText = "View BusinessAssets"
    ExplorerBarItem87.Key = ITEM_ServicePriceList
    ExplorerBarItem87.Text = "Service Price List"
    ExplorerBarItem87.ToolTipText = "View Service Price List"
    ExplorerBarItem87.Visible = False
    ExplorerBarItem88.Key = ITEM_CycleCountingHistory
    ExplorerBarItem88.Text = "Cycle Counting History"
    ExplorerBarItem88.ToolTipText = "View Cycle Counting History"
    ExplorerBarGroup13.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem83, ExplorerBarItem84, ExplorerBarItem85, ExplorerBarItem86, ExplorerBarItem87, ExplorerBarItem88})
    ExplorerBarGroup13.Key = "BusinessManagementGroup"
    ExplorerBarGroup13.Text = "Business Management Views"
    ExplorerBarGroup13.ToolTipText = "Business Management"
    ExplorerBarGroup14.Expanded = False
    ExplorerBarItem89.Key = ITEM_UserManagement
    ExplorerBarItem89.Text = "User Management"
    ExplorerBarItem89.ToolTipText = "User Management"
    ExplorerBarItem90.ItemType = Janus.Windows.ExplorerBar.ItemType.Separator
    ExplorerBarItem90.Key = "Separator3"
    ExplorerBarGroup14.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem89, ExplorerBarItem90})
    ExplorerBarGroup14.Key = "AdministrationGroup"
    ExplorerBarGroup14.Text = "Users/Roles View"
    Me.ViewsExplorerBar.Groups.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarGroup() {ExplorerBarGroup10, ExplorerBarGroup11, ExplorerBarGroup12, ExplorerBarGroup13, ExplorerBarGroup14})
    Me.ViewsExplorerBar.GroupSeparation = 16
    Me.ViewsExplorerBar.GroupsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.ViewsExplorerBar.GroupsFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.ViewsExplorerBar.GroupsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ViewsExplorerBar.GroupsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.ViewsExplorerBar.HeaderRoundedCorners = Janus.Windows.ExplorerBar.HeaderRoundCorners.Top
    Me.ViewsExplorerBar.ItemsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.ViewsExplorerBar.ItemsFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ViewsExplorerBar.ItemsFormatStyle.ForeColor = System.Drawing.Color.DarkBlue
    Me.ViewsExplorerBar.LeftMargin = 5
    Me.ViewsExplorerBar.Location = New System.Drawing.Point(0, 0)
    Me.ViewsExplorerBar.Name = "ViewsExplorerBar"
    Me.ViewsExplorerBar.RightMargin = 5
    Me.ViewsExplorerBar.Size = New System.Drawing.Size(299, 682)
    Me.ViewsExplorerBar.SpecialGroupsFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(241, Byte), Integer))
    Me.ViewsExplorerBar.TabIndex = 2
    Me.ViewsExplorerBar.ThemedAreas = Janus.Windows.ExplorerBar.ThemedArea.All
    Me.ViewsExplorerBar.TopMargin = 20
    Me.ViewsExplorerBar.Visible = False
    Me.ViewsExplorerBar.VisualStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2003
    Me.ViewsExplorerBar.VisualStyleAreas.ItemsStyle = Janus.Windows.ExplorerBar.VisualStyle.VS2005
    '
    'AdminMap1
    '
    Me.AdminMap1.BackColor = System.Drawing.Color.White
    Me.AdminMap1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.AdminMap1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
    Me.AdminMap1.Location = New System.Drawing.Point(60, 9)
    Me.AdminMap1.Name = "AdminMap1"
    Me.AdminMap1.Size = New System.Drawing.Size(616, 159)
    Me.AdminMap1.TabIndex = 3
    '
    'ExplorerPane
    '
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.Controls.Add(Me.RightPanel)
    Me.Controls.Add(Me.MiddlePanel)
    Me.DoubleBuffered = True
    Me.FirstFocusControl = Me.OwnerModulesExplorerBar
    Me.Name = "ExplorerPane"
    Me.Size = New System.Drawing.Size(744, 688)
    Me.Title = "Start Page"
    CType(Me.GlobalModulesExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.OwnerModulesExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelExplorerBars.ResumeLayout(False)
    CType(Me.MainUiPanelManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MiddlePanel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MiddlePanel.ResumeLayout(False)
    Me.MiddlePanelContainer.ResumeLayout(False)
    CType(Me.RightPanel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.RightPanel.ResumeLayout(False)
    Me.RightPanelContainer.ResumeLayout(False)
    CType(Me.ViewsExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
