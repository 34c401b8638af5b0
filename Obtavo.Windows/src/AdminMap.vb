''' <summary>
''' Creating an instance only runs InitializeComponent, from its parameterless constructor.
''' </summary>
Public Class AdminMap

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
