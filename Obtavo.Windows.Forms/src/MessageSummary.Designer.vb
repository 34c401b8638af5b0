Partial Class MessageSummary
    Inherits System.Windows.Forms.UserControl

    'MessageSummary overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ToggleTimer(_VisibilityTimer, False)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Protected WithEvents ExpandCollapseButton As System.Windows.Forms.LinkLabel
    Protected WithEvents ExpandCollapsePanel As System.Windows.Forms.Panel
    Protected WithEvents MessageIconPanel As System.Windows.Forms.Panel
    Protected WithEvents MessageIconImage As System.Windows.Forms.PictureBox
    Protected WithEvents MessageListPanel As System.Windows.Forms.Panel
    Protected WithEvents MessageListBox As System.Windows.Forms.ListBox
    Friend WithEvents MessageIcons As System.Windows.Forms.ImageList
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MessageSummary))
        Me.MessageIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.MessageIconPanel = New System.Windows.Forms.Panel
        Me.MessageIconImage = New System.Windows.Forms.PictureBox
        Me.ExpandCollapsePanel = New System.Windows.Forms.Panel
        Me.ExpandCollapseButton = New System.Windows.Forms.LinkLabel
        Me.MessageListPanel = New System.Windows.Forms.Panel
        Me.MessageListBox = New System.Windows.Forms.ListBox
        Me.MessageIconPanel.SuspendLayout()
        Me.ExpandCollapsePanel.SuspendLayout()
        Me.MessageListPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MessageIcons
        '
        Me.MessageIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.MessageIcons.ImageStream = CType(resources.GetObject("MessageIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MessageIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'MessageIconPanel
        '
        Me.MessageIconPanel.Controls.Add(Me.MessageIconImage)
        Me.MessageIconPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.MessageIconPanel.Location = New System.Drawing.Point(3, 3)
        Me.MessageIconPanel.Name = "MessageIconPanel"
        Me.MessageIconPanel.Size = New System.Drawing.Size(21, 16)
        Me.MessageIconPanel.TabIndex = 13
        '
        'MessageIconImage
        '
        Me.MessageIconImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageIconImage.Image = CType(resources.GetObject("MessageIconImage.Image"), System.Drawing.Image)
        Me.MessageIconImage.Location = New System.Drawing.Point(0, 0)
        Me.MessageIconImage.Name = "MessageIconImage"
        Me.MessageIconImage.Size = New System.Drawing.Size(21, 16)
        Me.MessageIconImage.TabIndex = 1
        Me.MessageIconImage.TabStop = False
        '
        'ExpandCollapsePanel
        '
        Me.ExpandCollapsePanel.Controls.Add(Me.ExpandCollapseButton)
        Me.ExpandCollapsePanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandCollapsePanel.DockPadding.All = 2
        Me.ExpandCollapsePanel.Location = New System.Drawing.Point(573, 3)
        Me.ExpandCollapsePanel.Name = "ExpandCollapsePanel"
        Me.ExpandCollapsePanel.Size = New System.Drawing.Size(64, 16)
        Me.ExpandCollapsePanel.TabIndex = 14
        '
        'ExpandCollapseButton
        '
        Me.ExpandCollapseButton.CausesValidation = False
        Me.ExpandCollapseButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandCollapseButton.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.ExpandCollapseButton.LinkColor = System.Drawing.Color.Blue
        Me.ExpandCollapseButton.Location = New System.Drawing.Point(2, 2)
        Me.ExpandCollapseButton.Name = "ExpandCollapseButton"
        Me.ExpandCollapseButton.Size = New System.Drawing.Size(60, 12)
        Me.ExpandCollapseButton.TabIndex = 0
        Me.ExpandCollapseButton.TabStop = True
        Me.ExpandCollapseButton.Text = "Expand"
        Me.ExpandCollapseButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExpandCollapseButton.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'MessageListPanel
        '
        Me.MessageListPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MessageListPanel.Controls.Add(Me.MessageListBox)
        Me.MessageListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageListPanel.Location = New System.Drawing.Point(24, 3)
        Me.MessageListPanel.Name = "MessageListPanel"
        Me.MessageListPanel.Size = New System.Drawing.Size(549, 16)
        Me.MessageListPanel.TabIndex = 15
        '
        'MessageListBox
        '
        Me.MessageListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MessageListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MessageListBox.CausesValidation = False
        Me.MessageListBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MessageListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageListBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MessageListBox.IntegralHeight = False
        Me.MessageListBox.ItemHeight = 16
        Me.MessageListBox.Location = New System.Drawing.Point(0, 0)
        Me.MessageListBox.Name = "MessageListBox"
        Me.MessageListBox.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.MessageListBox.Size = New System.Drawing.Size(549, 16)
        Me.MessageListBox.TabIndex = 0
        Me.MessageListBox.TabStop = False
        Me.MessageListBox.UseTabStops = False
        '
        'MessageSummary
        '
        Me.Controls.Add(Me.MessageListPanel)
        Me.Controls.Add(Me.ExpandCollapsePanel)
        Me.Controls.Add(Me.MessageIconPanel)
        Me.DockPadding.All = 3
        Me.Name = "MessageSummary"
        Me.Size = New System.Drawing.Size(640, 22)
        Me.MessageIconPanel.ResumeLayout(False)
        Me.ExpandCollapsePanel.ResumeLayout(False)
        Me.MessageListPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
