' Shows the current owner's contacts in a grid, filtered by a category tree, and lets the user
' open contacts in a sub-pane and add, rename or remove categories by editing tree labels.
' LoadPaneInternal builds one tree node per root category of the owner and sets the grid's sort
' columns. The retrieve methods then pick the contact collection and the contact to select, and
' the bind methods rebind the grid through LoadNodeCategory and bring that contact's row and
' category node into view. _Contacts, _CurrentCategory and _ContactToSelect carry that state
' between the steps. A category edit starts in the category command bar, which sets _RenameNode
' and _IsAddingNewCategory and disables the bar; AfterLabelEdit, RemoveNode or ProcessCmdKey then
' finish it, clear _RenameNode and re-enable the bar.
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.WorkflowHelper
Imports System.Xml
Imports Obtavo.Common

Namespace Forms.Panes
Public Class CrmViewPane

    ''' <summary>
    ''' Passed to the grid as its ByWhichColumnToSort. SelectCurrentContactOnContactsDataGrid also
    ''' uses it to find a row by contact number.
    ''' </summary>
    Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
    ''' <summary>
    ''' Handed to the grid in LoadPaneInternal alongside the column above. How the grid combines the
    ''' two is decided inside the grid.
    ''' </summary>
    Private Const COLUMN_TO_SORT As String = "CounterText"

    ''' <summary>
    ''' Set once in LoadPaneInternal from the user's current owner. Supplies the root categories and
    ''' the contact list, and is updated on save and when root categories are removed.
    ''' </summary>
    Dim _Owner As BusinessLogic.OwnerEntity
    ''' <summary>
    ''' The collection currently bound to the grid. LoadNodeCategory replaces it with either all of
    ''' the owner's contacts or one category's contacts.
    ''' </summary>
    Dim _Contacts As ContactEntityCollection
    ''' <summary>
    ''' Set by ContactsDataGrid_MouseDown for a qualifying double click.
    ''' ContactsDataGrid_RowDoubleClick reads it and then resets it.
    ''' </summary>
    Dim _IsLeftMouseClick As Boolean = False
    ''' <summary>
    ''' The category whose contacts the grid shows. LoadNodeCategory sets it, and BindDataInternal
    ''' reloads it from its Id before rebinding.
    ''' </summary>
    Dim _CurrentCategory As CategoryEntity
    ''' <summary>
    ''' Comes from the load arguments or from the last contact edited. The bind methods use it to
    ''' pick the grid row and the tree node after binding.
    ''' </summary>
    Dim _ContactToSelect As ContactEntity
    ''' <summary>
    ''' True from the add-category command until the label edit ends. It decides whether an empty or
    ''' escaped label deletes the new node instead of keeping an old name.
    ''' </summary>
    Dim _IsAddingNewCategory As Boolean = False
    ''' <summary>
    ''' The node whose label is being edited for an add or a rename. Nothing means no category edit
    ''' is pending, so AfterLabelEdit cancels any non-empty label.
    ''' </summary>
    Dim _RenameNode As DataBoundNode

    ''' <summary>
    ''' Builds the tree and configures the grid before any data is retrieved. The grid keeps the
    ''' loading message until LoadNodeCategory finds it empty.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        _DeliveryOptions.InitDeliveryOptions(String.Empty)

        Me.IsAsyncMethod = True
        Me.IsModified = False

        ' Show the loading message in the grid
        Me.ContactsDataGrid.EmptyMessage = GRID_LOADING_MESSAGE

        Dim _CurrentUser As UserEntity = Me.AppUser

        ' Get CurrentOwner
        _Owner = _CurrentUser.CurrentOwner

        Dim _CurrentOwner As OwnerEntity = _Owner

        Me.CommandAdd.Enabled = Janus.Windows.UI.InheritableBoolean.Default

        ' Add contacts Categories
        Dim _XML_Layout As New Xml.XmlDocument
        ' LoadXml throws an XmlException if the stored layout is not well-formed XML. Every root
        ' node built below shares this one layout document.
        Dim _Layout As String = _CurrentUser.GetControlLayout("CategoriesTree")
        _XML_Layout.LoadXml(_Layout)

        ' Only the owner's root categories are added here. Nothing in this method creates nodes
        ' for subcategories.
        For Each _Contact_Category As GenericEntity In _CurrentOwner.ContactCategories
            Dim _ContactCategories As New DataBoundNode(_Contact_Category, _XML_Layout)
            Me.ContactCategoryTreeView.Nodes.Add(_ContactCategories)
        Next

        ' Set the columns used for sorting the grid
        Me.ContactsDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT
        Me.ContactsDataGrid.ColumnToSort = COLUMN_TO_SORT

        ' Only moves focus to the tree. Filling the grid happens in the retrieve and bind methods.
        LoadPaneData()

    End Sub
    ''' <summary>
    ''' Creates the delivery options pane from its full type name and opens it modally with the
    ''' shared _DeliveryOptions object.
    ''' </summary>
    Private Sub OpenDeliverOptionsPane()
        Dim _clsName As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
        Dim _DeliveryOptionPane As DeliveryOptionPane = _
            CType(GenericPane.CreatePane(_clsName, ParentPane), DeliveryOptionPane)

        Dim _Result As System.Windows.Forms.DialogResult = OpenModalPane(_DeliveryOptionPane, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions)

        If _Result = System.Windows.Forms.DialogResult.OK Then
        End If

    End Sub

    ''' <summary>
    ''' Fills _Contacts from the owner only when no collection is held yet, so a refresh keeps the
    ''' collection last chosen by LoadNodeCategory. The args array must not be Nothing, because its
    ''' Length is read.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        If _Contacts Is Nothing Then
            _Contacts = _Owner.Contacts
        End If

        If args.Length > 0 Then

            ' To select the contact partner
            If Not args(0) Is Nothing AndAlso TypeOf args(0) Is ContactEntity Then
                Dim _Contact As ContactEntity = CType(args(0), ContactEntity)
                _ContactToSelect = _Contact
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebinds in a fixed order. Cached category data is cleared first, then the grid is bound,
    ''' then the current category is reloaded and applied, and only then are the row and the node
    ''' selected, so the selection runs against the final data.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ' refresh the tree
        ContactCategoryTreeView.Visible = False
        ContactCategoryTreeView.ExpandAll()
        ContactCategoryTreeView.CollapseAll()
        ContactCategoryTreeView.Visible = True

        ' Calls ClearContactsAndCategories on every category entity in the tree, depth first,
        ' before the grid is rebound.
        Me.RefreshTree(ContactCategoryTreeView.Nodes)
        Me.ContactsDataGrid.DataSource = _Contacts
        Me.ContactsDataGrid.Refresh()

        ' An empty current category is not reloaded. LoadNodeCategory then receives it as it is,
        ' and Nothing there means all contacts.
        Dim _SelectedCategory As CategoryEntity = _CurrentCategory
        If Not Basic.IsEmpty(_SelectedCategory) Then
            _SelectedCategory.Load(_SelectedCategory.Id)
        End If

        LoadNodeCategory(_SelectedCategory)
        Me.ContactsDataGrid.Refetch()

        ' Expand the tree
        ExpandTree()
        Me.ContactCategoryTreeView.Select()
        Me.ContactCategoryTreeView.Focus()

        ' select the correct row in the grid
        SelectCurrentContactOnContactsDataGrid()

        ' Moves the tree to the selected contact's category. A contact without a category leaves
        ' the tree selection unchanged.
        If Not Basic.IsNull(_ContactToSelect) Then
            Dim _Category As CategoryEntity = _ContactToSelect.Category
            If Not Basic.IsNull(_Category) Then
                Me.ContactCategoryTreeView.ExpandAll()
                ' This is the tree control's own three-argument FindNode, starting from the first
                ' root node, not this class's one-level FindNode.
                Me.ContactCategoryTreeView.SelectedNode = Me.ContactCategoryTreeView.FindNode( _
                        CType(ContactCategoryTreeView.Nodes(0), DataBoundNode), _Category.Id, Nothing)
                If Basic.IsNull(Me.ContactCategoryTreeView.SelectedNode) Then
                    ' When the category node is not found, the second root node is selected, so
                    ' this fallback needs at least two root nodes.
                    Me.ContactCategoryTreeView.SelectedNode = Me.ContactCategoryTreeView.Nodes(1)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike RetrieveDataInternal, this always resets _Contacts to all of the owner's contacts
    ''' before binding for edit.
    ''' </summary>
    Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
        _Contacts = _Owner.Contacts

        If args.Length > 0 Then

            ' To select the contact partner
            If Not args(0) Is Nothing AndAlso TypeOf args(0) Is ContactEntity Then
                Dim _Contact As ContactEntity = CType(args(0), ContactEntity)
                _ContactToSelect = _Contact
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebinds after a contact was edited and switches the grid to the edited contact's category if
    ''' that category changed.
    ''' </summary>
    Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
        Me.ContactsDataGrid.DataSource = _Contacts
        Me.ContactsDataGrid.Refresh()

        'To check if the Category of the _ContactToSelect is same as Current Category
        If Not Basic.IsNull(_ContactToSelect) Then
            If Not Basic.IsNull(_CurrentCategory) Then
                ' Example: the grid shows category 5 and the edited contact now belongs to
                ' category 7. _CurrentCategory becomes a new CategoryEntity for Id 7, and
                ' LoadNodeCategory below lists category 7's contacts. If _CurrentCategory is
                ' Nothing, no switch happens and all contacts are shown.
                If _ContactToSelect.Category.Id <> _CurrentCategory.Id Then
                    _CurrentCategory = New CategoryEntity(_ContactToSelect.Category.Id)
                    ContactCategoryTreeView.CollapseAll()
                    ContactCategoryTreeView.ExpandAll()
                End If
            End If
        End If

        ' Runs after the possible switch above, so the grid source and the pane title follow the
        ' new category.
        LoadNodeCategory(_CurrentCategory)

        ' select the correct row in the grid
        SelectCurrentContactOnContactsDataGrid()

        ' select correct node
        Dim _CurrentContactCategory As CategoryEntity = Nothing
        If Not Basic.IsNull(_ContactToSelect) Then
            _CurrentContactCategory = _ContactToSelect.Category
        End If

        'To select the correct node after view contacts
        If Not Basic.IsNull(_CurrentContactCategory) Then
            Me.ContactCategoryTreeView.ExpandAll()
            ' Same lookup and second-root fallback as in BindDataInternal, so at least two root
            ' nodes are needed.
            Me.ContactCategoryTreeView.SelectedNode = Me.ContactCategoryTreeView.FindNode( _
                    CType(ContactCategoryTreeView.Nodes(0), DataBoundNode), _CurrentContactCategory.Id, Nothing)
            If Basic.IsNull(Me.ContactCategoryTreeView.SelectedNode) Then
                Me.ContactCategoryTreeView.SelectedNode = Me.ContactCategoryTreeView.Nodes(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Finds the grid row whose Number column equals the contact's Number and expands that row when
    ''' a match exists. Nothing happens when no contact is pending or the grid has no rows.
    ''' </summary>
    Private Sub SelectCurrentContactOnContactsDataGrid()
        ' select the correct row in the grid
        If Not Basic.IsNull(_ContactToSelect) AndAlso Me.ContactsDataGrid.RowCount > 0 Then
            Dim _Column As Janus.Windows.GridEX.GridEXColumn = Me.ContactsDataGrid.Tables(0).Columns(BY_WHICH_COLUMN_TO_SORT)
            If Me.ContactsDataGrid.Find(_Column, Janus.Windows.GridEX.ConditionOperator.Equal, _ContactToSelect.Number, -1, 1) Then
                Me.ContactsDataGrid.GetRow.Expanded = True
            End If
            Me.ContactsDataGrid.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Returns the same identifier for every set of arguments.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "CRM_VIEW"
    End Function
    ''' <summary>
    ''' Persists the owner through _Owner.Update. The Save command closes the pane only when
    ''' SaveData reports success.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        ' Save the Category tree
        ' Include the adding of a new Cateogry 
        _Owner.Update()
    End Function

    Private Sub LoadPaneData()
        Me.ContactCategoryTreeView.Focus()
    End Sub

    ''' <summary>
    ''' obj must be a ContactEntity or Nothing, because CType throws for any other type. An empty
    ''' contact shows an error and opens nothing.
    ''' </summary>
    Private Sub EditContactClick(ByVal obj As Object)

        Dim _Contact As ContactEntity = Nothing
        _Contact = CType(obj, ContactEntity)

        If Basic.IsEmpty(_Contact) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                            "Edit Contact", "Please select a contact to edit")
            Exit Sub
        End If

        ' Stored before the refresh so the bind step can bring this contact's row and category
        ' back into view.
        _ContactToSelect = _Contact
        ' Opens the contact sub-pane with False as the last argument, where AddContactClick passes
        ' True.
        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.CrmPane", True, _Contact, False)

        Me.IsModified = True
        Me.RefreshData()

    End Sub
    ''' <summary>
    ''' Creates a contact for the current owner in the selected category and opens it in the contact
    ''' sub-pane. _ContactToSelect is not set here.
    ''' </summary>
    Private Sub AddContactClick()
        Dim _Contact As New ContactEntity(Me.AppUser.CurrentOwner)

        Dim _Category As CategoryEntity
        If Not Me.ContactCategoryTreeView.SelectedNode Is Nothing Then
            ' The Node selected
            Dim _Node As DataBoundNode = CType(Me.ContactCategoryTreeView.SelectedNode, DataBoundNode)
            ' The Category of the Node
            _Category = CType(_Node.Entity, CategoryEntity)
        Else
            ' With no node selected, the first root node is selected and its category used, so at
            ' least one root category must exist.
            Me.ContactCategoryTreeView.SelectedNode = Me.ContactCategoryTreeView.Nodes(0)
            Dim _Node As DataBoundNode = CType(Me.ContactCategoryTreeView.SelectedNode, DataBoundNode)
            _Category = CType(_Node.Entity, CategoryEntity)
        End If

        ' If the All Contact is selected, the new contact should be under the General Contact
        If _Category.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact Then
            For Each _Generalcategory As CategoryEntity In _Owner.ContactCategories
                If _Generalcategory.CategoryType = CategoryEntity.BuiltinCategoryType.General_Contact Then
                    _Category = _Generalcategory
                End If
            Next
        End If

        ' Get the Current Category as the Category      
        _Contact.Category = _Category

        _Contact.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

        OpenSubPane("Obtavo.Windows.Forms.Panes.CrmPane", True, _Contact, True)

        Me.IsModified = True
        Me.RefreshData()
    End Sub

    ''' <summary>
    ''' Discards a category node that is being added. A root node is removed from the tree and from
    ''' the owner's categories, and the owner is updated. A child node is removed from its parent
    ''' node, and from the parent's Categories only if it is listed there.
    ''' </summary>
    Private Sub RemoveNode(ByVal node As DataBoundNode)
        'To remove a new entry
        Dim _CurrentCategory As CategoryEntity = CType(node.Entity, CategoryEntity)
        If Basic.IsEmpty(node.Parent) Then
            Me.ContactCategoryTreeView.Nodes.Remove(node)
            _Owner.ContactCategories.Remove(_CurrentCategory)
            _Owner.Update()
        Else
            Dim _ParentNode As DataBoundNode = CType(node.Parent, DataBoundNode)
            Dim _ParentCategory As CategoryEntity = CType(_ParentNode.Entity, CategoryEntity)
            If _ParentNode.Nodes.Contains(node) Then
                ' The pending label edit is cancelled before the node leaves the tree.
                If node.IsEditing Then
                    node.EndEdit(True)
                End If
                _ParentNode.Nodes.Remove(node)
            End If
            If _ParentCategory.Categories.Contains(_CurrentCategory) Then
                _ParentCategory.Categories.Remove(_CurrentCategory)
                _ParentCategory.Update()
            End If
        End If

        ' Ends category edit mode: the command bar returns and no node counts as being renamed.
        Me.ContactCategoryCommandBar.Enabled = True
        _RenameNode = Nothing

    End Sub

    ''' <summary>
    ''' Does nothing when the node's category has an empty name. The new category's Id is read
    ''' before it is added, so the node created for it can be found among the children of the
    ''' selected node afterwards.
    ''' </summary>
    Private Sub AddNewContactCategory(ByVal node As DataBoundNode)
        If Not node.Entity.Name = "" Then
            Dim _Category As CategoryEntity = CType(node.Entity, CategoryEntity)
            Dim _NewCategory As CategoryEntity = CategoryEntity.CreateContactCategory(AppUser.CurrentOwner)
            _NewCategory.Name = ""
            Dim _IdNewCategory As Integer = _NewCategory.Id

            _Category.Categories.Add(_NewCategory)
            node.Expand()
            Me.ContactCategoryTreeView.SelectedNode.EndEdit(True)
            node.Collapse()
            ' Expanding, ending the edit, collapsing and loading the next level make the node's
            ' children include the new category before FindNode searches them.
            node.LoadNextLevel(node.Nodes)

            Me.ContactCategoryTreeView.SelectedNode = _
                FindNode(Me.ContactCategoryTreeView.SelectedNode.Nodes, _IdNewCategory)
            Me.ContactCategoryTreeView.LabelEdit = True
            Me.ContactCategoryTreeView.SelectedNode.EndEdit(True)
            Me.ContactCategoryTreeView.SelectedNode.BeginEdit()
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that applies a category to the grid. Nothing is replaced by a new general
    ''' category marked All_Contact, so the grid shows every contact and the title reads All
    ''' Contacts.
    ''' </summary>
    Public Sub LoadNodeCategory(ByVal category As CategoryEntity)
        ' Get the current Owner 
        Dim _CurrentOwner As OwnerEntity = AppUser.CurrentOwner

        ' Creates a Category if there's no Category selected
        If category Is Nothing Then
            category = CategoryEntity.CreateGeneralCategory(_CurrentOwner)
            category.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact
        End If

        ' View/Filter list of Contacts according to Category selected
        Dim _NewContacts As ContactEntityCollection
        ' An All_Contact category, or one that Basic.IsEmpty reports as empty, lists all of the
        ' owner's contacts. Any other category lists only its own Contacts.
        If category.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact OrElse Basic.IsEmpty(category) Then
            ' All Contacts
            _NewContacts = _CurrentOwner.Contacts
        Else
            _NewContacts = category.Contacts

        End If

        ' Refresh the contact list
        _Contacts = _NewContacts
        _CurrentCategory = category
        Me.ContactsDataGrid.DataSource = _NewContacts

        ' Switches from the loading message to the empty message only when no rows were bound.
        ' Otherwise the existing message is left as it is.
        If Me.ContactsDataGrid.RowCount <= 0 Then
            ' Show the empty message in the grid
            Me.ContactsDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        End If

        ' Example: a category named Partners gives the title "Contacts - Partners".
        If _CurrentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact Then
            Me.Title = "Contacts - All Contacts"
        Else
            Me.Title = "Contacts - " + _CurrentCategory.Name
        End If
    End Sub

    ''' <summary>
    ''' Filters the Contacts table by names that begin with the search box text. It runs on each
    ''' change of the text and on the Search command.
    ''' </summary>
    Private Sub Search()
        Me.ContactsDataGrid.PerformSearch("Contacts", "Name", Janus.Windows.GridEX.ConditionOperator.BeginsWith, Me.SearchTextBox.ControlValue)
    End Sub

    ''' <summary>
    ''' Like SelectCurrentContactOnContactsDataGrid, but matches the Name column instead of Number,
    ''' and only when the grid has rows.
    ''' </summary>
    Private Sub SelectContactOnGrid(ByVal con As ContactEntity)
        ' To select the Contact from Grid
        If Me.ContactsDataGrid.RowCount > 0 Then
            Dim _Column As Janus.Windows.GridEX.GridEXColumn = Me.ContactsDataGrid.Tables(0).Columns("Name")
            If Me.ContactsDataGrid.Find(_Column, Janus.Windows.GridEX.ConditionOperator.Equal, con.Name, -1, 1) Then
                Me.ContactsDataGrid.GetRow.Expanded = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' GetNodeCount(False) counts only root nodes, and Expand opens one level, so only the first
    ''' level of subcategories becomes visible.
    ''' </summary>
    Private Sub ExpandTree()
        ' Expand the tree
        Dim i As Integer
        Dim _nodes As TreeNodeCollection = ContactCategoryTreeView.Nodes
        For i = 0 To ContactCategoryTreeView.GetNodeCount(False) - 1
            _nodes(i).Expand()
        Next
    End Sub

    ''' <summary>
    ''' Walks the node tree depth first. A node that is not a DataBoundNode is skipped together with
    ''' its whole subtree.
    ''' </summary>
    Private Sub RefreshTree(ByVal nodes As System.Windows.Forms.TreeNodeCollection)
        Dim node As System.Windows.Forms.TreeNode
        Dim _databoundnode As DataBoundNode

        For Each node In nodes
            If TypeOf node Is DataBoundNode Then
                _databoundnode = CType(node, DataBoundNode)
                CType(_databoundnode.Entity, CategoryEntity).ClearContactsAndCategories()
                RefreshTree(_databoundnode.Nodes)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Edit needs a current grid row, whose DataRow is passed on as the contact. The category view
    ''' command shows or hides the tree panel and the category bar together, and reopens the panel
    ''' and brings it to the front when it is shown.
    ''' </summary>
    Private Sub ContactsCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ContactsCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Add
                AddContactClick()
            Case COMMAND_Edit
                If Basic.IsEmpty(Me.ContactsDataGrid.GetRow) Then
                    Exit Sub
                End If
                EditContactClick(Me.ContactsDataGrid.GetRow.DataRow)
            Case COMMAND_Close
                Me.ClosePane()
            Case "CommandCategoryView"
                Me.uiPanelTreeView.Visible = Not (Me.uiPanelTreeView.Visible)
                Me.ContactCategoryCommandBar.Visible = Me.uiPanelTreeView.Visible
                If Me.ContactCategoryCommandBar.Visible Then
                    Me.uiPanelTreeView.Closed = False
                    Me.uiPanelTreeView.BringToFront()
                End If
            Case COMMAND_Search
                Search()
            Case COMMAND_PrintGrid
                PrintGrid(Me.ContactsDataGrid, "Contacts")
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    ''' <summary>
    ''' Handles the category commands. Add and rename put the tree into label edit and disable this
    ''' bar; the bar is enabled again only when AfterLabelEdit or RemoveNode finishes the edit.
    ''' </summary>
    Private Sub ContactCategoryCommandBar_CommandClick(ByVal sender As System.Object, _
                                                       ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
                                                       Handles ContactCategoryCommandBar.CommandClick

        Dim _CurrentOwner As OwnerEntity = _Owner
        Select Case e.Command.Key
            Case COMMAND_Save
                If SaveData() Then
                    ClosePane()
                End If

            Case "CommandAddContactCategory"

                ' To Add New Contact Category

                If Me.ContactCategoryTreeView.SelectedNode Is Nothing Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                            "Add Category", "Please select a  sub-category to this category")
                    Exit Sub
                End If

                Dim _Node As DataBoundNode = CType(Me.ContactCategoryTreeView.SelectedNode, DataBoundNode)
                Dim _ParentCategory As CategoryEntity = CType(_Node.Entity, CategoryEntity)

                ' General_Contact categories cannot hold subcategories. Any other selected
                ' category, built-in or user-defined, can.
                If _ParentCategory.CategoryType = CategoryEntity.BuiltinCategoryType.General_Contact Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Add New Category", "You cannot add a sub-category to this category.")
                    Exit Sub
                End If
                ' Get the Gui Layout
                Dim _XML_Layout As New Xml.XmlDocument
                Dim _Layout As String = AppUser.GetControlLayout("CategoriesTree")
                _XML_Layout.LoadXml(_Layout)

                ' The new category gets a blank name, an active status and the user-defined type.
                ' It is only added to the node here; AfterLabelEdit adds it to the parent
                ' category's Categories once a valid name is entered.
                Dim _NewCategory As CategoryEntity = CategoryEntity.CreateContactCategory(_CurrentOwner)
                _NewCategory.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                _NewCategory.Name = ""
                _NewCategory.CategoryType = CategoryEntity.BuiltinCategoryType.User_Defined_Contact

                Dim _DataBoundNode As New DataBoundNode(_NewCategory, _XML_Layout)
                _DataBoundNode.NodeFont = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                _Node.Nodes.Add(_DataBoundNode)
                ' Collapsing and expanding the parent node makes the new child node visible before
                ' its label edit starts.
                _Node.Collapse()
                _Node.Expand()
                Me.ContactCategoryTreeView.LabelEdit = True

                ' Marks the node as the one being edited, so AfterLabelEdit applies the typed
                ' label to this category.
                _RenameNode = _DataBoundNode

                ' I use BeginEdit because of a strange bug when using EndEdit which let the 
                ' Focus lose this is why it doesn't begin a new Node
                _DataBoundNode.BeginEdit()

                Me.ContactCategoryCommandBar.Enabled = False
                _IsAddingNewCategory = True


            Case "CommandRenameContactCategory"

                _IsAddingNewCategory = False

                If Me.ContactCategoryTreeView.SelectedNode Is Nothing Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Rename Category", "Please select a category to rename")
                    Exit Sub
                End If

                Dim _Node As DataBoundNode = CType(Me.ContactCategoryTreeView.SelectedNode, DataBoundNode)
                Dim _Category As CategoryEntity = CType(_Node.Entity, CategoryEntity)

                ' Make sure that a category is selected
                If Basic.IsEmpty(Me.ContactCategoryTreeView.SelectedNode) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Edit Category", "Please select a category to edit")
                    Exit Sub
                End If

                ' The three built-in types cannot be renamed. A user-defined category at any level
                ' can.
                If _Category.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact OrElse
                    _Category.CategoryType = CategoryEntity.BuiltinCategoryType.General_Contact OrElse _
                    _Category.CategoryType = CategoryEntity.BuiltinCategoryType.Contacts_to_be_deleted Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Rename Category", "The selected category cannot be renamed", _
                        "The selected category is a pre-defined category and cannot be modified.")
                    Exit Sub
                End If

                Me.ContactCategoryCommandBar.Enabled = False
                _RenameNode = _Node
                Me.ContactCategoryTreeView.LabelEdit = True
                Me.ContactCategoryTreeView.SelectedNode.BeginEdit()

            Case "CommandRemoveContactCategory"

                ' To remove a category
                _IsAddingNewCategory = False

                If Me.ContactCategoryTreeView.SelectedNode Is Nothing Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Remove Category", "Please select a category to remove")
                    Exit Sub
                End If

                Dim _Node As DataBoundNode = CType(Me.ContactCategoryTreeView.SelectedNode, DataBoundNode)
                Dim _Category As CategoryEntity = CType(_Node.Entity, CategoryEntity)

                If Basic.IsEmpty(_Node) Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Remove Category", "Please select a category to remove")

                    Exit Sub
                End If

                ' Removal is allowed only for user-defined categories that have no subcategories
                ' and no contacts.
                If _Category.CategoryType = CategoryEntity.BuiltinCategoryType.All_Contact OrElse
                    _Category.CategoryType = CategoryEntity.BuiltinCategoryType.General_Contact OrElse _
                    _Category.CategoryType = CategoryEntity.BuiltinCategoryType.Contacts_to_be_deleted Then

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Remove Category", "The selected category cannot be removed", _
                        "The selected category is a pre-defined category and cannot be modified.")
                    Exit Sub

                End If

                ' Example: a category with 0 subcategories and 3 contacts is refused here. It must
                ' be emptied first.
                If _Category.Categories.Count > 0 Or _Category.Contacts.Count > 0 Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Remove Category", "The selected category cannot be removed", _
                        "The selected category is not empty and therefore cannot be removed.")

                    Exit Sub
                End If

                ' A root category is detached from the owner, and the owner is updated. A child
                ' category is detached from its parent's node and Categories list, and the list
                ' and the parent are both updated.
                If Basic.IsEmpty(_Node.Parent) Then
                    'Root Category
                    Me.ContactCategoryTreeView.Nodes.Remove(_Node)
                    _CurrentOwner.ContactCategories.Remove(_Category)
                    _CurrentOwner.Update()

                Else
                    Dim _ParentNode As DataBoundNode = _
                        CType(_Node.Parent, DataBoundNode)
                    Dim _ctgParent As CategoryEntity = CType(_ParentNode.Entity, CategoryEntity)
                    _ParentNode.Nodes.Remove(_Node)
                    _ctgParent.Categories.Remove(_Category)
                    CType(_ctgParent.Categories, GenericEntityCollection).Update()
                    _ctgParent.Update()

                    'Reset the Categories and Contacts
                    _Category.ParentCategory = CategoryEntity.CreateGeneralCategory(_CurrentOwner)
                    _Category.ClearParentCategories(_Category.ParentCategory)
                    _Category.ClearItemsAndCategories()
                    _CurrentOwner.ClearItemsCategories()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Toggles the grid's group-by box, or expands or collapses every grid record.
    ''' </summary>
    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, _
                                                      ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
                                                      Handles CollapseExpandCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                Me.ContactsDataGrid.GroupByBoxVisible = Not Me.ContactsDataGrid.GroupByBoxVisible
            Case COMMAND_Expand_All
                Me.ContactsDataGrid.ExpandRecords()
            Case COMMAND_Collapse_All
                Me.ContactsDataGrid.CollapseRecords()
        End Select
    End Sub

    ''' <summary>
    ''' Filters the grid to the chosen category, removes any grid filters and empties the search
    ''' box.
    ''' </summary>
    Private Sub ContactCategoryTreeView_CategorySelected(ByVal sender As Object, ByVal e As Obtavo.Windows.Forms.EntitySelectedEventArgs) _
        Handles ContactCategoryTreeView.EntitySelected

        ' Set filters for grid
        Dim _Category As CategoryEntity = CType(e.Entity, CategoryEntity)
        LoadNodeCategory(_Category)

        ' Remove filters from grid
        ContactsDataGrid.RemoveFilters()

        ' Switching to another category cancels any label edit that is still open on the category
        ' being added or renamed.
        If Not Basic.IsEmpty(_RenameNode) Then
            If _RenameNode.IsEditing Then
                _RenameNode.EndEdit(True)
            End If
        End If

        Me.SearchTextBox.ControlValue = String.Empty

    End Sub

    ''' <summary>
    ''' Applies a typed category name. The name must be unique among its siblings. An empty label
    ''' keeps the node's old text, or deletes a new node that never got a name. When the edit is
    ''' valid, a node with a parent is attached to that parent's category and the parent is updated.
    ''' </summary>
    Private Sub ContactCategoryTreeView_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) _
        Handles ContactCategoryTreeView.AfterLabelEdit
        ' To Rename Category 

        If Basic.IsEmpty(_RenameNode) Then

            ' A cancelled edit gives a Nothing label, and in Visual Basic Nothing compares equal
            ' to String.Empty. So both a cancelled and an empty label reopen editing when no add
            ' or rename is pending; a name typed without one is not kept.
            If e.Label = String.Empty Then
                Me.ContactCategoryTreeView.SelectedNode.BeginEdit()
            Else
                e.CancelEdit = True
            End If
            Exit Sub
        End If

        ' The label goes onto the entity before any check, and the parent link is set below, so
        ' CheckUniqueness compares the name against the right sibling level.
        Dim _Category As CategoryEntity = CType(_RenameNode.Entity, CategoryEntity)
        _Category.Name = e.Label


        If Not Basic.IsNull(e.Node) Then
            Dim _ParentNode As DataBoundNode = CType(e.Node.Parent, DataBoundNode)
            If Not Basic.IsEmpty(_ParentNode) AndAlso TypeOf _ParentNode Is DataBoundNode Then
                _Category.ParentCategory = CType(_ParentNode.Entity, CategoryEntity)
            End If
        End If

        ' Example: renaming A to B when a sibling B already exists. The name goes back to the
        ' node's unchanged text A, CancelEdit keeps the label as A, and editing reopens for a new
        ' name.
        If Not Basic.IsEmpty(_Category.Name) AndAlso _Category.CheckUniqueness Then
            ' Check if it exist on the same level else exit
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Add/Edit Category", "The category name cannot be saved", _
                "A category with the same name already exists on the same level on the tree.", _
                "Please enter a unique name for this category or use the existing one.")

            _Category.Name = _RenameNode.Text
            e.CancelEdit = True
            _RenameNode.BeginEdit()
            Exit Sub
        End If


        ' Taken when the typed label is empty. A node that already had text keeps that text as the
        ' name. A new node with no text yet is removed through RemoveNode when an add is in
        ' progress.
        If Basic.IsEmpty(_Category.Name) Then
            If Not Basic.IsEmpty(_RenameNode.Text) Then
                'To set the name with the original name, OK button is clicked on Entering The name
                _Category.Name = _RenameNode.Text

            ElseIf (_IsAddingNewCategory = True) Then
                'To Exit when editing a name and press Escape Button - Removing the New Entry
                RemoveNode(_RenameNode)

                Exit Sub
            End If

        ElseIf (_IsAddingNewCategory = False AndAlso Basic.IsEmpty(e.Label)) Then
            'To Stop this node from losing its focus whenever an empty string has been entered.
            e.CancelEdit = True
        End If

        ' Runs again after the empty-label branch, because restoring the old text can also produce
        ' a name that clashes with a sibling.
        If _Category.CheckUniqueness Then
            'Check if Name is unique in current level before saving
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                "Add/Edit Category", "The category name cannot be saved", _
                "A category with the same name already exists on the same level on the tree.", _
                "Please enter a unique name for this category or use the existing one.")

            _RenameNode.BeginEdit()
            Exit Sub
        End If

        If Not Basic.IsEmpty(_RenameNode.Parent) Then

            Dim _ParentNode As DataBoundNode = CType(_RenameNode.Parent, DataBoundNode)
            Dim _ParentCategory As CategoryEntity = _
            CType(_ParentNode.Entity, CategoryEntity)

            ' Add the new Category.
            ' A new category drops the parent link it took for the check, as ItemCategoryPane does, so
            ' the parent's list is read without it and records it as added.
            If _IsAddingNewCategory Then
                _Category.ParentCategory = Nothing
                _ParentCategory.ClearContactsAndCategories()
            End If
            ' Checked by Id so that renaming a child already listed under its parent does not add
            ' it a second time.
            If Not _ParentCategory.Categories.Contains(_Category.Id) Then
                _ParentCategory.Categories.Add(_Category)
            End If


            ' Only nodes that have a parent are updated here. A renamed root category is not
            ' updated in this method.
            _ParentCategory.Update()

            ' Reset the Category and Name in the Category object to null.
            _Category.ClearParentCategories(_ParentCategory)
        End If

        ' Marks the edit as finished so the next label edit is treated as having no pending add or
        ' rename.
        Me.ContactCategoryCommandBar.Enabled = True
        _RenameNode = Nothing

    End Sub

    ''' <summary>
    ''' Searches only the given collection, not its descendants, and returns the first node whose
    ''' entity Id matches, or Nothing. Every node in the collection must be a DataBoundNode, because
    ''' the cast throws for any other node.
    ''' </summary>
    Private Function FindNode(ByVal nodes As TreeNodeCollection, _
        ByVal id As Integer) As TreeNode

        'Get the next parent nodes
        Dim entityNode As TreeNode
        For Each entityNode In nodes
            Dim node As DataBoundNode = CType(entityNode, DataBoundNode)
            If id = node.Entity.Id Then
                'Found the correct node
                Return node
            End If

        Next
        'Not Found
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the category of the tree node under the given point, or Nothing when no node is
    ''' there.
    ''' </summary>
    Private Function GetCategoryAtPoint(ByVal tree As TreeView, ByVal pt As Point) As CategoryEntity
        Dim _Category As CategoryEntity = Nothing
        Dim _Node As TreeNode
        _Node = tree.GetNodeAt(pt)
        If Not _Node Is Nothing Then
            Dim dataBoundNode As DataBoundNode = CType(_Node, DataBoundNode)
            _Category = CType(dataBoundNode.Entity, CategoryEntity)
        End If
        Return _Category
    End Function

    ''' <summary>
    ''' Only left-button presses on a current record row are considered. Group rows and other row
    ''' types are ignored.
    ''' </summary>
    Private Sub ContactsDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles ContactsDataGrid.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso Not CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow Is Nothing Then
            ' Check if it is a Record 
            If CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then
                Exit Sub
            End If

            ' Check if its double clicked
            If e.Clicks = 2 And e.Y > 24 Then
                ' Set the boolean to indicate not to trigger the Janus Grid RowClick
                _IsLeftMouseClick = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the contact only when MouseDown armed the flag and the grid has a current row. The
    ''' flag is cleared after every double click, so each edit needs its own qualifying mouse press.
    ''' </summary>
    Private Sub ContactsDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) _
      Handles ContactsDataGrid.RowDoubleClick

        If _IsLeftMouseClick AndAlso (Me.ContactsDataGrid.RowCount > 0 And Not Me.ContactsDataGrid.GetRow.DataRow Is Nothing) Then
            Me.EditContactClick(Me.ContactsDataGrid.GetRow.DataRow)
        End If
        _IsLeftMouseClick = False
    End Sub

    ''' <summary>
    ''' Searches again on every change of the search text.
    ''' </summary>
    Private Sub SearchTextBox_ControlValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles SearchTextBox.ControlValueChanged
        Search()
    End Sub

    ''' <summary>
    ''' The category bar is enabled only while the tree panel is visible. Hiding the panel also
    ''' turns label editing off when a node is selected.
    ''' </summary>
    Private Sub TreeViewPanel_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiPanelTreeView.VisibleChanged
        ContactCategoryCommandBar.Enabled = uiPanelTreeView.Visible

        If Not uiPanelTreeView.Visible Then
            If Not (Basic.IsEmpty(ContactCategoryTreeView.SelectedNode)) AndAlso ContactCategoryTreeView.LabelEdit Then
                ContactCategoryTreeView.LabelEdit = False
            End If

        End If
    End Sub

    ' To Exit when editing a name and press Escape Button - Removing the New Entry
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape removes a category node only while a new category is being added. An Escape
        ' during a rename is left to the normal label-edit handling.
        If Not Basic.IsEmpty(Me.ContactCategoryTreeView.SelectedNode) Then
            If keyData = Keys.Escape AndAlso Not Basic.IsEmpty(_RenameNode) Then
                If _IsAddingNewCategory = True Then
                    ' The AfterLabelEdit handler is detached while RemoveNode runs, so cancelling
                    ' the node's label edit there does not rerun the rename logic on a node that
                    ' is being deleted.
                    RemoveHandler ContactCategoryTreeView.AfterLabelEdit, AddressOf ContactCategoryTreeView_AfterLabelEdit
                    RemoveNode(_RenameNode)
                    AddHandler ContactCategoryTreeView.AfterLabelEdit, AddressOf ContactCategoryTreeView_AfterLabelEdit
                End If
            End If
        End If

        ' Every key, Escape included, is still passed to the base class.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
End Namespace
