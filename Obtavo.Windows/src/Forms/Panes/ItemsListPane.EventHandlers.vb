' Handles the user events of a pane that lists inventory items beside a category tree. Tree clicks
' and selections load either the item list or the property-set view for a category, and
' command-bar clicks add, edit, remove, search, print, group and refresh. Two private flags,
' _ItemListSelected and _PropertySetSelected, are set by the tab-change handler and decide which
' loader or grid the other handlers use. _CurrentCategory is set from the tree double-click and
' reused when tabs change. Several handlers mark the pane modified and call RefreshData after a
' dialog so that the tree reloads.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms
Imports Janus.Windows.UI.Dock
Imports System.Resources

Namespace Forms.Panes
Partial Public Class ItemsListPane
    Inherits GenericPane

#Region " Constants "

#End Region

#Region " Variables "

#End Region

#Region " Controls "

    '*General Variables
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar

    'Inventory Items

    'TreeView

#End Region

#Region " TreeView Events "

    ''' <summary>
    ''' Selecting the clicked node first makes AddEditCategory work on that node rather than on the
    ''' previous selection.
    ''' </summary>
    Private Sub CategoriesTreeView_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles CategoriesTreeView.NodeMouseDoubleClick
        'When TreeView Category is being Edited
        CategoriesTreeView.SelectedNode = e.Node
        ' GetCategoryAtPoint returns Nothing when no node lies under the click point, so
        ' _CurrentCategory can become Nothing here.
        _CurrentCategory = GetCategoryAtPoint(CategoriesTreeView, e.Location)
        AddEditCategory(CategoryState.Edit, "Edit Category", "Please select a category to edit")
        Me.IsModified = True

        'when TreeView Node is being loaded
        Me.RefreshData()

    End Sub

    Private Sub TreeView1_CategorySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles CategoriesTreeView.EntitySelected
        'Populates Category when TreeView is selected
        Dim category As CategoryEntity = CType(e.Entity, CategoryEntity)

        ' The flag set by the tab handler chooses the view: when it is false, the category's items
        ' load; otherwise its property set loads.
        If Not _PropertySetSelected Then
            LoadNodeCategory(category)
        ElseIf _PropertySetSelected Then
            LoadNodePropertySet(category)
        End If
        'Clears the Filters
        InventoryItemsDataGrid.RemoveFilters()
        'Ends the Editing of TreeNode
        If (Not IsEmpty(_RenameNode)) Then
            ' EndEdit(True) cancels any rename still open on the tracked node, so a half-typed
            ' label is not kept when the user moves to another category.
            If _RenameNode.IsEditing Then
                _RenameNode.EndEdit(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ProcessCmdKey detaches this handler while it removes an unfinished node and attaches it
    ''' again afterwards.
    ''' </summary>
    Private Sub CategoriesTreeView_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles CategoriesTreeView.AfterLabelEdit


    End Sub

    ''' <summary>
    ''' Searches only the given collection, not child nodes, and returns the node whose entity Id
    ''' equals id, or Nothing if none matches. Every node in the collection must be a DataBoundNode,
    ''' or DirectCast throws InvalidCastException.
    ''' </summary>
    Private Function FindNode(ByVal nodes As System.Windows.Forms.TreeNodeCollection, ByVal id As Integer) As System.Windows.Forms.TreeNode

        For Each node As System.Windows.Forms.TreeNode In nodes
            Dim dbNode As DataBoundNode = DirectCast(node, DataBoundNode)
            If id = dbNode.Entity.Id Then
                Return dbNode
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Hit-tests the tree at a client point. It returns Nothing on empty space, otherwise the
    ''' node's entity cast to CategoryEntity.
    ''' </summary>
    Private Function GetCategoryAtPoint(ByVal tree As TreeView, ByVal pt As Point) As CategoryEntity
        Dim category As CategoryEntity = Nothing
        Dim dbNode As DataBoundNode
        Dim node As System.Windows.Forms.TreeNode = tree.GetNodeAt(pt)
        If Not (node Is Nothing) Then
            dbNode = DirectCast(node, DataBoundNode)
            category = CType(dbNode.Entity, CategoryEntity)
        End If
        Return category
    End Function

#End Region

#Region " DataGrid / Row / Node Events "

    ''' <summary>
    ''' Every change to the item-code box runs the search again, so results follow the user's
    ''' typing.
    ''' </summary>
    Private Sub CommandTextBoxItemCode_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CommandTextBoxItemCode.ControlValueChanged
        Me.Search()
    End Sub

    Private Sub InventoryItemsDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles InventoryItemsDataGrid.RowDoubleClick
        ' _IsRowSelected is only set by MouseDown on a qualifying double-click. This handler does
        ' not clear it.
        If Me._IsRowSelected Then
            Me.EditItem(InventoryItemsDataGrid.GetRow().DataRow)
        End If
    End Sub

    Private Sub InventoryItemsDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InventoryItemsDataGrid.MouseDown

        ' The current row is checked for Nothing before its RowType is read, so clicks on an empty
        ' grid are ignored.
        If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso Not CType(sender, DataGrid).GetRow() Is Nothing Then
            If CType(sender, DataGrid).GetRow().RowType = Janus.Windows.GridEX.RowType.Record Then
                ' The second click of a double-click counts only below the top 24 pixels. For
                ' example, Y = 30 sets the flag and Y = 20 does not. The And here evaluates both
                ' sides.
                If e.Clicks = 2 And e.Y > 24 Then
                    Me._IsRowSelected = True
                End If
            End If
        End If
    End Sub

#End Region

#Region " Category Menu "

    Private Sub UiCommandBarAdd_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarAdd.CommandClick

        Select Case e.Command.Key
            Case COMMAND_Save
                'Save the Item
                If Me.SaveData() Then
                    ClosePane()
                End If
            Case COMMAND_Category_Add
                'Add New Category
                AddEditCategory(CategoryState.Add, "Add Category", "Please select a  sub-category to this category")
            Case COMMAND_Category_Edit
                'Edit Category
                AddEditCategory(CategoryState.Edit, "Edit Category", "Please select a category to edit")
                ' As with the tree double-click, editing marks the pane modified and reloads the
                ' data after the dialog.
                Me.IsModified = True

                'when TreeView Node is being loaded
                Me.RefreshData()
            Case COMMAND_Category_Remove
                'Remove Category
                RemoveCategory()
        End Select
    End Sub

#End Region

#Region " Inventory Items Menu "

    Private Sub UiCommandBarSearch_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarSearch.CommandClick

        Select Case e.Command.Key
            Case COMMAND_Save
                'Save the Item
            Case "CommandCategoryView"
                ' Toggles the tree panel and shows the category command bar only while the tree is
                ' visible. When the tree is shown again, the docked panel's Closed state is
                ' cleared and the panel is brought to the front.
                uiPanelTreeView.Visible = Not uiPanelTreeView.Visible
                UiCommandBarAdd.Visible = uiPanelTreeView.Visible
                If UiCommandBarAdd.Visible Then
                    Me.uiPanelTreeView.Closed = False
                    Me.uiPanelTreeView.BringToFront()
                End If

            Case COMMAND_Add
                'Add New Item
                'Check if CategoriesTreeView Node is Selected, if not, then set the selected node from the TreeView Root 
                Dim dbNode As DataBoundNode
                Dim category As CategoryEntity
                Dim owner As OwnerEntity

                ' Without a selected node, the first root node is selected and used. This requires
                ' the tree to hold at least one node, or Nodes(0) throws.
                If (CategoriesTreeView.SelectedNode IsNot Nothing) Then
                    dbNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
                    category = CType(dbNode.Entity, CategoryEntity)
                Else
                    CategoriesTreeView.SelectedNode = CategoriesTreeView.Nodes(0)
                    dbNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
                    category = CType(dbNode.Entity, CategoryEntity)
                End If

                owner = AppUser.CurrentOwner

                ' A Bestsellers category is swapped for one of the owner's Searched categories
                ' before the editor opens. With several Searched categories the last one in the
                ' list wins; with none, Bestsellers is kept.
                If (category.CategoryType = CategoryEntity.BuiltinCategoryType.Bestsellers) Then
                    For Each item As CategoryEntity In owner.ItemCategories
                        If (item.CategoryType = CategoryEntity.BuiltinCategoryType.Searched) Then
                            category = item
                        End If

                    Next
                End If

                ' Opens the item-management pane by its type name and passes the chosen category
                ' as the last argument.
                Me.OpenPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", Me.ParentPane, Nothing, True, Nothing, category)

                'when restricted to default tab propertyset then ItemListTabPage = true 
                If (_PropertySetSelected) Then
                    ' Changing the tab raises SelectedTabChanged, which flips both flags and loads
                    ' the item list for _CurrentCategory.
                    Me.ItemsUiTab.SelectedTab = Me.ItemListTabPage
                End If

                'when Add New Item is selected
                Me.IsModified = True

                'when TreeView Node is being loaded
                Me.RefreshData()
            Case COMMAND_Edit
                'Edit Item
                If IsEmpty(InventoryItemsDataGrid.GetRow()) Then
                    Exit Sub
                Else
                    EditItem(InventoryItemsDataGrid.GetRow().DataRow)
                End If
            Case COMMAND_Close
                'Close the Window
                Me.ClosePane()
            Case COMMAND_GroupBy
                'Toggle GroupBy feature
                InventoryItemsDataGrid.GroupByBoxVisible = (Not InventoryItemsDataGrid.GroupByBoxVisible)
            Case COMMAND_Search
                Search()
            Case COMMAND_PrintGrid
                ' Prints the item grid under the title "Items".
                PrintGrid(InventoryItemsDataGrid, "Items")
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
        End Select
    End Sub

    Private Sub UiCommandBarExpandCollapse_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarExpandCollapse.CommandClick

        ' Expand, collapse and group-by act on whichever grid the tab flags point to. If neither
        ' flag is set, nothing happens.
        Select Case e.Command.Key
            Case COMMAND_Expand_All
                If (_ItemListSelected) Then
                    InventoryItemsDataGrid.ExpandRecords()
                ElseIf (_PropertySetSelected) Then
                    PropertySetDataGrid.ExpandRecords()
                End If
            Case COMMAND_Collapse_All
                If (_ItemListSelected) Then
                    InventoryItemsDataGrid.CollapseRecords()
                ElseIf (_PropertySetSelected) Then
                    PropertySetDataGrid.CollapseRecords()
                End If
            Case COMMAND_GroupBy
                If (_ItemListSelected) Then
                    InventoryItemsDataGrid.GroupByBoxVisible = Not InventoryItemsDataGrid.GroupByBoxVisible
                ElseIf (_PropertySetSelected) Then
                    PropertySetDataGrid.GroupByBoxVisible = Not PropertySetDataGrid.GroupByBoxVisible
                End If
        End Select
    End Sub

#End Region

#Region " Panel Events "

    Private Sub uiPanelTreeView_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uiPanelTreeView.VisibleChanged
        ' The category command bar is enabled only while the tree panel is visible.
        Me.UiCommandBarAdd.Enabled = Me.uiPanelTreeView.Visible
        ' Hiding the panel while a node is selected also turns off label editing, so no rename
        ' stays open on a hidden tree.
        If (Not uiPanelTreeView.Visible AndAlso Not IsEmpty(CategoriesTreeView.SelectedNode)) Then
            If (CategoriesTreeView.LabelEdit = True) Then
                CategoriesTreeView.LabelEdit = False
            End If
        End If
    End Sub

#End Region

#Region " Other Methods "

    ''' <summary>
    ''' The key is then passed to the base implementation, so it still gets normal
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape while a newly added category node is still tracked for renaming removes that node
        ' entirely.
        If (Not IsEmpty(CategoriesTreeView.SelectedNode)) Then
            If ((keyData = System.Windows.Forms.Keys.Escape) AndAlso (Not IsEmpty(_RenameNode) AndAlso (_IsAddingNewCategory = True))) Then
                ' The AfterLabelEdit handler is detached during RemoveNode so that removing the
                ' node does not run it, then attached again.
                RemoveHandler CategoriesTreeView.AfterLabelEdit, New System.Windows.Forms.NodeLabelEditEventHandler(AddressOf Me.CategoriesTreeView_AfterLabelEdit)
                RemoveNode(_RenameNode)
                AddHandler CategoriesTreeView.AfterLabelEdit, New System.Windows.Forms.NodeLabelEditEventHandler(AddressOf Me.CategoriesTreeView_AfterLabelEdit)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ItemsUiTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles ItemsUiTab.SelectedTabChanged

        ' Each tab sets one flag and clears the other, which keeps the two flags exclusive for the
        ' expand, collapse and selection handlers.
        Select Case ItemsUiTab.SelectedTab.Name

            Case TABPAGE_ItemList
                'If the ItemListPanel is Selected
                Me._ItemListSelected = True
                Me._PropertySetSelected = False
                LoadNodeCategory(Me._CurrentCategory)
                ' Editing items is enabled only on the item-list tab and disabled on the
                ' property-set tab.
                CommandEditItem.Enabled = Janus.Windows.UI.InheritableBoolean.True

            Case TABPAGE_PropertySet
                'If the PropertySet Panel is selected
                Me._PropertySetSelected = True
                Me._ItemListSelected = False
                LoadNodePropertySet(Me._CurrentCategory)
                CommandEditItem.Enabled = Janus.Windows.UI.InheritableBoolean.False

        End Select


    End Sub

#End Region

End Class

End Namespace
