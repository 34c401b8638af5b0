' Lets the user mark the selected sell or buy price list as the contact's default, and lets the
' Space key trigger the item-category edit box's button. Both price-list handlers follow the same
' steps: return if financial features are off, check that the grid has rows and a selected row,
' store the chosen entity on _Contact, clear DefaultPriceList on every entry of the matching
' collection, set it on the chosen one, and refresh the grid.
Option Explicit On 
Option Strict On

Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes

Partial Public Class CrmPane
    Inherits GenericPane

#Region " Fields "
#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region " Private Methods "
    Private Sub SellDefaultPLButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SellDefaultPLButton.Click

        ' When financial features are disabled the click does nothing, with no message shown.
        If _FinancialEnabled = False Then Exit Sub

        ' An empty grid and a grid with no selected row get different messages, and both exit
        ' before _Contact or any flag is changed.
        If SellPriceListDataGrid.RowCount = 0 Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Set Default Sell Price List", "There are no price list to edit in the list", New String() {})
            Exit Sub

        ElseIf SellPriceListDataGrid.GetRow.DataRow Is Nothing Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Set Default Sell Price List", "Please select an price list", New String() {})
            Exit Sub

        End If

        If Not Basic.IsEmpty(SellPriceListDataGrid.GetRow) Then
            Dim PriceListEntity As PriceListEntity = CType(SellPriceListDataGrid.GetRow.DataRow, PriceListEntity)

            ' The contact's default reference is updated first; the per-entity flags below only
            ' affect what the grid displays.
            _Contact.DefaultSellPriceList = PriceListEntity

            If Not Basic.IsEmpty(_PriceListForSell) Then
                ' Every flag is cleared before the chosen one is set, so with three lists and the
                ' second chosen the flags end as false, true, false.
                For Each ListPriceList As PriceListEntity In _PriceListForSell
                    ListPriceList.DefaultPriceList = False
                Next
            End If

            PriceListEntity.DefaultPriceList = True
            ' Refreshing redraws the grid so the moved default marker shows without reloading
            ' data.
            SellPriceListDataGrid.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Works like the sell handler, but uses the buy grid, _PriceListForBuy and
    ''' DefaultBuyPriceList.
    ''' </summary>
    Private Sub BuyDefaultPLButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuyDefaultPLButton.Click

        If _FinancialEnabled = False Then Exit Sub

        If BuyPriceListDataGrid.RowCount = 0 Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Set Default Buy Price List", "There are no price list to edit in the list", New String() {})
            Exit Sub

        ElseIf BuyPriceListDataGrid.GetRow.DataRow Is Nothing Then

            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Set Default Buy Price List", "Please select an price list", New String() {})
            Exit Sub

        End If

        If Not Basic.IsEmpty(BuyPriceListDataGrid.GetRow) Then
            Dim PriceListEntity As PriceListEntity = CType(BuyPriceListDataGrid.GetRow.DataRow, PriceListEntity)

            _Contact.DefaultBuyPriceList = PriceListEntity
            If Not Basic.IsEmpty(_PriceListForBuy) Then
                For Each ListPriceList As PriceListEntity In _PriceListForBuy
                    ListPriceList.DefaultPriceList = False
                Next
            End If

            PriceListEntity.DefaultPriceList = True
            BuyPriceListDataGrid.Refresh()
        End If
    End Sub

    Private Sub EditBoxItemCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditBoxItemCategory.KeyDown
        ' Pressing Space runs the button-click handler directly, passing the KeyEventArgs on as
        ' its event arguments.
        If e.KeyCode = Keys.Space Then EditBoxItemCategory_ButtonClick(EditBoxItemCategory, e)
    End Sub
#End Region

End Class

End Namespace
