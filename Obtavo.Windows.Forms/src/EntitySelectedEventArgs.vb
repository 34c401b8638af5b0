' Carries the tree node, its owning tree and the GenericEntity involved in an entity selection;
' all three start as Nothing.
Imports Obtavo.BusinessLogic

Public Class EntitySelectedEventArgs
    Inherits EventArgs

    Private _Node As System.Windows.Forms.TreeNode = Nothing
    Private _Tree As TreeView = Nothing
    Private _Entity As GenericEntity = Nothing

    Public Property Node() As System.Windows.Forms.TreeNode
        Get
            Return _Node
        End Get
        Set(ByVal value As System.Windows.Forms.TreeNode)
            _Node = value
        End Set
    End Property

    Public Property Tree() As TreeView
        Get
            Return _Tree
        End Get
        Set(ByVal value As TreeView)
            _Tree = value
        End Set
    End Property

    Public Property Entity() As GenericEntity
        Get
            Return _Entity
        End Get
        Set(ByVal value As GenericEntity)
            _Entity = value
        End Set
    End Property

    ''' <summary>
    ''' Friend factory that fills all three properties in one call; the arguments are stored as
    ''' given without any checks.
    ''' </summary>
    Friend Shared Function CreateEntitySelectedEventArgs(ByVal selectedNode As System.Windows.Forms.TreeNode, ByVal ownerTree As TreeView, ByVal selectedEntity As GenericEntity) As EntitySelectedEventArgs
        Dim args As New EntitySelectedEventArgs()
        args.Node = selectedNode
        args.Tree = ownerTree
        args.Entity = selectedEntity
        Return args
    End Function

End Class
