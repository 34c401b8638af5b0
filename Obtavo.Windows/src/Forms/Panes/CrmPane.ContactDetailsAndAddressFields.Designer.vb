Namespace Forms.Panes
Partial Public Class CrmPane
    Inherits GenericPane

    Friend WithEvents ProfessionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AssistantNameLabel As System.Windows.Forms.Label
    Friend WithEvents ProfessionLabel As System.Windows.Forms.Label
    Friend WithEvents DepartmentEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficeNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DepartmentLabel As System.Windows.Forms.Label
    Friend WithEvents OfficeLabel As System.Windows.Forms.Label
    Friend WithEvents EditBoxItemCategory As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DataGridAliase As DataGrid
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
    Friend WithEvents BillingSameCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents ShippingSameCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents StateComboBox As ComboBox
    Friend WithEvents CountryComboBox As ComboBox
    Friend WithEvents ShippingStateComboBox As ComboBox
    Friend WithEvents BillingStateComboBox As ComboBox
    Friend WithEvents ShippingCountryComboBox As ComboBox
    Friend WithEvents BillingCountryComboBox As ComboBox
    Friend WithEvents UiComboBoxStatus As ComboBox
    Friend WithEvents ShippAndBillDataPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ContactCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents PriceListTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents SellBuyUiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents SellTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents BuyTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PriceListPanel As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SellPriceListDataGrid As DataGrid
    Friend WithEvents BuyPriceListDataGrid As DataGrid
    Friend WithEvents AddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ShippingAddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents SellDefaultPLButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents BuyDefaultPLButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents BirthdayCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents BillingAddressEditBox As Janus.Windows.GridEX.EditControls.EditBox

End Class
End Namespace
