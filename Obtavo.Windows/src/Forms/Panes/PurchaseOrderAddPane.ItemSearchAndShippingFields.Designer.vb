Namespace Forms.Panes
Partial Public Class PurchaseOrderAddPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Windows Form Designer generated code "

    Friend WithEvents SearchByComboBox As ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PriceListComboBox As ComboBox
    Friend WithEvents CurrencyComboBox As ComboBox
    Friend WithEvents POEntriesDataGrid As DataGrid
    Friend WithEvents VendorComboBox As ComboBox
    Friend WithEvents VendorEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ShipFromEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents BillToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ShipToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents PurchaseOrderInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GeneralInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents WOandShippRefPanel As System.Windows.Forms.Panel
    Friend WithEvents ExpandButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents TabPageWorkOrdersItem As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GeneralInfoTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TotalComboBox As ComboBox
    Friend WithEvents PaymentTermsComboBox As ComboBox
    Friend WithEvents AuthorizedByComboBox As ComboBox
    Friend WithEvents ComboBoxRequestor As ComboBox
    Friend WithEvents POStatusComboBox As ComboBox
    Friend WithEvents HandlingComboBox As ComboBox
    Friend WithEvents FreightComboBox As ComboBox
    Friend WithEvents TaxComboBox As ComboBox
    Friend WithEvents SubtotalComboBox As ComboBox
    Friend WithEvents SalesPersonComboBox As ComboBox
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentTermsLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents SubtotalLabel As System.Windows.Forms.Label
    Friend WithEvents FreightLabel As System.Windows.Forms.Label
    Friend WithEvents HandlingLabel As System.Windows.Forms.Label
    Friend WithEvents POStatusLabel As System.Windows.Forms.Label
    Friend WithEvents SalesPersonLabel As System.Windows.Forms.Label
    Friend WithEvents RequestorLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorizedByLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsMultiColumnCombo As ComboBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CollapseButton13 As Janus.Windows.EditControls.UIButton
    Friend WithEvents AttentionBillingInfoEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShippedFromEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentionShipToEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AttentioLabel2 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel1 As System.Windows.Forms.Label
    Friend WithEvents AttentionLabel3 As System.Windows.Forms.Label
    Friend WithEvents EditBox4 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericEditBox1 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents EditBox5 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox2 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox1 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericEditBox2 As Janus.Windows.GridEX.EditControls.NumericEditBox

#End Region

End Class
End Namespace
