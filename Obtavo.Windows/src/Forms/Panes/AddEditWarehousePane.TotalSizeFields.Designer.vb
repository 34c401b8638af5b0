Namespace Forms.Panes
Partial Class AddEditWarehousePane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    Friend WithEvents TotalDockSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TotalDoorSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalDoorSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TotalAisleSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalAisleSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TotalSizeCFEditBox As Obtavo.Windows.Forms.NumericBoxControl
    Friend WithEvents TotalWarehouseSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents CUINLabel As System.Windows.Forms.Label
    Friend WithEvents CUFTLabel As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TotalSizeInchLabel As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LocationTreePanel As System.Windows.Forms.Panel
    Friend WithEvents StateComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents CountryComboBox As Obtavo.Windows.Forms.ComboBox
End Class
End Namespace
