''' <summary>
''' A Windows Forms user control whose constructor only calls InitializeComponent.
''' </summary>
Public Class UserMap
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
