Imports Obtavo.WinControls

Namespace Forms.Panes
Partial Class UserManagementUserEditPane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPageUsersGeneral As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelPasswordConfirm As System.Windows.Forms.Label
    Friend WithEvents LabelLogin As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelLastName As System.Windows.Forms.Label
    Friend WithEvents LabelFirstName As System.Windows.Forms.Label
    Friend WithEvents UiTabPageUserRoles As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents DataBoundListboxes1 As DataBoundListBoxes
    Friend WithEvents UiCommandBarEditUser As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents PasswordConfirmEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PasswordEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LoginEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LastNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents FullNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UserRolesBoundListboxes As DataBoundListBoxes
    Friend WithEvents OwnersDataBoundListboxes As DataBoundListBoxes
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GeneralPanel As System.Windows.Forms.Panel
    Friend WithEvents MemberOfPanel As System.Windows.Forms.Panel
    Friend WithEvents ManagerAccountsPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents StatusComboBox As ComboBox
    Friend WithEvents MemberOfEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GeneralEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents MessageEditBox As Janus.Windows.GridEX.EditControls.EditBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserManagementUserEditPane))
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPageUsersGeneral = New Janus.Windows.UI.Tab.UITabPage
        Me.GeneralPanel = New System.Windows.Forms.Panel
        Me.GeneralEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.StatusComboBox = New ComboBox
        Me.PasswordEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.LoginEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LastNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.FullNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.PasswordConfirmEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.DescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.LabelLogin = New System.Windows.Forms.Label
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.LabelLastName = New System.Windows.Forms.Label
        Me.LabelFirstName = New System.Windows.Forms.Label
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.LabelPasswordConfirm = New System.Windows.Forms.Label
        Me.UiTabPageUserRoles = New Janus.Windows.UI.Tab.UITabPage
        Me.MemberOfPanel = New System.Windows.Forms.Panel
        Me.MemberOfEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.UserRolesBoundListboxes = New DataBoundListBoxes
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.ManagerAccountsPanel = New System.Windows.Forms.Panel
        Me.MessageEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OwnersDataBoundListboxes = New DataBoundListBoxes
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.MainErrorBox = New MessageSummary
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.UiCommandBarEditUser = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.CommandSaveAndClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandSaveAndClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save_and_Close)
        Me.CommandRefresh = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Refresh)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPageUsersGeneral.SuspendLayout()
        Me.GeneralPanel.SuspendLayout()
        Me.UiTabPageUserRoles.SuspendLayout()
        Me.MemberOfPanel.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.ManagerAccountsPanel.SuspendLayout()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBarEditUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.TopRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(696, 574)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.UiTab1)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(696, 551)
        Me.ContentPanel.TabIndex = 1
        '
        'UiTab1
        '
        Me.UiTab1.Controls.Add(Me.UiTabPageUsersGeneral)
        Me.UiTab1.Controls.Add(Me.UiTabPageUserRoles)
        Me.UiTab1.Controls.Add(Me.UiTabPage1)
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Location = New System.Drawing.Point(0, 0)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(696, 551)
        Me.UiTab1.TabIndex = 9
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPageUsersGeneral, Me.UiTabPageUserRoles, Me.UiTabPage1})
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPageUsersGeneral
        '
        Me.UiTabPageUsersGeneral.Controls.Add(Me.GeneralPanel)
        Me.UiTabPageUsersGeneral.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageUsersGeneral.Name = "UiTabPageUsersGeneral"
        Me.UiTabPageUsersGeneral.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageUsersGeneral.Size = New System.Drawing.Size(694, 529)
        Me.UiTabPageUsersGeneral.TabIndex = 0
        Me.UiTabPageUsersGeneral.Text = "General"
        '
        'GeneralPanel
        '
        Me.GeneralPanel.AutoScroll = True
        Me.GeneralPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.GeneralPanel.AutoScrollMinSize = New System.Drawing.Size(312, 304)
        Me.GeneralPanel.Controls.Add(Me.GeneralEditBox)
        Me.GeneralPanel.Controls.Add(Me.StatusComboBox)
        Me.GeneralPanel.Controls.Add(Me.PasswordEditBox)
        Me.GeneralPanel.Controls.Add(Me.LabelPassword)
        Me.GeneralPanel.Controls.Add(Me.LoginEditBox)
        Me.GeneralPanel.Controls.Add(Me.LastNameEditBox)
        Me.GeneralPanel.Controls.Add(Me.FullNameEditBox)
        Me.GeneralPanel.Controls.Add(Me.PasswordConfirmEditBox)
        Me.GeneralPanel.Controls.Add(Me.DescriptionEditBox)
        Me.GeneralPanel.Controls.Add(Me.LabelLogin)
        Me.GeneralPanel.Controls.Add(Me.LabelDescription)
        Me.GeneralPanel.Controls.Add(Me.LabelLastName)
        Me.GeneralPanel.Controls.Add(Me.LabelFirstName)
        Me.GeneralPanel.Controls.Add(Me.LabelStatus)
        Me.GeneralPanel.Controls.Add(Me.LabelPasswordConfirm)
        Me.GeneralPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralPanel.Location = New System.Drawing.Point(5, 5)
        Me.GeneralPanel.Name = "GeneralPanel"
        Me.GeneralPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.GeneralPanel.Size = New System.Drawing.Size(684, 519)
        Me.GeneralPanel.TabIndex = 1
        '
        'GeneralEditBox
        '
        Me.GeneralEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.GeneralEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.GeneralEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.GeneralEditBox, False)
        Me.GeneralEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.GeneralEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.GeneralEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.GeneralEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.GeneralEditBox, "")
        Me.GeneralEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralEditBox.Image = CType(resources.GetObject("GeneralEditBox.Image"), System.Drawing.Image)
        Me.GeneralEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.GeneralEditBox.Location = New System.Drawing.Point(16, 236)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.GeneralEditBox, "")
        Me.GeneralEditBox.Multiline = True
        Me.GeneralEditBox.Name = "GeneralEditBox"
        Me.GeneralEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.GeneralEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.GeneralEditBox, False)
        Me.GeneralEditBox.Size = New System.Drawing.Size(456, 24)
        Me.GeneralEditBox.TabIndex = 33
        Me.GeneralEditBox.Text = "Please note: Any changes made on this form may only take effect after the next login."
        Me.GeneralEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.GeneralEditBox.Visible = False
        Me.GeneralEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'StatusComboBox
        '
        Me.StatusComboBox.AllowDelete = False
        Me.StatusComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StatusComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.StatusComboBox, DataTypeConstants.StringType)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.StatusComboBox.DesignTimeLayout = GridEXLayout2
        Me.StatusComboBox.DisplayMember = "Description"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.StatusComboBox, "General==>Status")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.StatusComboBox, "")
        Me.StatusComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StatusComboBox.Location = New System.Drawing.Point(104, 192)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.StatusComboBox, "")
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.StatusComboBox, False)
        Me.StatusComboBox.SelectedItem = Nothing
        Me.StatusComboBox.SelectedObject = Nothing
        Me.StatusComboBox.Size = New System.Drawing.Size(180, 20)
        Me.StatusComboBox.SortName = Nothing
        Me.StatusComboBox.TabIndex = 7
        Me.StatusComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StatusComboBox.Value = Nothing
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.WasSelected = False
        '
        'PasswordEditBox
        '
        Me.PasswordEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PasswordEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PasswordEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PasswordEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PasswordEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PasswordEditBox, "General==>Password")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PasswordEditBox, "")
        Me.PasswordEditBox.Location = New System.Drawing.Point(104, 136)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PasswordEditBox, "")
        Me.PasswordEditBox.Name = "PasswordEditBox"
        Me.PasswordEditBox.PasswordChar = "*"c
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PasswordEditBox, "[^\s]*")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PasswordEditBox, False)
        Me.PasswordEditBox.Size = New System.Drawing.Size(180, 20)
        Me.PasswordEditBox.TabIndex = 5
        Me.PasswordEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelPassword
        '
        Me.LabelPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPassword.Location = New System.Drawing.Point(13, 136)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(100, 20)
        Me.LabelPassword.TabIndex = 21
        Me.LabelPassword.Text = "Password:"
        '
        'LoginEditBox
        '
        Me.LoginEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LoginEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LoginEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LoginEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LoginEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LoginEditBox, "General==>Login")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LoginEditBox, "")
        Me.LoginEditBox.Location = New System.Drawing.Point(104, 80)
        Me.LoginEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LoginEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LoginEditBox, "")
        Me.LoginEditBox.Name = "LoginEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LoginEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LoginEditBox, False)
        Me.LoginEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LoginEditBox.TabIndex = 3
        Me.LoginEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LastNameEditBox
        '
        Me.LastNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LastNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LastNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LastNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LastNameEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "General==>Last Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Location = New System.Drawing.Point(104, 52)
        Me.LastNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LastNameEditBox, "")
        Me.LastNameEditBox.Name = "LastNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LastNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, False)
        Me.LastNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LastNameEditBox.TabIndex = 2
        Me.LastNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'FullNameEditBox
        '
        Me.FullNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.FullNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.FullNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.FullNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.FullNameEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.FullNameEditBox, "General==>First Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.FullNameEditBox, "")
        Me.FullNameEditBox.Location = New System.Drawing.Point(104, 24)
        Me.FullNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.FullNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.FullNameEditBox, "")
        Me.FullNameEditBox.Name = "FullNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.FullNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.FullNameEditBox, False)
        Me.FullNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.FullNameEditBox.TabIndex = 1
        Me.FullNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'PasswordConfirmEditBox
        '
        Me.PasswordConfirmEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PasswordConfirmEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PasswordConfirmEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PasswordConfirmEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PasswordConfirmEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PasswordConfirmEditBox, "General==>Confirm Password")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PasswordConfirmEditBox, "")
        Me.PasswordConfirmEditBox.Location = New System.Drawing.Point(104, 164)
        Me.PasswordConfirmEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PasswordConfirmEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PasswordConfirmEditBox, "")
        Me.PasswordConfirmEditBox.Name = "PasswordConfirmEditBox"
        Me.PasswordConfirmEditBox.PasswordChar = "*"c
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PasswordConfirmEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PasswordConfirmEditBox, False)
        Me.PasswordConfirmEditBox.Size = New System.Drawing.Size(180, 20)
        Me.PasswordConfirmEditBox.TabIndex = 6
        Me.PasswordConfirmEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "General==>Description")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Location = New System.Drawing.Point(104, 108)
        Me.DescriptionEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, False)
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.DescriptionEditBox.TabIndex = 4
        Me.DescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelLogin
        '
        Me.LabelLogin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLogin.Location = New System.Drawing.Point(13, 80)
        Me.LabelLogin.Name = "LabelLogin"
        Me.LabelLogin.Size = New System.Drawing.Size(100, 20)
        Me.LabelLogin.TabIndex = 23
        Me.LabelLogin.Text = "Login (Username):"
        '
        'LabelDescription
        '
        Me.LabelDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelDescription.Location = New System.Drawing.Point(13, 108)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(100, 20)
        Me.LabelDescription.TabIndex = 20
        Me.LabelDescription.Text = "Description:"
        '
        'LabelLastName
        '
        Me.LabelLastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLastName.Location = New System.Drawing.Point(13, 52)
        Me.LabelLastName.Name = "LabelLastName"
        Me.LabelLastName.Size = New System.Drawing.Size(100, 20)
        Me.LabelLastName.TabIndex = 17
        Me.LabelLastName.Text = "Last Name:"
        '
        'LabelFirstName
        '
        Me.LabelFirstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFirstName.Location = New System.Drawing.Point(13, 24)
        Me.LabelFirstName.Name = "LabelFirstName"
        Me.LabelFirstName.Size = New System.Drawing.Size(100, 20)
        Me.LabelFirstName.TabIndex = 16
        Me.LabelFirstName.Text = "First Name:"
        '
        'LabelStatus
        '
        Me.LabelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus.Location = New System.Drawing.Point(13, 192)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(100, 20)
        Me.LabelStatus.TabIndex = 32
        Me.LabelStatus.Text = "Status:"
        '
        'LabelPasswordConfirm
        '
        Me.LabelPasswordConfirm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPasswordConfirm.Location = New System.Drawing.Point(13, 164)
        Me.LabelPasswordConfirm.Name = "LabelPasswordConfirm"
        Me.LabelPasswordConfirm.Size = New System.Drawing.Size(100, 20)
        Me.LabelPasswordConfirm.TabIndex = 25
        Me.LabelPasswordConfirm.Text = "Confirm Password:"
        '
        'UiTabPageUserRoles
        '
        Me.UiTabPageUserRoles.Controls.Add(Me.MemberOfPanel)
        Me.UiTabPageUserRoles.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPageUserRoles.Name = "UiTabPageUserRoles"
        Me.UiTabPageUserRoles.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPageUserRoles.Size = New System.Drawing.Size(694, 529)
        Me.UiTabPageUserRoles.TabIndex = 1
        Me.UiTabPageUserRoles.Text = "Member Of"
        Me.UiTabPageUserRoles.Visible = False
        '
        'MemberOfPanel
        '
        Me.MemberOfPanel.AutoScroll = True
        Me.MemberOfPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.MemberOfPanel.AutoScrollMinSize = New System.Drawing.Size(488, 444)
        Me.MemberOfPanel.Controls.Add(Me.MemberOfEditBox)
        Me.MemberOfPanel.Controls.Add(Me.UserRolesBoundListboxes)
        Me.MemberOfPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemberOfPanel.Location = New System.Drawing.Point(5, 5)
        Me.MemberOfPanel.Name = "MemberOfPanel"
        Me.MemberOfPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.MemberOfPanel.Size = New System.Drawing.Size(684, 519)
        Me.MemberOfPanel.TabIndex = 48
        '
        'MemberOfEditBox
        '
        Me.MemberOfEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MemberOfEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MemberOfEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MemberOfEditBox, False)
        Me.MemberOfEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.MemberOfEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MemberOfEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MemberOfEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MemberOfEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MemberOfEditBox, "")
        Me.MemberOfEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MemberOfEditBox.Image = CType(resources.GetObject("MemberOfEditBox.Image"), System.Drawing.Image)
        Me.MemberOfEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MemberOfEditBox.Location = New System.Drawing.Point(9, 375)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MemberOfEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MemberOfEditBox, "")
        Me.MemberOfEditBox.Multiline = True
        Me.MemberOfEditBox.Name = "MemberOfEditBox"
        Me.MemberOfEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MemberOfEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MemberOfEditBox, False)
        Me.MemberOfEditBox.Size = New System.Drawing.Size(456, 24)
        Me.MemberOfEditBox.TabIndex = 12
        Me.MemberOfEditBox.Text = "Please note: Any changes made on this form may only take effect after the next login."
        Me.MemberOfEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MemberOfEditBox.Visible = False
        Me.MemberOfEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'UserRolesBoundListboxes
        '
        Me.UserRolesBoundListboxes.BackColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.UserRolesBoundListboxes.Description = "Select User Roles"
        Me.UserRolesBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UserRolesBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UserRolesBoundListboxes.IsReadOnly = False
        Me.UserRolesBoundListboxes.Location = New System.Drawing.Point(5, 5)
        Me.UserRolesBoundListboxes.Name = "UserRolesBoundListboxes"
        Me.UserRolesBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.UserRolesBoundListboxes.Size = New System.Drawing.Size(460, 364)
        Me.UserRolesBoundListboxes.SourceCaption = "Available Roles"
        Me.UserRolesBoundListboxes.SourceCollection = Nothing
        Me.UserRolesBoundListboxes.TabIndex = 8
        Me.UserRolesBoundListboxes.TargetCaption = "Member Of"
        Me.UserRolesBoundListboxes.TargetCollection = Nothing
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.ManagerAccountsPanel)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Padding = New System.Windows.Forms.Padding(5)
        Me.UiTabPage1.Size = New System.Drawing.Size(694, 529)
        Me.UiTabPage1.TabIndex = 2
        Me.UiTabPage1.Text = "Manages Accounts"
        '
        'ManagerAccountsPanel
        '
        Me.ManagerAccountsPanel.AutoScroll = True
        Me.ManagerAccountsPanel.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.ManagerAccountsPanel.AutoScrollMinSize = New System.Drawing.Size(488, 444)
        Me.ManagerAccountsPanel.Controls.Add(Me.MessageEditBox)
        Me.ManagerAccountsPanel.Controls.Add(Me.OwnersDataBoundListboxes)
        Me.ManagerAccountsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ManagerAccountsPanel.Location = New System.Drawing.Point(5, 5)
        Me.ManagerAccountsPanel.Name = "ManagerAccountsPanel"
        Me.ManagerAccountsPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ManagerAccountsPanel.Size = New System.Drawing.Size(684, 519)
        Me.ManagerAccountsPanel.TabIndex = 49
        '
        'MessageEditBox
        '
        Me.MessageEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MessageEditBox.BorderStyle = Janus.Windows.GridEX.BorderStyle.None
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MessageEditBox, False)
        Me.MessageEditBox.ControlStyle.HoverBlendColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.MessageEditBox.ControlStyle.WindowColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MessageEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MessageEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MessageEditBox, "")
        Me.MessageEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageEditBox.Image = CType(resources.GetObject("MessageEditBox.Image"), System.Drawing.Image)
        Me.MessageEditBox.ImageVerticalAlignment = Janus.Windows.GridEX.ImageVerticalAlignment.Center
        Me.MessageEditBox.Location = New System.Drawing.Point(5, 377)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MessageEditBox, "")
        Me.MessageEditBox.Multiline = True
        Me.MessageEditBox.Name = "MessageEditBox"
        Me.MessageEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MessageEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MessageEditBox, False)
        Me.MessageEditBox.Size = New System.Drawing.Size(456, 24)
        Me.MessageEditBox.TabIndex = 11
        Me.MessageEditBox.Text = "Please note: Any changes made on this form may only take effect after the next login."
        Me.MessageEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.MessageEditBox.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'OwnersDataBoundListboxes
        '
        Me.OwnersDataBoundListboxes.BackColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.OwnersDataBoundListboxes.Description = "Select Managed Accounts"
        Me.OwnersDataBoundListboxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OwnersDataBoundListboxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OwnersDataBoundListboxes.IsReadOnly = False
        Me.OwnersDataBoundListboxes.Location = New System.Drawing.Point(5, 5)
        Me.OwnersDataBoundListboxes.Name = "OwnersDataBoundListboxes"
        Me.OwnersDataBoundListboxes.Padding = New System.Windows.Forms.Padding(5)
        Me.OwnersDataBoundListboxes.Size = New System.Drawing.Size(460, 364)
        Me.OwnersDataBoundListboxes.SourceCaption = "Available Accounts"
        Me.OwnersDataBoundListboxes.SourceCollection = Nothing
        Me.OwnersDataBoundListboxes.TabIndex = 9
        Me.OwnersDataBoundListboxes.TargetCaption = "Active Accounts"
        Me.OwnersDataBoundListboxes.TargetCollection = Nothing
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(696, 1)
        Me.MainErrorSplitter.TabIndex = 4
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = True
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(696, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 5
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 600)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(696, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.AlwaysShowFullMenus = True
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarEditUser})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandSaveAndClose, Me.CommandRefresh})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("52f285c9-53f4-4ead-b6e9-32fddc2c9038")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'UiCommandBarEditUser
        '
        Me.UiCommandBarEditUser.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.AllowMerge = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.CommandManager = Me.MainCommandManager
        Me.UiCommandBarEditUser.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSaveAndClose1, Me.CommandClose1})
        Me.UiCommandBarEditUser.Key = "CommandBarEditUser"
        Me.UiCommandBarEditUser.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarEditUser.Name = "UiCommandBarEditUser"
        Me.UiCommandBarEditUser.RowIndex = 0
        Me.UiCommandBarEditUser.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.UiCommandBarEditUser.Size = New System.Drawing.Size(163, 26)
        Me.UiCommandBarEditUser.TabIndex = 0
        Me.UiCommandBarEditUser.Text = "CommandBar1"
        '
        'CommandSaveAndClose1
        '
        Me.CommandSaveAndClose1.Key = COMMAND_Save_and_Close
        Me.CommandSaveAndClose1.Name = "CommandSaveAndClose1"
        Me.CommandSaveAndClose1.ToolTipText = "Save And Close Window"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
        Me.CommandClose1.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        '
        'CommandSave
        '
        Me.CommandSave.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.None
        Me.CommandSave.Text = "&Save"
        Me.CommandSave.ToolTipText = "Save User"
        '
        'CommandClose
        '
        Me.CommandClose.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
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
        Me.CommandRefresh.Text = "Refresh "
        Me.CommandRefresh.ToolTipText = "Refresh"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 600)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(696, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 600)
        Me.RightRebar1.TabIndex = 2
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarEditUser})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarEditUser)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(696, 26)
        Me.TopRebar1.TabIndex = 0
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
        'UserManagementUserEditPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(248, 248, 247)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.FullNameEditBox
        Me.Name = "UserManagementUserEditPane"
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(696, 600)
        Me.Title = "Add/Edit User"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPageUsersGeneral.ResumeLayout(False)
        Me.GeneralPanel.ResumeLayout(False)
        Me.UiTabPageUserRoles.ResumeLayout(False)
        Me.MemberOfPanel.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.ManagerAccountsPanel.ResumeLayout(False)
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBarEditUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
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

#End Region

End Class
End Namespace
