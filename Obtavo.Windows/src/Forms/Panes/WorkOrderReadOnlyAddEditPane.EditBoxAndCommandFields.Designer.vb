Namespace Forms.Panes
Partial Public Class WorkOrderReadOnlyAddEditPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents LabelOwner As System.Windows.Forms.Label
    Friend WithEvents LabelCompletedDate As System.Windows.Forms.Label
    Friend WithEvents DataGridWorkOrderItems As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents UiTabPageWorkOrderItems As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CommandPrintWOReferences As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintSippingReferences As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWOReferences As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupBySippingReferences As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintSippingReferences1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintWOReferences1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupBySippingReferences1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandGroupByWOReferences1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CalendarComboCompletedDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents EditBoxOrderNumber As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxEnteredBy As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxOwner As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxRemarks As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxShipFrom As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxBillTo As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxShipTo As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents WODetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents WorkOrderCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ClassPanel As System.Windows.Forms.Panel
    Friend WithEvents CarrierInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents NumberOfPalletsLabel As System.Windows.Forms.Label
    Friend WithEvents ImporterExporterLabel As System.Windows.Forms.Label
    Friend WithEvents ClassesDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CarrierInfoDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents NumberOfPalletsEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents CustomBrokerEditBox As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents GeneralInfoTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GeneralInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents WOandClassPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrint1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator5 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ShippingInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
End Class
End Namespace
