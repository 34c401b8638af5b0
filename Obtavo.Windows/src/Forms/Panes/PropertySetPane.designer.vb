Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
Partial Public Class PropertySetPane
    Inherits GenericPane
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents MainErrorBox As MessageSummary
    Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    Friend WithEvents PropertiesGroupBox As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents PropertiesDataGrid As DataGrid
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDelete As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEdit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandDelete1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddNewProperty As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddPropertyValue As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddPropertyValue1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddExistingProperty As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddPropertyValue2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddExistingProperty1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddNewProperty1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddExistingProperty2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddPropertyValue3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandProperties As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandProperties1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents DefaultPropertySetCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NameEditBox As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
End Class
End Namespace
