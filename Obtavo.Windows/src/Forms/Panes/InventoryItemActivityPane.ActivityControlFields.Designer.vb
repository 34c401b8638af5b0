Namespace Forms.Panes

   Partial Public Class InventoryItemActivityPane
      Inherits GenericPane

#Region " Declarations "

#Region " Component Designer generated code "

      Friend WithEvents LeftRebar39 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents RightRebar39 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents TopRebar40 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents LeftRebar40 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents RightRebar40 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents TopRebar41 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents LeftRebar41 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents RightRebar41 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents TopRebar42 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents LeftRebar42 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents RightRebar42 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents TopRebar43 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents LeftRebar43 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents RightRebar43 As Janus.Windows.UI.CommandBars.UIRebar
      Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents ActivityDataGrid As Obtavo.Windows.Forms.DataGrid
      Friend WithEvents ActivityButton As Janus.Windows.EditControls.UIButton
      Friend WithEvents ActivityEndDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
      Friend WithEvents ActivityStartDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
      Friend WithEvents ActivityStartDateLabel As System.Windows.Forms.Label
      Friend WithEvents ActivityEndDateLabel As System.Windows.Forms.Label
      Friend WithEvents ActivityLocationsLabel As System.Windows.Forms.Label
      Friend WithEvents ItemGroupBox As Janus.Windows.EditControls.UIGroupBox
      Friend WithEvents Label3 As System.Windows.Forms.Label
      Friend WithEvents Label5 As System.Windows.Forms.Label
      Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
      Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
      Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
      Friend WithEvents ActivityGroupBox As Janus.Windows.EditControls.UIGroupBox
      Friend WithEvents ContentPanel As System.Windows.Forms.Panel
      Friend WithEvents ActivityPanel As System.Windows.Forms.Panel
      Friend WithEvents ItemsMultiColumnCombo As Obtavo.Windows.Forms.ComboBox
      Friend WithEvents ActivityPreDefinedDatesComboBox As Obtavo.Windows.Forms.ComboBox
      Friend WithEvents ActivityLocationsComboBox As Obtavo.Windows.Forms.ComboBox
      Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents CommandDeliveryOptions As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents CommandDeliveryOptions1 As Janus.Windows.UI.CommandBars.UICommand
      Friend WithEvents BalancePanel As System.Windows.Forms.Panel
      Friend WithEvents BalanceGroupBox As Janus.Windows.EditControls.UIGroupBox
      Friend WithEvents NewRadioButton As Janus.Windows.EditControls.UIRadioButton
      Friend WithEvents ZeroBalanceRadioButton As Janus.Windows.EditControls.UIRadioButton
      Friend WithEvents BalancedRadioButton As Janus.Windows.EditControls.UIRadioButton
      Friend WithEvents AllRadioButton As Janus.Windows.EditControls.UIRadioButton
      Friend WithEvents Label6 As System.Windows.Forms.Label
      Friend WithEvents Label7 As System.Windows.Forms.Label

#End Region

#End Region

   End Class

End Namespace
