' Lets the user pick one of the current owner's contact categories inside a modal TaskForm and
' hands it back through ContactCategory. Loading fills a tree with one node per category, shaped
' by a layout stored for the user. Selecting a node records its category in _ContactCategory. The
' Save command, the Enter key and a double-click close the form with OK, while Close and Escape
' close it with Cancel. If nothing is chosen, or the category is a partner organization, a message
' is shown and the form stays open. Callers should read ContactCategory only after an OK result.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms

Namespace Forms.Panes
Public Class ContactCategoryPane
    Inherits GenericPane

    ''' <summary>
    ''' Last category picked in the tree. It stays Nothing until a node is selected, and it is the
    ''' value that Save and Enter validate.
    ''' </summary>
    Private _ContactCategory As CategoryEntity
    Private _Owner As OwnerEntity

    ''' <summary>
    ''' The pane's result, read by the caller once the form returns OK. After Cancel it may still
    ''' hold an earlier selection.
    ''' </summary>
    Public ReadOnly Property ContactCategory() As CategoryEntity
        Get
            Return _ContactCategory
        End Get
    End Property

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' All loading happens synchronously here, and the retrieve and bind steps below have
        ' nothing to do.
        IsAsyncMethod = False

        Dim node As DataBoundNode
        Dim doc As New System.Xml.XmlDocument
        ' The stored layout is parsed once, and the same document is passed to every node. LoadXml
        ' throws if the layout is not well-formed XML.
        Dim xml As String = AppUser.GetControlLayout("CategoriesTree")
        doc.LoadXml(xml)

        _Owner = AppUser.CurrentOwner

        ' Each category becomes a top-level node, so an owner with no categories leaves the tree
        ' empty.
        For Each entity As GenericEntity In _Owner.ContactCategories
            node = New DataBoundNode(entity, doc)
            Me.CategoriesTreeView.Nodes.Add(node)
        Next

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
    End Sub

    Private Sub UiCommandBarCategory_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarCategory.CommandClick
        ' This local shadows the property name. The checks below use the stored selection, not the
        ' tree's current node.
        Dim ContactCategory As CategoryEntity = _ContactCategory
        Dim pane As TaskForm

        Select Case e.Command.Key
            Case COMMAND_Save
                ' These are the same two checks the Enter key applies. Either failure shows a
                ' message and leaves the dialog open.
                If Basic.IsEmpty(ContactCategory) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                            "Choose Category", "Please select a category")
                ElseIf ContactCategory.CategoryType = CategoryEntity.BuiltinCategoryType.PartnerOrganization Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                            "Choose Category", "The selected category cannot be chosen", _
                                            "Contacts cannot be added to this category.")
                Else
                    ' CType throws unless the hosting form is a TaskForm. The modal result is set
                    ' before Close, so the caller sees OK.
                    pane = CType(Me.ParentForm, TaskForm)
                    pane.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    pane.Close()
                End If

            ' Cancel closes the form without clearing _ContactCategory.
            Case COMMAND_Close
                pane = CType(Me.ParentForm, TaskForm)
                pane.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                pane.Close()
        End Select
    End Sub

    Private Sub CategoriesTreeView_EntitySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles CategoriesTreeView.EntitySelected
        _ContactCategory = CType(e.Entity, CategoryEntity)
    End Sub

    Private Sub CategoriesTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoriesTreeView.DoubleClick
        ' Double-click reads the tree's selected node directly instead of the stored selection. A
        ' click with no node selected only shows a hint.
        If Basic.IsEmpty(CategoriesTreeView.SelectedNode) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                        False, 0, "Category Selection", "Please double click a category.")
        Else
            Dim categoryNode As DataBoundNode = CType(CategoriesTreeView.SelectedNode, DataBoundNode)
            Dim ContactCategory As CategoryEntity = CType(categoryNode.Entity, CategoryEntity)

            If ContactCategory.CategoryType = CategoryEntity.BuiltinCategoryType.PartnerOrganization Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                            MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                            "Choose Category", "The selected category cannot be chosen", _
                                            "Please choose a different category.")
            Else
                ' The category is stored before closing, so ContactCategory returns the
                ' double-clicked category. A rejected category leaves the earlier value in place.
                _ContactCategory = CType(categoryNode.Entity, CategoryEntity)
                Dim pane As TaskForm = CType(Me.ParentForm, TaskForm)

                pane.SetModalResult(System.Windows.Forms.DialogResult.OK)
                pane.Close()

            End If
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True marks the key as handled, so Enter and Escape go no further even when the
        ' selection is rejected. Every other key falls through to the base class.
        If keyData = Keys.Enter Then
            'Save à la Enter Key
            If Basic.IsEmpty(_ContactCategory) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                        "Choose Category", "Please select a category")
            ElseIf _ContactCategory.CategoryType = CategoryEntity.BuiltinCategoryType.PartnerOrganization Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                        "Choose Category", "The selected category cannot be chosen", _
                                        "Contacts cannot be added to this category.")
            Else
                Dim pane As TaskForm = CType(Me.ParentForm, TaskForm)
                pane.SetModalResult(System.Windows.Forms.DialogResult.OK)
                pane.Close()
            End If
            Return True
        ElseIf keyData = Keys.Escape Then
            Dim pane As TaskForm = CType(Me.ParentForm, TaskForm)

            pane.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
            pane.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
End Namespace
