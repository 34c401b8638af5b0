Namespace Forms.Panes
Partial Public Class ItemsListPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region "Fields"

    Friend WithEvents Command06 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator9 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabelSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxItem As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabelCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabelEntryDate As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEntryDate As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabel_Search As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBox_Item As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSubmit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCategoryView As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCategoryView1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandAddItem As Janus.Windows.UI.CommandBars.UICommand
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
    Friend WithEvents uiPanelTreeView As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelTreeViewContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uiPanelGridView As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelGridViewContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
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
    Friend WithEvents CommandAdd3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditItem3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand

#End Region

End Class
End Namespace
