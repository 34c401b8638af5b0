Namespace Forms.Panes
Partial Public Class AddEditWarehousePane
    Inherits GenericPane

#Region " Windows Form Designer generated code "

    Friend WithEvents RightRebar22 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiTabAddEditWarehouse As Janus.Windows.UI.Tab.UITab
    Friend WithEvents LabelNumberOfAisles As System.Windows.Forms.Label
    Friend WithEvents TopRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar23 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar24 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar25 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar26 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar27 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar28 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar29 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar30 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LocationsImageList As System.Windows.Forms.ImageList
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar31 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar32 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar33 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar34 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar35 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents WarehouseSetupGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents NumberOfDoorsNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents NumberOfAislesNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents YardPriceLabel As System.Windows.Forms.Label
    Friend WithEvents DockSizeLabel As System.Windows.Forms.Label
    Friend WithEvents AisleSizeLabel As System.Windows.Forms.Label
    Friend WithEvents DoorSizeLabel As System.Windows.Forms.Label
    Friend WithEvents NumberOfDoorsLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents WarehouseDefinitionGroupBox As Janus.Windows.EditControls.UIGroupBox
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

#End Region

End Class
End Namespace
