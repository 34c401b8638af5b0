Namespace Forms.Panes
    Partial Public Class WorkOrderReadOnlyAddEditPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        Friend WithEvents EditBox3 As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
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
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents ContentPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
        Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
        Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand

        Friend WithEvents GridServicePrice As DataGrid
        Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents UiGroupBoxWorkOrderData As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents DataGridReferences As DataGrid
        Friend WithEvents UiComboBoxShipFrom As Janus.Windows.EditControls.UIComboBox
        Friend WithEvents UiComboBoxBillTo As Janus.Windows.EditControls.UIComboBox
        Friend WithEvents UiComboBoxShipTo As Janus.Windows.EditControls.UIComboBox
        Friend WithEvents LabelShipTo As System.Windows.Forms.Label
        Friend WithEvents LabelBillTo As System.Windows.Forms.Label
        Friend WithEvents LabelShipFrom As System.Windows.Forms.Label
        Friend WithEvents CalendarComboWorkOrderDate As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents LabelWorkOrderdate As System.Windows.Forms.Label
        Friend WithEvents LabelOrderNumber As System.Windows.Forms.Label
        Friend WithEvents LabelEnteredBy As System.Windows.Forms.Label

    End Class
End Namespace
