Namespace Forms.Panes
Partial Class CycleCountingPane
    Inherits GenericPane

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents AccountComboBox As ComboBox
    Friend WithEvents WarehouseComboBox As ComboBox
    Friend WithEvents StatusComboBox As ComboBox
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBlank As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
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
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ApprovedByEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PerformedByEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DescriptionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CountingDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PerformedByLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents CycleCountingDateLabel As System.Windows.Forms.Label
    Friend WithEvents ApprovedByLabel As System.Windows.Forms.Label
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WarehouseLabel As System.Windows.Forms.Label
    Friend WithEvents AccountLable As System.Windows.Forms.Label
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents CycleCountingCommandBar As Janus.Windows.UI.CommandBars.UICommandBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CycleCountingPane))
        Dim GridEXLayout9 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout8 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout7 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.CountingDateCalendarCombo = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.PerformedByEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.DescriptionEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ApprovedByEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.AccountLable = New System.Windows.Forms.Label()
        Me.WarehouseLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.PerformedByLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.CycleCountingDateLabel = New System.Windows.Forms.Label()
        Me.ApprovedByLabel = New System.Windows.Forms.Label()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CycleCountingCommandBar = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
        Me.CommandBlank = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(Me.COMMAND_Close)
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
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainErrorBox = New MessageSummary()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.StatusComboBox = New ComboBox()
        Me.WarehouseComboBox = New ComboBox()
        Me.AccountComboBox = New ComboBox()
        Me.MainPanel = New System.Windows.Forms.Panel()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.CycleCountingCommandBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CountingDateCalendarCombo
        '
        Me.CountingDateCalendarCombo.DropDownCalendar.FirstMonth = New Date(2006, 4, 1, 0, 0, 0, 0)
        Me.CountingDateCalendarCombo.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
        Me.CountingDateCalendarCombo.DropDownCalendar.Name = ""
        Me.CountingDateCalendarCombo.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
        Me.CountingDateCalendarCombo.DropDownCalendar.TabIndex = 0
        Me.CountingDateCalendarCombo.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.CountingDateCalendarCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CountingDateCalendarCombo.IsNullDate = True
        Me.CountingDateCalendarCombo.Location = New System.Drawing.Point(112, 16)
        Me.CountingDateCalendarCombo.MinDate = New Date(1900, 2, 1, 0, 0, 0, 0)
        Me.CountingDateCalendarCombo.Name = "CountingDateCalendarCombo"
        Me.CountingDateCalendarCombo.Nullable = True
        Me.CountingDateCalendarCombo.ShowNullButton = True
        Me.CountingDateCalendarCombo.Size = New System.Drawing.Size(180, 20)
        Me.CountingDateCalendarCombo.TabIndex = 1
        '
        'PerformedByEditBox
        '
        Me.PerformedByEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PerformedByEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PerformedByEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PerformedByEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PerformedByEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PerformedByEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PerformedByEditBox, "Performed By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PerformedByEditBox, "")
        Me.PerformedByEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.PerformedByEditBox.Location = New System.Drawing.Point(112, 44)
        Me.PerformedByEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PerformedByEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PerformedByEditBox, "")
        Me.PerformedByEditBox.Name = "PerformedByEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PerformedByEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PerformedByEditBox, False)
        Me.PerformedByEditBox.Size = New System.Drawing.Size(180, 20)
        Me.PerformedByEditBox.TabIndex = 2
        Me.PerformedByEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'DescriptionEditBox
        '
        Me.DescriptionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.DescriptionEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.DescriptionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.DescriptionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.DescriptionEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.DescriptionEditBox, "Remarks")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DescriptionEditBox.Location = New System.Drawing.Point(112, 186)
        Me.DescriptionEditBox.MaxLength = 200
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.DescriptionEditBox, "")
        Me.DescriptionEditBox.Multiline = True
        Me.DescriptionEditBox.Name = "DescriptionEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.DescriptionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.DescriptionEditBox, False)
        Me.DescriptionEditBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionEditBox.Size = New System.Drawing.Size(180, 56)
        Me.DescriptionEditBox.TabIndex = 7
        Me.DescriptionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ApprovedByEditBox
        '
        Me.ApprovedByEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ApprovedByEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ApprovedByEditBox.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ApprovedByEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ApprovedByEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ApprovedByEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ApprovedByEditBox, "Approved By")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ApprovedByEditBox, "")
        Me.ApprovedByEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ApprovedByEditBox.Location = New System.Drawing.Point(112, 72)
        Me.ApprovedByEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ApprovedByEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ApprovedByEditBox, "")
        Me.ApprovedByEditBox.Name = "ApprovedByEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ApprovedByEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ApprovedByEditBox, False)
        Me.ApprovedByEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ApprovedByEditBox.TabIndex = 3
        Me.ApprovedByEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'AccountLable
        '
        Me.AccountLable.Location = New System.Drawing.Point(8, 156)
        Me.AccountLable.Name = "AccountLable"
        Me.AccountLable.Size = New System.Drawing.Size(107, 20)
        Me.AccountLable.TabIndex = 18
        Me.AccountLable.Text = "Account:"
        Me.AccountLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WarehouseLabel
        '
        Me.WarehouseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarehouseLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLabel.Location = New System.Drawing.Point(8, 128)
        Me.WarehouseLabel.Name = "WarehouseLabel"
        Me.WarehouseLabel.Size = New System.Drawing.Size(107, 20)
        Me.WarehouseLabel.TabIndex = 15
        Me.WarehouseLabel.Text = "Storage Location:"
        Me.WarehouseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(8, 100)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(107, 20)
        Me.StatusLabel.TabIndex = 9
        Me.StatusLabel.Text = "Status:"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PerformedByLabel
        '
        Me.PerformedByLabel.Location = New System.Drawing.Point(8, 44)
        Me.PerformedByLabel.Name = "PerformedByLabel"
        Me.PerformedByLabel.Size = New System.Drawing.Size(107, 20)
        Me.PerformedByLabel.TabIndex = 6
        Me.PerformedByLabel.Text = "Performed By:"
        Me.PerformedByLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 184)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(107, 20)
        Me.DescriptionLabel.TabIndex = 10
        Me.DescriptionLabel.Text = "Remarks:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CycleCountingDateLabel
        '
        Me.CycleCountingDateLabel.Location = New System.Drawing.Point(8, 16)
        Me.CycleCountingDateLabel.Name = "CycleCountingDateLabel"
        Me.CycleCountingDateLabel.Size = New System.Drawing.Size(107, 20)
        Me.CycleCountingDateLabel.TabIndex = 8
        Me.CycleCountingDateLabel.Text = "Cycle Counting Date:"
        Me.CycleCountingDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ApprovedByLabel
        '
        Me.ApprovedByLabel.Location = New System.Drawing.Point(8, 72)
        Me.ApprovedByLabel.Name = "ApprovedByLabel"
        Me.ApprovedByLabel.Size = New System.Drawing.Size(107, 20)
        Me.ApprovedByLabel.TabIndex = 7
        Me.ApprovedByLabel.Text = "Approved By:"
        Me.ApprovedByLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.CycleCountingCommandBar})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.CycleCountingCommandBar)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(312, 26)
        Me.TopRebar1.TabIndex = 1
        '
        'CycleCountingCommandBar
        '
        Me.CycleCountingCommandBar.AllowMerge = Janus.Windows.UI.InheritableBoolean.True
        Me.CycleCountingCommandBar.CommandManager = Me.MainCommandManager
        Me.CycleCountingCommandBar.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandClose1})
        Me.CycleCountingCommandBar.Key = "CycleCountingBar"
        Me.CycleCountingCommandBar.Location = New System.Drawing.Point(0, 0)
        Me.CycleCountingCommandBar.Name = "CycleCountingCommandBar"
        Me.CycleCountingCommandBar.RowIndex = 0
        Me.CycleCountingCommandBar.Size = New System.Drawing.Size(106, 26)
        Me.CycleCountingCommandBar.TabIndex = 0
        Me.CycleCountingCommandBar.Text = "CycleCountingBar"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.CycleCountingCommandBar})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandBlank})
        Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("09946356-1179-4f39-b217-69129908c4f8")
        Me.MainCommandManager.LeftRebar = Me.LeftRebar1
        Me.MainCommandManager.LockCommandBars = True
        Me.MainCommandManager.RightRebar = Me.RightRebar1
        Me.MainCommandManager.ShowAddRemoveButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowCustomizeButton = Janus.Windows.UI.InheritableBoolean.False
        Me.MainCommandManager.ShowQuickCustomizeMenu = False
        Me.MainCommandManager.ShowShortcutInToolTips = True
        Me.MainCommandManager.TopRebar = Me.TopRebar1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.MainCommandManager
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 307)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(312, 0)
        Me.BottomRebar1.TabIndex = 8
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = Me.COMMAND_Save
        Me.CommandSave.Name = Me.COMMAND_Save
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = Me.COMMAND_Close
        Me.CommandClose.Name = Me.COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window"
        '
        'CommandBlank
        '
        Me.CommandBlank.CommandType = Janus.Windows.UI.CommandBars.CommandType.Blank
        Me.CommandBlank.Key = "CommandBlank"
        Me.CommandBlank.Name = "CommandBlank"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 307)
        Me.LeftRebar1.TabIndex = 6
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(312, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 307)
        Me.RightRebar1.TabIndex = 7
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = Me.COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        Me.CommandSave1.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = Me.COMMAND_Close
        Me.CommandClose1.Name = "CommandClose1"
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
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "This form is valid."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 26)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(312, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 12
        Me.MainErrorBox.VisibilityTimerDelay = 100
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 48)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(312, 1)
        Me.MainErrorSplitter.TabIndex = 13
        Me.MainErrorSplitter.TabStop = False
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'StatusComboBox
        '
        Me.StatusComboBox.AllowDelete = False
        Me.StatusComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.StatusComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.StatusComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.StatusComboBox, DataTypeConstants.[String])
        GridEXLayout9.LayoutString = resources.GetString("GridEXLayout9.LayoutString")
        Me.StatusComboBox.DesignTimeLayout = GridEXLayout9
        Me.StatusComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.StatusComboBox, "Cycle Counting Status")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.StatusComboBox, Me.EMPTYCOMBO_TEXT)
        Me.MainErrorProvider.SetError(Me.StatusComboBox, "Cycle Counting Status is required. ")
        Me.StatusComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.StatusComboBox.Image = CType(resources.GetObject("StatusComboBox.Image"), System.Drawing.Image)
        Me.StatusComboBox.Location = New System.Drawing.Point(112, 100)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.StatusComboBox, "")
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.StatusComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.StatusComboBox, True)
        Me.StatusComboBox.SelectedItem = Nothing
        Me.StatusComboBox.SelectedObject = Nothing
        Me.StatusComboBox.Size = New System.Drawing.Size(180, 22)
        Me.StatusComboBox.SortName = Nothing
        Me.StatusComboBox.TabIndex = 4
        Me.StatusComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.StatusComboBox.Value = Nothing
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.WasSelected = False
        '
        'WarehouseComboBox
        '
        Me.WarehouseComboBox.AllowDelete = False
        Me.WarehouseComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WarehouseComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.WarehouseComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.WarehouseComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.WarehouseComboBox, DataTypeConstants.[String])
        GridEXLayout8.LayoutString = resources.GetString("GridEXLayout8.LayoutString")
        Me.WarehouseComboBox.DesignTimeLayout = GridEXLayout8
        Me.WarehouseComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.WarehouseComboBox, "Storage Location")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.WarehouseComboBox, "")
        Me.WarehouseComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WarehouseComboBox.Location = New System.Drawing.Point(112, 130)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.WarehouseComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.WarehouseComboBox, "")
        Me.WarehouseComboBox.Name = "WarehouseComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.WarehouseComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.WarehouseComboBox, False)
        Me.WarehouseComboBox.SelectedItem = Nothing
        Me.WarehouseComboBox.SelectedObject = Nothing
        Me.WarehouseComboBox.Size = New System.Drawing.Size(180, 20)
        Me.WarehouseComboBox.SortName = Nothing
        Me.WarehouseComboBox.TabIndex = 5
        Me.WarehouseComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.WarehouseComboBox.Value = Nothing
        Me.WarehouseComboBox.ValueMember = "Id"
        Me.WarehouseComboBox.WasSelected = False
        '
        'AccountComboBox
        '
        Me.AccountComboBox.AllowDelete = False
        Me.AccountComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.AccountComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.AccountComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.AccountComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.AccountComboBox, DataTypeConstants.[String])
        GridEXLayout7.LayoutString = resources.GetString("GridEXLayout7.LayoutString")
        Me.AccountComboBox.DesignTimeLayout = GridEXLayout7
        Me.AccountComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.AccountComboBox, "Account")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.AccountComboBox, "")
        Me.AccountComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AccountComboBox.Location = New System.Drawing.Point(112, 158)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.AccountComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.AccountComboBox, "")
        Me.AccountComboBox.Name = "AccountComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.AccountComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.AccountComboBox, False)
        Me.AccountComboBox.SelectedItem = Nothing
        Me.AccountComboBox.SelectedObject = Nothing
        Me.AccountComboBox.Size = New System.Drawing.Size(180, 20)
        Me.AccountComboBox.SortName = Nothing
        Me.AccountComboBox.TabIndex = 6
        Me.AccountComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.AccountComboBox.Value = Nothing
        Me.AccountComboBox.ValueMember = "Id"
        Me.AccountComboBox.WasSelected = False
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.AccountComboBox)
        Me.MainPanel.Controls.Add(Me.WarehouseComboBox)
        Me.MainPanel.Controls.Add(Me.StatusComboBox)
        Me.MainPanel.Controls.Add(Me.CountingDateCalendarCombo)
        Me.MainPanel.Controls.Add(Me.PerformedByEditBox)
        Me.MainPanel.Controls.Add(Me.DescriptionEditBox)
        Me.MainPanel.Controls.Add(Me.ApprovedByEditBox)
        Me.MainPanel.Controls.Add(Me.AccountLable)
        Me.MainPanel.Controls.Add(Me.WarehouseLabel)
        Me.MainPanel.Controls.Add(Me.StatusLabel)
        Me.MainPanel.Controls.Add(Me.PerformedByLabel)
        Me.MainPanel.Controls.Add(Me.DescriptionLabel)
        Me.MainPanel.Controls.Add(Me.CycleCountingDateLabel)
        Me.MainPanel.Controls.Add(Me.ApprovedByLabel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 49)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(312, 258)
        Me.MainPanel.TabIndex = 14
        '
        'CycleCountingPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.CountingDateCalendarCombo
        Me.Name = "CycleCountingPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(312, 307)
        Me.Title = "Add/Edit Cycle Counting"
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.CycleCountingCommandBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCommandManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
