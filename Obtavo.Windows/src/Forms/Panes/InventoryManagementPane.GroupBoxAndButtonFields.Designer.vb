Namespace Forms.Panes

Partial Class InventoryManagementPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents PriceListBuyGrid As DataGrid
    Friend WithEvents PriceListSellDataGrid As DataGrid
    Public WithEvents AddPictureButton As Janus.Windows.EditControls.UIButton
    Public WithEvents RemovePictureButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents PictureGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents OtherLanguageDescriptionGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ColorGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents GeneralTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PricingTabPage As Janus.Windows.UI.Tab.UITab
    Friend WithEvents RemoveLanguageUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditLanguageUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddLanguageUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents MovingPanel As System.Windows.Forms.Panel
    Friend WithEvents EditBoxItemCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GenericPricesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GenericBuyPriceNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GenericSellPriceNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents GenericCurrencyComboBox As ComboBox
    Friend WithEvents DimensionsExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DimensionsCollapseButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DimensionsExpandButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DimensionsCollapseButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DimensionsExpandButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents DimensionsCollapseButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents MainDescriptionComboBox As ComboBox
End Class

End Namespace
