' Shows an owner's price lists in a hierarchical grid next to a tree of price list categories.
' Through it the user can rename categories, move price lists between categories by drag and drop,
' search, and open a separate add pane to add or edit price lists. LoadPaneInternal builds the top
' level of the tree from the current owner, RetrieveDataInternal gathers the owner's price lists
' into _PriceLists, and BindDataInternal rebinds the grid and shows the current category again
' through LoadNodeCategory. Selecting a tree node also goes through LoadNodeCategory, which sets
' the grid source, _CurrentCategory and the pane title together. Category renames and moved price
' lists are saved at once, while SaveDataInternal saves only the owner.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.UI.CommandBars


Namespace Forms.Panes
Public Class PriceListViewPane

#Region "Members"

    Private priceListRatio As PriceEntity

    ''' <summary>
    ''' Price list last created by AddPriceList or handed to RetrieveDataInternal in its first
    ''' argument; it is added to the grid's collection only when it is missing there and is not new.
    ''' </summary>
    Private _Pricelist As PriceListEntity

    Private _Item As ItemEntity

    ''' <summary>
    ''' Owner taken from the current user in LoadPaneInternal; it supplies the root categories and
    ''' the full price list collection, and it is the entity SaveDataInternal updates.
    ''' </summary>
    Private _Owner As OwnerEntity

    ''' <summary>
    ''' Collection bound to the grid; RetrieveDataInternal resets it to all of the owner's price
    ''' lists, and LoadNodeCategory replaces it with the selected category's lists.
    ''' </summary>
    Private _PriceLists As PriceListEntityCollection

    ' Holds the reference to the node that is being renamed
    Private _RenameNode As DataBoundNode

    ''' <summary>
    ''' Category whose price lists the grid shows; BindDataInternal reloads it by Id and shows it
    ''' again, so a rebind keeps the user's selection, and Nothing here falls back to the All view.
    ''' </summary>
    Private _CurrentCategory As CategoryEntity

    Const COLUMN_TO_SORT As String = "CounterText" 'the grid column that has a link in it that is to open a new screen when clicked on.
    Const BY_WHICH_COLUMN_TO_SORT As String = "Number" 'the name of the database field that is associated with this column.

#End Region

#Region "Constructors"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Reads the user's saved "CategoriesTree" layout and turns each of the owner's price list
    ''' categories into a root node that shares that layout document. LoadXml throws an XmlException
    ''' if the stored layout is not well-formed XML, and then no node is built.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        ' Inform the host that this pane performs all actions on its own thread
        IsAsyncMethod = True

        Dim user As UserEntity = AppUser

        _Owner = user.CurrentOwner
        _Pricelist = New PriceListEntity(_Owner)

        Dim doc As New System.Xml.XmlDocument
        Dim categoryTreeXml As String = user.GetControlLayout("CategoriesTree")
        doc.LoadXml(categoryTreeXml)

        For Each category As GenericEntity In _Owner.PriceListCategories
            Dim node As New DataBoundNode(category, doc)
            Me.PriceListCategoryTreeView.Nodes.Add(node)
        Next

        LoadPaneData()

        ' The sort column pair is set only after the tree is filled and focused.
        Me.PriceListsDataGrid.ColumnToSort = COLUMN_TO_SORT 'tell datagrid what column to sort by.
        Me.PriceListsDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT

    End Sub

    Private Sub LoadPaneData()


        Me.PriceListCategoryTreeView.Focus()

    End Sub

    ''' <summary>
    ''' Takes a category out of both the tree and the data model. A root node is removed from the
    ''' tree and from the owner's category list, and then the owner is saved. A child node is
    ''' removed from its parent node, with any open edit cancelled first, and from the parent
    ''' category, which is then saved. In the child case each removal is guarded by Contains, so a
    ''' repeated call changes nothing.
    ''' </summary>
    Private Sub RemoveNode(ByVal node As DataBoundNode)

        Dim thisCategory As CategoryEntity = node.Entity


        ' Root nodes have no parent, so their category belongs to the owner rather than to another
        ' category.
        If Basic.IsEmpty(node.Parent) Then

            Me.PriceListCategoryTreeView.Nodes.Remove(node)

            _Owner.PriceListCategories.Remove(thisCategory)
            _Owner.Update()

        Else

            Dim parentNode As DataBoundNode = node.Parent
            Dim parentCategory As CategoryEntity = parentNode.Entity

            If parentNode.Nodes.Contains(node) Then
                If node.IsEditing Then
                    'End editing node, without saving the change
                    CType(node, TreeNode).EndEdit(True)
                End If
                parentNode.Nodes.Remove(node)
            End If

            If parentCategory.Categories.Contains(thisCategory) Then
                parentCategory.Categories.Remove(thisCategory)
                parentCategory.Update()
            End If

        End If

        ' Any pending rename is dropped, because the node may no longer be in the tree.
        Me._RenameNode = Nothing


    End Sub

    ''' <summary>
    ''' Adds a blank child category under the given node and opens the label editor on it so the
    ''' user can type its name. The empty name means that leaving the label empty reopens the
    ''' editor, which AfterLabelEdit handles.
    ''' </summary>
    Private Sub AddNewPriceListCategory(ByVal node As DataBoundNode)

        ' A parent that has no name yet gets no children.
        If node.Entity.Name = "" Then Exit Sub

        Dim parent As CategoryEntity = node.Entity
        Dim newNodeId As Integer
        Dim category As CategoryEntity

        category = CategoryEntity.CreatePriceListCategory(AppUser.CurrentOwner)
        category.Name = ""
        ' The new category's Id is kept so that its node can be found again after the children are
        ' reloaded.
        newNodeId = category.Id

        parent.Categories.Add(category)
        node.Expand()


        Me.PriceListCategoryTreeView.SelectedNode.EndEdit(True)

        ' Collapsing and then calling LoadNextLevel rebuilds the child nodes from the parent
        ' category, so the new category appears as a node. FindNode then looks for it among the
        ' selected node's children.
        node.Collapse()
        node.LoadNextLevel(node.Nodes)
        Me.PriceListCategoryTreeView.SelectedNode = Me.FindNode(Me.PriceListCategoryTreeView.SelectedNode.Nodes, newNodeId)

        Me.PriceListCategoryTreeView.LabelEdit = True
        Me.PriceListCategoryTreeView.SelectedNode.EndEdit(True)
        Me.PriceListCategoryTreeView.SelectedNode.BeginEdit()


    End Sub

    ''' <summary>
    ''' Binds the grid to the price lists of a category and titles the pane after it. Nothing
    ''' becomes a new general category of type All. For example, a category named "Retail" gives the
    ''' title "Price List - Retail", and the All type gives "Price List - All Price Lists".
    ''' </summary>
    Public Sub LoadNodeCategory(ByVal category As CategoryEntity)

        Dim Owner As OwnerEntity = AppUser.CurrentOwner

        If category Is Nothing Then
            category = CategoryEntity.CreateGeneralCategory(Owner)
            category.CategoryType = CategoryEntity.BuiltinCategoryType.All
        End If

        ' This local hides the field of the same name, and is copied into the field below so that
        ' later rebinds and refreshes use the same collection.
        Dim _PriceLists As PriceListEntityCollection
        If category.CategoryType = CategoryEntity.BuiltinCategoryType.All OrElse Basic.IsEmpty(category) Then
            _PriceLists = Owner.PriceLists

        Else

            ' For a real category, ClearPriceListsAndCategories runs before PriceLists is read.
            category.ClearPriceListsAndCategories()
            _PriceLists = category.PriceLists

        End If

        Me._PriceLists = _PriceLists
        _CurrentCategory = category
        Me.PriceListsDataGrid.DataSource = _PriceLists

        If Me._CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.All Then

            Me.Title = "Price List - All Price Lists"

        Else

            Me.Title = "Price List - " & _CurrentCategory.Name

        End If

    End Sub

    ''' <summary>
    ''' Searches the Name column for a row equal to the contact's name and expands the row that Find
    ''' lands on. An empty grid is skipped.
    ''' </summary>
    Private Sub SelectContactOnGrid(ByVal con As ContactEntity)

        If Me.PriceListsDataGrid.RowCount > 0 Then
            Dim column As Janus.Windows.GridEX.GridEXColumn = Me.PriceListsDataGrid.Tables(0).Columns("Name")
            If PriceListsDataGrid.Find(column, Janus.Windows.GridEX.ConditionOperator.Equal, con.Name, -1, 1) Then
                PriceListsDataGrid.GetRow.Expanded = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always restarts from all of the owner's price lists, whatever category is selected, and
    ''' BindDataInternal narrows the grid to the current category afterwards.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)


        _PriceLists = _Owner.PriceLists

        If args.Length > 0 AndAlso TypeOf args(0) Is PriceListEntity Then
            _Pricelist = args(0)
        End If

        ' A new, unsaved price list (such as the one AddPriceList creates) stays out of the list,
        ' and one already present is not added twice.
        If Not _PriceLists.Contains(_Pricelist) AndAlso Not _Pricelist.IsNew Then
            _PriceLists.Add(_Pricelist)
        End If

        ' has to be called so that value gets updated
        Me.PriceListsDataGrid.Refresh()

    End Sub

    ''' <summary>
    ''' Hiding the tree while it expands and collapses every node keeps those steps from being
    ''' drawn. The grid is bound to the full list first, and then LoadNodeCategory rebinds it to the
    ''' current category's lists.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)

        Me.PriceListCategoryTreeView.Visible = False
        Me.PriceListCategoryTreeView.ExpandAll()
        Me.PriceListCategoryTreeView.CollapseAll()
        Me.PriceListCategoryTreeView.Visible = True
        Me.RefreshTree(Me.PriceListCategoryTreeView.Nodes)
        Me.PriceListsDataGrid.DataSource = _PriceLists
        Me.PriceListsDataGrid.Refresh()

        Dim category As CategoryEntity = _CurrentCategory
        ' Reloading by Id picks up changes saved while the category was shown. With no current
        ' category, LoadNodeCategory falls back to the All view.
        If Not Basic.IsEmpty(category) Then
            category.Load(category.Id)
        End If


        LoadNodeCategory(category)

        Me.PriceListsDataGrid.Refetch()
    End Sub


    ''' <summary>
    ''' Only the owner is saved here, because category renames, moved price lists and removed
    ''' categories are each saved when they happen.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean

        Return _Owner.Update()

    End Function

    ''' <summary>
    ''' The identifier is the same for every set of load arguments.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "PRICE_LIST_VIEW_PANE"
    End Function
#End Region

#Region "Methods"

    ''' <summary>
    ''' Filters the PriceLists table to names that begin with the search text, so "Ret" matches
    ''' "Retail" and "Retail North". It runs on every change of the text box value.
    ''' </summary>
    Private Sub Search()
        Me.PriceListsDataGrid.PerformSearch("PriceLists", "Name", Janus.Windows.GridEX.ConditionOperator.BeginsWith, SearchTextBox.ControlValue)
    End Sub

    ''' <summary>
    ''' A fresh price list for the owner is kept in _Pricelist and opened in the add pane.
    ''' </summary>
    Private Sub AddPriceList()
        _Pricelist = New PriceListEntity(_Owner)
        Me.OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, ActiveNode, True, _Pricelist)
    End Sub

    ''' <summary>
    ''' The grid nests price list items under price lists and prices under items, so a selected item
    ''' row goes up one parent level and a price row goes up two to reach the price list to edit.
    ''' Any other row type shows a message, and an empty grid does nothing.
    ''' </summary>
    Private Sub EditPriceList()
        If Me.PriceListsDataGrid.RowCount > 0 Then
            Dim pricelist As PriceListEntity
            If TypeOf Me.PriceListsDataGrid.GetRow.DataRow Is PriceListEntity Then
                pricelist = CType(Me.PriceListsDataGrid.GetRow.DataRow, PriceListEntity)
                Me.OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, ActiveNode, True, pricelist)

            ElseIf TypeOf Me.PriceListsDataGrid.GetRow.DataRow Is PriceListItemEntity Then
                pricelist = CType(Me.PriceListsDataGrid.GetRow.Parent.DataRow, PriceListEntity)
                Me.OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, ActiveNode, True, pricelist)

            ElseIf TypeOf Me.PriceListsDataGrid.GetRow.DataRow Is PriceEntity Then
                pricelist = CType(Me.PriceListsDataGrid.GetRow.Parent.Parent.DataRow, PriceListEntity)
                Me.OpenPane("Obtavo.Windows.Forms.Panes.PriceListAddPane", Me.ParentPane, ActiveNode, True, pricelist)

            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Info, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                             False, 0, "Edit Price List", "Please select a price list to edit")
            End If
        End If

    End Sub

    Private Sub RefreshTree(ByVal nodes As TreeNodeCollection)

        Dim node As TreeNode
        Dim dataBoundNode As DataBoundNode
        For Each node In nodes
            If TypeOf node Is DataBoundNode Then
                dataBoundNode = CType(node, DataBoundNode)
                RefreshTree(dataBoundNode.Nodes)

            End If
        Next

    End Sub

#End Region

#Region "EventHandlers"

    Private Sub PriceListCategoryTreeView_CategorySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles PriceListCategoryTreeView.EntitySelected

        Dim category As CategoryEntity = e.Entity
        LoadNodeCategory(category)

        Me.PriceListsDataGrid.RemoveFilters()

        If Not Basic.IsEmpty(_RenameNode) AndAlso _RenameNode.IsEditing() Then
            _RenameNode.EndEdit(True)
        End If

    End Sub

    ''' <summary>
    ''' Renames the selected category from the edited label and saves it, and for a child category
    ''' also saves its parent.
    ''' </summary>
    Private Sub PriceListCategoryTreeView_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles PriceListCategoryTreeView.AfterLabelEdit

        Dim category As CategoryEntity
        Dim parentCategory As CategoryEntity
        Dim parentNode As DataBoundNode

        ' e.Label is Nothing when the edit is cancelled or left unchanged: the name stays as it is.
        ' Only a label the user emptied reopens the editor.
        If e.Label Is Nothing Then Exit Sub
        If e.Label = String.Empty Then
            Me.PriceListCategoryTreeView.SelectedNode.BeginEdit()
            Exit Sub
        End If

        ' The name is set on the entity before the uniqueness check, so a clashing name stays on
        ' the unsaved entity while the editor is reopened.
        Dim node As DataBoundNode = Me.PriceListCategoryTreeView.SelectedNode
        category = node.Entity
        category.Name = e.Label


        ' A True result is treated as a name clash on the same tree level: the message is shown,
        ' the editor is reopened and nothing is saved.
        If category.CheckUniqueness() Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Info, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                             False, 0, _
                                             "The category name cannot be saved", _
                                             "A category with the same name already exists on the same level on the tree.", _
                                             "Please enter a unique name for this category or use the existing one.")
            Me.PriceListCategoryTreeView.SelectedNode.BeginEdit()
            Exit Sub
        End If

        If Basic.IsEmpty(category.Name) Then Exit Sub

        category.Update()

        If Not Basic.IsEmpty(node.Parent) Then

            parentNode = node.Parent
            parentCategory = parentNode.Entity
            parentCategory.Update()

        End If

    End Sub

    ''' <summary>
    ''' Moves the dragged price list into the category under the drop point and saves it at once.
    ''' The screen point is converted to tree client coordinates because GetCategoryAtPoint expects
    ''' them.
    ''' </summary>
    Private Sub PriceListCategoryTreeView_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles PriceListCategoryTreeView.DragDrop

        If e.AllowedEffect And DragDropEffects.Move = DragDropEffects.Move Then
            Dim tree As TreeView = CType(sender, TreeView)
            Dim pt As New Point(e.X, e.Y)
            pt = tree.PointToClient(pt)
            Dim pricelist As PriceListEntity = CType(e.Data.GetData(GetType(PriceListEntity)), PriceListEntity)
            Dim category As CategoryEntity

            category = Me.GetCategoryAtPoint(tree, pt)
            pricelist.Category = category
            pricelist.Update()

        End If

    End Sub

    Private Sub PriceListCategoryTreeView_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles PriceListCategoryTreeView.DragOver

        Dim tree As TreeView = CType(sender, TreeView)
        Dim pt As New Point(e.X, e.Y)
        pt = tree.PointToClient(pt)

        Dim dropNodeCategory As CategoryEntity = Me.GetCategoryAtPoint(tree, pt)
        Dim pricelist As PriceListEntity = CType(e.Data.GetData(GetType(PriceListEntity)), PriceListEntity)

        ' A drop is refused over empty space, for data that is not a price list, or over the
        ' category the price list is already in.
        If dropNodeCategory Is Nothing OrElse pricelist Is Nothing Then
            e.Effect = DragDropEffects.None
            tree.CurrentDropTarget = Nothing
        ElseIf dropNodeCategory.Id = pricelist.Category.Id Then
            ' Drop onto the same node where drag is being dragged from
            e.Effect = DragDropEffects.None
            tree.CurrentDropTarget = Nothing

        Else
            e.Effect = DragDropEffects.Move
            Dim node As TreeNode = tree.GetNodeAt(pt)
            ' Highlight the node being dragged over
            tree.CurrentDropTarget = node
            ' Selecting the target node makes the highlight follow the cursor during the drag.
            tree.SelectedNode = node
            'Bring the focus to the tree view (to show highlight color)
            'This in case we were editing label earlier
            tree.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Looks only in the given collection, not in deeper levels, and returns the first node whose
    ''' entity has the given Id, or Nothing when none does. Each node is cast to DataBoundNode, so
    ''' any other node type throws an InvalidCastException.
    ''' </summary>
    Private Function FindNode(ByVal nodes As TreeNodeCollection, ByVal id As Integer) As TreeNode


        Dim node As TreeNode
        Dim dataNode As DataBoundNode
        For Each node In nodes
            dataNode = CType(node, DataBoundNode)
            If id = dataNode.Entity.Id Then
                FindNode = dataNode
                Exit Function
            End If
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' The point must be in the tree's client coordinates. Empty space yields Nothing, which
    ''' DragOver uses to refuse the drop.
    ''' </summary>
    Private Function GetCategoryAtPoint(ByVal tree As TreeView, ByVal pt As Point) As CategoryEntity

        Dim category As CategoryEntity = Nothing
        Dim node As TreeNode = tree.GetNodeAt(pt)
        If Not node Is Nothing Then
            Dim dataBoundNode As DataBoundNode = CType(node, DataBoundNode)
            category = dataBoundNode.Entity
        End If
        Return category

    End Function

#End Region

    Private Sub DataGridPriceList_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles PriceListsDataGrid.RowDoubleClick
        Me.EditPriceList()
    End Sub
    Private Sub PriceListCommandBar_Click(ByVal sender As Object, ByVal e As CommandEventArgs) Handles PriceListCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Add
                Me.AddPriceList()

            Case COMMAND_Edit
                Me.EditPriceList()


            Case COMMAND_Close
                ClosePane()
        End Select
    End Sub

    Private Sub SearchTextBox_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles SearchTextBox.ControlValueChanged
        Me.Search()
    End Sub

    ''' <summary>
    ''' Group By toggles the grid's group box on and off each time it is clicked, while the other
    ''' two commands collapse or expand all grid records.
    ''' </summary>
    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                Me.PriceListsDataGrid.GroupByBoxVisible = Not (Me.PriceListsDataGrid.GroupByBoxVisible)

            Case COMMAND_Collapse_All
                Me.PriceListsDataGrid.CollapseRecords()

            Case COMMAND_Expand_All
                Me.PriceListsDataGrid.ExpandRecords()

        End Select
    End Sub

    ''' <summary>
    ''' Every key is then passed to the base implementation for its normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape during a label edit collapses the edited node.
        If Not Basic.IsEmpty(Me.PriceListCategoryTreeView.SelectedNode) AndAlso keyData = Keys.Escape _
            AndAlso Me.PriceListCategoryTreeView.SelectedNode.IsEditing Then
            Me.PriceListCategoryTreeView.SelectedNode.Expand()
            Me.PriceListCategoryTreeView.SelectedNode.Collapse()
            ' Only a node without children has its edit cancelled here. A category that has
            ' children has its edit cancelled by the tree, which reports a Nothing label.
            If Me.PriceListCategoryTreeView.SelectedNode.Nodes.Count = 0 Then
                ' Editing is cancelled with the handler detached.
                RemoveHandler Me.PriceListCategoryTreeView.AfterLabelEdit, AddressOf Me.PriceListCategoryTreeView_AfterLabelEdit
                Me.PriceListCategoryTreeView.SelectedNode.EndEdit(True)
                ' The handler is attached again right away so that later renames are still
                ' handled.
                AddHandler Me.PriceListCategoryTreeView.AfterLabelEdit, AddressOf Me.PriceListCategoryTreeView_AfterLabelEdit
            End If
        End If
        ' The base result is returned in every case, so Escape still gets its normal handling
        ' after the edit is cancelled.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


End Class
End Namespace
