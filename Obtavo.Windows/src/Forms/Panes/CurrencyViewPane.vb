' Lists currencies in a grid and lets the user add or edit one through a modal currency pane, then
' saves the whole collection back. Loading runs through the base pane's hooks: LoadPaneInternal
' shows a loading message, RetrieveDataInternal fetches the collection into _CurrenciesCollection,
' and BindDataInternal binds it to the grid. Binding, adding and saving all use that one field, so
' changes build up in it until SaveDataInternal calls Update. Grid double-clicks and toolbar
' commands lead to the editing, printing, refreshing and delivery-option actions.
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class CurrencyViewPane
    Inherits GenericPane

#Region " Private Fields "

    Private _Currency As CurrencyEntity
    Private _CurrenciesCollection As CurrencyEntityCollection

#End Region

#Region " Constructor "

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Load "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' Delivery options start from an empty setting on each load, and the same object is later
        ' handed to the delivery-option pane.
        _DeliveryOptions.InitDeliveryOptions(String.Empty)
        Me.IsAsyncMethod = True
        ' The loading text stays until BindDataInternal runs, which swaps it for the empty message
        ' only when the bound collection has no rows.
        CurrenciesDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' The fetched collection is held in the field until BindDataInternal binds it to the grid.
        _CurrenciesCollection = CurrencyEntity.GetCurrencies()
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        CurrenciesDataGrid.DataSource = _CurrenciesCollection
        If CurrenciesDataGrid.RowCount <= 0 Then
            CurrenciesDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        End If

    End Sub


    ''' <summary>
    ''' Returns the same key whatever the load arguments are, so every load of this pane shares one
    ''' task identity.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "CURRENCIES"
    End Function

#End Region

#Region " Save "

    Protected Overrides Function SaveDataInternal() As Boolean
        ' Update writes back the whole collection, including currencies appended by the Add
        ' command.
        _CurrenciesCollection.Update()
        Return True
    End Function

#End Region

#Region " Methods "

    Protected Sub EditCurrencies()
        Me.IsModified = True
        'Is there an item selected ?
        If IsEmpty(CurrenciesDataGrid.GetRow) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Edit Currencies", "Please select a currency to edit")
            Exit Sub
        End If

        Dim Pane As GenericPane
        Dim _Currency As CurrencyEntity
        ' The grid row's entity is the same object the modal pane edits, so changes made there
        ' land directly in the bound collection.
        _Currency = CType(CurrenciesDataGrid.GetRow.DataRow, CurrencyEntity)
        Pane = CreatePane("Obtavo.Windows.Forms.Panes.CurrencyPane", ParentPane)
        ' Any result other than OK, not only Cancel, is treated as a discard.
        If Me.OpenModalPane(Pane, _Currency) <> System.Windows.Forms.DialogResult.OK Then
            'If the user clicks 'Cancel', we need to reload the currency instance 
            _Currency.Load(_Currency.Id, True)
        Else
            Me.RefreshData()
        End If
        ' Refetch runs after both outcomes, so the row shows either the reloaded values or the
        ' edited ones.
        Refetch()
    End Sub

    Private Sub OpenDeliverOptionsPane()
        Dim Pane As DeliveryOptionPane
        Pane = CType(CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)
        ' Passes the _DeliveryOptions prepared in LoadPaneInternal, so that pane works on this
        ' pane's own options object.
        Me.OpenModalPane(Pane, GenericPane.ReportViewStatus.JanusReport, Me._DeliveryOptions)
    End Sub

#End Region

#Region " Handles "

    Private Sub CurrenciesDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles CurrenciesDataGrid.RowDoubleClick
        EditCurrencies()
    End Sub

    Private Sub UiCommandBarManager_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarManager.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Add
                ' A new currency is edited in the same pane and listed once it is saved.
                Dim currency As New CurrencyEntity()
                ' The entity joins the collection only on OK, so a cancelled new currency is
                ' dropped and is never saved by Update.
                If OpenModalPane(CreatePane("Obtavo.Windows.Forms.Panes.CurrencyPane", ParentPane), currency) = System.Windows.Forms.DialogResult.OK Then _CurrenciesCollection.Add(currency)
                Refetch()
            Case COMMAND_Edit
                EditCurrencies()
            Case COMMAND_Close
                ClosePane()
            Case COMMAND_PrintGrid
                PrintGrid(CurrenciesDataGrid, "Currencies")
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

#End Region

End Class
End Namespace
