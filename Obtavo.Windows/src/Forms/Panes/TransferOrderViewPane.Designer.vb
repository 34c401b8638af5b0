Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls.UI.Command
Imports Obtavo.WinControls.UI.Command.Core
Imports Obtavo.WinControls.UI.Core
Imports Obtavo.WinControls.UI.Validator
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar
Imports Obtavo.Windows.Forms.Themes
Imports System.Drawing.Drawing2D
Imports System.Drawing.Design

Namespace Forms.Panes
    Partial Public Class TransferOrderViewPane
        Inherits GenericPane

        Friend WithEvents LeftRebar8 As UIRebar
        Friend WithEvents RightRebar8 As UIRebar
        Friend WithEvents TopRebar9 As UIRebar
        Friend WithEvents LeftRebar9 As UIRebar
        Friend WithEvents RightRebar9 As UIRebar
        Friend WithEvents TopRebar10 As UIRebar
        Friend WithEvents LeftRebar10 As UIRebar
        Friend WithEvents RightRebar10 As UIRebar
        Friend WithEvents TopRebar11 As UIRebar
        Friend WithEvents LeftRebar11 As UIRebar
        Friend WithEvents RightRebar11 As UIRebar
        Friend WithEvents TopRebar12 As UIRebar
        Friend WithEvents LeftRebar12 As UIRebar
        Friend WithEvents RightRebar12 As UIRebar
        Friend WithEvents MainErrorProvider As ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
        Friend WithEvents MainCommandManager As UICommandManager
        Friend WithEvents TopRebar13 As UIRebar
        Friend WithEvents LeftRebar13 As UIRebar
        Friend WithEvents RightRebar13 As UIRebar
        Friend WithEvents TopRebar14 As UIRebar
        Friend WithEvents LeftRebar14 As UIRebar
        Friend WithEvents RightRebar14 As UIRebar
        Friend WithEvents CommandEditWorkOrder1 As UICommand
        Friend WithEvents CommandExit1 As UICommand
        Friend WithEvents TopRebar15 As UIRebar
        Friend WithEvents BottomRebar2 As UIRebar
        Friend WithEvents LeftRebar15 As UIRebar
        Friend WithEvents RightRebar15 As UIRebar
        Friend WithEvents CommandPost As UICommand
        Friend WithEvents CommandPostNoPrint As UICommand
        Friend WithEvents CommandPostWithPrint As UICommand
        Friend WithEvents CommandPostNoPrint1 As UICommand
        Friend WithEvents CommandPostWithPrint1 As UICommand
        Friend WithEvents CommandPrintGrid As UICommand
        Friend WithEvents CommandLookForTxt As UICommand
        Friend WithEvents CommandSearch As UICommand
        Friend WithEvents CommandAdd1 As UICommand
        Friend WithEvents CommandEdit1 As UICommand
        Friend WithEvents CommandClose1 As UICommand
        Friend WithEvents Separator1 As UICommand
        Friend WithEvents CommandPrintGrid1 As UICommand
        Friend WithEvents Separator2 As UICommand
        Friend WithEvents CommandLookFor1 As UICommand
        Friend WithEvents CommandLookForTxt1 As UICommand
        Friend WithEvents CommandPost1 As UICommand
        Friend WithEvents EditBoxCompletedDate As EditBox
        Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
        Friend WithEvents CommandAddWoIn As UICommand
        Friend WithEvents CommandAddWoOut As UICommand
        Friend WithEvents CommandRefresh1 As UICommand
        Friend WithEvents CommandPrintWorkOrder2 As UICommand
        Friend WithEvents CommandPrintWorkOrder3 As UICommand
        Friend WithEvents CommandBillOfLading As UICommand
        Friend WithEvents CommandBillOfLading1 As UICommand
        Friend WithEvents CommandPackingList As UICommand
        Friend WithEvents CommandPackingList1 As UICommand

        Friend WithEvents DataGridWorkOrders As DataGrid
        Friend WithEvents TransferOrderCommandBar As UICommandBar
        Friend WithEvents PrintTOCommandBar As UICommandBar
        Friend WithEvents CommandCollapse As UICommand
        Friend WithEvents CommandExpand As UICommand
        Friend WithEvents CollapseExpandCommandBar As UICommandBar
        Friend WithEvents CommandExpand1 As UICommand
        Friend WithEvents CommandCollapse1 As UICommand
    End Class
End Namespace
