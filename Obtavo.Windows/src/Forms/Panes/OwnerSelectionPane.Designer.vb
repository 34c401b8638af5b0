Namespace Forms.Panes
Partial Class OwnerSelectionPane
    Inherits GenericPane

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OwnerSelectionPane))
        Me.AccountCaptionLabel = New System.Windows.Forms.Label
        Me.OwnerLabel = New System.Windows.Forms.Label
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.MainErrorSplitter = New System.Windows.Forms.Splitter
        Me.OwnerComboBox = New Obtavo.Windows.Forms.ComboBox
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccountCaptionLabel
        '
        Me.AccountCaptionLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AccountCaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.AccountCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AccountCaptionLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccountCaptionLabel.Location = New System.Drawing.Point(17, 16)
        Me.AccountCaptionLabel.Name = "AccountCaptionLabel"
        Me.AccountCaptionLabel.Size = New System.Drawing.Size(308, 22)
        Me.AccountCaptionLabel.TabIndex = 2
        Me.AccountCaptionLabel.Text = "Select an account to work with "
        Me.AccountCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OwnerLabel
        '
        Me.OwnerLabel.BackColor = System.Drawing.Color.Transparent
        Me.OwnerLabel.Location = New System.Drawing.Point(48, 44)
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OwnerLabel.Size = New System.Drawing.Size(100, 23)
        Me.OwnerLabel.TabIndex = 0
        Me.OwnerLabel.Text = "Account:"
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
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "Welcome! Please login..."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(1, 1)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(342, 22)
        Me.MainErrorBox.Splitter = Me.MainErrorSplitter
        Me.MainErrorBox.TabIndex = 28
        Me.MainErrorBox.TabStop = False
        Me.MainErrorBox.VisibilityTimerDelay = 100
        '
        'MainErrorSplitter
        '
        Me.MainErrorSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorSplitter.Location = New System.Drawing.Point(1, 23)
        Me.MainErrorSplitter.Name = "MainErrorSplitter"
        Me.MainErrorSplitter.Size = New System.Drawing.Size(342, 1)
        Me.MainErrorSplitter.TabIndex = 29
        Me.MainErrorSplitter.TabStop = False
        '
        'OwnerComboBox
        '
        Me.OwnerComboBox.AllowDelete = False
        Me.OwnerComboBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.OwnerComboBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.OwnerComboBox, True)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.OwnerComboBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.OwnerComboBox, Obtavo.Windows.Forms.DataTypeConstants.NotSpecified)
        GridEXLayout1.LayoutString = resources.GetString("GridEXLayout1.LayoutString")
        Me.OwnerComboBox.DesignTimeLayout = GridEXLayout1
        Me.OwnerComboBox.DisplayMember = "Name"
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.OwnerComboBox, "Account")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.OwnerComboBox, EMPTYCOMBO_TEXT)
        Me.OwnerComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OwnerComboBox.IsMouseWheelEnabled = True
        Me.OwnerComboBox.Location = New System.Drawing.Point(104, 44)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.OwnerComboBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.OwnerComboBox, "")
        Me.OwnerComboBox.Name = "OwnerComboBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.OwnerComboBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.OwnerComboBox, True)
        Me.OwnerComboBox.SelectedItem = Nothing
        Me.OwnerComboBox.SelectedObject = Nothing
        Me.OwnerComboBox.Size = New System.Drawing.Size(180, 20)
        Me.OwnerComboBox.SortName = Nothing
        Me.OwnerComboBox.TabIndex = 1
        Me.OwnerComboBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.OwnerComboBox.Value = Nothing
        Me.OwnerComboBox.ValueMember = "Id"
        Me.OwnerComboBox.WasSelected = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.White
        Me.ContentPanel.Controls.Add(Me.PictureBox1)
        Me.ContentPanel.Controls.Add(Me.OwnerComboBox)
        Me.ContentPanel.Controls.Add(Me.OwnerLabel)
        Me.ContentPanel.Controls.Add(Me.AccountCaptionLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(1, 24)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(342, 79)
        Me.ContentPanel.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(99, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(145, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'OwnerSelectionPane
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainErrorSplitter)
        Me.Controls.Add(Me.MainErrorBox)
        Me.FirstFocusControl = Me.OwnerComboBox
        Me.Name = "OwnerSelectionPane"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.Size = New System.Drawing.Size(344, 104)
        Me.Title = "WMSmart - Select Account"
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiButtonCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonLogin As Janus.Windows.EditControls.UIButton
    Friend WithEvents OwnerLabel As System.Windows.Forms.Label
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents AccountCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents OwnerComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
End Namespace
