Namespace Forms.Panes
Partial Public Class WorkOrderAddEditPane
    Inherits GenericPane
    Friend WithEvents EditBoxEnteredBy As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents EditBoxOrderNumber As Obtavo.Windows.Forms.EditBoxControl
    Friend WithEvents UiComboBoxShipTo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiComboBoxShipFrom As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiComboBoxBillTo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents WODetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents ShippingInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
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
    Friend WithEvents ShipFromLabel As System.Windows.Forms.Label
    Friend WithEvents ShipToLabel As System.Windows.Forms.Label
    Friend WithEvents BillToLabel As System.Windows.Forms.Label
    Friend WithEvents AttentioLabel2 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel1 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel3 As System.Windows.Forms.Label
    Friend WithEvents AttentionShipToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShippedFromEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionBillingInfoEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CarrierInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents GeneralInfoTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents GeneralInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents WOandClassPanel As System.Windows.Forms.Panel
    Friend WithEvents ClassPanel As System.Windows.Forms.Panel
    Friend WithEvents RemoveClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ImporterExporterComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents NumberOfPalletsLabel As System.Windows.Forms.Label
    Friend WithEvents ImporterExporterLabel As System.Windows.Forms.Label
    Friend WithEvents ClassesDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents EditShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents RemoveShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ClassInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
End Class
End Namespace
