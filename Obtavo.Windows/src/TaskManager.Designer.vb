<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskManager
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewPager As Janus.Windows.UI.Dock.UIPager

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PreviewPager = New Janus.Windows.UI.Dock.UIPager
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemClose = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PreviewPager
        '
        Me.PreviewPager.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PreviewPager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewPager.FormatStyle.BackColor = System.Drawing.Color.Snow
        Me.PreviewPager.FormatStyle.BackColorAlphaMode = Janus.Windows.UI.AlphaMode.Transparent
        Me.PreviewPager.FormatStyle.BackColorGradient = System.Drawing.Color.GhostWhite
        Me.PreviewPager.FormatStyle.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.Horizontal
        Me.PreviewPager.FormatStyle.Blend = 0.3!
        Me.PreviewPager.FormatStyle.BlendGradient = 0.3!
        Me.PreviewPager.Location = New System.Drawing.Point(0, 0)
        Me.PreviewPager.MinSize = New System.Drawing.Size(1500, 50)
        Me.PreviewPager.Name = "PreviewPager"
        Me.PreviewPager.ScrollMode = Janus.Windows.UI.Dock.ScrollMode.Smooth
        Me.PreviewPager.Size = New System.Drawing.Size(672, 26)
        Me.PreviewPager.TabIndex = 1
        Me.PreviewPager.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemClose})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(101, 26)
        '
        'ToolStripMenuItemClose
        '
        Me.ToolStripMenuItemClose.Name = "ToolStripMenuItemClose"
        Me.ToolStripMenuItemClose.Size = New System.Drawing.Size(100, 22)
        Me.ToolStripMenuItemClose.Text = "Close"
        Me.ToolStripMenuItemClose.ToolTipText = "Close"
        '
        'TaskManager
        '
        Me.Controls.Add(Me.PreviewPager)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Name = "TaskManager"
        Me.Size = New System.Drawing.Size(672, 26)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
