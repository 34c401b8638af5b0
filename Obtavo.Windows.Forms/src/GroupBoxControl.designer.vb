Partial Class GroupBoxControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GeneralGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CollapseButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton As Janus.Windows.EditControls.UIButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupBoxControl))
        Me.GeneralGroupBox = New Janus.Windows.EditControls.UIGroupBox
        Me.CollapseButton = New Janus.Windows.EditControls.UIButton
        Me.ExpandButton = New Janus.Windows.EditControls.UIButton
        CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GeneralGroupBox
        '
        Me.GeneralGroupBox.Controls.Add(Me.CollapseButton)
        Me.GeneralGroupBox.Controls.Add(Me.ExpandButton)
        Me.GeneralGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GeneralGroupBox.FrameStyle = Janus.Windows.EditControls.FrameStyle.Client
        Me.GeneralGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.GeneralGroupBox.Name = "GeneralGroupBox"
        Me.GeneralGroupBox.Size = New System.Drawing.Size(264, 156)
        Me.GeneralGroupBox.TabIndex = 0
        Me.GeneralGroupBox.Text = "  Text"
        '
        'CollapseButton
        '
        Me.CollapseButton.Icon = CType(resources.GetObject("CollapseButton.Icon"), System.Drawing.Icon)
        Me.CollapseButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.CollapseButton.Location = New System.Drawing.Point(0, 0)
        Me.CollapseButton.Name = "CollapseButton"
        Me.CollapseButton.Size = New System.Drawing.Size(13, 13)
        Me.CollapseButton.TabIndex = 20
        Me.CollapseButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'ExpandButton
        '
        Me.ExpandButton.Icon = CType(resources.GetObject("ExpandButton.Icon"), System.Drawing.Icon)
        Me.ExpandButton.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.ExpandButton.Location = New System.Drawing.Point(0, 0)
        Me.ExpandButton.Name = "ExpandButton"
        Me.ExpandButton.Size = New System.Drawing.Size(13, 13)
        Me.ExpandButton.TabIndex = 21
        Me.ExpandButton.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'GroupBoxControl
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Controls.Add(Me.GeneralGroupBox)
        Me.Name = "GroupBoxControl"
        Me.Size = New System.Drawing.Size(264, 156)
        CType(Me.GeneralGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
