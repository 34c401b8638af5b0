' Shows the current owner's item categories as a tree and binds the selected category's items and
' property sets to two grids. It also lets the user add, edit and remove categories. The load step
' builds the tree from the owner's categories. The retrieve steps turn an integer id in the
' arguments into _EditItem, and the bind steps then refresh or rebuild the tree, rebind the grids,
' select that item and clear _EditItem again. _CurrentCategory, _Items and _PropertySetSelected
' carry the selection between these methods. The shared CategoryEntity.ChangeCategoryCollection
' flag, set by RemoveCategory, tells BindDataInternal to rebuild the whole tree instead of
' reloading one category.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.MessageForm
Imports Obtavo.Windows.Forms.Panes.GenericPane
Imports Obtavo.Windows.Forms.Panes.PrintLabelPane
Imports System.Xml
Imports Obtavo.BusinessLogic.StatusType
Imports Obtavo.Windows.Forms.TaskBroadcaster

Namespace Forms.Panes

    Partial Public Class ItemsListPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

#Region " Private Members "

#End Region

#Region " Controls "

        Friend WithEvents UiRebarTop As Janus.Windows.UI.CommandBars.UIRebar

#End Region

        ''' <summary>
        ''' Caches the owner in _Owner, which SaveDataInternal and RetrieveDataForEditInternal use
        ''' later. It then fills the tree, which is still empty here, and sets the item grid's sort
        ''' column and direction from the pane constants.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True

            'Load Owner which is all customer
            '-----------------------------------------------------------
            _Owner = AppUser.CurrentOwner
            ' The flag is read through the type, so it is shared rather than per pane. Clearing it
            ' here makes the first BindDataInternal take the reload branch instead of clearing and
            ' refilling the tree that FillNodesTree fills just below.
            CategoryEntity.ChangeCategoryCollection = False

            ' The loading message stays until LoadNodeCategory swaps in the empty message, which
            ' it does only when the bound grid has no rows.
            Me.InventoryItemsDataGrid.EmptyMessage = GRID_LOADING_MESSAGE

            FillNodesTree()

            InventoryItemsDataGrid.ColumnToSort = COLUMN_TO_SORT
            InventoryItemsDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT

        End Sub

        ''' <summary>
        ''' Only an Integer in args(0) is used, as an item id looked up in the owner's items. Empty
        ''' arguments or any other type leave _EditItem as it was.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Dim owner As OwnerEntity = AppUser.CurrentOwner

            If args.Length > 0 Then
                If TypeOf args(0) Is Integer Then
                    Dim id As Integer = AsInteger(args(0))

                    _EditItem = owner.Items.FindObject(id)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Clears cached category data and then takes one of two paths. Either the whole tree is
        ''' rebuilt, when a removal set the shared flag, or the current category is reloaded and
        ''' rebound. After that the requested item is selected, or else the first row, and finally
        ''' both grids are refetched.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            _IsRowSelected = False
            ' Expanding and then collapsing every node leaves the tree collapsed. Hiding the tree
            ' during this pass keeps the intermediate states from being painted.
            CategoriesTreeView.Visible = False

            CategoriesTreeView.ExpandAll()
            CategoriesTreeView.CollapseAll()

            CategoriesTreeView.Visible = True

            ' Clears the cached items and subcategories of every category object in the tree, so
            ' the reload below reads them again.
            RefreshTree(CategoriesTreeView.Nodes)

            If CategoryEntity.ChangeCategoryCollection Then 'Check whether any subcategories attached to item categories
                CategoriesTreeView.Nodes.Clear() 'Clear tree

                FillNodesTree() 'Fill tree

                CategoryEntity.ChangeCategoryCollection = False 'Reset change indicator
            Else 'Refresh grid when no new subcategory added
                ' When nothing was removed, the current category is reloaded by its own id. An
                ' empty category is skipped, and LoadNodeCategory then treats it as All Items.
                Dim category As CategoryEntity = _CurrentCategory

                If Not IsEmpty(category) Then
                    category.Load(category.Id)
                End If

                ' While a property set is selected, the item grid keeps its current source.
                If Not _PropertySetSelected Then
                    LoadNodeCategory(category)
                End If
            End If

            ' _EditItem is set only by the retrieve steps. The search text and grid filters are
            ' cleared so the item's row can be found. _EditItem is then reset so later binds do
            ' not select it again.
            If Not IsEmpty(_EditItem) Then
                CommandTextBoxItemCode.ControlValue = String.Empty 'Clear values of commandtextbox
                InventoryItemsDataGrid.RemoveFilters() 'Clear filter of grid so the new created item can be seen on grid
                InventoryItemsDataGrid.Refresh()

                SelectNewItemOnGrid()

                _EditItem = Nothing

                If PropertySetDataGrid.RowCount > 0 Then
                    PropertySetDataGrid.MoveFirst()
                End If
            Else
                ' With no item requested, any selection is dropped and the cursor goes to the
                ' first row, if there is one.
                InventoryItemsDataGrid.SelectedItems.Clear()

                If InventoryItemsDataGrid.RowCount > 0 Then
                    InventoryItemsDataGrid.Row = 0
                End If
            End If

            ' _Items is the collection that LoadNodeCategory last bound to the item grid. When its
            ' first entry reports IsLogicallyLoaded, that entry is dropped. Both grids then
            ' re-read their sources, and ExpandTree opens only the root nodes.
            If _Items.Count > 0 Then
                If _Items(0).IsLogicallyLoaded Then
                    _Items.RemoveAt(0)
                End If

                InventoryItemsDataGrid.Refetch()
                PropertySetDataGrid.Refetch()

                ExpandTree()
            End If
        End Sub

        ''' <summary>
        ''' Saves through the owner cached in LoadPaneInternal and returns its result as the save
        ''' outcome.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Return _Owner.Update()
        End Function

        ''' <summary>
        ''' Returns the same identifier whatever the arguments are, so every load of this pane
        ''' yields one task key.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier( _
            ByVal loadArgs() As Object) As String
            Return "ITEM_LIST"
        End Function

        ''' <summary>
        ''' Searches the "Id" column for _EditItem.Id, so callers must set _EditItem first; both
        ''' bind paths call it only when _EditItem is set. When a row matches, it becomes the
        ''' current row and is expanded. An empty grid skips the search.
        ''' </summary>
        Private Sub SelectNewItemOnGrid()
            If InventoryItemsDataGrid.RowCount > 0 Then
                Dim colId As Janus.Windows.GridEX.GridEXColumn = InventoryItemsDataGrid.Tables(0).Columns("Id")

                If InventoryItemsDataGrid.Find( _
                    colId, Janus.Windows.GridEX.ConditionOperator.Equal, _
                    _EditItem.Id, -1, 1) Then

                    InventoryItemsDataGrid.GetRow().Expanded = True
                End If

                InventoryItemsDataGrid.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Builds a new ratio for the current owner with active status, a placeholder name, carton
        ''' type and units each loaded by id 1, zero dimensions and weight, a ratio of 1 and the
        ''' owner's default package type. Nothing here saves it.
        ''' </summary>
        Private Function SetCarton(ByVal isDefault As Boolean) As RatioEntity
            Dim owner As OwnerEntity = AppUser.CurrentOwner
            Dim ratio As New RatioEntity(owner)

            ratio.Status = CreateSystemStatus(SystemStatus.Active)
            ratio.Name = "default name"

            If isDefault Then
                ratio.IsDefault = True
            Else
                ratio.IsDefault = False
            End If


            Dim cartonType As New MasterCartonRatioType
            cartonType.Load(1)

            Dim lengthUnit As New LengthUnitEntity(owner)
            lengthUnit.Load(1)

            Dim weightUnit As New WeightUnitEntity(owner)
            weightUnit.Load(1)

            ratio.Type = cartonType
            ratio.LengthUnit = lengthUnit
            ratio.WeightUnit = weightUnit
            ratio.Depth = 0.0D
            ratio.Height = 0.0D
            ratio.Ratio = 1
            ratio.Weight = 0.0D
            ratio.Width = 0.0D
            ratio.PackageType = owner.DefaultPackageType

            Return ratio
        End Function

        ''' <summary>
        ''' Does nothing when the node's category has an empty name. Otherwise it adds an unnamed
        ''' subcategory, reloads the node's children, selects the new child and opens its label for
        ''' editing, so the user types the name straight away.
        ''' </summary>
        Private Sub AddNewCategory(ByVal node As DataBoundNode)
            If node.Entity.Name <> "" Then
                Dim currentCategory As CategoryEntity = node.Entity
                Dim category As CategoryEntity = CategoryEntity.CreateItemCategory(AppUser.CurrentOwner)
                Dim categoryId As Integer

                category.Name = ""
                ' The id is read before the category is added, because the reloaded child nodes
                ' are new objects and the new one can only be found again by this id.
                categoryId = category.Id
                currentCategory.Categories.Add(category)

                ' EndEdit(True) cancels any label edit in progress. The collapse, expand and
                ' LoadNextLevel steps then rebuild the node's children so the new subcategory
                ' shows up.
                CategoriesTreeView.SelectedNode.EndEdit(True)
                node.Collapse()
                node.Expand()
                node.LoadNextLevel(node.Nodes)

                CategoriesTreeView.SelectedNode = _
                    FindNode(CategoriesTreeView.SelectedNode.Nodes, categoryId)
                CategoriesTreeView.LabelEdit = True
                CategoriesTreeView.SelectedNode.EndEdit(True)
                CategoriesTreeView.SelectedNode.BeginEdit()
            End If
        End Sub

        ''' <summary>
        ''' A null category becomes a built-in All Items category. All Items, or an empty category,
        ''' binds every item of the owner; any other category binds only its own items. The title is
        ''' set even while a property set is selected, using whatever _CurrentCategory holds. For
        ''' example, a category whose Description is "Tools" gives "Item Catalog - Tools".
        ''' </summary>
        Public Sub LoadNodeCategory(ByVal category As CategoryEntity)
            If Not _PropertySetSelected Then
                Dim itemEntityCollection As ItemEntityCollection
                Dim owner As OwnerEntity = AppUser.CurrentOwner

                If category Is Nothing Then
                    category = CategoryEntity.CreateGeneralCategory(owner)
                    category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems
                End If

                If category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems _
                    OrElse IsEmpty(category) Then
                    itemEntityCollection = owner.Items
                Else
                    itemEntityCollection = category.Items
                End If

                _Items = itemEntityCollection
                _CurrentCategory = category
                Me.InventoryItemsDataGrid.DataSource = itemEntityCollection

                ' The empty message replaces the loading message only when the newly bound source
                ' has no rows.
                If InventoryItemsDataGrid.RowCount <= 0 Then
                    InventoryItemsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
                End If
            End If

            If _CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems Then
                Title = "Item Catalog - All Items"
            Else
                Title = "Item Catalog - " & _CurrentCategory.Description
            End If
        End Sub

        ''' <summary>
        ''' Marks which of the current category's property sets is the default and rebinds the grid.
        ''' Assigning Nothing first drops the old binding, so assigning the same collection again
        ''' still makes the grid re-read it.
        ''' </summary>
        Private Sub RefreshPropSettingsGrid()
            Dim propertySets As PropertySetEntityCollection = _CurrentCategory.PropertySets

            ' A set's DefaultSet is true only when it equals the category's DefaultPropertySet;
            ' every other set is reset to false.
            For Each propertyset As PropertySetEntity In propertySets
                If _CurrentCategory.DefaultPropertySet.Equals(propertyset) Then
                    propertyset.DefaultSet = True
                Else
                    propertyset.DefaultSet = False
                End If
            Next

            PropertySetDataGrid.DataSource = Nothing
            PropertySetDataGrid.DataSource = propertySets
        End Sub

        ''' <summary>
        ''' A null category becomes a built-in All Items category. The All Items and Unclassified
        ''' built-ins show no property sets, while any other category lists its own, with the
        ''' default one flagged. The title follows the same rule as LoadNodeCategory, and the cursor
        ''' moves to the first property set.
        ''' </summary>
        Public Sub LoadNodePropertySet(ByVal category As CategoryEntity)
            Dim owner As OwnerEntity = AppUser.CurrentOwner

            If category Is Nothing Then
                category = CategoryEntity.CreateGeneralCategory(owner)
                category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems
            End If

            _CurrentCategory = category

            If _CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems _
                OrElse _CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.Unclassified Then

                PropertySetDataGrid.DataSource = Nothing
            Else
                Dim propertySets As PropertySetEntityCollection = _CurrentCategory.PropertySets

                For Each propertyset As PropertySetEntity In propertySets
                    If _CurrentCategory.DefaultPropertySet.Equals(propertyset) Then
                        propertyset.DefaultSet = True
                    Else
                        propertyset.DefaultSet = False
                    End If
                Next

                PropertySetDataGrid.DataSource = propertySets
            End If

            If _CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems Then
                Title = "Item Catalog - All Items"
            Else
                Title = "Item Catalog - " & _CurrentCategory.Description
            End If

            If PropertySetDataGrid.RowCount > 0 Then
                PropertySetDataGrid.MoveFirst()
            End If
        End Sub

        ''' <summary>
        ''' Looks up the item by an integer id in args(0) among _Owner's items. When the item has a
        ''' category, that category becomes _CurrentCategory so the bind step can show it.
        ''' </summary>
        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
            Dim currentUser As UserEntity = AppUser

            If args.Length > 0 Then
                If TypeOf args(0) Is Integer Then
                    Dim id As Integer = AsInteger(args(0))

                    _EditItem = _Owner.Items.FindObject(id)

                    If Not IsEmpty(_EditItem.Category) Then
                        _CurrentCategory = _EditItem.Category
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' With an item to show, the tree is rebuilt and the item's category is made current.
        ''' Property sets load before items, and the item's row is then selected. Without an item,
        ''' the bind only resets the grid selection to the first row.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)
            If Not IsNull(_EditItem) Then
                CategoriesTreeView.Nodes.Clear()
                FillNodesTree()

                ' For example, if _CurrentCategory has id 5 and the item's category has id 7, a
                ' new entity for id 7 replaces it and the tree is left fully expanded. If both ids
                ' match, the existing node is found from the first root and selected.
                If IsNull(_CurrentCategory) OrElse _CurrentCategory.Id <> _EditItem.Category.Id Then
                    _CurrentCategory = New CategoryEntity(_EditItem.Category.Id)
                    CategoriesTreeView.CollapseAll()
                    CategoriesTreeView.ExpandAll()
                Else
                    CategoriesTreeView.ExpandAll()
                    CategoriesTreeView.SelectedNode = _
                        CategoriesTreeView.FindNode( _
                            CType(CategoriesTreeView.Nodes(0), DataBoundNode), _
                            _CurrentCategory.Id, Nothing)
                End If

                ' LoadNodePropertySet runs first and sets _CurrentCategory, which LoadNodeCategory
                ' then binds, unless a property set is selected.
                LoadNodePropertySet(_CurrentCategory)
                LoadNodeCategory(_CurrentCategory)
                CommandTextBoxItemCode.ControlValue = String.Empty 'Clear values of commandtextbox
                InventoryItemsDataGrid.RemoveFilters() 'Clear filter of grid so the new created item can be seen on grid
                InventoryItemsDataGrid.Refresh()

                SelectNewItemOnGrid()

                _EditItem = Nothing

                If PropertySetDataGrid.RowCount > 0 Then
                    PropertySetDataGrid.MoveFirst()
                End If
            Else
                If InventoryItemsDataGrid.SelectedItems.Count > 0 Then
                    InventoryItemsDataGrid.SelectedItems.Clear()
                End If

                If InventoryItemsDataGrid.RowCount > 0 Then
                    InventoryItemsDataGrid.Row = 0
                End If
            End If
        End Sub

        ''' <summary>
        ''' Runs the grid's search on the Name column of the Item table, matching rows whose name
        ''' contains the text box value.
        ''' </summary>
        Private Sub Search()
            Me.InventoryItemsDataGrid.PerformSearch("Item", "Name", Janus.Windows.GridEX.ConditionOperator.Contains, CommandTextBoxItemCode.ControlValue)
        End Sub

#Region "Edit Item"

        ''' <summary>
        ''' Accepts either a ratio, which is resolved two Parent levels up to its item, or an item
        ''' itself. Any other object leaves item empty and shows a warning. Otherwise the management
        ''' pane is opened with the item's id and category, the pane is marked modified and its data
        ''' is refreshed.
        ''' </summary>
        Private Sub EditItem(ByVal obj As Object)
            Dim item As ItemEntity = Nothing

            If TypeOf obj Is RatioEntity Then
                Dim ratio As RatioEntity = CType(obj, RatioEntity)

                item = ratio.Parent.Parent
            ElseIf TypeOf obj Is ItemEntity Then
                item = CType(obj, ItemEntity)
            End If

            If IsEmpty(item) Then
                ShowMessage(Me.ParentForm, MessageType.Warning, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                            "Edit Item", _
                            "Please select an item to edit")
            Else
                OpenPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", ParentPane, ActiveNode, True, item.Id, item.Category)
                IsModified = True

                RefreshData()
            End If

        End Sub

#End Region

#Region "Categories TreeView"

        ''' <summary>
        ''' A root node is removed from the tree and from the owner's categories, and the owner is
        ''' saved. A child node has any label edit cancelled and is detached from its parent node
        ''' and parent category, and the parent is saved. The Contains checks mean a node or
        ''' category already gone is skipped. The add command is re-enabled and _RenameNode is
        ''' cleared in both cases.
        ''' </summary>
        Private Sub RemoveNode(ByVal node As DataBoundNode)
            Dim category As CategoryEntity = CType(node.Entity, CategoryEntity)

            If IsEmpty(node.Parent) Then
                CategoriesTreeView.Nodes.Remove(node)
                _Owner.ItemCategories.Remove(category)
                _Owner.Update()

            Else
                Dim parentNode As DataBoundNode = CType(node.Parent, DataBoundNode)
                Dim parentCategory As CategoryEntity = CType(parentNode.Entity, CategoryEntity)

                If parentNode.Nodes.Contains(node) Then
                    If node.IsEditing Then
                        node.EndEdit(True)
                    End If

                    parentNode.Nodes.Remove(node)
                End If

                If parentCategory.Categories.Contains(category) Then
                    parentCategory.Categories.Remove(category)
                    parentCategory.Update()
                End If
            End If

            UiCommandBarAdd.Enabled = True
            _RenameNode = Nothing
        End Sub


        ''' <summary>
        ''' Walks the tree depth-first and clears each category's cached items and subcategories.
        ''' Nodes that are not DataBoundNode are skipped together with their whole subtree.
        ''' </summary>
        Private Sub RefreshTree(ByVal nodes As TreeNodeCollection)
            For Each node As TreeNode In nodes
                If TypeOf node Is DataBoundNode Then
                    Dim b As DataBoundNode = CType(node, DataBoundNode)
                    Dim entityCategory As CategoryEntity = CType(b.Entity, CategoryEntity)

                    entityCategory.ClearItemsAndCategories()
                    RefreshTree(b.Nodes)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Adds one root node per owner category, passing each node the user's "CategoriesTree"
        ''' layout XML. It appends rather than clears, so callers clear Nodes before rebuilding.
        ''' LoadXml throws if the stored layout is not well-formed XML.
        ''' </summary>
        Private Sub FillNodesTree()
            Dim currentUser As UserEntity = AppUser
            Dim currentOwner As OwnerEntity
            Dim itemCategory As DataBoundNode
            Dim xmlDoc As New XmlDocument
            Dim xmlString As String

            currentOwner = currentUser.CurrentOwner

            xmlString = currentUser.GetControlLayout("CategoriesTree")
            xmlDoc.LoadXml(xmlString)

            For Each item As GenericEntity In currentOwner.ItemCategories
                itemCategory = New DataBoundNode(item, xmlDoc)
                CategoriesTreeView.Nodes.Add(itemCategory)
            Next

        End Sub

        ''' <summary>
        ''' Needs a selected node. Edit is refused for the Unclassified, All Items and Generic
        ''' built-ins, while Add is refused only for Unclassified. The category pane opens modally.
        ''' Only an OK result saves the category, rebuilds the tree and reselects the node;
        ''' CategoryState.None leaves the dialog result at None, so nothing happens.
        ''' </summary>
        Private Sub AddEditCategory(ByVal stateCategory As CategoryState, ByVal title As String, ByVal subTitle As String)

            If CategoriesTreeView.SelectedNode Is Nothing Then
                ShowMessage(Me.ParentForm, MessageType.Warning, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    title, subTitle)
                Exit Sub
            End If

            Dim selectedNode As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
            Dim itemCategory As ItemCategoryPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.ItemCategoryPane", ParentPane), ItemCategoryPane)

            Dim category As CategoryEntity = CType(selectedNode.Entity, CategoryEntity)
            Dim dialog As DialogResult = DialogResult.None

            ' The selected node's category becomes current before the dialog opens, because it is
            ' passed to the pane as the category being edited or as the parent of the new one.
            _CurrentCategory = CType(CType(CategoriesTreeView.SelectedNode, DataBoundNode).Entity, CategoryEntity)

            If stateCategory = CategoryState.Edit Then

                If (category.CategoryType = CategoryEntity.BuiltinCategoryType.Unclassified _
                   OrElse category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems _
                       OrElse category.CategoryType = CategoryEntity.BuiltinCategoryType.Generic) Then

                    ShowMessage(Me.ParentForm, MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                           title, "The selected category cannot be edited", _
                           "The selected category is an uneditable pre-defined category.")
                    Exit Sub
                End If

                ' Edit passes the category twice, as the current category and as the one to edit;
                ' Add passes only the parent.
                dialog = OpenModalPane(itemCategory, stateCategory, _CurrentCategory, category)

            ElseIf stateCategory = CategoryState.Add Then

                If category.CategoryType = CategoryEntity.BuiltinCategoryType.Unclassified Then

                    ShowMessage(Me.ParentForm, MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        title, "Subcategories cannot be added to this category", _
                        "The selected category shows a list of items that have not yet been categorized.")
                    Exit Sub
                Else
                    dialog = OpenModalPane(itemCategory, stateCategory, _CurrentCategory)
                End If
            End If

            If dialog = DialogResult.OK AndAlso stateCategory <> CategoryState.None Then
                Dim xmlDoc As New XmlDocument
                Dim xmlString As String

                xmlString = AppUser.GetControlLayout("CategoriesTree")
                xmlDoc.LoadXml(xmlString)

                ' The parent is saved and its cached categories cleared first, so the tree is rebuilt
                ' from the categories read again after the save; it is left collapsed before the
                ' edited or added category is selected.
                category.Update()
                _CurrentCategory.ClearParentCategories(category)

                CategoriesTreeView.Nodes.Clear()
                FillNodesTree()
                CategoriesTreeView.ExpandAll()
                CategoriesTreeView.CollapseAll()

                If Not IsNull(_CurrentCategory) Then
                    CategoriesTreeView.SelectedNode = Nothing
                    ' Selects the node of the category held by the category pane, searching from
                    ' the first root node. The node found also replaces selectedNode, which the
                    ' rebuild detached from the tree, so the lines below open and select it; when
                    ' none is found, selectedNode is kept.
                    CategoriesTreeView.SelectedNode = CategoriesTreeView.FindNode( _
                    CType(CategoriesTreeView.Nodes(0), DataBoundNode), _
                    itemCategory.LocalCategory.Id, selectedNode)
                End If

                selectedNode.Collapse()
                selectedNode.Expand()

                ' Points _CurrentCategory back at the saved category object instead of the object
                ' held by the category pane.
                _CurrentCategory = category
                CategoriesTreeView.SelectedNode = selectedNode

            End If

        End Sub

        ''' <summary>
        ''' Uses the owner from OwnerEntity.CurrentOwner. Built-in categories and any category
        ''' holding subcategories or items are refused. For example, a category with no
        ''' subcategories but 3 items shows the not-empty message.
        ''' </summary>
        Private Sub RemoveCategory()
            Dim currentOwner As OwnerEntity = OwnerEntity.CurrentOwner

            If CategoriesTreeView.SelectedNode Is Nothing Then
                ShowMessage(Me.ParentForm, MessageType.Exclamatory, MessageBoxButtons.OK, _
                  MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    "Remove Category", "Please select a category to remove")
                Exit Sub
            Else
                If IsEmpty(CategoriesTreeView.SelectedNode) Then
                    ShowMessage(Me.ParentForm, MessageType.Exclamatory, MessageBoxButtons.OK, _
                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Remove Category", "Please select a category to remove")
                    Exit Sub
                End If
            End If

            Dim selectedNode As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
            Dim category As CategoryEntity = CType(selectedNode.Entity, CategoryEntity)

            If category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems OrElse _
                   category.CategoryType = CategoryEntity.BuiltinCategoryType.Unclassified OrElse _
                           category.CategoryType = CategoryEntity.BuiltinCategoryType.Generic Then

                ShowMessage(Me.ParentForm, MessageType.Exclamatory, MessageBoxButtons.OK, _
                          MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                          "Remove Category", "The selected category cannot be removed", _
                          "The selected category is a pre-defined category and therefore cannot be removed.")
                Exit Sub

            ElseIf (category.Categories.Count > 0) Or (category.Items.Count > 0) Then

                ShowMessage(Me.ParentForm, MessageType.Exclamatory, MessageBoxButtons.OK, _
                         MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                         "Remove Category", "The selected category cannot be removed", _
                         "The selected category is not empty and therefore cannot be removed.")
                Exit Sub

            ElseIf IsEmpty(selectedNode.Parent) Then

                CategoriesTreeView.Nodes.Remove(selectedNode)
                currentOwner.ItemCategories.Remove(category)
                currentOwner.Update()

            Else
                ' For a child category, the parent is saved, the removed category is detached by
                ' giving it a fresh general parent, and its caches and the owner's cached
                ' categories are cleared. The parent is then selected, and the shared flag makes
                ' the next BindDataInternal rebuild the tree.
                Dim parentNode As DataBoundNode = CType(selectedNode.Parent, DataBoundNode)
                Dim parentCategory As CategoryEntity = CType(parentNode.Entity, CategoryEntity)

                parentNode.Nodes.Remove(selectedNode)
                parentCategory.Categories.Remove(category)
                parentCategory.Categories.Update()
                parentCategory.Update()

                category.ParentCategory = CategoryEntity.CreateGeneralCategory(currentOwner)
                category.ClearParentCategories(category.ParentCategory)
                category.ClearItemsAndCategories()

                currentOwner.ClearItemsCategories()

                _CurrentCategory = parentCategory
                CategoriesTreeView.SelectedNode = parentNode

                CategoryEntity.ChangeCategoryCollection = True
            End If
        End Sub

        ''' <summary>
        ''' GetNodeCount(False) counts only root nodes, so only roots are expanded. With 3 roots,
        ''' indices 0 to 2 are opened and deeper nodes keep their state.
        ''' </summary>
        Private Sub ExpandTree()
            Dim nodes As TreeNodeCollection = CategoriesTreeView.Nodes
            Dim index As Integer

            For index = 0 To CategoriesTreeView.GetNodeCount(False) - 1
                nodes(index).Expand()
            Next

        End Sub

#End Region

    End Class

End Namespace
