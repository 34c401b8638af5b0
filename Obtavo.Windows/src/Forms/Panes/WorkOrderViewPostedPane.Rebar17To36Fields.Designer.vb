Imports Obtavo.WinControls
Namespace Forms.Panes
Partial Public Class WorkOrderViewPostedPane
    Inherits GenericPane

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
    Friend WithEvents RightRebar21 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar22 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar22 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar22 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrdersInDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CommandLookForTxt As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TopRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPackingList As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar36 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar36 As Janus.Windows.UI.CommandBars.UIRebar
End Class
End Namespace
