Partial Class EditBoxControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.ComponentModel.Browsable(False)> _
    Friend WithEvents _InternalEditBox As Janus.Windows.GridEX.EditControls.EditBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._InternalEditBox = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SuspendLayout()
        '
        '_InternalEditBox
        '
        Me._InternalEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me._InternalEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me._InternalEditBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me._InternalEditBox.Location = New System.Drawing.Point(0, 0)
        Me._InternalEditBox.Multiline = True
        Me._InternalEditBox.Name = "InternalEditBox"
        Me._InternalEditBox.Size = New System.Drawing.Size(180, 20)
        Me._InternalEditBox.TabIndex = 0
        Me._InternalEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'EditBoxControl
        '
        Me.Controls.Add(Me._InternalEditBox)
        Me.Name = "EditBoxControl"
        Me.Size = New System.Drawing.Size(180, 20)
        Me.ResumeLayout(False)

    End Sub

End Class
