' Lets the user pick a price list category from a tree and closes the parent task form with OK or
' Cancel. On load it reads the user's saved "CategoriesTree" layout and adds one data-bound node
' for each price list category of the current owner. Selecting a node stores its entity in a
' field. The Save command checks that field, while a double click checks the tree's selected node.
' Both paths refuse the built-in All category and cast the parent form to TaskForm.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls

Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports Janus.Windows.ExplorerBar

Namespace Forms.Panes
Public Class PriceListCategoryPane
    ' Attributes
    Private _PriceListCategory As CategoryEntity
    ''' <summary>
    ''' Set at load time from the current user; its PriceListCategories supply the tree's nodes.
    ''' </summary>
    Private _Owner As OwnerEntity

    ' Constructors
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Properties 
    Public ReadOnly Property PriceListCategory() As CategoryEntity
        Get
            ' Holds the last entity reported by EntitySelected, or nothing if no node has been
            ' selected yet.
            Return Me._PriceListCategory
        End Get
    End Property

    ' Methods 
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = False

        Dim PriceListCategoryNode As DataBoundNode

        ' One layout document is parsed once and handed to every node built below.
        Dim xmlDoc As New Xml.XmlDocument

        Dim xml As String = AppUser.GetControlLayout("CategoriesTree")
        ' LoadXml throws if the stored layout text is not well-formed XML.
        xmlDoc.LoadXml(xml)

        Me._Owner = AppUser.CurrentOwner

        Dim PriceListCategory As GenericEntity
        For Each PriceListCategory In Me._Owner.PriceListCategories
            PriceListCategoryNode = New DataBoundNode(PriceListCategory, xmlDoc)
            Me.CategoriesTreeView.Nodes.Add(PriceListCategoryNode)
        Next PriceListCategory
    End Sub

    Private Sub UiCommandBarCategory_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles UiCommandBarCategory.CommandClick
        Dim PriceListCategoryTaskForm As TaskForm

        Select Case e.Command.Key
            Case Me.COMMAND_Save
                ' Save reads the stored selection, not the tree's current node.
                If Basic.IsEmpty(Me._PriceListCategory) Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Choose Category", "Please select a category", New String() {})
                    Exit Select
                Else
                    ' Picking the All category is refused with an alert, and the dialog stays
                    ' open.
                    If Me._PriceListCategory.CategoryType = CategoryEntity.BuiltinCategoryType.All Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Choose Category", "The selected category cannot be chosen", New String() {"PriceLists cannot be added to this category."})
                    Else
                        ' CType throws if the parent form is not a TaskForm. The modal result is
                        ' set before Close so the caller sees OK once the form closes.
                        PriceListCategoryTaskForm = CType(Me.ParentForm, TaskForm)
                        PriceListCategoryTaskForm.SetModalResult(DialogResult.OK)
                        PriceListCategoryTaskForm.Close()
                    End If
                End If
            ' Close always cancels, whatever is selected.
            Case Me.COMMAND_Close
                PriceListCategoryTaskForm = CType(Me.ParentForm, TaskForm)
                PriceListCategoryTaskForm.SetModalResult(DialogResult.Cancel)
                PriceListCategoryTaskForm.Close()
        End Select
    End Sub

    Private Sub CategoriesTreeView_EntitySelected(ByVal sender As Object, ByVal e As EntitySelectedEventArgs) Handles CategoriesTreeView.EntitySelected
        ' DirectCast throws if a node reports an entity that is not a CategoryEntity.
        Me._PriceListCategory = DirectCast(e.Entity, CategoryEntity)
    End Sub


    Private Sub CategoriesTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoriesTreeView.DoubleClick
        ' This path tests the tree's SelectedNode. A double click anywhere on the tree can
        ' therefore accept a node that was selected earlier.
        If Basic.IsEmpty(Me.CategoriesTreeView.SelectedNode) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Category Selection", "Please double click a category.", New String() {})
        Else
            Dim PriceListCategoryNode As DataBoundNode = CType(Me.CategoriesTreeView.SelectedNode, DataBoundNode)
            ' Applies the same All-category rule as Save, but this path does not read the stored
            ' selection field.
            If DirectCast(PriceListCategoryNode.Entity, CategoryEntity).CategoryType = CategoryEntity.BuiltinCategoryType.All Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Alert, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Choose Category", "The selected category cannot be chosen", New String() {"Please choose a different category."})
            Else
                Dim PriceListCategoryTaskForm As TaskForm
                PriceListCategoryTaskForm = CType(Me.ParentForm, TaskForm)
                PriceListCategoryTaskForm.SetModalResult(DialogResult.OK)
                PriceListCategoryTaskForm.Close()
            End If
        End If
    End Sub
End Class
End Namespace
