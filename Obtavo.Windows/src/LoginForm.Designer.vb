<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits Obtavo.Windows.TaskForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents NextButton As Janus.Windows.EditControls.UIButton
    Public WithEvents PreviousButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents PanePanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents PasswordButton As System.Windows.Forms.LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LoginForm))
        Me.NextButton = New Janus.Windows.EditControls.UIButton
        Me.PreviousButton = New Janus.Windows.EditControls.UIButton
        Me.PanePanel = New System.Windows.Forms.Panel
        Me.ButtonPanel = New System.Windows.Forms.Panel
        Me.PasswordButton = New System.Windows.Forms.LinkLabel
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'NextButton
        '
        Me.NextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.NextButton.Location = New System.Drawing.Point(224, 8)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(96, 24)
        Me.NextButton.TabIndex = 25
        Me.NextButton.Text = "&Login"
        '
        'PreviousButton
        '
        Me.PreviousButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviousButton.CausesValidation = False
        Me.PreviousButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PreviousButton.Location = New System.Drawing.Point(120, 8)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(96, 24)
        Me.PreviousButton.TabIndex = 26
        Me.PreviousButton.Text = "E&xit"
        '
        'PanePanel
        '
        Me.PanePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanePanel.Location = New System.Drawing.Point(0, 0)
        Me.PanePanel.Name = "PanePanel"
        Me.PanePanel.Size = New System.Drawing.Size(334, 138)
        Me.PanePanel.TabIndex = 27
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.PasswordButton)
        Me.ButtonPanel.Controls.Add(Me.NextButton)
        Me.ButtonPanel.Controls.Add(Me.PreviousButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 98)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(334, 40)
        Me.ButtonPanel.TabIndex = 28
        '
        'PasswordButton
        '
        Me.PasswordButton.ActiveLinkColor = System.Drawing.Color.Blue
        Me.PasswordButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PasswordButton.LinkColor = System.Drawing.Color.Blue
        Me.PasswordButton.Location = New System.Drawing.Point(8, 8)
        Me.PasswordButton.Name = "PasswordButton"
        Me.PasswordButton.TabIndex = 27
        Me.PasswordButton.TabStop = True
        Me.PasswordButton.Text = "Change &Password"
        Me.PasswordButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PasswordButton.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LoginForm
        '
        Me.AcceptButton = Me.NextButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.PreviousButton
        Me.ClientSize = New System.Drawing.Size(334, 138)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.PanePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "LoginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WMSmart-Login"
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
