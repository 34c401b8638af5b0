Namespace Forms.Panes
Partial Class WorkOrderAddEditPane
	Inherits GenericPane

    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiButtonDeleteReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents CommandPost1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiButtonEditReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents CommandPostWithPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents DataGridReferences As DataGrid
    Friend WithEvents GridServicePrice As DataGrid
    Friend WithEvents WorkOrderTypeUiGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents AddWorkOrderInUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents CommandRefersh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiTabPageWorkOrdersItem As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents DataGridWorkOrderItems As DataGrid
    Friend WithEvents UiTabGeneral As Janus.Windows.UI.Tab.UITab
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddWorkOrderOutUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents RemoveItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddItemButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents DeleteServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridShippingReferences As DataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EditBoxShipFrom As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBoxBillTo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBoxShipTo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CommandPrintShipingReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWOReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintSipingReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPreintWOReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandWOReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandShippingReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandShippingReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandWOReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefersh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CalendarComboCompletedDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents EditBoxOwner As EditBoxControl
    Friend WithEvents EditBoxRemarks As EditBoxControl
End Class
End Namespace
