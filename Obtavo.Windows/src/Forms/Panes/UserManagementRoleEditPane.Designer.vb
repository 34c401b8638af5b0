Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserManagementRoleEditPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents DataGridOwnerModules As New DataGrid
    Friend WithEvents DataGridGAModules As New DataGrid
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserManagementRoleEditPane))
        GridEXLayout1 = New Janus.Windows.GridEX.GridEXLayout
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBarUserManagement = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandExit1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.ScrollPanel = New System.Windows.Forms.Panel
        Me.TabPanel = New System.Windows.Forms.Panel
        Me.UserManagementTab = New Janus.Windows.UI.Tab.UITab
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.ModulesSelectionTabPage = New Janus.Windows.UI.Tab.UITabPage
        Me.AcountModulePanel = New System.Windows.Forms.Panel
        Me.AccountEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OwnerModulesDataBoundListboxes = New Obtavo.Windows.Forms.DataBoundListBoxes
        Me.UiTabPageUsersGeneral = New Janus.Windows.UI.Tab.UITabPage
        Me.GeneralActivityPanel = New System.Windows.Forms.Panel
        Me.GeneralEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.GAModulesDataBoundListboxes = New Obtavo.Windows.Forms.DataBoundListBoxes
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.AdministrativePanel = New System.Windows.Forms.Panel
        Me.AdminEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.AdminDataBoundListboxes = New Obtavo.Windows.Forms.DataBoundListBoxes
        Me.NameDescriptionPanel = New System.Windows.Forms.Panel
        Me.StatusComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.DescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelName = New System.Windows.Forms.Label
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarUserManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar2.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.ScrollPanel.SuspendLayout()
        Me.TabPanel.SuspendLayout()
        CType(Me.UserManagementTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserManagementTab.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModulesSelectionTabPage.SuspendLayout()
        Me.AcountModulePanel.SuspendLayout()
        Me.UiTabPageUsersGeneral.SuspendLayout()
        Me.GeneralActivityPanel.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.AdministrativePanel.SuspendLayout()
        Me.NameDescriptionPanel.SuspendLayout()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar2
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarUserManagement})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandSaveAndClose, Me.CommandRefresh})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("15950285-2e37-43cd-9dc9-7258d7e05481")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar2
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar2
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.True
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar2
        '
        'BottomRebar2
        '
        Me.BottomRebar2.CommandManager = Me.MainCommandManager
        Me.BottomRebar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar2.Location = New System.Drawing.Point(0, 576)
        Me.BottomRebar2.Name = "BottomRebar2"
        Me.BottomRebar2.Size = New System.Drawing.Size(672, 0)
        Me.BottomRebar2.TabIndex = 0
        '
        'UiCommandBarUserManagement
        '
        Me.UiCommandBarUserManagement.CommandManager = Me.MainCommandManager
        Me.UiCommandBarUserManagement.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandExit1})
        Me.UiCommandBarUserManagement.Key = "CommandBarUserManagement"
        Me.UiCommandBarUserManagement.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarUserManagement.Name = "UiCommandBarUserManagement"
        Me.UiCommandBarUserManagement.RowIndex = 0
        Me.UiCommandBarUserManagement.Size = New System.Drawing.Size(163, 26)
        Me.UiCommandBarUserManagement.TabIndex = 0
        Me.UiCommandBarUserManagement.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandExit1
        '
        Me.CommandExit1.Key = COMMAND_Close
        Me.CommandExit1.Name = "CommandExit1"
        Me.CommandExit1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        '
        'CommandSave
        '
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save Role"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Image
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Close"
        Me.CommandClose.ToolTipText = "Close Window"
        '
        'CommandSaveAndClose
        '
        Me.CommandSaveAndClose.Image = CType(resources.GetObject("CommandSaveAndClose.Image"), System.Drawing.Image)
        Me.CommandSaveAndClose.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Name = COMMAND_Save_and_Close
        Me.CommandSaveAndClose.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSaveAndClose.Text = "&Save and Close"
        '
        'CommandRefresh
        '
        Me.CommandRefresh.Image = CType(resources.GetObject("CommandRefresh.Image"), System.Drawing.Image)
        Me.CommandRefresh.Key = COMMAND_Refresh
        Me.CommandRefresh.Name = COMMAND_Refresh
        Me.CommandRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.CommandRefresh.Text = "Refresh"
        Me.CommandRefresh.ToolTipText = "Refresh"
        '
        'LeftRebar2
        '
        Me.LeftRebar2.CommandManager = Me.MainCommandManager
        Me.LeftRebar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar2.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar2.Name = "LeftRebar2"
        Me.LeftRebar2.Size = New System.Drawing.Size(0, 576)
        Me.LeftRebar2.TabIndex = 0
        '
        'RightRebar2
        '
        Me.RightRebar2.CommandManager = Me.MainCommandManager
        Me.RightRebar2.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar2.Location = New System.Drawing.Point(672, 0)
        Me.RightRebar2.Name = "RightRebar2"
        Me.RightRebar2.Size = New System.Drawing.Size(0, 576)
        Me.RightRebar2.TabIndex = 0
        '
        'TopRebar2
        '
        Me.TopRebar2.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarUserManagement})
        Me.TopRebar2.CommandManager = Me.MainCommandManager
        Me.TopRebar2.Controls.Add(Me.UiCommandBarUserManagement)
        Me.TopRebar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar2.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar2.Name = "TopRebar2"
        Me.TopRebar2.Size = New System.Drawing.Size(672, 26)
        Me.TopRebar2.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(672, 550)
        Me.MainPanel.TabIndex = 24
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.ScrollPanel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(672, 527)
        Me.ContentPanel.TabIndex = 23
        '
        'ScrollPanel
        '
        Me.ScrollPanel.AutoScroll = True
        Me.ScrollPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ScrollPanel.AutoScrollMinSize = New System.Drawing.Size(480, 400)
        Me.ScrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ScrollPanel.Controls.Add(Me.TabPanel)
        Me.ScrollPanel.Controls.Add(Me.NameDescriptionPanel)
        Me.ScrollPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScrollPanel.Location = New System.Drawing.Point(5, 5)
        Me.ScrollPanel.Name = "ScrollPanel"
        Me.ScrollPanel.Size = New System.Drawing.Size(662, 517)
        Me.ScrollPanel.TabIndex = 24
        '
        'TabPanel
        '
        Me.TabPanel.Controls.Add(Me.UserManagementTab)
        Me.TabPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabPanel.Location = New System.Drawing.Point(0, 120)
        Me.TabPanel.Name = "TabPanel"
        Me.TabPanel.Size = New System.Drawing.Size(645, 392)
        Me.TabPanel.TabIndex = 23
        '
        'UserManagementTab
        '
        Me.UserManagementTab.Controls.Add(Me.BottomRebar1)
        Me.UserManagementTab.Controls.Add(Me.LeftRebar1)
        Me.UserManagementTab.Controls.Add(Me.RightRebar1)
        Me.UserManagementTab.Controls.Add(Me.TopRebar1)
        Me.UserManagementTab.Controls.Add(Me.ModulesSelectionTabPage)
        Me.UserManagementTab.Controls.Add(Me.UiTabPageUsersGeneral)
        Me.UserManagementTab.Controls.Add(Me.UiTabPage2)
        Me.UserManagementTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserManagementTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UserManagementTab.Location = New System.Drawing.Point(0, 0)
        Me.UserManagementTab.Name = "UserManagementTab"
        Me.UserManagementTab.Size = New System.Drawing.Size(645, 392)
        Me.UserManagementTab.TabIndex = 4
        Me.UserManagementTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.ModulesSelectionTabPage, Me.UiTabPageUsersGeneral, Me.UiTabPage2})
        Me.UserManagementTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(1, 391)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(643, 0)
        Me.BottomRebar1.TabIndex = 8
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(1, 21)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 370)
        Me.LeftRebar1.TabIndex = 9
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(644, 21)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 370)
        Me.RightRebar1.TabIndex = 10
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(1, 21)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(643, 0)
        Me.TopRebar1.TabIndex = 7
        '
        'ModulesSelectionTabPage
        '
        Me.ModulesSelectionTabPage.Controls.Add(Me.AcountModulePanel)
        Me.ModulesSelectionTabPage.Location = New System.Drawing.Point(1, 21)
        Me.ModulesSelectionTabPage.Name = "ModulesSelectionTabPage"
        Me.ModulesSelectionTabPage.Padding = New System.Windows.Forms.Padding(5)
        Me.ModulesSelectionTabPage.Size = New System.Drawing.Size(643, 370)
        Me.ModulesSelectionTabPage.TabIndex = 5
        Me.ModulesSelectionTabPage.Text = "Account Module Privileges"
        Me.ModulesSelectionTabPage.Visible = False
        '
        'AcountModulePanel
        '
        Me.AcountModulePanel.Controls.Add(Me.AccountEditBox)
        Me.AcountModulePanel.Controls.Add(Me.OwnerModulesDataBoundListboxes)
        Me.AcountModulePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AcountModulePanel.Location = New System.Drawing.Point(5, 5)
        Me.AcountModulePanel.Name = "AcountModulePanel"
        Me.AcountModulePanel.Padding = New System.Windows.Forms.Padding(5)
        Me.AcountModulePanel.Size = New System.Drawing.Size(633, 360)
        Me.AcountModulePanel.TabIndex = 3
        '
        'AccountEditBox
        '
        Me.AccountEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AccountEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AccountEditBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AccountEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AccountEditBox, False)
        Me.AccountEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AccountEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AccountEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AccountEditBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AccountEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AccountEditBox, "")
        Me.AccountEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AccountEditBox.Image = CType(resources.GetObject("AccountEditBox.Image"), System.Drawing.Image)
        Me.AccountEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.AccountEditBox.Location = New System.Drawing.Point(8, 328)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AccountEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AccountEditBox, "")
        Me.AccountEditBox.Multiline = True
        Me.AccountEditBox.Name = "AccountEditBox"
        Me.AccountEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AccountEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AccountEditBox, False)
        Me.AccountEditBox.Size = New System.Drawing.Size(456, 24)
        Me.AccountEditBox.TabIndex = 13
        Me.AccountEditBox.Text = "Please note: "
        Me.AccountEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.AccountEditBox.Visible = False
        Me.AccountEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'OwnerModulesDataBoundListboxes
        '
        Me.OwnerModulesDataBoundListboxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.OwnerModulesDataBoundListboxes.Description = "Select Permitted Modules"
        Me.OwnerModulesDataBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OwnerModulesDataBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OwnerModulesDataBoundListboxes.IsReadOnly = False
        Me.OwnerModulesDataBoundListboxes.Location = New System.Drawing.Point(5, 5)
        Me.OwnerModulesDataBoundListboxes.Name = "OwnerModulesDataBoundListboxes"
        Me.OwnerModulesDataBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.OwnerModulesDataBoundListboxes.Size = New System.Drawing.Size(456, 320)
        Me.OwnerModulesDataBoundListboxes.SourceCaption = "Available Modules"
        Me.OwnerModulesDataBoundListboxes.SourceCollection = Nothing
        Me.OwnerModulesDataBoundListboxes.TabIndex = 5
        Me.OwnerModulesDataBoundListboxes.TargetCaption = "Selected Modules"
        Me.OwnerModulesDataBoundListboxes.TargetCollection = Nothing
        '
        'UiTabPageUsersGeneral
        '
        Me.UiTabPageUsersGeneral.Controls.Add(Me.GeneralActivityPanel)
        Me.UiTabPageUsersGeneral.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageUsersGeneral.Name = "UiTabPageUsersGeneral"
        Me.UiTabPageUsersGeneral.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageUsersGeneral.Size = New System.Drawing.Size(644, 370)
        Me.UiTabPageUsersGeneral.TabIndex = 7
        Me.UiTabPageUsersGeneral.Text = "General Activity Module Privileges"
        '
        'GeneralActivityPanel
        '
        Me.GeneralActivityPanel.Controls.Add(Me.GeneralEditBox)
        Me.GeneralActivityPanel.Controls.Add(Me.GAModulesDataBoundListboxes)
        Me.GeneralActivityPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralActivityPanel.Location = New System.Drawing.Point(5, 5)
        Me.GeneralActivityPanel.Name = "GeneralActivityPanel"
        Me.GeneralActivityPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.GeneralActivityPanel.Size = New System.Drawing.Size(634, 360)
        Me.GeneralActivityPanel.TabIndex = 1
        '
        'GeneralEditBox
        '
        Me.GeneralEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GeneralEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.GeneralEditBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GeneralEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GeneralEditBox, False)
        Me.GeneralEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GeneralEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GeneralEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GeneralEditBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GeneralEditBox, "")
        Me.GeneralEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralEditBox.Image = CType(resources.GetObject("GeneralEditBox.Image"), System.Drawing.Image)
        Me.GeneralEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.GeneralEditBox.Location = New System.Drawing.Point(8, 328)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GeneralEditBox, "")
        Me.GeneralEditBox.Multiline = True
        Me.GeneralEditBox.Name = "GeneralEditBox"
        Me.GeneralEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GeneralEditBox, False)
        Me.GeneralEditBox.Size = New System.Drawing.Size(456, 24)
        Me.GeneralEditBox.TabIndex = 13
        Me.GeneralEditBox.Text = "Please note: "
        Me.GeneralEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.GeneralEditBox.Visible = False
        Me.GeneralEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GAModulesDataBoundListboxes
        '
        Me.GAModulesDataBoundListboxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GAModulesDataBoundListboxes.Description = "Select Permitted Modules"
        Me.GAModulesDataBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GAModulesDataBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GAModulesDataBoundListboxes.IsReadOnly = False
        Me.GAModulesDataBoundListboxes.Location = New System.Drawing.Point(5, 5)
        Me.GAModulesDataBoundListboxes.Name = "GAModulesDataBoundListboxes"
        Me.GAModulesDataBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.GAModulesDataBoundListboxes.Size = New System.Drawing.Size(456, 320)
        Me.GAModulesDataBoundListboxes.SourceCaption = "Available Modules"
        Me.GAModulesDataBoundListboxes.SourceCollection = Nothing
        Me.GAModulesDataBoundListboxes.TabIndex = 6
        Me.GAModulesDataBoundListboxes.TargetCaption = "Selected Modules"
        Me.GAModulesDataBoundListboxes.TargetCollection = Nothing
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.AdministrativePanel)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPage2.Size = New System.Drawing.Size(644, 370)
        Me.UiTabPage2.TabIndex = 9
        Me.UiTabPage2.Text = "Administrative Module Privileges"
        Me.UiTabPage2.Visible = False
        '
        'AdministrativePanel
        '
        Me.AdministrativePanel.Controls.Add(Me.AdminEditBox)
        Me.AdministrativePanel.Controls.Add(Me.AdminDataBoundListboxes)
        Me.AdministrativePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdministrativePanel.Location = New System.Drawing.Point(5, 5)
        Me.AdministrativePanel.Name = "AdministrativePanel"
        Me.AdministrativePanel.Padding = New System.Windows.Forms.Padding(5)
        Me.AdministrativePanel.Size = New System.Drawing.Size(634, 360)
        Me.AdministrativePanel.TabIndex = 3
        '
        'AdminEditBox
        '
        Me.AdminEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AdminEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.AdminEditBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AdminEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AdminEditBox, False)
        Me.AdminEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AdminEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AdminEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AdminEditBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AdminEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AdminEditBox, "")
        Me.AdminEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AdminEditBox.Image = CType(resources.GetObject("AdminEditBox.Image"), System.Drawing.Image)
        Me.AdminEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Far
        Me.AdminEditBox.Location = New System.Drawing.Point(8, 328)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AdminEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AdminEditBox, "")
        Me.AdminEditBox.Multiline = True
        Me.AdminEditBox.Name = "AdminEditBox"
        Me.AdminEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AdminEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AdminEditBox, False)
        Me.AdminEditBox.Size = New System.Drawing.Size(456, 24)
        Me.AdminEditBox.TabIndex = 13
        Me.AdminEditBox.Text = "Please note: "
        Me.AdminEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.AdminEditBox.Visible = False
        Me.AdminEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'AdminDataBoundListboxes
        '
        Me.AdminDataBoundListboxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.AdminDataBoundListboxes.Description = "Select Permitted Modules"
        Me.AdminDataBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdminDataBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AdminDataBoundListboxes.IsReadOnly = False
        Me.AdminDataBoundListboxes.Location = New System.Drawing.Point(5, 5)
        Me.AdminDataBoundListboxes.Name = "AdminDataBoundListboxes"
        Me.AdminDataBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.AdminDataBoundListboxes.Size = New System.Drawing.Size(456, 320)
        Me.AdminDataBoundListboxes.SourceCaption = "Available Modules"
        Me.AdminDataBoundListboxes.SourceCollection = Nothing
        Me.AdminDataBoundListboxes.TabIndex = 7
        Me.AdminDataBoundListboxes.TargetCaption = "Selected Modules"
        Me.AdminDataBoundListboxes.TargetCollection = Nothing
        '
        'NameDescriptionPanel
        '
        Me.NameDescriptionPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.NameDescriptionPanel.Controls.Add(Me.StatusComboBox)
        Me.NameDescriptionPanel.Controls.Add(Me.LabelStatus)
        Me.NameDescriptionPanel.Controls.Add(Me.DescriptionEditBox)
        Me.NameDescriptionPanel.Controls.Add(Me.NameEditBox)
        Me.NameDescriptionPanel.Controls.Add(Me.LabelName)
        Me.NameDescriptionPanel.Controls.Add(Me.LabelDescription)
        Me.NameDescriptionPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NameDescriptionPanel.Location = New System.Drawing.Point(0, 0)
        Me.NameDescriptionPanel.Name = "NameDescriptionPanel"
        Me.NameDescriptionPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.NameDescriptionPanel.Size = New System.Drawing.Size(645, 120)
        Me.NameDescriptionPanel.TabIndex = 22
        '
        'StatusComboBox
        '
        Me.StatusComboBox.AllowDelete = False
        Me.StatusComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StatusComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.StatusComboBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.StatusComboBox.DesignTimeLayout = GridEXLayout1
        Me.StatusComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.StatusComboBox, "Status")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.StatusComboBox, "")
        Me.StatusComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StatusComboBox.Location = New System.Drawing.Point(80, 80)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.StatusComboBox, "")
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.StatusComboBox, True)
        Me.StatusComboBox.SelectedItem = Nothing
        Me.StatusComboBox.SelectedObject = Nothing
        Me.StatusComboBox.Size = New System.Drawing.Size(180, 20)
        Me.StatusComboBox.SortName = Nothing
        Me.StatusComboBox.TabIndex = 3
        Me.StatusComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StatusComboBox.Value = Nothing
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.WasSelected = False
        '
        'LabelStatus
        '
        Me.LabelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus.Location = New System.Drawing.Point(8, 80)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(72, 20)
        Me.LabelStatus.TabIndex = 41
        Me.LabelStatus.Text = "Status:"
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "Description")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DescriptionEditBox.Location = New System.Drawing.Point(80, 52)
        Me.DescriptionEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, False)
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 2
        Me.DescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, Obtavo.Windows.Forms.DataTypeConstants.Regular)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.MainErrorProvider.SetError(Me.NameEditBox, "Name is required.")
        Me.NameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NameEditBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameEditBox.Location = New System.Drawing.Point(80, 24)
        Me.NameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NameEditBox, "")
        Me.NameEditBox.Name = "NameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, False)
        Me.NameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NameEditBox.TabIndex = 1
        Me.NameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelName
        '
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelName.Location = New System.Drawing.Point(8, 24)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(72, 20)
        Me.LabelName.TabIndex = 38
        Me.LabelName.Text = "Name:"
        '
        'LabelDescription
        '
        Me.LabelDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDescription.Location = New System.Drawing.Point(8, 52)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(72, 20)
        Me.LabelDescription.TabIndex = 39
        Me.LabelDescription.Text = "Description:"
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(672, 1)
        Me.MainErrorSplitter.TabIndex = 25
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
        Me.MainErrorBox.Size = New System.Drawing.Size(672, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 24
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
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
        'UserManagementRoleEditPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar2)
        Me.Controls.Add(Me.LeftRebar2)
        Me.Controls.Add(Me.RightRebar2)
        Me.Controls.Add(Me.BottomRebar2)
        Me.FirstFocusControl = Me.NameEditBox
        Me.Name = "UserManagementRoleEditPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(672, 576)
        Me.Title = "Edit Roles"
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarUserManagement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar2.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ScrollPanel.ResumeLayout(False)
        Me.TabPanel.ResumeLayout(False)
        CType(Me.UserManagementTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserManagementTab.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModulesSelectionTabPage.ResumeLayout(False)
        Me.AcountModulePanel.ResumeLayout(False)
        Me.UiTabPageUsersGeneral.ResumeLayout(False)
        Me.GeneralActivityPanel.ResumeLayout(False)
        Me.UiTabPage2.ResumeLayout(False)
        Me.AdministrativePanel.ResumeLayout(False)
        Me.NameDescriptionPanel.ResumeLayout(False)
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiTabPageUsersGeneral As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBarUserManagement As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents NameDescriptionPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents OwnerModulesDataBoundListboxes As Obtavo.Windows.Forms.DataBoundListBoxes
    Friend WithEvents GAModulesDataBoundListboxes As Obtavo.Windows.Forms.DataBoundListBoxes
    Friend WithEvents DescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AdminDataBoundListboxes As Obtavo.Windows.Forms.DataBoundListBoxes
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AcountModulePanel As System.Windows.Forms.Panel
    Friend WithEvents GeneralActivityPanel As System.Windows.Forms.Panel
    Friend WithEvents AdministrativePanel As System.Windows.Forms.Panel
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents StatusComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents ScrollPanel As System.Windows.Forms.Panel
    Friend WithEvents UserManagementTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents ModulesSelectionTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents AccountEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GeneralEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AdminEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TabPanel As System.Windows.Forms.Panel

End Class
End Namespace
