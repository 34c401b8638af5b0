Namespace Forms.Panes
Partial Public Class WarehouseManagerPane
    Inherits GenericPane

    Friend WithEvents ShippingCityLabel As System.Windows.Forms.Label
    Friend WithEvents ShippingStateLabel As System.Windows.Forms.Label
    Friend WithEvents ShippingCountryLabel As System.Windows.Forms.Label
    Friend WithEvents MailingAddressLabel As System.Windows.Forms.Label
    Friend WithEvents GeneralGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents WebPageEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents WebPageLabel As System.Windows.Forms.Label
    Friend WithEvents OfficeFaxEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficeFaxLabel As System.Windows.Forms.Label
    Friend WithEvents OfficePhoneEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents LastNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LastNameLabel As System.Windows.Forms.Label
    Friend WithEvents ZipEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents CityEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents EditAliasButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddAliasButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents MobilePhoneEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents MobilePhoneLabel As System.Windows.Forms.Label
    Friend WithEvents ContactEmailEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContactEmailLabel As System.Windows.Forms.Label
    Friend WithEvents ContactNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContactNameLabel As System.Windows.Forms.Label
    Friend WithEvents BirthdayCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents TitleEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents BirthdayLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents AssistansNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ManagerNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ProfessionEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AssistantNameLabel As System.Windows.Forms.Label
    Friend WithEvents ManagerNameLabel As System.Windows.Forms.Label
    Friend WithEvents ProfessionLabel As System.Windows.Forms.Label
    Friend WithEvents DepartmentEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents OfficeNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents DepartmentLabel As System.Windows.Forms.Label
    Friend WithEvents OfficeLabel As System.Windows.Forms.Label
    Friend WithEvents DataGridAlias As DataGrid
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents BillingSameCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents ShippingSameCheckBox As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents CommandSaveandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents StateComboBox As ComboBox
    Friend WithEvents ShippingStateComboBox As ComboBox
    Friend WithEvents BillingStateComboBox As ComboBox
    Friend WithEvents BillingCountryComboBox As ComboBox
    Friend WithEvents ShippingCountryComboBox As ComboBox
    Friend WithEvents CountryComboBox As ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
End Namespace
