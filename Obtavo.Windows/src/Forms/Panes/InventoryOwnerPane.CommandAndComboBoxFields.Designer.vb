Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

#Region "Windows Designer Generate Code."

        Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents PricingTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents DataGridPricesList As DataGrid
        Friend WithEvents UiButtonAddService As Janus.Windows.EditControls.UIButton
        Friend WithEvents EditServiceButton As Janus.Windows.EditControls.UIButton
        Friend WithEvents DeleteServiceButton As Janus.Windows.EditControls.UIButton
        Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents StateComboBox As ComboBox
        Friend WithEvents ShippingStateComboBox As ComboBox
        Friend WithEvents BillingStateComboBox As ComboBox
        Friend WithEvents ShippingCountryComboBox As ComboBox
        Friend WithEvents BillingCountryComboBox As ComboBox
        Friend WithEvents CountryComboBox As ComboBox
        Friend WithEvents SippAndBillDataPanel As System.Windows.Forms.Panel
        Friend WithEvents CollapseExpandCommandBar As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSaveAndLogin As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents FinancialTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents FinancialPanel As System.Windows.Forms.Panel
        Friend WithEvents PricingGroupBox As Janus.Windows.EditControls.UIGroupBox
        Friend WithEvents CurrencyComboBox As ComboBox
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents CountersUiTabPage As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents CountersPanel As System.Windows.Forms.Panel
        Friend WithEvents CommandSaveAndLogin1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents StatusComboBox As ComboBox
        Friend WithEvents LabelStatus As System.Windows.Forms.Label
        Friend WithEvents CountersDataGrid As DataGrid
#End Region

    End Class
End Namespace
