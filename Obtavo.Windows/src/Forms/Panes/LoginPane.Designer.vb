Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginPane
    Inherits GenericPane

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UiButtonCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonLogin As Janus.Windows.EditControls.UIButton
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PasswordEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginPane))
        Me.PasswordEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.UsernameEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.MainErrorBox = New MessageSummary
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.MainErrorTextBoxValidator = New TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ContentPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PasswordEditBox
        '
        Me.PasswordEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PasswordEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.PasswordEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.PasswordEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.PasswordEditBox, DataTypeConstants.NoCheck)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.PasswordEditBox, "Password")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.PasswordEditBox, "")
        Me.PasswordEditBox.Location = New System.Drawing.Point(118, 40)
        Me.PasswordEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.PasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.PasswordEditBox, "")
        Me.PasswordEditBox.Name = "PasswordEditBox"
        Me.PasswordEditBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.PasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.PasswordEditBox, False)
        Me.PasswordEditBox.Size = New System.Drawing.Size(180, 20)
        Me.PasswordEditBox.TabIndex = 2
        Me.PasswordEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'UsernameEditBox
        '
        Me.UsernameEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.UsernameEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.UsernameEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.UsernameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.UsernameEditBox, DataTypeConstants.NoCheck)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.UsernameEditBox, "Username")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.UsernameEditBox, "")
        Me.UsernameEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.UsernameEditBox.Location = New System.Drawing.Point(118, 8)
        Me.UsernameEditBox.MaxLength = 50
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.UsernameEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.UsernameEditBox, "")
        Me.UsernameEditBox.Name = "UsernameEditBox"
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.UsernameEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.UsernameEditBox, True)
        Me.UsernameEditBox.Size = New System.Drawing.Size(180, 20)
        Me.UsernameEditBox.TabIndex = 1
        Me.UsernameEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(38, 40)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(100, 23)
        Me.PasswordLabel.TabIndex = 1
        Me.PasswordLabel.Text = "Password:"
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(38, 8)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(100, 23)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "Username:"
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.UsernameEditBox)
        Me.ContentPanel.Controls.Add(Me.PasswordEditBox)
        Me.ContentPanel.Controls.Add(Me.UsernameLabel)
        Me.ContentPanel.Controls.Add(Me.PasswordLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 22)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(336, 74)
        Me.ContentPanel.TabIndex = 26
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "Welcome! Please login..."
        Me.MainErrorBox.CollapsedHeight = 0
        Me.MainErrorBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainErrorBox.ErrorImage = CType(resources.GetObject("MainErrorBox.ErrorImage"), System.Drawing.Image)
        Me.MainErrorBox.ExpandedHeight = 0
        Me.MainErrorBox.InfoImage = CType(resources.GetObject("MainErrorBox.InfoImage"), System.Drawing.Image)
        Me.MainErrorBox.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorBox.IsAlwaysVisible = True
        Me.MainErrorBox.IsCaptionAlwaysVisible = True
        Me.MainErrorBox.IsExpandable = False
        Me.MainErrorBox.Location = New System.Drawing.Point(0, 0)
        Me.MainErrorBox.Name = "MainErrorBox"
        Me.MainErrorBox.Padding = New System.Windows.Forms.Padding(3)
        Me.MainErrorBox.Size = New System.Drawing.Size(336, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 27
        Me.MainErrorBox.VisibilityTimerDelay = 100
        Me.MainErrorBox.Visible = False
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.MainPanel.Controls.Add(Me.ContentPanel)
        Me.MainPanel.Controls.Add(Me.MainErrorBox)
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(336, 96)
        Me.MainPanel.TabIndex = 25
        '
        'MainErrorTextBoxValidator
        '
        Me.MainErrorTextBoxValidator.DisplayControl = Me.MainErrorBox
        Me.MainErrorTextBoxValidator.ErrorProvider = Me.MainErrorProvider
        Me.MainErrorTextBoxValidator.InvalidBackColor = System.Drawing.Color.Empty
        Me.MainErrorTextBoxValidator.TooltipProvider = Nothing
        '
        'MainErrorProvider
        '
        Me.MainErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.MainErrorProvider.ContainerControl = Me
        '
        'LoginPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.FirstFocusControl = Me.UsernameEditBox
        Me.Name = "LoginPane"
        Me.Padding = New System.Windows.Forms.Padding(400, 50, 400, 100)
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(344, 104)
        Me.Title = "WMSmart - Login"
        Me.ContentPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
