Namespace Forms.Panes
Partial Class AddEditStorePane
    Inherits GenericPane

    Friend WithEvents DoorSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DoorSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DockSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DockSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DockSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents YardSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents YardSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents YardSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AisleSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents AisleSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents AisleSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelSizeH As System.Windows.Forms.Label
    Friend WithEvents StoreSizeDEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents StoreSizeWEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumberOfDoorsNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumberOfAislesNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents StoreSizeHEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents LabelNumberOfAisles As System.Windows.Forms.Label
    Friend WithEvents NumberOfDoorsLabel As System.Windows.Forms.Label
    Friend WithEvents YardPriceLabel As System.Windows.Forms.Label
    Friend WithEvents DockSizeLabel As System.Windows.Forms.Label
    Friend WithEvents AisleSizeLabel As System.Windows.Forms.Label
    Friend WithEvents DoorSizeLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents StoreDataPanel As System.Windows.Forms.Panel
    Friend WithEvents StoreDefinitionGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ZipEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents MobileNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents PhoneNumberEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ContactNameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents CityEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents FaxEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AddressEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents ContactNameLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneNumberLabel As System.Windows.Forms.Label
    Friend WithEvents MobileNumberLabel As System.Windows.Forms.Label
    Friend WithEvents FaxNumberLabel As System.Windows.Forms.Label
    Friend WithEvents TotalSizeCFEditBox As NumericBoxControl
    Friend WithEvents TotalStoreSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
End Namespace
