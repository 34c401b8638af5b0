Partial Public Class [TreeView]
   Inherits System.Windows.Forms.TreeView

   Private components As System.ComponentModel.IContainer  'Required by the Windows Form Designer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
       '
       'TreeView
       '
       Me.HideSelection = False
       Me.HotTracking = True
   End Sub

   'UserControl overrides dispose to clean up the component list.
   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
     If disposing Then
       If Not (components Is Nothing) Then
         components.Dispose()
       End If
     End If
     MyBase.Dispose(disposing)
   End Sub

End Class
