Namespace Forms.Panes
    Partial Class TransferOrderViewPostedPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        Friend WithEvents RightRebar80 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar81 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar81 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar81 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar82 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar82 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar82 As Janus.Windows.UI.CommandBars.UIRebar
    End Class
End Namespace
