Namespace Forms.Panes
Partial Public Class ItemsListPane
    Inherits GenericPane

    Friend WithEvents CommandUpcNumber As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxUpcNumber As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandItemCode1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxItemCode1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandPrintGrid1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpandAll1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandRefresh1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents UiCommandBarExpandCollapse As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandViewGroupBy2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExpand1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandCollapse1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandEditCategory4 As Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents ItemsUiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents ItemListTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents InventoryItemsDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents PropertySetTabPage As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents PropertySetDataGrid As Obtavo.Windows.Forms.DataGrid
    Friend WithEvents CategoriesTreeView As Obtavo.Windows.Forms.TreeView
End Class
End Namespace
