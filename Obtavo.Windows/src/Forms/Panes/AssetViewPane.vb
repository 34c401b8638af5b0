' Shows the current manager's assets in a grid and opens modal panes to add or edit one. Loading
' captures the current manager and initializes the delivery options. Retrieval copies that
' manager's asset collection into a field, and binding puts it into the grid and sets the Edit
' command from the row count. A left double click on a record row sets a flag that the row
' double-click handler needs before it opens the edit pane. Command bar clicks route to add, edit,
' close, print, refresh, delivery options, and to grouping, expanding or collapsing the grid.
Namespace Forms.Panes
Public Class AssetViewPane

    Public Sub New()
        MyBase.New()

        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Set in LoadPaneInternal; retrieval, grid loading and new assets all read from it, so it must
    ''' be assigned before any of them run.
    ''' </summary>
    Private _WarehouseManager As Obtavo.BusinessLogic.ManagerEntity
    ''' <summary>
    ''' Set by AssetDataGrid_MouseDown and cleared on each bind; a row double click opens the edit
    ''' pane only while it is True.
    ''' </summary>
    Private _IsRowSelected As Boolean = False


    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        IsAsyncMethod = True


        _WarehouseManager = Obtavo.BusinessLogic.ManagerEntity.CurrentManager

        ' Delivery options are initialized from an empty string on every load, and the same object
        ' is later passed to the delivery options pane.
        _DeliveryOptions.InitDeliveryOptions(String.Empty)


    End Sub


    ''' <summary>
    ''' Snapshot of the manager's assets taken during retrieval and used as the grid's data source.
    ''' </summary>
    Private _ManagerAssets As Obtavo.BusinessLogic.AssetEntityCollection

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' Only this step fills _ManagerAssets, so binding before any retrieval would give the grid
        ' Nothing even when the manager has assets.
        _ManagerAssets = _WarehouseManager.Assets

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        LoadAssetGrid()

        ' Edit is enabled only when the grid has at least one row; with zero assets it stays
        ' disabled.
        If AssetDataGrid.RowCount > 0 Then
            CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

        AssetDataGrid.Refresh()

        ' Clearing the flag after each rebind means a double click needs a fresh qualifying
        ' mouse-down before it can edit.
        _IsRowSelected = False

    End Sub


    ''' <summary>
    ''' Fixed key for this pane's task, independent of the load arguments.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "ASSETS_VIEW"
    End Function

    Private Sub LoadAssetGrid()
        ' This tests the manager's live Assets, not the fetched _ManagerAssets. When it is empty,
        ' the grid's DataSource is cleared.
        If Not Obtavo.Common.Basic.IsEmpty(_WarehouseManager.Assets) Then
            AssetDataGrid.DataSource = _ManagerAssets
        Else
            AssetDataGrid.DataSource = Nothing
        End If

    End Sub


    '****************************************************
    Private Sub AddAsset()
        ' Declare and initialize an Asset pane.
        Dim newAssetPane As Obtavo.Windows.Forms.Panes.AssetPane
        Dim AssetPaneFullName As String
        Dim CurrentAsset As Obtavo.BusinessLogic.AssetEntity

        AssetPaneFullName = "Obtavo.Windows.Forms.Panes.AssetPane"
        ' The pane is created from its full type name and attached to this pane's parent.
        newAssetPane = GenericPane.CreatePane(AssetPaneFullName, ParentPane)

        'Initialize an Asset Entity
        CurrentAsset = New Obtavo.BusinessLogic.AssetEntity(_WarehouseManager)

        ' Open the Asset Pane to add the new asset.
        Dim result As DialogResult = OpenModalPane(newAssetPane, CurrentAsset)

        'Enable or Disable Edit Button
        If result = DialogResult.OK Then
            If AssetDataGrid.RowCount > 0 Then
                CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else
                CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            End If
        End If

        'Refetch Asset List
        Refetch()

    End Sub

    '****************************************************
    Private Sub EditAsset()

        If AssetDataGrid.RowCount > 0 Then
            ' Only a row whose bound object is an AssetEntity is edited; rows bound to anything
            ' else are passed over without a message.
            If TypeOf AssetDataGrid.GetRow.DataRow Is Obtavo.BusinessLogic.AssetEntity Then
                Dim CurrentAsset As Obtavo.BusinessLogic.AssetEntity

                ' Retrieve the values of the selected row.

                'Add the selected row into its property
                CurrentAsset = AssetDataGrid.GetRow.DataRow

                ' Declare and initialize an Asset pane.
                Dim selectedAssetPane As Obtavo.Windows.Forms.Panes.AssetPane
                Dim AssetPaneFullName As String

                AssetPaneFullName = "Obtavo.Windows.Forms.Panes.AssetPane"
                selectedAssetPane = GenericPane.CreatePane(AssetPaneFullName, ParentPane)

                ' Open the Asset Pane to edit the selected row.
                Dim result As DialogResult = OpenModalPane(selectedAssetPane, CurrentAsset)

                'Enable or Disable Edit Button
                If result = DialogResult.OK Then
                    If AssetDataGrid.RowCount > 0 Then
                        CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Else
                        CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    End If
                End If

                'Refetch Asset List
                RefreshData()
            End If

        End If

    End Sub

    Private Sub OpenDeliverOptionsPane()
        'Declare and initialize a Delivery Options pane.
        Dim optionPane As DeliveryOptionPane
        Dim DeliveryOptionPaneFullName As String

        DeliveryOptionPaneFullName = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
        optionPane = GenericPane.CreatePane(DeliveryOptionPaneFullName, ParentPane)

        'Open the Delivery Options Pane.
        Dim returnValue As DialogResult = OpenModalPane(optionPane, ReportViewStatus.JanusReport, _DeliveryOptions)

        If returnValue = DialogResult.OK Then
        End If

    End Sub


    '*******************************************************************************

    'catch the record selected for double click row
    Private Sub AssetDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AssetDataGrid.MouseDown
        Dim grd As Obtavo.Windows.Forms.DataGrid = CType(sender, Obtavo.Windows.Forms.DataGrid)

        If e.Button = MouseButtons.Left Then
            If Not grd.GetRow Is Nothing Then
                ' Non-record rows exit early, so only record rows can set the flag.
                If Not grd.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then Exit Sub
                ' Needs a two-click left press more than 24 pixels from the grid's top; for
                ' example, a double click at Y = 10 leaves the flag False. Both conditions are
                ' evaluated because And does not short-circuit.
                If e.Clicks = 2 And e.Y > 24 Then _IsRowSelected = True
            End If
        End If
    End Sub


    Private Sub AssetDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles AssetDataGrid.RowDoubleClick
        If _IsRowSelected Then
            Dim CurrentAssetT As Object = AssetDataGrid.GetRow.DataRow

            If TypeOf CurrentAssetT Is Obtavo.BusinessLogic.AssetEntity And _IsRowSelected Then
                EditAsset()
            End If
        End If
    End Sub

    Private Sub UiCommandBarManager_CommandClick(ByVal sender As Object, _
                  ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
                 Handles ManagerCommandBar.CommandClick
        ' Command keys not matched here are ignored.
        Select Case e.Command.Key
            Case COMMAND_Add
                AddAsset()
            Case COMMAND_Edit
                EditAsset()
            Case COMMAND_Close
                ClosePane()
            Case COMMAND_PrintGrid
                PrintGrid(AssetDataGrid, "Assets")
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ' Each click flips the group-by box between shown and hidden.
                AssetDataGrid.GroupByBoxVisible = Not AssetDataGrid.GroupByBoxVisible

            Case COMMAND_Collapse_All
                AssetDataGrid.CollapseRecords()

            Case COMMAND_Expand_All
                AssetDataGrid.ExpandRecords()
        End Select
    End Sub


End Class
End Namespace
