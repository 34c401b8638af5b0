Imports Obtavo.BusinessLogic.DataAccess
Imports Obtavo.BusinessLogic.Common
Imports Obtavo.WinControls

Namespace Forms.Panes
    Partial Public Class InventoryViewPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        Friend WithEvents CommandLabelEntryDate As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEntryDate As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandLabel_Search As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandTextBox_Item As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSubmit As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCategoryView As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandCategoryView1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAdd As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddCategory As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddCategory1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditItem As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditCategory As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator11 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditCategory1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator13 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAdd2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditItem2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator14 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator16 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSubmit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator5 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank4 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator6 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator7 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator8 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator10 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewInventory As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewInventory1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator12 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator15 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator17 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddCategory2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator18 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditCategory2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator19 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents CommandAdd1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditItem1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewInventory2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator20 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandLabelSearch1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandTextBoxItem1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator21 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiCommandBarSearch As Janus.Windows.UI.CommandBars.UICommandBar
        Friend WithEvents CommandAddCategory3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditCategory3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator25 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandTextBoxItem2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandAddCategory4 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator29 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandEditCategory4 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator30 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank7 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator31 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandSave3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandBlank8 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    End Class
End Namespace
