' Tree node that shows the given name as its text and privately keeps the GenericCollection it was
' built from.
Imports Obtavo.BusinessLogic

Public Class CrmBoundTreeNode
    Inherits System.Windows.Forms.TreeNode

#Region " Private Field "

    Private _Entity As GenericCollection

#End Region

#Region " Constructors "
    Public Sub New(ByVal entity As GenericCollection, ByVal name As String)
        _Entity = entity

        MyBase.Text = name

    End Sub

#End Region

End Class
