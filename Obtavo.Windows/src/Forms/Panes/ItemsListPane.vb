Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab

Namespace Forms.Panes

    Partial Public Class ItemsListPane
        Inherits GenericPane

        ''' <summary>
        ''' Container for designer-created components. It may be Nothing, which is why Dispose
        ''' checks it before use.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Assigning a new object to a WithEvents field moves its Handles-bound event handlers to
        ''' that object. Replacing a control at run time therefore rewires its handlers as well.
        ''' </summary>
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar19 As Janus.Windows.UI.CommandBars.UIRebar

        ''' <summary>
        ''' These plain strings are not checked by the compiler. Anything they name that is renamed
        ''' elsewhere must be renamed here too, or the mismatch shows only at run time.
        ''' </summary>
        Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
        Private Const COLUMN_TO_SORT As String = "Counter"

        ''' <summary>
        ''' Each value spells the name of a command field declared above, such as
        ''' CommandAddCategory. Renaming one of those commands requires changing the matching string
        ''' here.
        ''' </summary>
        Private Const COMMAND_Category_Add As String = "CommandAddCategory"
        Private Const COMMAND_Category_Edit As String = "CommandEditCategory"
        Private Const COMMAND_Category_Remove As String = "CommandRemoveCategory"

        ''' <summary>
        ''' The values equal the names of the ItemListTabPage and PropertySetTabPage fields.
        ''' Renaming a tab page requires updating its string as well.
        ''' </summary>
        Private Const TABPAGE_ItemList As String = "ItemListTabPage"
        Private Const TABPAGE_PropertySet As String = "PropertySetTabPage"

        ''' <summary>
        ''' The owner, current category and item being edited stay Nothing until set. Code that
        ''' reads them must allow for that.
        ''' </summary>
        Private _Owner As OwnerEntity
        Private _CurrentCategory As CategoryEntity
        Private _EditItem As ItemEntity

        ''' <summary>
        ''' Starts False, so nothing counts as selected until a row is actually chosen.
        ''' </summary>
        Private _IsRowSelected As Boolean = False

        Private _Items As ItemEntityCollection

        ''' <summary>
        ''' Holds the tree node being renamed. It is Nothing when no rename is in progress.
        ''' </summary>
        Private _RenameNode As DataBoundNode

        ''' <summary>
        ''' Starts False, so a category edit is not treated as adding a new category until this is
        ''' set.
        ''' </summary>
        Private _IsAddingNewCategory As Boolean = False

        ''' <summary>
        ''' The item list is the tab shown first, so it starts as the selected one.
        ''' </summary>
        Private _ItemListSelected As Boolean = True
        Private _PropertySetSelected As Boolean = False

#Region " Constructors "

        ''' <summary>
        ''' Every WithEvents field below stays Nothing until InitializeComponent has run. Code
        ''' placed before this call must not touch any control.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

#End Region

        ''' <summary>
        ''' Releases the designer container only on an explicit Dispose call. The tree view panel is
        ''' disposed on an explicit Dispose call when it exists, even when the container is Nothing, and before the base class so
        ''' it is gone before the base releases the pane's own handle.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' This panel is disposed here directly, on the disposing path only, once it was created.
            ' Removing the line leaves its disposal to whatever else owns it.
            If disposing AndAlso uiPanelTreeView IsNot Nothing Then
                uiPanelTreeView.Dispose()
            End If
            ' The base call comes last, so the pane's own fields are released while the base
            ' object is still intact.
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
