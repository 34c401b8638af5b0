Namespace Forms.Panes
Partial Public Class ConsolidatedWorkOrderPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents DataGridReferences As DataGrid
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents AttentionBillingInfoEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShippedFromEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShipToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBoxBillTo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBoxShipFrom As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBoxShipTo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiComboBoxBillTo As ComboBox
    Friend WithEvents UiComboBoxShipFrom As ComboBox
    Friend WithEvents UiComboBoxShipTo As ComboBox
    Friend WithEvents WorkOrderReferenceDataGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GeneralInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton

End Class
End Namespace
