Namespace Forms.Panes

Partial Public Class AddEditWarehousePane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents ContactNameLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneNumberLabel As System.Windows.Forms.Label
    Friend WithEvents MobileNumberLabel As System.Windows.Forms.Label
    Friend WithEvents FaxNumberLabel As System.Windows.Forms.Label
    Friend WithEvents UiTabPageWarehouseSetUp As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LocationsTreeView As Obtavo.Windows.Forms.TreeView
    Friend WithEvents RemoveLocationButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditLocationButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddLocationButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents WarehouseDimensionsPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSaveAndClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents SublocationPanel As System.Windows.Forms.Panel
    Friend WithEvents WarehouseSizeHEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents WarehouseSizeWEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AisleSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents AisleSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents AisleSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents YardSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents YardSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents YardSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DockSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DockSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DockSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DoorSizeDNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DoorSizeWNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents DoorSizeHNumericEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents WarehouseSizeDEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents LabelSizeH As System.Windows.Forms.Label
    Friend WithEvents TotalYardSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalYardSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TotalDockSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
End Class

End Namespace
