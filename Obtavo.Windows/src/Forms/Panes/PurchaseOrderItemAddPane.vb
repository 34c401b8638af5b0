' A pane built on GenericPane; the constructor builds its designer layout, and loading does
' nothing but mark the pane as not asynchronous.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.BusinessLogic


#End Region

Namespace Forms.Panes
Public Class PurchaseOrderItemAddPane
    Inherits GenericPane

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
       
    End Sub

    Protected Overloads Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        ' The loadArgs passed in are never read, so any arguments given to this pane have no
        ' effect.
        Me.IsAsyncMethod = False

    End Sub


    Private Sub AddEntryGroupBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEntryGroupBox.Click

    End Sub

End Class
End Namespace
