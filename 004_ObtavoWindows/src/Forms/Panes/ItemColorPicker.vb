Namespace Forms.Panes
Partial Public Class ItemColorPicker
    Inherits GenericPane

    ''' <summary>
    ''' Builds the OK and Cancel command bar above the colour palette.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Pane Management "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = False
    End Sub

#End Region


End Class
End Namespace
