Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderOutQuantityPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WorkOrderOutQuantityPane))
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.PostTypeUiComboBox = New Obtavo.Windows.Forms.ComboBox()
        Me.IntegerUpDownExpectedItemQuantity = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.IntegerUpDownExpectedPackageQuantity = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.IntegerUpDownActualItemQuantity = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.IntegerUpDownActualPackageQuantity = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.ConditionEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.RatioEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.EntryDateEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LocationEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.RemarksEditBox = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.LabelLocation = New System.Windows.Forms.Label()
        Me.LabelCondition = New System.Windows.Forms.Label()
        Me.LabelEntryDate = New System.Windows.Forms.Label()
        Me.LabelPostType = New System.Windows.Forms.Label()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.LabelActualPackageQuantity = New System.Windows.Forms.Label()
        Me.LabelActualItemQuantity = New System.Windows.Forms.Label()
        Me.LabelRatio = New System.Windows.Forms.Label()
        Me.LabelExpectedPackageQuantity = New System.Windows.Forms.Label()
        Me.LabelExpectedItemQuantity = New System.Windows.Forms.Label()
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter()
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary()
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.UiCommandBarAsset = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.MainCommandManager = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
        Me.CommandBlank = New Janus.Windows.UI.CommandBars.UICommand("CommandBlank")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar()
        Me.CommandSave1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Save)
        Me.CommandClose1 = New Janus.Windows.UI.CommandBars.UICommand(COMMAND_Close)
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
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.UiCommandBarAsset, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.MainPanel.Size = New System.Drawing.Size(624, 188)
        Me.MainPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.PostTypeUiComboBox)
        Me.ContentPanel.Controls.Add(Me.IntegerUpDownExpectedItemQuantity)
        Me.ContentPanel.Controls.Add(Me.IntegerUpDownExpectedPackageQuantity)
        Me.ContentPanel.Controls.Add(Me.IntegerUpDownActualItemQuantity)
        Me.ContentPanel.Controls.Add(Me.IntegerUpDownActualPackageQuantity)
        Me.ContentPanel.Controls.Add(Me.ConditionEditBox)
        Me.ContentPanel.Controls.Add(Me.RatioEditBox)
        Me.ContentPanel.Controls.Add(Me.EntryDateEditBox)
        Me.ContentPanel.Controls.Add(Me.LocationEditBox)
        Me.ContentPanel.Controls.Add(Me.RemarksEditBox)
        Me.ContentPanel.Controls.Add(Me.LabelLocation)
        Me.ContentPanel.Controls.Add(Me.LabelCondition)
        Me.ContentPanel.Controls.Add(Me.LabelEntryDate)
        Me.ContentPanel.Controls.Add(Me.LabelPostType)
        Me.ContentPanel.Controls.Add(Me.LabelRemarks)
        Me.ContentPanel.Controls.Add(Me.LabelActualPackageQuantity)
        Me.ContentPanel.Controls.Add(Me.LabelActualItemQuantity)
        Me.ContentPanel.Controls.Add(Me.LabelRatio)
        Me.ContentPanel.Controls.Add(Me.LabelExpectedPackageQuantity)
        Me.ContentPanel.Controls.Add(Me.LabelExpectedItemQuantity)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 25)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(624, 163)
        Me.ContentPanel.TabIndex = 12
        '
        'PostTypeUiComboBox
        '
        Me.PostTypeUiComboBox.AllowDelete = False
        Me.PostTypeUiComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PostTypeUiComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PostTypeUiComboBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PostTypeUiComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PostTypeUiComboBox, DataTypeConstants.String)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.PostTypeUiComboBox.DesignTimeLayout = GridEXLayout1
        Me.PostTypeUiComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PostTypeUiComboBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PostTypeUiComboBox, "")
        Me.PostTypeUiComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostTypeUiComboBox.Location = New System.Drawing.Point(424, 38)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PostTypeUiComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PostTypeUiComboBox, "")
        Me.PostTypeUiComboBox.Name = "PostTypeUiComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PostTypeUiComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PostTypeUiComboBox, False)
        Me.PostTypeUiComboBox.SelectedItem = Nothing
        Me.PostTypeUiComboBox.SelectedObject = Nothing
        Me.PostTypeUiComboBox.Size = New System.Drawing.Size(180, 20)
        Me.PostTypeUiComboBox.SortName = Nothing
        Me.PostTypeUiComboBox.TabIndex = 7
        Me.PostTypeUiComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.PostTypeUiComboBox.Value = Nothing
        Me.PostTypeUiComboBox.ValueMember = "Id"
        '
        'IntegerUpDownExpectedItemQuantity
        '
        Me.IntegerUpDownExpectedItemQuantity.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownExpectedItemQuantity.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownExpectedItemQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IntegerUpDownExpectedItemQuantity.Location = New System.Drawing.Point(152, 38)
        Me.IntegerUpDownExpectedItemQuantity.Name = "IntegerUpDownExpectedItemQuantity"
        Me.IntegerUpDownExpectedItemQuantity.Size = New System.Drawing.Size(180, 20)
        Me.IntegerUpDownExpectedItemQuantity.TabIndex = 2
        Me.IntegerUpDownExpectedItemQuantity.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'IntegerUpDownExpectedPackageQuantity
        '
        Me.IntegerUpDownExpectedPackageQuantity.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownExpectedPackageQuantity.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownExpectedPackageQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IntegerUpDownExpectedPackageQuantity.Location = New System.Drawing.Point(152, 66)
        Me.IntegerUpDownExpectedPackageQuantity.Name = "IntegerUpDownExpectedPackageQuantity"
        Me.IntegerUpDownExpectedPackageQuantity.Size = New System.Drawing.Size(180, 20)
        Me.IntegerUpDownExpectedPackageQuantity.TabIndex = 3
        Me.IntegerUpDownExpectedPackageQuantity.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'IntegerUpDownActualItemQuantity
        '
        Me.IntegerUpDownActualItemQuantity.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownActualItemQuantity.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownActualItemQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IntegerUpDownActualItemQuantity.Location = New System.Drawing.Point(152, 94)
        Me.IntegerUpDownActualItemQuantity.Name = "IntegerUpDownActualItemQuantity"
        Me.IntegerUpDownActualItemQuantity.Size = New System.Drawing.Size(180, 20)
        Me.IntegerUpDownActualItemQuantity.TabIndex = 4
        Me.IntegerUpDownActualItemQuantity.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'IntegerUpDownActualPackageQuantity
        '
        Me.IntegerUpDownActualPackageQuantity.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownActualPackageQuantity.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.IntegerUpDownActualPackageQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IntegerUpDownActualPackageQuantity.Location = New System.Drawing.Point(152, 122)
        Me.IntegerUpDownActualPackageQuantity.Name = "IntegerUpDownActualPackageQuantity"
        Me.IntegerUpDownActualPackageQuantity.Size = New System.Drawing.Size(180, 20)
        Me.IntegerUpDownActualPackageQuantity.TabIndex = 5
        Me.IntegerUpDownActualPackageQuantity.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ConditionEditBox
        '
        Me.ConditionEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ConditionEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ConditionEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ConditionEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ConditionEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ConditionEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ConditionEditBox, "")
        Me.ConditionEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ConditionEditBox.Location = New System.Drawing.Point(424, 94)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ConditionEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ConditionEditBox, "")
        Me.ConditionEditBox.Name = "ConditionEditBox"
        Me.ConditionEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ConditionEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ConditionEditBox, False)
        Me.ConditionEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ConditionEditBox.TabIndex = 9
        Me.ConditionEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'RatioEditBox
        '
        Me.RatioEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RatioEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RatioEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RatioEditBox, False)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RatioEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RatioEditBox, "Ratio")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RatioEditBox, "")
        Me.MainErrorProvider.SetError(Me.RatioEditBox, "Ratio is required.")
        Me.RatioEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RatioEditBox.Location = New System.Drawing.Point(152, 10)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RatioEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RatioEditBox, "1")
        Me.RatioEditBox.Name = "RatioEditBox"
        Me.RatioEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RatioEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RatioEditBox, True)
        Me.RatioEditBox.Size = New System.Drawing.Size(180, 20)
        Me.RatioEditBox.TabIndex = 1
        Me.RatioEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EntryDateEditBox
        '
        Me.EntryDateEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.EntryDateEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.EntryDateEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.EntryDateEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.EntryDateEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.EntryDateEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.EntryDateEditBox, "")
        Me.EntryDateEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.EntryDateEditBox.Location = New System.Drawing.Point(424, 66)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.EntryDateEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.EntryDateEditBox, "")
        Me.EntryDateEditBox.Name = "EntryDateEditBox"
        Me.EntryDateEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.EntryDateEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.EntryDateEditBox, False)
        Me.EntryDateEditBox.Size = New System.Drawing.Size(180, 20)
        Me.EntryDateEditBox.TabIndex = 8
        Me.EntryDateEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LocationEditBox
        '
        Me.LocationEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.LocationEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.LocationEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.LocationEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.LocationEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LocationEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.LocationEditBox, "")
        Me.LocationEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LocationEditBox.Location = New System.Drawing.Point(424, 122)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.LocationEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.LocationEditBox, "")
        Me.LocationEditBox.Name = "LocationEditBox"
        Me.LocationEditBox.ReadOnly = True
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.LocationEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.LocationEditBox, False)
        Me.LocationEditBox.Size = New System.Drawing.Size(180, 20)
        Me.LocationEditBox.TabIndex = 10
        Me.LocationEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'RemarksEditBox
        '
        Me.RemarksEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.RemarksEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.RemarksEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.RemarksEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.RemarksEditBox, DataTypeConstants.String)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.RemarksEditBox, "")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.RemarksEditBox, "")
        Me.RemarksEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RemarksEditBox.Location = New System.Drawing.Point(424, 10)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.RemarksEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.RemarksEditBox, "")
        Me.RemarksEditBox.Name = "RemarksEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.RemarksEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.RemarksEditBox, False)
        Me.RemarksEditBox.Size = New System.Drawing.Size(180, 20)
        Me.RemarksEditBox.TabIndex = 6
        Me.RemarksEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'LabelLocation
        '
        Me.LabelLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelLocation.Location = New System.Drawing.Point(360, 122)
        Me.LabelLocation.Name = "LabelLocation"
        Me.LabelLocation.Size = New System.Drawing.Size(100, 20)
        Me.LabelLocation.TabIndex = 21
        Me.LabelLocation.Text = "Location:"
        Me.LabelLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCondition
        '
        Me.LabelCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelCondition.Location = New System.Drawing.Point(360, 94)
        Me.LabelCondition.Name = "LabelCondition"
        Me.LabelCondition.Size = New System.Drawing.Size(100, 20)
        Me.LabelCondition.TabIndex = 20
        Me.LabelCondition.Text = "Condition:"
        Me.LabelCondition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEntryDate
        '
        Me.LabelEntryDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelEntryDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelEntryDate.Location = New System.Drawing.Point(360, 66)
        Me.LabelEntryDate.Name = "LabelEntryDate"
        Me.LabelEntryDate.Size = New System.Drawing.Size(100, 20)
        Me.LabelEntryDate.TabIndex = 16
        Me.LabelEntryDate.Text = "Entry Date:"
        Me.LabelEntryDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPostType
        '
        Me.LabelPostType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelPostType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostType.Location = New System.Drawing.Point(360, 38)
        Me.LabelPostType.Name = "LabelPostType"
        Me.LabelPostType.Size = New System.Drawing.Size(100, 20)
        Me.LabelPostType.TabIndex = 14
        Me.LabelPostType.Text = "Post Type:"
        Me.LabelPostType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelRemarks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRemarks.Location = New System.Drawing.Point(360, 10)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(100, 20)
        Me.LabelRemarks.TabIndex = 12
        Me.LabelRemarks.Text = "Remarks:"
        Me.LabelRemarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelActualPackageQuantity
        '
        Me.LabelActualPackageQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelActualPackageQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelActualPackageQuantity.Location = New System.Drawing.Point(8, 122)
        Me.LabelActualPackageQuantity.Name = "LabelActualPackageQuantity"
        Me.LabelActualPackageQuantity.Size = New System.Drawing.Size(152, 20)
        Me.LabelActualPackageQuantity.TabIndex = 27
        Me.LabelActualPackageQuantity.Text = "Actual Package Quantity:"
        Me.LabelActualPackageQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelActualItemQuantity
        '
        Me.LabelActualItemQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelActualItemQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelActualItemQuantity.Location = New System.Drawing.Point(8, 94)
        Me.LabelActualItemQuantity.Name = "LabelActualItemQuantity"
        Me.LabelActualItemQuantity.Size = New System.Drawing.Size(152, 20)
        Me.LabelActualItemQuantity.TabIndex = 26
        Me.LabelActualItemQuantity.Text = "Actual Item Quantity:"
        Me.LabelActualItemQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRatio
        '
        Me.LabelRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelRatio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRatio.Location = New System.Drawing.Point(8, 10)
        Me.LabelRatio.Name = "LabelRatio"
        Me.LabelRatio.Size = New System.Drawing.Size(152, 20)
        Me.LabelRatio.TabIndex = 18
        Me.LabelRatio.Text = "Ratio"
        Me.LabelRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExpectedPackageQuantity
        '
        Me.LabelExpectedPackageQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelExpectedPackageQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelExpectedPackageQuantity.Location = New System.Drawing.Point(8, 66)
        Me.LabelExpectedPackageQuantity.Name = "LabelExpectedPackageQuantity"
        Me.LabelExpectedPackageQuantity.Size = New System.Drawing.Size(152, 20)
        Me.LabelExpectedPackageQuantity.TabIndex = 8
        Me.LabelExpectedPackageQuantity.Text = "Expected Package Quantity:"
        Me.LabelExpectedPackageQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelExpectedItemQuantity
        '
        Me.LabelExpectedItemQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelExpectedItemQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelExpectedItemQuantity.Location = New System.Drawing.Point(8, 38)
        Me.LabelExpectedItemQuantity.Name = "LabelExpectedItemQuantity"
        Me.LabelExpectedItemQuantity.Size = New System.Drawing.Size(152, 20)
        Me.LabelExpectedItemQuantity.TabIndex = 6
        Me.LabelExpectedItemQuantity.Text = "Expected Item Quantity:"
        Me.LabelExpectedItemQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(0, 22)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(624, 3)
        Me.MainErrorSplitter.TabIndex = 12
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
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(624, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 11
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarAsset})
        Me.TopRebar1.CommandManager = Me.MainCommandManager
        Me.TopRebar1.Controls.Add(Me.UiCommandBarAsset)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(624, 26)
        Me.TopRebar1.TabIndex = 1
        '
        'UiCommandBarAsset
        '
        Me.UiCommandBarAsset.AllowMerge = Janus.Windows.UI.InheritableBoolean.[True]
        Me.UiCommandBarAsset.CommandManager = Me.MainCommandManager
        Me.UiCommandBarAsset.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave1, Me.CommandClose1})
        Me.UiCommandBarAsset.Key = "CommandBarAsset"
        Me.UiCommandBarAsset.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBarAsset.Name = "UiCommandBarAsset"
        Me.UiCommandBarAsset.RowIndex = 0
        Me.UiCommandBarAsset.Size = New System.Drawing.Size(106, 26)
        Me.UiCommandBarAsset.TabIndex = 0
        Me.UiCommandBarAsset.Text = "CommandBar1"
        '
        'MainCommandManager
        '
        Me.MainCommandManager.AllowClose = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowCustomize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.MainCommandManager.AllowMerge = False
        Me.MainCommandManager.BottomRebar = Me.BottomRebar1
        Me.MainCommandManager.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBarAsset})
        Me.MainCommandManager.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.CommandSave, Me.CommandClose, Me.CommandBlank})
        Me.MainCommandManager.CommandsStyle = Janus.Windows.UI.CommandBars.CommandStyle.TextImage
        Me.MainCommandManager.ContainerControl = Me
        Me.MainCommandManager.Id = New System.Guid("09946356-1179-4f39-b217-69129908c4f8")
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
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 214)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(624, 0)
        Me.BottomRebar1.TabIndex = 8
        '
        'CommandSave
        '
        Me.CommandSave.Image = CType(resources.GetObject("CommandSave.Image"), System.Drawing.Image)
        Me.CommandSave.Key = COMMAND_Save
        Me.CommandSave.Name = COMMAND_Save
        Me.CommandSave.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.CommandSave.ShowTextInContainers = Janus.Windows.UI.InheritableBoolean.[True]
        Me.CommandSave.Text = "O&K"
        Me.CommandSave.ToolTipText = "Confirm"
        '
        'CommandClose
        '
        Me.CommandClose.Image = CType(resources.GetObject("CommandClose.Image"), System.Drawing.Image)
        Me.CommandClose.Key = COMMAND_Close
        Me.CommandClose.Name = COMMAND_Close
        Me.CommandClose.Text = "Cancel"
        Me.CommandClose.ToolTipText = "Cancel Window"
        '
        'CommandBlank
        '
        Me.CommandBlank.CommandType = Janus.Windows.UI.CommandBars.CommandType.ControlContainer
        Me.CommandBlank.Key = "CommandBlank"
        Me.CommandBlank.Name = "CommandBlank"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.MainCommandManager
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 0)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 214)
        Me.LeftRebar1.TabIndex = 6
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.MainCommandManager
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(624, 0)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 214)
        Me.RightRebar1.TabIndex = 7
        '
        'CommandSave1
        '
        Me.CommandSave1.Key = COMMAND_Save
        Me.CommandSave1.Name = "CommandSave1"
        '
        'CommandClose1
        '
        Me.CommandClose1.Key = COMMAND_Close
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
        'WorkOrderOutQuantityPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.TopRebar1)
        Me.Controls.Add(Me.LeftRebar1)
        Me.Controls.Add(Me.RightRebar1)
        Me.Controls.Add(Me.BottomRebar1)
        Me.FirstFocusControl = Me.RatioEditBox
        Me.Name = "WorkOrderOutQuantityPane"
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(624, 214)
        Me.Title = "Add/Edit Entry Quantities"
        Me.MainPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.UiCommandBarAsset, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiCommandBarAsset As Janus.Windows.UI.CommandBars.UICommandBar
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
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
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
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RemarksEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents LabelPostType As System.Windows.Forms.Label
    Friend WithEvents LabelEntryDate As System.Windows.Forms.Label
    Friend WithEvents LabelRatio As System.Windows.Forms.Label
    Friend WithEvents LabelCondition As System.Windows.Forms.Label
    Friend WithEvents LabelLocation As System.Windows.Forms.Label
    Friend WithEvents LocationEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EntryDateEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents RatioEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ConditionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LabelExpectedPackageQuantity As System.Windows.Forms.Label
    Friend WithEvents LabelExpectedItemQuantity As System.Windows.Forms.Label
    Friend WithEvents IntegerUpDownActualItemQuantity As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents IntegerUpDownActualPackageQuantity As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents LabelActualPackageQuantity As System.Windows.Forms.Label
    Friend WithEvents LabelActualItemQuantity As System.Windows.Forms.Label
    Friend WithEvents IntegerUpDownExpectedPackageQuantity As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents IntegerUpDownExpectedItemQuantity As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents PostTypeUiComboBox As Obtavo.Windows.Forms.ComboBox

End Class
End Namespace
