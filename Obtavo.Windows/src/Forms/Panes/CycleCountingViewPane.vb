' Lists the cycle countings of one warehouse manager in a grid and routes command bar actions to
' adding, editing, printing, refreshing and delivery option panes. LoadPaneInternal picks the
' manager, RetrieveDataInternal reads its cycle countings into _CycleCountings, and
' BindDataInternal puts them in the grid and sets whether Edit is enabled. Retrieval depends on
' _WarehouseManager being set by loading first, and binding depends on the collection set by
' retrieval. Editing opens only after a double click on a record row has set _IsRowSelected, and
' each rebind clears that flag again.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms


Namespace Forms.Panes
Partial Public Class CycleCountingViewPane
  Inherits GenericPane

#Region "Constructor"

  Sub New()
    InitializeComponent()
  End Sub

#End Region

#Region "Methods"

  ''' <summary>
  ''' Fills in any missing delivery options before the manager is chosen, so the delivery options
  ''' pane always gets an initialized object.
  ''' </summary>
  Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())

    ' ----- Initializes missing delivery options ------------------------------------
    _DeliveryOptions.InitDeliveryOptions(String.Empty)
    '--------------------------------------------------------------------------------
    IsAsyncMethod = True

    ' When a non-empty first argument is given, it is converted with CInt and used as the manager
    ' id. For example, an argument of 7 loads manager 7. Otherwise the current manager is used and
    ' its Id is copied.
    If loadArgs.Length > 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then

      _CurrManagerId = CInt(loadArgs(0))
      _WarehouseManager = New ManagerEntity()
      _WarehouseManager.Load(_CurrManagerId)
    Else
      _WarehouseManager = ManagerEntity.CurrentManager
      _CurrManagerId = _WarehouseManager.Id
    End If

  End Sub

  ''' <summary>
  ''' Reads from the manager chosen during loading, so it must run after LoadPaneInternal.
  ''' </summary>
  Protected Overrides Sub RetrieveDataInternal(ByVal args As Object())
    _CycleCountings = _WarehouseManager.CycleCountings
  End Sub

  ''' <summary>
  ''' Edit stays disabled while the grid has no rows, because it needs a selected record.
  ''' </summary>
  Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
    Call LoadItemCycleSummeryGrid()
    ItemCycleSummeryGrid.Refresh()

    If ItemCycleSummeryGrid.RowCount = 0 Then
      CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
    Else
      CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
    End If
    ' Each rebind clears the double-click flag, so a selection made before the refresh cannot open
    ' the editor.
    _IsRowSelected = False
  End Sub

  Protected Overrides Function GetTaskIdentifier(ByVal loadArgs As Object()) As String
    Return "CYCLE_COUNTING_VIEW"
  End Function

  ''' <summary>
  ''' If the collection is empty, DataSource is not replaced, so the grid keeps whatever it was
  ''' showing before.
  ''' </summary>
  Private Sub LoadItemCycleSummeryGrid()


    If ItemCycleSummeryGrid.RowCount = 0 Then
      CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
    Else
      CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
    End If

    Dim CycleCountings As CycleCountingEntityCollection = _CycleCountings
    If Not Basic.IsEmpty(CycleCountings) Then
      ItemCycleSummeryGrid.DataSource = CycleCountings
    End If
  End Sub

  ''' <summary>
  ''' Opens a modal pane for a new entity that starts with the name "CycleCounting" and an active
  ''' system status.
  ''' </summary>
  Private Sub AddCycleCounting()
    Dim CycleCounting As CycleCountingEntity
    Dim cycleCountingPane As CycleCountingPane = CType(CreatePane(GetType(CycleCountingPane).FullName, ParentPane), CycleCountingPane)
    CycleCounting = New CycleCountingEntity
    CycleCounting.Name = "CycleCounting"
    CycleCounting.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
    ' The grid is refreshed after the dialog closes, whatever result it returns.
    Dim dialogResult As System.Windows.Forms.DialogResult = OpenModalPane(cycleCountingPane, CycleCounting)

    If dialogResult = System.Windows.Forms.DialogResult.OK Then

    End If
    ItemCycleSummeryGrid.Refresh()

  End Sub

  ''' <summary>
  ''' Requires both a current grid row and the flag that a double click sets. If the row exists but
  ''' no double click was recorded since the last bind, nothing opens.
  ''' </summary>
  Private Sub EditCycleCounting()

    Dim currentRow As Janus.Windows.GridEX.GridEXRow = ItemCycleSummeryGrid.GetRow
    Dim iRowOrder As Integer = -1
    If currentRow IsNot Nothing Then iRowOrder = currentRow.RowIndex
    If iRowOrder = -1 Then
      MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Cycle Counting", "Please select a cycle counting to edit")
      Return
    End If

    ' The entity bound to the current row is passed to the modal pane and edited there.
    If _IsRowSelected Then
      Dim cc As CycleCountingEntity = CType(ItemCycleSummeryGrid.GetRow.DataRow, CycleCountingEntity)
      Dim cycleCountingPane As CycleCountingPane = CType(CreatePane(GetType(CycleCountingPane).FullName, ParentPane), CycleCountingPane)
      Dim dialogResult As System.Windows.Forms.DialogResult = OpenModalPane(cycleCountingPane, cc)
      If dialogResult = System.Windows.Forms.DialogResult.OK Then
      End If
      ItemCycleSummeryGrid.Refetch()
    End If
  End Sub

  ''' <summary>
  ''' Passes the options object that was initialized during loading, so changes made in the pane are
  ''' kept on this pane's own instance.
  ''' </summary>
  Private Sub OpenDeliverOptionsPane()
    Dim deliveryOptionsPane As DeliveryOptionPane = CType(CreatePane(GetType(DeliveryOptionPane).FullName, ParentPane), DeliveryOptionPane)
    Dim DialogResult As System.Windows.Forms.DialogResult = OpenModalPane(deliveryOptionsPane, ReportViewStatus.JanusReport, _DeliveryOptions)
    If DialogResult = System.Windows.Forms.DialogResult.OK Then

    End If
  End Sub

#End Region

#Region "Commands"
  ''' <summary>
  ''' Handles the command clicks from the main Command Bar
  ''' </summary>
  Private Sub UiCommandBarManager_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarManager.CommandClick
    Select Case e.Command.Key
      Case COMMAND_Add
        Call AddCycleCounting()
      Case COMMAND_Edit
        Call EditCycleCounting()
      Case COMMAND_Close
        Call ClosePane()
      Case COMMAND_PrintGrid
        Call PrintGrid(Me.ItemCycleSummeryGrid, "Cycle Counting History")
      Case COMMAND_Refresh
        Call PerformManualRefresh()
      Case COMMAND_DeliverOptions
        Call OpenDeliverOptionsPane()
    End Select
  End Sub

  Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
    Select Case e.Command.Key
      Case COMMAND_GroupBy
        ItemCycleSummeryGrid.GroupByBoxVisible = Not ItemCycleSummeryGrid.GroupByBoxVisible
      Case COMMAND_Expand_All
        ItemCycleSummeryGrid.ExpandRecords()
      Case COMMAND_Collapse_All
        ItemCycleSummeryGrid.CollapseRecords()
    End Select
  End Sub

#End Region

#Region "Grid Events"

  ''' <summary>
  ''' Records a selection only for left-button double clicks on record rows. Group and other row
  ''' types return early.
  ''' </summary>
  Private Sub ItemCycleSummeryGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ItemCycleSummeryGrid.MouseDown
    If e.Button = System.Windows.Forms.MouseButtons.Left Then
      If Not CType(sender, DataGrid).GetRow Is Nothing Then
        If CType(sender, DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then
          Return
        Else
          ' Double clicks at Y of 24 pixels or less are ignored. For example, a double click at Y
          ' = 30 sets the flag, but one at Y = 20 does not.
          If e.Clicks = 2 And e.Y > 24 Then
            _IsRowSelected = True
          End If
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Depends on MouseDown having set the flag for this double click first.
  ''' </summary>
  Private Sub ItemCycleSummeryGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ItemCycleSummeryGrid.RowDoubleClick
    If _IsRowSelected Then
      Call EditCycleCounting()
    End If
  End Sub
#End Region

#Region "Member Variables"
  Private _WarehouseManager As ManagerEntity

  ''' <summary>
  ''' Set by a qualifying double click and cleared on each bind. It gates EditCycleCounting.
  ''' </summary>
  Private _IsRowSelected As Boolean = False
  Private _CurrManagerId As Integer
  Private _CycleCountings As CycleCountingEntityCollection
#End Region

  ''' <summary>
  ''' Asks the entity layer to check for modified data, passing no sender or event arguments.
  ''' </summary>
  Private Sub PollButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollButton.Click
    GenericEntity.WorkerCheckModifiedData(Nothing, Nothing)
  End Sub
End Class
End Namespace
