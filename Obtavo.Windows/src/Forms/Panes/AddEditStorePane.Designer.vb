Namespace Forms.Panes
Partial Class AddEditStorePane
    Inherits GenericPane

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UiCommandBarStore As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar

#Region "Add Edit Store Pane Command bar"
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBlank As Janus.Windows.UI.CommandBars.UICommand
#End Region

#Region "Add Edit Store Pane Command bar"
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar17 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar18 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar19 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar20 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar20 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar20 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar21 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar21 As Janus.Windows.UI.CommandBars.UIRebar
#End Region

End Class
End Namespace
