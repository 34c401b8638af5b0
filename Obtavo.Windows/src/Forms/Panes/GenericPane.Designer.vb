Namespace Forms.Panes
    Partial Class GenericPane

#Region " IDisposable Functions "
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Me._TaskBroadcaster = Nothing

            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If

            MyBase.Dispose(disposing)
            GC.Collect()

        End Sub
#End Region

#Region " InitializeComponent() "
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            '
            'GenericPane
            '
            Me.SuspendLayout()
            Me.BackColor = System.Drawing.Color.FromArgb(CType(248, Byte), CType(248, Byte), CType(247, Byte))
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
            Me.Name = "GenericPane"
            Me.Size = New System.Drawing.Size(800, 600)
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
