Imports Obtavo.WinControls

Namespace Forms.Panes
Partial Public Class ConsolidatedWorkOrderPane
  Inherits Panes.GenericPane

    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents WorkOrderBoundListboxes As DataBoundListBoxes
    Friend WithEvents CommandConsalidatedReport As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandConsalidatedReport1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents EditBoxRemarks As EditBoxControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PendingWO As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents PostedWO As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents PanelRadioButton As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SubContentPanel As System.Windows.Forms.Panel
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents ShippingInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ShipFromLabel As System.Windows.Forms.Label
    Friend WithEvents ShipToLabel As System.Windows.Forms.Label
    Friend WithEvents BillToLabel As System.Windows.Forms.Label
    Friend WithEvents CollapseButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ExpandButton4 As Janus.Windows.EditControls.UIButton
    Friend WithEvents ClassPanel As System.Windows.Forms.Panel
    Friend WithEvents CarrierInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemoveShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddShippingReferenceButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents DataGridShippingReferences As DataGrid
    Friend WithEvents ExpandButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents CollapseButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents WOandClassPanel As System.Windows.Forms.Panel
    Friend WithEvents ClassInfoGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents RemoveClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents AddClassButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ClassesDataGrid As DataGrid
    Friend WithEvents NumberOfPalletsEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents ImporterExporterComboBox As ComboBox
    Friend WithEvents NumberOfPalletsLabel As System.Windows.Forms.Label
    Friend WithEvents ImporterExporterLabel As System.Windows.Forms.Label
    Friend WithEvents UiButtonDeleteReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonEditReference As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButtonAddReference As Janus.Windows.EditControls.UIButton
End Class
End Namespace
