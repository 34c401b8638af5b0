Partial Class MainAppForm
    Inherits TaskForm

    Friend WithEvents RightRebar173 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar174 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar174 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar174 As Janus.Windows.UI.CommandBars.UIRebar

End Class
