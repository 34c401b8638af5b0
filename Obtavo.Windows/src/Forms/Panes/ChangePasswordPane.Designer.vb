Namespace Forms.Panes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordPane
    Inherits GenericPane

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePasswordPane))
        Me.ConfirmPasswordEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.NewPasswordEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.ConfirmPasswordLabel = New System.Windows.Forms.Label
        Me.NewPasswordLabel = New System.Windows.Forms.Label
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.MainErrorBox = New Obtavo.Windows.Forms.MessageSummary
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.MainErrorTextBoxValidator = New Obtavo.Windows.Forms.TextBoxValidator(Me.components)
        Me.MainErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ContentPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConfirmPasswordEditBox
        '
        Me.ConfirmPasswordEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ConfirmPasswordEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.ConfirmPasswordEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.ConfirmPasswordEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.ConfirmPasswordEditBox, Obtavo.Windows.Forms.DataTypeConstants.TextType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.ConfirmPasswordEditBox, "Confirm Password")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.ConfirmPasswordEditBox, "")
        Me.ConfirmPasswordEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ConfirmPasswordEditBox.Location = New System.Drawing.Point(120, 42)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.ConfirmPasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.ConfirmPasswordEditBox, "")
        Me.ConfirmPasswordEditBox.Name = "ConfirmPasswordEditBox"
        Me.ConfirmPasswordEditBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.ConfirmPasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.ConfirmPasswordEditBox, True)
        Me.ConfirmPasswordEditBox.Size = New System.Drawing.Size(180, 20)
        Me.ConfirmPasswordEditBox.TabIndex = 3
        Me.ConfirmPasswordEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'NewPasswordEditBox
        '
        Me.NewPasswordEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.NewPasswordEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.MainErrorTextBoxValidator.SetConstrainToList(Me.NewPasswordEditBox, False)
        Me.MainErrorTextBoxValidator.SetCustomValidationEnabled(Me.NewPasswordEditBox, True)
        Me.MainErrorTextBoxValidator.SetDataType(Me.NewPasswordEditBox, Obtavo.Windows.Forms.DataTypeConstants.TextType)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NewPasswordEditBox, "New Password")
        Me.MainErrorTextBoxValidator.SetEmptyText(Me.NewPasswordEditBox, "")
        Me.NewPasswordEditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NewPasswordEditBox.Location = New System.Drawing.Point(120, 11)
        Me.MainErrorTextBoxValidator.SetMaxValue(Me.NewPasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetMinValue(Me.NewPasswordEditBox, "")
        Me.NewPasswordEditBox.Name = "NewPasswordEditBox"
        Me.NewPasswordEditBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MainErrorTextBoxValidator.SetRegularExpression(Me.NewPasswordEditBox, "")
        Me.MainErrorTextBoxValidator.SetRequired(Me.NewPasswordEditBox, True)
        Me.NewPasswordEditBox.Size = New System.Drawing.Size(180, 20)
        Me.NewPasswordEditBox.TabIndex = 1
        Me.NewPasswordEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'ConfirmPasswordLabel
        '
        Me.ConfirmPasswordLabel.Location = New System.Drawing.Point(24, 41)
        Me.ConfirmPasswordLabel.Name = "ConfirmPasswordLabel"
        Me.ConfirmPasswordLabel.Size = New System.Drawing.Size(100, 23)
        Me.ConfirmPasswordLabel.TabIndex = 2
        Me.ConfirmPasswordLabel.Text = "Confirm Password:"
        '
        'NewPasswordLabel
        '
        Me.NewPasswordLabel.Location = New System.Drawing.Point(24, 10)
        Me.NewPasswordLabel.Name = "NewPasswordLabel"
        Me.NewPasswordLabel.Size = New System.Drawing.Size(100, 23)
        Me.NewPasswordLabel.TabIndex = 0
        Me.NewPasswordLabel.Text = "New Password:"
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.NewPasswordEditBox)
        Me.ContentPanel.Controls.Add(Me.ConfirmPasswordEditBox)
        Me.ContentPanel.Controls.Add(Me.NewPasswordLabel)
        Me.ContentPanel.Controls.Add(Me.ConfirmPasswordLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 22)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.ContentPanel.Size = New System.Drawing.Size(336, 74)
        Me.ContentPanel.TabIndex = 1
        '
        'MainErrorBox
        '
        Me.MainErrorBox.Caption = "Please enter a new password..."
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
        Me.MainErrorBox.Size = New System.Drawing.Size(336, 22)
        Me.MainErrorBox.Splitter = Nothing
        Me.MainErrorBox.TabIndex = 0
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
        'ChangePasswordPane
        '
        Me.Controls.Add(Me.MainPanel)
        Me.FirstFocusControl = Me.NewPasswordEditBox
        Me.Name = "ChangePasswordPane"
        Me.Padding = New System.Windows.Forms.Padding(400, 50, 400, 100)
        Me.PaneErrorBox = Me.MainErrorBox
        Me.PaneErrorProvider = Me.MainErrorProvider
        Me.PaneValidator = Me.MainErrorTextBoxValidator
        Me.Size = New System.Drawing.Size(341, 98)
        Me.Title = "WMSmart - Change Password"
        Me.ContentPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        CType(Me.MainErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiButtonCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonLogin As Janus.Windows.EditControls.UIButton
    Friend WithEvents NewPasswordEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ConfirmPasswordEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ConfirmPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents NewPasswordLabel As System.Windows.Forms.Label

End Class
End Namespace
