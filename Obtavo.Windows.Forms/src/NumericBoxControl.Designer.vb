Partial Class NumericBoxControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents InternalNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.InternalNumericEditBox = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.SuspendLayout()
        '
        'InternalNumericEditBox
        '
        Me.InternalNumericEditBox.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.InternalNumericEditBox.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.InternalNumericEditBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InternalNumericEditBox.Location = New System.Drawing.Point(0, 0)
        Me.InternalNumericEditBox.Name = "InternalNumericEditBox"
        Me.InternalNumericEditBox.Size = New System.Drawing.Size(192, 20)
        Me.InternalNumericEditBox.TabIndex = 0
        Me.InternalNumericEditBox.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.InternalNumericEditBox.Value = CType(0, Decimal)
        '
        'NumericBoxControl
        '
        Me.Controls.Add(Me.InternalNumericEditBox)
        Me.Name = "NumericBoxControl"
        Me.Size = New System.Drawing.Size(192, 20)
        Me.ResumeLayout(False)

    End Sub

End Class
