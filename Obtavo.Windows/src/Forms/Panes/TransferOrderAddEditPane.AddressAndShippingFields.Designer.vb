Namespace Forms.Panes
Partial Public Class TransferOrderAddEditPane
    Inherits GenericPane

    Friend WithEvents UiComboBoxShipTo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiComboBoxShipFrom As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents UiComboBoxBillTo As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents AddServiceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents Separator4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents AttentionBillingInfoEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShippedFromEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShipToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentioLabel2 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel1 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel3 As System.Windows.Forms.Label
    Friend WithEvents ClassPanel As System.Windows.Forms.Panel
    Friend WithEvents CarrierInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemoveShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents WOandClassPanel As System.Windows.Forms.Panel
    Friend WithEvents ClassInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemoveClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ClassesDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents NumberOfPalletsEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents ImporterExporterComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents NumberOfPalletsLabel As System.Windows.Forms.Label
    Friend WithEvents ImporterExporterLabel As System.Windows.Forms.Label
    Friend WithEvents UiGroupBoxWorkOrderData As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiButtonDeleteReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonEditReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridReferences As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CarrierInfoDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents GeneralInfoTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents ShippingInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GeneralInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
End Class
End Namespace
