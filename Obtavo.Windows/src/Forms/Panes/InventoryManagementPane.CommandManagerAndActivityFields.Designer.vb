Namespace Forms.Panes
Partial Public Class InventoryManagementPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Windows Form Designer generated code "

    Friend WithEvents RightRebar30 As Janus.Windows.UI.CommandBars.UIRebar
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
    Friend WithEvents TopRebar36 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar36 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar36 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar37 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar37 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar37 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar38 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar38 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar38 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents TopRebar39 As Janus.Windows.UI.CommandBars.UIRebar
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
    Friend WithEvents UiTabPageActivity As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents AddColorUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents EditColorUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents RemoveColorUiButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ColorDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents ItemRatioDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents ActivityButton As Janus.Windows.EditControls.UIButton
    Friend WithEvents ActivityStartDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ActivityStartDateLabel As System.Windows.Forms.Label
    Friend WithEvents ActivityEndDateLabel As System.Windows.Forms.Label
    Friend WithEvents ActivityEndDateCalendarCombo As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ActivityLocationsLabel As System.Windows.Forms.Label
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents MainErrorBox As Obtavo.Windows.Forms.MessageSummary
    Friend WithEvents MainErrorTextBoxValidator As Obtavo.Windows.Forms.TextBoxValidator
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CommandSaveAndClose As Janus.Windows.UI.CommandBars.UICommand
#End Region

End Class
End Namespace
