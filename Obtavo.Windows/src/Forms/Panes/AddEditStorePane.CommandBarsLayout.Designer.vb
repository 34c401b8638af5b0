Imports Obtavo.WinControls.Classes
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.CalendarCombo

Namespace Forms.Panes
    Partial Public Class AddEditStorePane
        Inherits GenericPane

#Region " Windows Form Designer generated code "
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddEditStorePane))
            '
            'MainErrorBox
            '
            Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
            Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
            Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.MainErrorBox.IsAlwaysVisible = True
            Me.MainErrorBox.IsExpandable = True
            Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
            Me.MainErrorBox.Name = "MainErrorBox"
            Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
            Me.MainErrorBox.Size = New System.Drawing.Size(664, 22)
            Me.MainErrorBox.Splitter = Me.MainErrorSplitter
            Me.MainErrorBox.TabIndex = 1000
            Me.MainErrorBox.TabStop = False
            Me.MainErrorBox.VisibilityTimerDelay = 100
            '
            'BottomRebar1
            '
            Me.BottomRebar1.CommandManager = Me.MainCommandManager
            Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.BottomRebar1.Location = New System.Drawing.Point(0, 552)
            Me.BottomRebar1.Name = "BottomRebar1"
            Me.BottomRebar1.Size = New System.Drawing.Size(664, 0)
            Me.BottomRebar1.TabIndex = 3
            '
            'MainCommandManager
            '
            Me.MainCommandManager.AllowMerge = False
            Me.MainCommandManager.BottomRebar = Me.BottomRebar1
            Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarStore})
            Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandClose, Me.CommandSave2, Me.CommandViewGroupBy, Me.CommandBlank, Me.CommandPrintGrid, Me.CommandSaveAndClose, Me.CommandRefresh})
            Me.MainCommandManager.ContainerControl = Me
            Me.MainCommandManager.Id = New System.Guid("5ba62187-3349-4fb5-ba27-99e91a75bf45")
            Me.MainCommandManager.LeftRebar = Me.LeftRebar1
            Me.MainCommandManager.LockCommandBars = True
            Me.MainCommandManager.RightRebar = Me.RightRebar1
            Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
            Me.MainCommandManager.ShowQuickCustomizeMenu = False
            Me.MainCommandManager.ShowShortcutInToolTips = True
            Me.MainCommandManager.TopRebar = Me.TopRebar1
            '
            'UiCommandBarStore
            '
            Me.UiCommandBarStore.CommandManager = Me.MainCommandManager
            Me.UiCommandBarStore.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandExit1})
            Me.UiCommandBarStore.Key = "BarStore"
            Me.UiCommandBarStore.Location = New System.Drawing.Point(0, 0)
            Me.UiCommandBarStore.Name = "UiCommandBarStore"
            Me.UiCommandBarStore.RowIndex = 0
            Me.UiCommandBarStore.Size = New System.Drawing.Size(163, 26)
            Me.UiCommandBarStore.TabIndex = 0
            Me.UiCommandBarStore.Text = "CommandBar1"
            '
            'CommandSaveAndClose1
            '
            Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
            Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
            Me.CommandSaveAndClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlS
            Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
            '
            'CommandExit1
            '
            Me.CommandExit1.Key = COMMAND_Close
            Me.CommandExit1.Name = "CommandExit1"
            Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
            Me.CommandExit1.ToolTipText = "Close Window"
            '
            'CommandClose
            '
            Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
            Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
            Me.CommandClose.Key = COMMAND_Close
            Me.CommandClose.Name = COMMAND_Close
            Me.CommandClose.Text = "Close"
            '
            'CommandSave2
            '
            Me.CommandSave2.Image = CType(resources.GetObject("CommandSave2.Image"), System.Drawing.Image)
            Me.CommandSave2.Key = COMMAND_Save
            Me.CommandSave2.Name = "CommandSave2"
            Me.CommandSave2.Shortcut = System.Windows.Forms.Shortcut.CtrlS
            Me.CommandSave2.Text = "&Save"
            Me.CommandSave2.ToolTipText = "Save Store"
            Me.CommandSave2.Visible = Janus.Windows.UI.InheritableBoolean.[False]
            '
            'CommandViewGroupBy
            '
            Me.CommandViewGroupBy.ControlWidth = 200
            Me.CommandViewGroupBy.Image = CType(resources.GetObject("CommandViewGroupBy.Image"), System.Drawing.Image)
            Me.CommandViewGroupBy.IsEditableControl = Janus.Windows.UI.InheritableBoolean.[True]
            Me.CommandViewGroupBy.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy.Name = COMMAND_GroupBy
            Me.CommandViewGroupBy.Text = "Group By"
            Me.CommandViewGroupBy.ToolTipText = "Group By Box Visible"
            '
            'CommandBlank
            '
            Me.CommandBlank.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
            Me.CommandBlank.Key = "CommandBlank"
            Me.CommandBlank.Name = "CommandBlank"
            '
            'CommandPrintGrid
            '
            Me.CommandPrintGrid.Image = CType(resources.GetObject("CommandPrintGrid.Image"), System.Drawing.Image)
            Me.CommandPrintGrid.Key = COMMAND_PrintGrid
            Me.CommandPrintGrid.Name = COMMAND_PrintGrid
            Me.CommandPrintGrid.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.CommandPrintGrid.Text = "&Print Grid"
            Me.CommandPrintGrid.ToolTipText = "Print Data Grid"
            '
            'CommandSaveAndClose
            '
            Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
            Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
            Me.CommandSaveAndClose.Text = "&Save and Close"
            '
            'CommandRefresh
            '
            Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
            Me.CommandRefresh.Key = COMMAND_Refresh
            Me.CommandRefresh.Name = COMMAND_Refresh
            Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
            Me.CommandRefresh.Text = "Refresh"
            Me.CommandRefresh.ToolTipText = "Refresh "
            '
            'LeftRebar1
            '
            Me.LeftRebar1.CommandManager = Me.MainCommandManager
            Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar1.Name = "LeftRebar1"
            Me.LeftRebar1.Size = New System.Drawing.Size(0, 552)
            Me.LeftRebar1.TabIndex = 1
            '
            'RightRebar1
            '
            Me.RightRebar1.CommandManager = Me.MainCommandManager
            Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar1.Location = New System.Drawing.Point(664, 0)
            Me.RightRebar1.Name = "RightRebar1"
            Me.RightRebar1.Size = New System.Drawing.Size(0, 552)
            Me.RightRebar1.TabIndex = 2
            '
            'TopRebar1
            '
            Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarStore})
            Me.TopRebar1.CommandManager = Me.MainCommandManager
            Me.TopRebar1.Controls.Add(Me.UiCommandBarStore)
            Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar1.Name = "TopRebar1"
            Me.TopRebar1.Size = New System.Drawing.Size(664, 26)
            Me.TopRebar1.TabIndex = 0
            '
            'CommandViewGroupBy2
            '
            Me.CommandViewGroupBy2.Key = COMMAND_GroupBy
            Me.CommandViewGroupBy2.Name = "CommandViewGroupBy2"
            '
            'TopRebar35
            '
            Me.TopRebar35.CommandManager = Me.MainCommandManager
            Me.TopRebar35.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar35.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar35.Name = "TopRebar35"
            Me.TopRebar35.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar35.TabIndex = 0
            '
            'LeftRebar35
            '
            Me.LeftRebar35.CommandManager = Me.MainCommandManager
            Me.LeftRebar35.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar35.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar35.Name = "LeftRebar35"
            Me.LeftRebar35.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar35.TabIndex = 0
            '
            'RightRebar35
            '
            Me.RightRebar35.CommandManager = Me.MainCommandManager
            Me.RightRebar35.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar35.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar35.Name = "RightRebar35"
            Me.RightRebar35.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar35.TabIndex = 0
            '
            'TopRebar34
            '
            Me.TopRebar34.CommandManager = Me.MainCommandManager
            Me.TopRebar34.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar34.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar34.Name = "TopRebar34"
            Me.TopRebar34.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar34.TabIndex = 0
            '
            'LeftRebar34
            '
            Me.LeftRebar34.CommandManager = Me.MainCommandManager
            Me.LeftRebar34.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar34.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar34.Name = "LeftRebar34"
            Me.LeftRebar34.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar34.TabIndex = 0
            '
            'RightRebar34
            '
            Me.RightRebar34.CommandManager = Me.MainCommandManager
            Me.RightRebar34.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar34.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar34.Name = "RightRebar34"
            Me.RightRebar34.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar34.TabIndex = 0
            '
            'TopRebar33
            '
            Me.TopRebar33.CommandManager = Me.MainCommandManager
            Me.TopRebar33.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar33.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar33.Name = "TopRebar33"
            Me.TopRebar33.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar33.TabIndex = 0
            '
            'LeftRebar33
            '
            Me.LeftRebar33.CommandManager = Me.MainCommandManager
            Me.LeftRebar33.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar33.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar33.Name = "LeftRebar33"
            Me.LeftRebar33.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar33.TabIndex = 0
            '
            'RightRebar33
            '
            Me.RightRebar33.CommandManager = Me.MainCommandManager
            Me.RightRebar33.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar33.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar33.Name = "RightRebar33"
            Me.RightRebar33.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar33.TabIndex = 0
            '
            'TopRebar32
            '
            Me.TopRebar32.CommandManager = Me.MainCommandManager
            Me.TopRebar32.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar32.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar32.Name = "TopRebar32"
            Me.TopRebar32.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar32.TabIndex = 0
            '
            'LeftRebar32
            '
            Me.LeftRebar32.CommandManager = Me.MainCommandManager
            Me.LeftRebar32.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar32.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar32.Name = "LeftRebar32"
            Me.LeftRebar32.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar32.TabIndex = 0
            '
            'RightRebar32
            '
            Me.RightRebar32.CommandManager = Me.MainCommandManager
            Me.RightRebar32.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar32.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar32.Name = "RightRebar32"
            Me.RightRebar32.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar32.TabIndex = 0
            '
            'TopRebar31
            '
            Me.TopRebar31.CommandManager = Me.MainCommandManager
            Me.TopRebar31.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar31.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar31.Name = "TopRebar31"
            Me.TopRebar31.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar31.TabIndex = 0
            '
            'LeftRebar31
            '
            Me.LeftRebar31.CommandManager = Me.MainCommandManager
            Me.LeftRebar31.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar31.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar31.Name = "LeftRebar31"
            Me.LeftRebar31.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar31.TabIndex = 0
            '
            'RightRebar31
            '
            Me.RightRebar31.CommandManager = Me.MainCommandManager
            Me.RightRebar31.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar31.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar31.Name = "RightRebar31"
            Me.RightRebar31.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar31.TabIndex = 0
            '
            'TopRebar30
            '
            Me.TopRebar30.CommandManager = Me.MainCommandManager
            Me.TopRebar30.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar30.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar30.Name = "TopRebar30"
            Me.TopRebar30.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar30.TabIndex = 0
            '
            'LeftRebar30
            '
            Me.LeftRebar30.CommandManager = Me.MainCommandManager
            Me.LeftRebar30.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar30.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar30.Name = "LeftRebar30"
            Me.LeftRebar30.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar30.TabIndex = 0
            '
            'RightRebar30
            '
            Me.RightRebar30.CommandManager = Me.MainCommandManager
            Me.RightRebar30.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar30.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar30.Name = "RightRebar30"
            Me.RightRebar30.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar30.TabIndex = 0
            '
            'TopRebar29
            '
            Me.TopRebar29.CommandManager = Me.MainCommandManager
            Me.TopRebar29.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar29.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar29.Name = "TopRebar29"
            Me.TopRebar29.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar29.TabIndex = 0
            '
            'LeftRebar29
            '
            Me.LeftRebar29.CommandManager = Me.MainCommandManager
            Me.LeftRebar29.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar29.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar29.Name = "LeftRebar29"
            Me.LeftRebar29.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar29.TabIndex = 0
            '
            'RightRebar29
            '
            Me.RightRebar29.CommandManager = Me.MainCommandManager
            Me.RightRebar29.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar29.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar29.Name = "RightRebar29"
            Me.RightRebar29.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar29.TabIndex = 0
            '
            'TopRebar28
            '
            Me.TopRebar28.CommandManager = Me.MainCommandManager
            Me.TopRebar28.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar28.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar28.Name = "TopRebar28"
            Me.TopRebar28.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar28.TabIndex = 0
            '
            'LeftRebar28
            '
            Me.LeftRebar28.CommandManager = Me.MainCommandManager
            Me.LeftRebar28.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar28.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar28.Name = "LeftRebar28"
            Me.LeftRebar28.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar28.TabIndex = 0
            '
            'RightRebar28
            '
            Me.RightRebar28.CommandManager = Me.MainCommandManager
            Me.RightRebar28.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar28.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar28.Name = "RightRebar28"
            Me.RightRebar28.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar28.TabIndex = 0
            '
            'TopRebar27
            '
            Me.TopRebar27.CommandManager = Me.MainCommandManager
            Me.TopRebar27.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar27.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar27.Name = "TopRebar27"
            Me.TopRebar27.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar27.TabIndex = 0
            '
            'LeftRebar27
            '
            Me.LeftRebar27.CommandManager = Me.MainCommandManager
            Me.LeftRebar27.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar27.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar27.Name = "LeftRebar27"
            Me.LeftRebar27.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar27.TabIndex = 0
            '
            'RightRebar27
            '
            Me.RightRebar27.CommandManager = Me.MainCommandManager
            Me.RightRebar27.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar27.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar27.Name = "RightRebar27"
            Me.RightRebar27.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar27.TabIndex = 0
            '
            'TopRebar26
            '
            Me.TopRebar26.CommandManager = Me.MainCommandManager
            Me.TopRebar26.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar26.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar26.Name = "TopRebar26"
            Me.TopRebar26.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar26.TabIndex = 0
            '
            'LeftRebar26
            '
            Me.LeftRebar26.CommandManager = Me.MainCommandManager
            Me.LeftRebar26.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar26.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar26.Name = "LeftRebar26"
            Me.LeftRebar26.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar26.TabIndex = 0
            '
            'RightRebar26
            '
            Me.RightRebar26.CommandManager = Me.MainCommandManager
            Me.RightRebar26.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar26.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar26.Name = "RightRebar26"
            Me.RightRebar26.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar26.TabIndex = 0
            '
            'TopRebar25
            '
            Me.TopRebar25.CommandManager = Me.MainCommandManager
            Me.TopRebar25.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar25.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar25.Name = "TopRebar25"
            Me.TopRebar25.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar25.TabIndex = 0
            '
            'LeftRebar25
            '
            Me.LeftRebar25.CommandManager = Me.MainCommandManager
            Me.LeftRebar25.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar25.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar25.Name = "LeftRebar25"
            Me.LeftRebar25.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar25.TabIndex = 0
            '
            'RightRebar25
            '
            Me.RightRebar25.CommandManager = Me.MainCommandManager
            Me.RightRebar25.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar25.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar25.Name = "RightRebar25"
            Me.RightRebar25.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar25.TabIndex = 0
            '
            'TopRebar24
            '
            Me.TopRebar24.CommandManager = Me.MainCommandManager
            Me.TopRebar24.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar24.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar24.Name = "TopRebar24"
            Me.TopRebar24.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar24.TabIndex = 0
            '
            'LeftRebar24
            '
            Me.LeftRebar24.CommandManager = Me.MainCommandManager
            Me.LeftRebar24.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar24.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar24.Name = "LeftRebar24"
            Me.LeftRebar24.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar24.TabIndex = 0
            '
            'RightRebar24
            '
            Me.RightRebar24.CommandManager = Me.MainCommandManager
            Me.RightRebar24.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar24.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar24.Name = "RightRebar24"
            Me.RightRebar24.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar24.TabIndex = 0
            '
            'TopRebar23
            '
            Me.TopRebar23.CommandManager = Me.MainCommandManager
            Me.TopRebar23.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar23.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar23.Name = "TopRebar23"
            Me.TopRebar23.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar23.TabIndex = 0
            '
            'LeftRebar23
            '
            Me.LeftRebar23.CommandManager = Me.MainCommandManager
            Me.LeftRebar23.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar23.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar23.Name = "LeftRebar23"
            Me.LeftRebar23.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar23.TabIndex = 0
            '
            'RightRebar23
            '
            Me.RightRebar23.CommandManager = Me.MainCommandManager
            Me.RightRebar23.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar23.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar23.Name = "RightRebar23"
            Me.RightRebar23.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar23.TabIndex = 0
            '
            'TopRebar22
            '
            Me.TopRebar22.CommandManager = Me.MainCommandManager
            Me.TopRebar22.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar22.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar22.Name = "TopRebar22"
            Me.TopRebar22.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar22.TabIndex = 0
            '
            'LeftRebar22
            '
            Me.LeftRebar22.CommandManager = Me.MainCommandManager
            Me.LeftRebar22.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar22.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar22.Name = "LeftRebar22"
            Me.LeftRebar22.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar22.TabIndex = 0
            '
            'RightRebar22
            '
            Me.RightRebar22.CommandManager = Me.MainCommandManager
            Me.RightRebar22.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar22.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar22.Name = "RightRebar22"
            Me.RightRebar22.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar22.TabIndex = 0
            '
            'TopRebar21
            '
            Me.TopRebar21.CommandManager = Me.MainCommandManager
            Me.TopRebar21.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar21.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar21.Name = "TopRebar21"
            Me.TopRebar21.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar21.TabIndex = 0
            '
            'LeftRebar21
            '
            Me.LeftRebar21.CommandManager = Me.MainCommandManager
            Me.LeftRebar21.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar21.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar21.Name = "LeftRebar21"
            Me.LeftRebar21.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar21.TabIndex = 0
            '
            'RightRebar21
            '
            Me.RightRebar21.CommandManager = Me.MainCommandManager
            Me.RightRebar21.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar21.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar21.Name = "RightRebar21"
            Me.RightRebar21.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar21.TabIndex = 0
            '
            'TopRebar20
            '
            Me.TopRebar20.CommandManager = Me.MainCommandManager
            Me.TopRebar20.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar20.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar20.Name = "TopRebar20"
            Me.TopRebar20.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar20.TabIndex = 0
            '
            'LeftRebar20
            '
            Me.LeftRebar20.CommandManager = Me.MainCommandManager
            Me.LeftRebar20.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar20.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar20.Name = "LeftRebar20"
            Me.LeftRebar20.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar20.TabIndex = 0
            '
            'RightRebar20
            '
            Me.RightRebar20.CommandManager = Me.MainCommandManager
            Me.RightRebar20.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar20.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar20.Name = "RightRebar20"
            Me.RightRebar20.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar20.TabIndex = 0
            '
            'TopRebar19
            '
            Me.TopRebar19.CommandManager = Me.MainCommandManager
            Me.TopRebar19.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar19.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar19.Name = "TopRebar19"
            Me.TopRebar19.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar19.TabIndex = 0
            '
            'LeftRebar19
            '
            Me.LeftRebar19.CommandManager = Me.MainCommandManager
            Me.LeftRebar19.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar19.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar19.Name = "LeftRebar19"
            Me.LeftRebar19.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar19.TabIndex = 0
            '
            'RightRebar19
            '
            Me.RightRebar19.CommandManager = Me.MainCommandManager
            Me.RightRebar19.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar19.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar19.Name = "RightRebar19"
            Me.RightRebar19.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar19.TabIndex = 0
            '
            'TopRebar18
            '
            Me.TopRebar18.CommandManager = Me.MainCommandManager
            Me.TopRebar18.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar18.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar18.Name = "TopRebar18"
            Me.TopRebar18.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar18.TabIndex = 0
            '
            'LeftRebar18
            '
            Me.LeftRebar18.CommandManager = Me.MainCommandManager
            Me.LeftRebar18.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar18.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar18.Name = "LeftRebar18"
            Me.LeftRebar18.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar18.TabIndex = 0
            '
            'RightRebar18
            '
            Me.RightRebar18.CommandManager = Me.MainCommandManager
            Me.RightRebar18.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar18.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar18.Name = "RightRebar18"
            Me.RightRebar18.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar18.TabIndex = 0
            '
            'TopRebar17
            '
            Me.TopRebar17.CommandManager = Me.MainCommandManager
            Me.TopRebar17.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar17.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar17.Name = "TopRebar17"
            Me.TopRebar17.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar17.TabIndex = 0
            '
            'LeftRebar17
            '
            Me.LeftRebar17.CommandManager = Me.MainCommandManager
            Me.LeftRebar17.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar17.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar17.Name = "LeftRebar17"
            Me.LeftRebar17.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar17.TabIndex = 0
            '
            'RightRebar17
            '
            Me.RightRebar17.CommandManager = Me.MainCommandManager
            Me.RightRebar17.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar17.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar17.Name = "RightRebar17"
            Me.RightRebar17.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar17.TabIndex = 0
            '
            'TopRebar16
            '
            Me.TopRebar16.CommandManager = Me.MainCommandManager
            Me.TopRebar16.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar16.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar16.Name = "TopRebar16"
            Me.TopRebar16.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar16.TabIndex = 0
            '
            'LeftRebar16
            '
            Me.LeftRebar16.CommandManager = Me.MainCommandManager
            Me.LeftRebar16.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar16.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar16.Name = "LeftRebar16"
            Me.LeftRebar16.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar16.TabIndex = 0
            '
            'RightRebar16
            '
            Me.RightRebar16.CommandManager = Me.MainCommandManager
            Me.RightRebar16.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar16.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar16.Name = "RightRebar16"
            Me.RightRebar16.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar16.TabIndex = 0
            '
            'TopRebar15
            '
            Me.TopRebar15.CommandManager = Me.MainCommandManager
            Me.TopRebar15.Dock = System.Windows.Forms.DockStyle.Top
            Me.TopRebar15.Location = New System.Drawing.Point(0, 0)
            Me.TopRebar15.Name = "TopRebar15"
            Me.TopRebar15.Size = New System.Drawing.Size(0, 0)
            Me.TopRebar15.TabIndex = 0
            '
            'LeftRebar15
            '
            Me.LeftRebar15.CommandManager = Me.MainCommandManager
            Me.LeftRebar15.Dock = System.Windows.Forms.DockStyle.Left
            Me.LeftRebar15.Location = New System.Drawing.Point(0, 0)
            Me.LeftRebar15.Name = "LeftRebar15"
            Me.LeftRebar15.Size = New System.Drawing.Size(0, 0)
            Me.LeftRebar15.TabIndex = 0
            '
            'RightRebar15
            '
            Me.RightRebar15.CommandManager = Me.MainCommandManager
            Me.RightRebar15.Dock = System.Windows.Forms.DockStyle.Right
            Me.RightRebar15.Location = New System.Drawing.Point(0, 0)
            Me.RightRebar15.Name = "RightRebar15"
            Me.RightRebar15.Size = New System.Drawing.Size(0, 0)
            Me.RightRebar15.TabIndex = 0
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
        End Sub

#End Region
    End Class
End Namespace
