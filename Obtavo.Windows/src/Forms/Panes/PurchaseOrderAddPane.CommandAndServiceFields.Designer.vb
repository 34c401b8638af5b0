Namespace Forms.Panes
Partial Public Class PurchaseOrderAddPane
    Inherits GenericPane

    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandBillOfLading As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPost1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents CommandPostWithPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostNoPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPostWithPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents GridServicePrice As Obtavo.Windows.Forms.DataGrid
    
    Friend WithEvents WorkOrderTypeUiGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents AddWorkOrderInUiButton As Janus.Windows.EditControls.UIButton

    Friend WithEvents CommandRefersh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiTabGeneral As Janus.Windows.UI.Tab.UITab
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddWorkOrderOutUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents DeleteServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CommandPrintSipingReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPreintWOReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintSipingReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPreintWOReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandWOReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandShippingReference As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandShippingReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandWOReference1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefersh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CalendarComboCompletedDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents EditBoxOwner As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxRemarks As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxEnteredBy As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxOrderNumber As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents WODetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents WorkOrderCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AddServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents Separator4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiGroupBoxWorkOrderData As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiButtonDeleteReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonEditReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridReferences As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiButtonRemoveShippingReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonEditShippingReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddShippingReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridShippingReferences As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents ShippingInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents LabelShipFrom As System.Windows.Forms.Label
    Friend WithEvents LabelShipTo As System.Windows.Forms.Label
    Friend WithEvents LabelBillTo As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents POItemsPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectPIGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SelectItemGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents AddItemGroupBox As Janus.Windows.EditControls.UIGroupBox
End Class
End Namespace
