Namespace Forms.Panes
Partial Class AliasPane
    Inherits GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCancel As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarAlias As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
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
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ZipEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents MobilePhoneEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficePhoneEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficeFaxEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CityEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContactNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents InitialsEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents OfficePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents OfficeFaxLabel As System.Windows.Forms.Label
    Friend WithEvents MobilePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents InitialsLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents ContactNameLabel As System.Windows.Forms.Label
    Friend WithEvents IsDefaultIdentityCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents StateComboBox As ComboBox
    Friend WithEvents CountryComboBox As ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AliasPane))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.CountryComboBox = New ComboBox()
        Me.StateComboBox = New ComboBox()
        Me.ZipEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.MobilePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.OfficePhoneEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.OfficeFaxEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.CityEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.AddressEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ContactNameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.InitialsEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.StateLabel = New System.Windows.Forms.Label()
        Me.ZipLabel = New System.Windows.Forms.Label()
        Me.InitialsLabel = New System.Windows.Forms.Label()
        Me.CountryLabel = New System.Windows.Forms.Label()
        Me.CityLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.ContactNameLabel = New System.Windows.Forms.Label()
        Me.IsDefaultIdentityCheckBox = New Janus.Windows.EditControls.UICheckBox()
        Me.NameEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.OfficePhoneLabel = New System.Windows.Forms.Label()
        Me.OfficeFaxLabel = New System.Windows.Forms.Label()
        Me.MobilePhoneLabel = New System.Windows.Forms.Label()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New MessageSummary()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandCancel = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cancel)
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose2 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Cancel)
        Me.TopRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar15 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar14 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar13 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar12 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar11 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar10 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar9 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar8 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar7 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar6 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar5 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar4 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar3 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.TopRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.LeftRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar2 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.AllowDrop = True
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorSplitter)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 26)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(576, 286)
        Me.MainPanel.TabIndex = 139
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.CountryComboBox)
        Me.ContentPanel.Controls.Add(Me.StateComboBox)
        Me.ContentPanel.Controls.Add(Me.ZipEditBox)
        Me.ContentPanel.Controls.Add(Me.MobilePhoneEditBox)
        Me.ContentPanel.Controls.Add(Me.OfficePhoneEditBox)
        Me.ContentPanel.Controls.Add(Me.OfficeFaxEditBox)
        Me.ContentPanel.Controls.Add(Me.CityEditBox)
        Me.ContentPanel.Controls.Add(Me.AddressEditBox)
        Me.ContentPanel.Controls.Add(Me.ContactNameEditBox)
        Me.ContentPanel.Controls.Add(Me.InitialsEditBox)
        Me.ContentPanel.Controls.Add(Me.StateLabel)
        Me.ContentPanel.Controls.Add(Me.ZipLabel)
        Me.ContentPanel.Controls.Add(Me.InitialsLabel)
        Me.ContentPanel.Controls.Add(Me.CountryLabel)
        Me.ContentPanel.Controls.Add(Me.CityLabel)
        Me.ContentPanel.Controls.Add(Me.AddressLabel)
        Me.ContentPanel.Controls.Add(Me.ContactNameLabel)
        Me.ContentPanel.Controls.Add(Me.IsDefaultIdentityCheckBox)
        Me.ContentPanel.Controls.Add(Me.NameEditBox)
        Me.ContentPanel.Controls.Add(Me.NameLabel)
        Me.ContentPanel.Controls.Add(Me.OfficePhoneLabel)
        Me.ContentPanel.Controls.Add(Me.OfficeFaxLabel)
        Me.ContentPanel.Controls.Add(Me.MobilePhoneLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 23)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(576, 263)
        Me.ContentPanel.TabIndex = 0
        '
        'CountryComboBox
        '
        Me.CountryComboBox.AllowDelete = False
        Me.CountryComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CountryComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CountryComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CountryComboBox, DataTypeConstants.StringType)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.CountryComboBox.DesignTimeLayout = GridEXLayout1
        Me.CountryComboBox.DisplayMember = "DisplayName"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CountryComboBox, "Country")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CountryComboBox, "")
        Me.MainErrorProvider.SetError(Me.CountryComboBox, "Country is required.")
        Me.CountryComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountryComboBox.Location = New System.Drawing.Point(90, 198)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CountryComboBox, "")
        Me.CountryComboBox.Name = "CountryComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CountryComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
        Me.CountryComboBox.SelectedItem = Nothing
        Me.CountryComboBox.SelectedObject = Nothing
        Me.CountryComboBox.Size = New System.Drawing.Size(180, 20)
        Me.CountryComboBox.SortName = Nothing
        Me.CountryComboBox.TabIndex = 13
        Me.CountryComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.CountryComboBox.Value = Nothing
        Me.CountryComboBox.ValueMember = "Name"
        Me.CountryComboBox.WasSelected = False
        '
        'StateComboBox
        '
        Me.StateComboBox.AllowDelete = False
        Me.StateComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StateComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StateComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StateComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.StateComboBox, DataTypeConstants.StringType)
        GridEXLayout2.LayoutString = resources.GetString("GridEXLayout2.LayoutString")
        Me.StateComboBox.DesignTimeLayout = GridEXLayout2
        Me.StateComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.StateComboBox, "State")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.StateComboBox, "")
        Me.StateComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateComboBox.Location = New System.Drawing.Point(90, 226)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.StateComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.StateComboBox, "")
        Me.StateComboBox.Name = "StateComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StateComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.StateComboBox, False)
        Me.StateComboBox.SelectedItem = Nothing
        Me.StateComboBox.SelectedObject = Nothing
        Me.StateComboBox.Size = New System.Drawing.Size(180, 20)
        Me.StateComboBox.SortName = Nothing
        Me.StateComboBox.TabIndex = 15
        Me.StateComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StateComboBox.Value = Nothing
        Me.StateComboBox.ValueMember = "Id"
        Me.StateComboBox.WasSelected = False
        '
        'ZipEditBox
        '
        Me.ZipEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ZipEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ZipEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ZipEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ZipEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ZipEditBox, "Zip Code")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ZipEditBox, "")
        Me.MainErrorProvider.SetError(Me.ZipEditBox, "Zip Code is required.")
        Me.ZipEditBox.Location = New System.Drawing.Point(90, 170)
        Me.ZipEditBox.MaxLength = 15
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ZipEditBox, "")
        Me.ZipEditBox.Name = "ZipEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ZipEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, False)
        Me.ZipEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ZipEditBox.TabIndex = 11
        Me.ZipEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'MobilePhoneEditBox
        '
        Me.MobilePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.MobilePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.MobilePhoneEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.MobilePhoneEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.MobilePhoneEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.MobilePhoneEditBox, "Mobile Phone")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.MobilePhoneEditBox, "")
        Me.MobilePhoneEditBox.Location = New System.Drawing.Point(376, 38)
        Me.MobilePhoneEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.MobilePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.MobilePhoneEditBox, "")
        Me.MobilePhoneEditBox.Name = "MobilePhoneEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.MobilePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.MobilePhoneEditBox, False)
        Me.MobilePhoneEditBox.Size = New System.Drawing.Size(180, 20)
        Me.MobilePhoneEditBox.TabIndex = 19
        Me.MobilePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficePhoneEditBox
        '
        Me.OfficePhoneEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficePhoneEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficePhoneEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficePhoneEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficePhoneEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficePhoneEditBox, "Office Phone")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Location = New System.Drawing.Point(376, 10)
        Me.OfficePhoneEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficePhoneEditBox, "")
        Me.OfficePhoneEditBox.Name = "OfficePhoneEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficePhoneEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OfficePhoneEditBox, False)
        Me.OfficePhoneEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficePhoneEditBox.TabIndex = 17
        Me.OfficePhoneEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'OfficeFaxEditBox
        '
        Me.OfficeFaxEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OfficeFaxEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OfficeFaxEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OfficeFaxEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OfficeFaxEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OfficeFaxEditBox, "Office Fax")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Location = New System.Drawing.Point(376, 66)
        Me.OfficeFaxEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OfficeFaxEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OfficeFaxEditBox, "")
        Me.OfficeFaxEditBox.Name = "OfficeFaxEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OfficeFaxEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OfficeFaxEditBox, False)
        Me.OfficeFaxEditBox.Size = New System.Drawing.Size(180, 20)
        Me.OfficeFaxEditBox.TabIndex = 21
        Me.OfficeFaxEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'CityEditBox
        '
        Me.CityEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CityEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.CityEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.CityEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.CityEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.CityEditBox, "City")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.CityEditBox, "")
        Me.MainErrorProvider.SetError(Me.CityEditBox, "City is required.")
        Me.CityEditBox.Location = New System.Drawing.Point(90, 142)
        Me.CityEditBox.MaxLength = 20
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.CityEditBox, "")
        Me.CityEditBox.Name = "CityEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.CityEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, False)
        Me.CityEditBox.Size = New System.Drawing.Size(180, 20)
        Me.CityEditBox.TabIndex = 9
        Me.CityEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AddressEditBox
        '
        Me.AddressEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AddressEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AddressEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AddressEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AddressEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AddressEditBox, "Address")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AddressEditBox, "")
        Me.MainErrorProvider.SetError(Me.AddressEditBox, "Address is required.")
        Me.AddressEditBox.Location = New System.Drawing.Point(90, 94)
        Me.AddressEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AddressEditBox, "")
        Me.AddressEditBox.Multiline = True
        Me.AddressEditBox.Name = "AddressEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AddressEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, False)
        Me.AddressEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AddressEditBox.Size = New System.Drawing.Size(180, 40)
        Me.AddressEditBox.TabIndex = 7
        Me.AddressEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ContactNameEditBox
        '
        Me.ContactNameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ContactNameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ContactNameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ContactNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ContactNameEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ContactNameEditBox, "Contact Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ContactNameEditBox, "")
        Me.ContactNameEditBox.Location = New System.Drawing.Point(90, 66)
        Me.ContactNameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ContactNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ContactNameEditBox, "")
        Me.ContactNameEditBox.Name = "ContactNameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ContactNameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ContactNameEditBox, False)
        Me.ContactNameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ContactNameEditBox.TabIndex = 5
        Me.ContactNameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'InitialsEditBox
        '
        Me.InitialsEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.InitialsEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.InitialsEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.InitialsEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.InitialsEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.InitialsEditBox, "Initials")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.InitialsEditBox, "")
        Me.InitialsEditBox.Location = New System.Drawing.Point(90, 38)
        Me.InitialsEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.InitialsEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.InitialsEditBox, "")
        Me.InitialsEditBox.Name = "InitialsEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.InitialsEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.InitialsEditBox, False)
        Me.InitialsEditBox.Size = New System.Drawing.Size(180, 20)
        Me.InitialsEditBox.TabIndex = 3
        Me.InitialsEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'StateLabel
        '
        Me.StateLabel.Location = New System.Drawing.Point(8, 226)
        Me.StateLabel.Name = "StateLabel"
        Me.StateLabel.Size = New System.Drawing.Size(100, 20)
        Me.StateLabel.TabIndex = 14
        Me.StateLabel.Text = "State/Region:"
        '
        'ZipLabel
        '
        Me.ZipLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZipLabel.Location = New System.Drawing.Point(8, 170)
        Me.ZipLabel.Name = "ZipLabel"
        Me.ZipLabel.Size = New System.Drawing.Size(100, 20)
        Me.ZipLabel.TabIndex = 10
        Me.ZipLabel.Text = "Zip Code:"
        '
        'InitialsLabel
        '
        Me.InitialsLabel.Location = New System.Drawing.Point(8, 38)
        Me.InitialsLabel.Name = "InitialsLabel"
        Me.InitialsLabel.Size = New System.Drawing.Size(100, 20)
        Me.InitialsLabel.TabIndex = 2
        Me.InitialsLabel.Text = "Initials:"
        '
        'CountryLabel
        '
        Me.CountryLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CountryLabel.Location = New System.Drawing.Point(8, 198)
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryLabel.Size = New System.Drawing.Size(100, 20)
        Me.CountryLabel.TabIndex = 12
        Me.CountryLabel.Text = "Country:"
        '
        'CityLabel
        '
        Me.CityLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CityLabel.Location = New System.Drawing.Point(8, 142)
        Me.CityLabel.Name = "CityLabel"
        Me.CityLabel.Size = New System.Drawing.Size(100, 20)
        Me.CityLabel.TabIndex = 8
        Me.CityLabel.Text = "City:"
        '
        'AddressLabel
        '
        Me.AddressLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddressLabel.Location = New System.Drawing.Point(8, 103)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(100, 20)
        Me.AddressLabel.TabIndex = 6
        Me.AddressLabel.Text = "Address:"
        '
        'ContactNameLabel
        '
        Me.ContactNameLabel.Location = New System.Drawing.Point(8, 66)
        Me.ContactNameLabel.Name = "ContactNameLabel"
        Me.ContactNameLabel.Size = New System.Drawing.Size(100, 20)
        Me.ContactNameLabel.TabIndex = 4
        Me.ContactNameLabel.Text = "Contact Name:"
        '
        'IsDefaultIdentityCheckBox
        '
        Me.IsDefaultIdentityCheckBox.Location = New System.Drawing.Point(376, 96)
        Me.IsDefaultIdentityCheckBox.Name = "IsDefaultIdentityCheckBox"
        Me.IsDefaultIdentityCheckBox.Size = New System.Drawing.Size(80, 20)
        Me.IsDefaultIdentityCheckBox.TabIndex = 22
        Me.IsDefaultIdentityCheckBox.Text = "Default"
        '
        'NameEditBox
        '
        Me.NameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NameEditBox, DataTypeConstants.StringType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NameEditBox, "")
        Me.MainErrorProvider.SetError(Me.NameEditBox, "Name is required.")
        Me.NameEditBox.Location = New System.Drawing.Point(90, 10)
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
        'NameLabel
        '
        Me.NameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLabel.Location = New System.Drawing.Point(8, 10)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(100, 20)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Name:"
        '
        'OfficePhoneLabel
        '
        Me.OfficePhoneLabel.Location = New System.Drawing.Point(296, 10)
        Me.OfficePhoneLabel.Name = "OfficePhoneLabel"
        Me.OfficePhoneLabel.Size = New System.Drawing.Size(100, 20)
        Me.OfficePhoneLabel.TabIndex = 16
        Me.OfficePhoneLabel.Text = "Office Phone:"
        Me.OfficePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFaxLabel
        '
        Me.OfficeFaxLabel.Location = New System.Drawing.Point(296, 66)
        Me.OfficeFaxLabel.Name = "OfficeFaxLabel"
        Me.OfficeFaxLabel.Size = New System.Drawing.Size(100, 20)
        Me.OfficeFaxLabel.TabIndex = 20
        Me.OfficeFaxLabel.Text = "Office Fax:"
        Me.OfficeFaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MobilePhoneLabel
        '
        Me.MobilePhoneLabel.Location = New System.Drawing.Point(296, 38)
        Me.MobilePhoneLabel.Name = "MobilePhoneLabel"
        Me.MobilePhoneLabel.Size = New System.Drawing.Size(100, 20)
        Me.MobilePhoneLabel.TabIndex = 18
        Me.MobilePhoneLabel.Text = "Mobile Phone:"
        Me.MobilePhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(576, 1)
        Me.MainErrorSplitter.TabIndex = 143
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(576, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 0
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(576, 26)
        Me.TopRebar1.TabIndex = 0
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.AllowDelete = True
        Me.UiCommandBar1.CommandManager = Me.MainCommandManager
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave2, Me.CommandClose2})
        Me.UiCommandBar1.Key = "CommandBarAlias"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBar1.TabIndex = 0
        Me.UiCommandBar1.Text = "CommandBarAlias"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandCancel})
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("c7a1e9fa-28da-4827-b2fa-a03461aeea09")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 480)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(344, 0)
        Me.BottomRebar1.TabIndex = 3
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandCancel
        '
        Me.CommandCancel.CommandStyle = Janus.Windows.UI.CommandBars.CommandStyle.Text
        Me.CommandCancel.Image = CType(resources.GetObject("CommandCancel.Image"), System.Drawing.Image)
        Me.CommandCancel.Key = COMMAND_Cancel
        Me.CommandCancel.Name = COMMAND_Cancel
        Me.CommandCancel.Text = "Cancel"
        Me.CommandCancel.ToolTipText = "Cancel Window "
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 26)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 454)
        Me.LeftRebar1.TabIndex = 1
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(344, 26)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 454)
        Me.RightRebar1.TabIndex = 2
        '
        'CommandSave2
        '
        Me.CommandSave2.Key = COMMAND_Save
        Me.CommandSave2.Name = "CommandSave2"
        '
        'CommandClose2
        '
        Me.CommandClose2.Key = COMMAND_Cancel
        Me.CommandClose2.Name = "CommandClose2"
        Me.CommandClose2.Text = "Cancel"
        Me.CommandClose2.ToolTipText = "Cancel Window"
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
        'CommandSave1
        '
        Me.CommandSave1.Key = COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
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
        'AliasPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.FirstFocusControl = Me.NameEditBox
        Me.Name = "AliasPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(576, 312)
        Me.Title = "Add/Edit Alias"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
