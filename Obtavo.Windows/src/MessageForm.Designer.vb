Partial Class MessageForm
    Inherits TaskForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanePanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Public WithEvents Button1 As Janus.Windows.EditControls.UIButton
    Public WithEvents Button2 As Janus.Windows.EditControls.UIButton
    Public WithEvents ReportButton As Janus.Windows.EditControls.UIButton
    Public WithEvents Button3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents MessageBox As Obtavo.Windows.Forms.Panes.MessageBoxPane
    Friend WithEvents MiscButtonsPanel As System.Windows.Forms.Panel
    Friend WithEvents ResultButtonsPanel As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New Janus.Windows.EditControls.UIButton
        Me.Button2 = New Janus.Windows.EditControls.UIButton
        Me.PanePanel = New System.Windows.Forms.Panel
        Me.MessageBox = New Obtavo.Windows.Forms.Panes.MessageBoxPane
        Me.ButtonPanel = New System.Windows.Forms.Panel
        Me.MiscButtonsPanel = New System.Windows.Forms.Panel
        Me.ReportButton = New Janus.Windows.EditControls.UIButton
        Me.ResultButtonsPanel = New System.Windows.Forms.Panel
        Me.Button3 = New Janus.Windows.EditControls.UIButton
        Me.PanePanel.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.MiscButtonsPanel.SuspendLayout()
        Me.ResultButtonsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(8, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 20)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "&Yes"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.CausesValidation = False
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(80, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 20)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "&No"
        '
        'PanePanel
        '
        Me.PanePanel.Controls.Add(Me.MessageBox)
        Me.PanePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanePanel.Location = New System.Drawing.Point(0, 0)
        Me.PanePanel.Name = "PanePanel"
        Me.PanePanel.Size = New System.Drawing.Size(434, 160)
        Me.PanePanel.TabIndex = 27
        '
        'MessageBox
        '
        Me.MessageBox.ActiveNode = Nothing
        Me.MessageBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MessageBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageBox.Details = New String(-1) {}
        Me.MessageBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageBox.FirstFocusControl = Nothing
        Me.MessageBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageBox.IsAsyncMethod = False
        Me.MessageBox.IsModified = False
        Me.MessageBox.Location = New System.Drawing.Point(0, 0)
        Me.MessageBox.MessageType = Obtavo.Windows.Forms.TaskBroadcaster.MessageType.[Event]
        Me.MessageBox.Name = "MessageBox"
        Me.MessageBox.PaneErrorBox = Nothing
        Me.MessageBox.PaneErrorProvider = Nothing
        Me.MessageBox.PaneValidator = Nothing
        Me.MessageBox.Size = New System.Drawing.Size(434, 160)
        Me.MessageBox.Subtitle = "Message Subtitle"
        Me.MessageBox.TabIndex = 0
        Me.MessageBox.ThreadsCount = 0
        Me.MessageBox.Title = "Message Title"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.MiscButtonsPanel)
        Me.ButtonPanel.Controls.Add(Me.ResultButtonsPanel)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 160)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(434, 32)
        Me.ButtonPanel.TabIndex = 28
        '
        'MiscButtonsPanel
        '
        Me.MiscButtonsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MiscButtonsPanel.Controls.Add(Me.ReportButton)
        Me.MiscButtonsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MiscButtonsPanel.Location = New System.Drawing.Point(0, 0)
        Me.MiscButtonsPanel.Name = "MiscButtonsPanel"
        Me.MiscButtonsPanel.Size = New System.Drawing.Size(186, 32)
        Me.MiscButtonsPanel.TabIndex = 30
        '
        'ReportButton
        '
        Me.ReportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReportButton.CausesValidation = False
        Me.ReportButton.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.ReportButton.Location = New System.Drawing.Point(8, 4)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(120, 20)
        Me.ReportButton.TabIndex = 27
        Me.ReportButton.Text = "&Submit Bug Report"
        Me.ReportButton.Visible = False
        '
        'ResultButtonsPanel
        '
        Me.ResultButtonsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ResultButtonsPanel.Controls.Add(Me.Button3)
        Me.ResultButtonsPanel.Controls.Add(Me.Button1)
        Me.ResultButtonsPanel.Controls.Add(Me.Button2)
        Me.ResultButtonsPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.ResultButtonsPanel.Location = New System.Drawing.Point(186, 0)
        Me.ResultButtonsPanel.Name = "ResultButtonsPanel"
        Me.ResultButtonsPanel.Size = New System.Drawing.Size(248, 32)
        Me.ResultButtonsPanel.TabIndex = 29
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.CausesValidation = False
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(152, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 20)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "&Cancel"
        '
        'MessageForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanePanel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WMSmart"
        Me.PanePanel.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        Me.MiscButtonsPanel.ResumeLayout(False)
        Me.ResultButtonsPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
