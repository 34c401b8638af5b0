' Shows the current owner's item categories as a tree, built from a saved "CategoriesTree" layout,
' and lets the user pick one or add, edit and remove categories from a command bar. The chosen
' category ends up in _Category. It is set on tree selection, double-click, add/edit and removal,
' and the caller reads it through Category once the parent TaskForm closes with OK. Add and Edit
' open a modal ItemCategoryPane, then rebuild the whole tree and find the node again by its id
' path. Removing a nested category sets the shared flag CategoryEntity.ChangeCategoryCollection.
' Loading clears that flag, and saving reads it to decide whether to call ClearParentCategories.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Nodes
Imports Janus.Windows.UI.CommandBars
Imports System.Xml

Namespace Forms.Panes
Public Class InventoryItemCategoryPane

#Region " Private Constants "

    ''' <summary>
    ''' These keys are matched against e.Command.Key in CategoryCommandBar_CommandClick, so they
    ''' must equal the keys given to the command bar's commands.
    ''' </summary>
    Private Const COMMAND_Category_Add As String = "CommandAddCategory"
    Private Const COMMAND_Category_Edit As String = "CommandEditCategory"
    Private Const COMMAND_Category_Remove As String = "CommandRemoveCategory"

    ''' <summary>
    ''' Display texts of the pre-defined nodes. CheckSelectedCategoryIsLegal compares node text
    ''' against these rather than the category type.
    ''' </summary>
    Public Const CATEGORY_NAME_AllItems As String = "All Items"
    Public Const CATEGORY_NAME_Unassigned As String = "Unassigned"

#End Region

    ''' <summary>
    ''' The selected category. It is overwritten by tree selection, double-click, AddEditCategory
    ''' and RemoveCategory, and read by SaveDataInternal and by callers through Category.
    ''' </summary>
    Private _Category As CategoryEntity

    ''' <summary>
    ''' Owner captured at load. RemoveCategory updates this instance, while FillNodesTree reads
    ''' AppUser.CurrentOwner again each time.
    ''' </summary>
    Private _Owner As OwnerEntity

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent()
        '   call.

    End Sub

    Public ReadOnly Property Category() As CategoryEntity
        Get
            Return _Category
        End Get
    End Property

#Region " Load Pane Methods "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' RetrieveDataInternal and BindDataInternal below are empty, so all loading happens here.
        Me.IsAsyncMethod = True

        ' Clears the shared flag so a removal from an earlier use of the pane does not make this
        ' pane's save clear parent categories.
        CategoryEntity.ChangeCategoryCollection = False
        Dim doc As New XmlDocument
        Dim xmlStr As String = AppUser.GetControlLayout("CategoriesTree")
        ' LoadXml throws if the stored layout is not well-formed XML, and the tree stays empty.
        doc.LoadXml(xmlStr)

        _Owner = AppUser.CurrentOwner
        ' Each entity in ItemCategories becomes one root node bound to the same layout document.
        For Each entity As GenericEntity In _Owner.ItemCategories
            Dim node As New DataBoundNode(entity, doc)
            CategoriesTreeView.Nodes.Add(node)
        Next
    End Sub

#End Region

#Region " Save Pane Methods "

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal ar As System.IAsyncResult)

    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean
        ' Saving needs a selection. All Items is refused, but Unassigned and user categories are
        ' accepted.
        If Basic.IsEmpty(_Category) Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Save Category", "Please select a category from the tree", New String() {})
            Return False
        ElseIf _Category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Save Category", "The selected category is invalid", _
                New String() {"Please select a different category."})
            Return False
        Else
            ' The flag is set only by RemoveCategory after a nested category was detached.
            If CategoryEntity.ChangeCategoryCollection Then
                _Category.ClearParentCategories(_Category)
            End If
            Return True
        End If
    End Function

#End Region

#Region " Stateful Categories "

    ''' <summary>
    ''' Runs three checks in order and stops at the first failure: a node must be selected; for
    ''' Edit, All Items and Unassigned are refused; for Add, Unassigned is refused. Adding under All
    ''' Items passes. For example, Add with "Unassigned" selected passes the first check, skips the
    ''' second because the state is not Edit, and fails the third, returning False.
    ''' </summary>
    Private Function CheckSelectedCategoryIsLegal(ByVal stateCategory As GenericPane.CategoryState, ByVal title As String, ByVal subTitle As String) As Boolean
        Dim result As Boolean = True
        If Basic.IsEmpty(CategoriesTreeView.SelectedNode) Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                title, subTitle, New String() {})
            CategoriesTreeView.SelectedNode = Nothing
            CategoryCommandBar.Focus()
            result = False
        End If
        If result Then
            ' Compares the visible text, so a user category named "All Items" or "Unassigned" is
            ' treated as built-in here.
            If CategoriesTreeView.SelectedNode.Text = CATEGORY_NAME_AllItems OrElse _
                CategoriesTreeView.SelectedNode.Text = CATEGORY_NAME_Unassigned Then
                If stateCategory = GenericPane.CategoryState.Edit Then
                    MessageForm.ShowMessage( _
                        ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        title, "The selected category cannot be edited", _
                        New String() {"The selected category is an uneditable pre-defined category."})
                    CategoryCommandBar.Focus()
                    result = False
                End If
            End If
        End If
        If result Then
            If stateCategory = GenericPane.CategoryState.Add AndAlso _
                CategoriesTreeView.SelectedNode.Text = CATEGORY_NAME_Unassigned Then
                MessageForm.ShowMessage( _
                    ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    title, "Subcategories cannot be added to this category", _
                    New String() {"The selected category shows a list of items that have not yet been categorized."})
                CategoryCommandBar.Focus()
                result = False
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Appends root nodes without clearing, so callers must clear CategoriesTreeView.Nodes first or
    ''' every category appears twice.
    ''' </summary>
    Private Sub FillNodesTree()
        Dim Owner As OwnerEntity
        Dim currentUser As UserEntity = AppUser
        Owner = currentUser.CurrentOwner
        Dim doc As New XmlDocument
        Dim xmlStr As String = currentUser.GetControlLayout("CategoriesTree")
        doc.LoadXml(xmlStr)

        For Each entity As GenericEntity In Owner.ItemCategories
            Dim node As New DataBoundNode(entity, doc)
            CategoriesTreeView.Nodes.Add(node)
        Next
    End Sub

    ''' <summary>
    ''' Follows the ids of a node and its ancestors, top first, down the rebuilt tree, opening each
    ''' level on the way. Returns Nothing when one of them is no longer there.
    ''' </summary>
    Private Function FindNodeByIds(ByVal nodes As TreeNodeCollection, ByVal ids As ArrayList) As DataBoundNode
        ' For ids {3, 7}, the root with id 3 is found and expanded, then its children are searched
        ' for 7. If 7 is missing the result is Nothing, even though node 3 was already expanded.
        Dim found As DataBoundNode = Nothing
        For Each id As Integer In ids
            found = Nothing
            For Each child As TreeNode In nodes
                If TypeOf child Is DataBoundNode AndAlso CType(child, DataBoundNode).Entity.Id = id Then
                    found = CType(child, DataBoundNode)
                    Exit For
                End If
            Next
            If found Is Nothing Then Exit For
            found.Expand()
            nodes = found.Nodes
        Next
        Return found
    End Function

    Private Sub AddEditCategory(ByVal stateCategory As GenericPane.CategoryState, ByVal title As String, ByVal subTitle As String)
        If CheckSelectedCategoryIsLegal(stateCategory, title, subTitle) Then

            ' The pane is created before the dialog result is known.
            Dim pane As ItemCategoryPane = GenericPane.CreatePane(GetType(ItemCategoryPane).FullName, ParentPane)

            ' For Add, the selected category is passed as the one to add under. For Edit, the same
            ' entity is passed twice.
            _Category = CType(CategoriesTreeView.SelectedNode, DataBoundNode).Entity
            Dim node As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
            Dim Cat As CategoryEntity = node.Entity
            Dim result As DialogResult = DialogResult.None
            If stateCategory = GenericPane.CategoryState.Edit Then
                result = OpenModalPane(pane, stateCategory, _Category, Cat)
            Else
                result = OpenModalPane(pane, stateCategory, _Category)
            End If
            If result = System.Windows.Forms.DialogResult.OK AndAlso (stateCategory <> GenericPane.CategoryState.None) Then
                ' The tree is rebuilt from the owner's categories so that changes made in the
                ' modal pane are shown.
                ' The rebuilt tree holds new nodes and entities, so the node is found again by the ids of
                ' its path.
                Dim ids As New ArrayList
                ' Collects the id path root first. A node with id 7 under root 3 gives {3, 7}, the
                ' order FindNodeByIds expects.
                Dim up As TreeNode = node
                Do While up IsNot Nothing
                    ids.Insert(0, CType(up, DataBoundNode).Entity.Id)
                    up = up.Parent
                Loop
                CategoriesTreeView.Nodes.Clear()
                FillNodesTree()
                ' Reads the entity from the node captured before the rebuild, so _Category gets
                ' that pre-rebuild object rather than the one bound to the new node.
                Cat = node.Entity
                node = FindNodeByIds(CategoriesTreeView.Nodes, ids)

                If node IsNot Nothing Then
                    ' Collapse then Expand reopens the found node so its children show.
                    node.Collapse()
                    node.Expand()
                End If
                _Category = Cat
                ' When the path is no longer found, this clears the selection.
                CategoriesTreeView.SelectedNode = node
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses built-in or non-empty categories. A root category is removed from the owner and
    ''' saved; a nested one is detached from its parent, re-parented to a general category, and the
    ''' shared flag is set.
    ''' </summary>
    Private Sub RemoveCategory()
        Dim Owner As OwnerEntity = _Owner
        ' This Nothing check and the IsEmpty check below show the same message.
        If (CategoriesTreeView.SelectedNode Is Nothing) Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Remove Category", "Please select a category to remove", New String() {})
            Return
        End If

        If (Basic.IsEmpty(CategoriesTreeView.SelectedNode)) Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Remove Category", "Please select a category to remove", New String() {})
            Return
        End If

        Dim currentNode As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
        Dim Category As CategoryEntity = CType(currentNode.Entity, CategoryEntity)

        ' Uses CategoryType, unlike CheckSelectedCategoryIsLegal, and also refuses Unknown.
        If Category.CategoryType = CategoryEntity.BuiltinCategoryType.AllItems OrElse _
            Category.CategoryType = CategoryEntity.BuiltinCategoryType.Unknown OrElse _
            Category.CategoryType = CategoryEntity.BuiltinCategoryType.Unassigned Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Remove Category", "The selected category cannot be removed", _
                New String() {"The selected category is a pre-defined category and therefore cannot be removed."})
            Return
        End If

        ' Or evaluates both counts. A category with either subcategories or items is refused.
        If Category.Categories.Count > 0 Or Category.Items.Count > 0 Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Remove Category", "The selected category cannot be removed", _
                New String() {"The selected category is not empty and therefore cannot be removed."})
            Return
        End If

        ' The root branch neither moves the selection nor sets ChangeCategoryCollection.
        If Basic.IsEmpty(currentNode.Parent) Then
            CategoriesTreeView.Nodes.Remove(currentNode)
            Owner.ItemCategories.Remove(Category)
            Owner.Update()
        Else
            Dim parentNode As DataBoundNode = CType(currentNode.Parent, DataBoundNode)
            Dim parentCategory As CategoryEntity = CType(parentNode.Entity, CategoryEntity)
            ' The node and the entity are removed from the parent, and the parent is saved, before
            ' the category is re-parented below.
            parentNode.Nodes.Remove(currentNode)
            parentCategory.Categories.Remove(Category)
            parentCategory.Categories.Update()
            parentCategory.Update()

            ' Gives the detached category a general parent, then clears its parent links, its
            ' contents and the owner's item categories.
            Category.ParentCategory = CategoryEntity.CreateGeneralCategory(Owner)
            Category.ClearParentCategories(Category.ParentCategory)
            Category.ClearItemsAndCategories()
            Owner.ClearItemsCategories()

            ' The selection and _Category move to the former parent so a later save has a valid
            ' category.
            _Category = parentCategory
            CategoriesTreeView.SelectedNode = parentNode
            ' Makes the next SaveDataInternal call ClearParentCategories on the selected category.
            CategoryEntity.ChangeCategoryCollection = True
        End If
    End Sub

#End Region

#Region "Tree View Event"

    Private Sub CategoryCommandBar_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles CategoryCommandBar.CommandClick
        Select Case e.Command.Key
            ' COMMAND_Save and COMMAND_Close are not declared in this class. The form closes only
            ' when SaveData returns True, otherwise it stays open after the message.
            Case COMMAND_Save
                If SaveData() Then
                    Dim form As TaskForm = CType(ParentForm, TaskForm)
                    form.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    form.Close()
                End If
            Case COMMAND_Close
                Dim form As TaskForm = CType(ParentForm, TaskForm)
                form.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                form.Close()
            Case COMMAND_Category_Add
                ' The subtitle is the message shown when no node is selected.
                AddEditCategory(GenericPane.CategoryState.Add, "Add Category", "Please select a  sub-category to this category")
            Case COMMAND_Category_Edit
                AddEditCategory(GenericPane.CategoryState.Edit, "Edit Category", "Please select a category to edit")
            Case COMMAND_Category_Remove
                RemoveCategory()
        End Select
    End Sub

    Private Sub CategoriesTreeView_EntitySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles CategoriesTreeView.EntitySelected
        ' Keeps _Category in step with the tree so Save uses the current selection.
        _Category = CType(e.Entity, CategoryEntity)
    End Sub

    ''' <summary>
    ''' Double-click accepts directly without SaveData, so ClearParentCategories is not run even
    ''' when the flag is set, and Unassigned is accepted.
    ''' </summary>
    Private Sub CategoriesTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoriesTreeView.DoubleClick
        If Basic.IsEmpty(CategoriesTreeView.SelectedNode) Then Return
        Dim node As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)

        If CType(node.Entity, CategoryEntity).CategoryType = CategoryEntity.BuiltinCategoryType.AllItems Then
            MessageForm.ShowMessage( _
                ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Select Category", "The selected category cannot be used", _
                New String() {"Items cannot be added to this category.", "Please select a different category."})
            Return
        End If

        _Category = CType(node.Entity, CategoryEntity)
        Dim form As TaskForm = CType(ParentForm, TaskForm)
        form.SetModalResult(System.Windows.Forms.DialogResult.OK)
        form.Close()
    End Sub

    Private Sub CategoriesTreeView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CategoriesTreeView.KeyUp
        ' Enter behaves like Save, but only when a node is selected; otherwise it does nothing and
        ' shows no message.
        If e.KeyCode = Keys.Enter Then
            If Not Basic.IsEmpty(CategoriesTreeView.SelectedNode) Then
                If SaveData() Then
                    Dim form As TaskForm = CType(ParentForm, TaskForm)
                    form.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    form.Close()
                End If
            End If
        End If
    End Sub

#End Region
End Class
End Namespace
