Namespace Forms.Panes
    Partial Class TransferOrderAddEditPane
        Inherits GenericPane

        Friend WithEvents UiTabPageDetails As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents CommandSubmit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClear1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClear As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiTabPageReferenceAndShippingInfo As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPagePricing As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents LabelOwner As System.Windows.Forms.Label
        Friend WithEvents EditBox3 As Janus.Windows.GridEX.EditControls.EditBox
        Friend WithEvents LabelCompletedDate As System.Windows.Forms.Label
        Friend WithEvents LabelEnteredBy As System.Windows.Forms.Label
        Friend WithEvents LabelWorkOrderdate As System.Windows.Forms.Label
        Friend WithEvents LabelOrderNumber As System.Windows.Forms.Label
        Friend WithEvents CalendarComboWorkOrderDate As Janus.Windows.CalendarCombo.CalendarCombo
        Friend WithEvents CommandExit2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandPost As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator6 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents PanelReferences As System.Windows.Forms.Panel
        Friend WithEvents PanelShippingInfo As System.Windows.Forms.Panel
        Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents MainCommandManager As Janus.Windows.UI.CommandBars.UICommandManager
        Friend WithEvents MainPanel As System.Windows.Forms.Panel
        Friend WithEvents MainErrorSplitter As System.Windows.Forms.Splitter
        Friend WithEvents MainErrorBox As MessageSummary
        Friend WithEvents MainErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents MainErrorTextBoxValidator As TextBoxValidator
    End Class
End Namespace
