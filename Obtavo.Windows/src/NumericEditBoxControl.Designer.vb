Partial Class NumericEditBoxControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CastomNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CastomNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.SuspendLayout()
        '
        'CastomNumericEditBox
        '
        Me.CastomNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.CastomNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.CastomNumericEditBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CastomNumericEditBox.Location = New System.Drawing.Point(0, 0)
        Me.CastomNumericEditBox.Name = "CastomNumericEditBox"
        Me.CastomNumericEditBox.Size = New System.Drawing.Size(336, 20)
        Me.CastomNumericEditBox.TabIndex = 0
        Me.CastomNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.CastomNumericEditBox.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'NumericEditBoxControl
        '
        Me.Controls.Add(Me.CastomNumericEditBox)
        Me.Name = "NumericEditBoxControl"
        Me.Size = New System.Drawing.Size(336, 20)
        Me.ResumeLayout(False)

    End Sub

End Class
