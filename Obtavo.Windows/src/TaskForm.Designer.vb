Partial Public Class TaskForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
    Friend WithEvents TransparencyTimer As System.Windows.Forms.Timer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Win Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Win Form Designer
    'It can be modified using the Win Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        CloseTimer = New System.Windows.Forms.Timer(components)
        TransparencyTimer = New System.Windows.Forms.Timer(components)
        Me.SuspendLayout()
        '
        'CloseTimer
        '
        Me.CloseTimer.Interval = 1000
        '
        'TransparencyTimer
        '
        Me.TransparencyTimer.Interval = 50
        '
        'TaskForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Name = "TaskForm"
        Me.Text = "TaskForm"
        Me.ResumeLayout(False)

    End Sub

End Class
