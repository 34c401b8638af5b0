' Lists the current manager's warehouses in a Janus grid and lets the user add, edit, print,
' group, refresh them or open delivery options. Loading runs in order: LoadPaneInternal records
' the manager and an optional warehouse to focus, RetrieveDataInternal reads the manager's
' warehouse collection, and BindDataInternal binds it and expands the requested row. LoadingRow
' fills each record's address columns from its mailing address. A double-click edits only after
' MouseDown has set the row-selected flag, which each bind clears again.
Imports Obtavo.Common.Basic
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Panes.TaskMonitor
Imports Janus.Windows.GridEX

Namespace Forms.Panes

Public Class WarehousesViewPane
    Inherits GenericPane

    #Region " Members "
    Private _WarehouseManager As ManagerEntity
    ''' <summary>
    ''' Set by MouseDown for a left double-click on a record row away from the grid's top and left
    ''' edges, read by RowDoubleClick, and reset to False after every bind.
    ''' </summary>
    Private _IsRowSelected As Boolean = False
    Private _Warehouses As WarehouseEntityCollection
    ''' <summary>
    ''' Warehouse to expand after binding, taken from the first load argument.
    ''' </summary>
    Private _Warehouse As WarehouseEntity
    #End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    #Region " Properties "
    Public Property WarehouseManager() As ManagerEntity
        Get
            Return _WarehouseManager
        End Get
        Set(ByVal value As ManagerEntity)
            _WarehouseManager = value
        End Set
    End Property
    #End Region

    #Region " Implemented Methods "
    Protected Overloads Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
        'fix problem that after Sales pane load the carrier address in current pane become sales addresses
        _DeliveryOptions.InitDeliveryOptions(String.Empty)
        Me.IsAsyncMethod = True
        Me.WarehouseManager = ManagerEntity.CurrentManager
        ' The first argument must exist, be non-empty and be a WarehouseEntity; otherwise
        ' _Warehouse keeps whatever value it already had.
        If loadArgs.Length > 0 _
            AndAlso Not IsEmpty(loadArgs(0)) _
            AndAlso TypeOf loadArgs(0) Is WarehouseEntity Then
            Me._Warehouse = DirectCast(loadArgs(0), WarehouseEntity)
        End If
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args As Object())
        ' Depends on WarehouseManager having been set in LoadPaneInternal; with no manager this
        ' line fails.
        Me._Warehouses = Me.WarehouseManager.Warehouses
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        LoadWarehousesGrid()
        ' Focusing is attempted only when a warehouse was passed in and the grid has rows.
        If Not IsEmpty(Me._Warehouse) Then
            If Me.ViewWarehousesDataGrid.RowCount > 0 Then
                Dim searchColumn As GridEXColumn = ViewWarehousesDataGrid.Tables(0).Columns("Id")
                ' Searches the Id column for the requested warehouse's Id; on a match the current
                ' row is expanded to show it.
                If Me.ViewWarehousesDataGrid.Find(searchColumn, ConditionOperator.Equal, Me._Warehouse.Id, -1, 1) Then
                    Me.ViewWarehousesDataGrid.GetRow.Expanded = True
                End If
            End If
        End If

        ' Cleared so a double-click recorded before the rebind cannot open an edit on the new
        ' data.
        Me._IsRowSelected = False
        Me.ViewWarehousesDataGrid.Refresh()
    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "WAREHOUSES_VIEW"
    End Function

    #End Region

    #Region " Private Methods "
        #Region "Main Screen Events"
    Private Sub LoadWarehousesGrid()

        ' An empty collection leaves the grid's previous DataSource in place.
        If Not IsEmpty(Me._Warehouses) Then
            Me.ViewWarehousesDataGrid.DataSource = Me._Warehouses
        End If
    End Sub
        #End Region

        ' Create a new warehouse
    Private Sub AddWarehouse()
        ' A fresh entity with an empty name is handed to the add/edit sub-pane.
        Dim Warehouse As New WarehouseEntity()
        Warehouse.Name = String.Empty
        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.AddEditWarehousePane", True, Warehouse)
    End Sub

        ' Edit selected warehouse
    Private Sub EditWarehouse()
        ' Needs a current row carrying a data object, so on an empty grid the user gets the
        ' information message instead.
        If Me.ViewWarehousesDataGrid.RowCount > 0 AndAlso Not IsEmpty(Me.ViewWarehousesDataGrid.GetRow.DataRow) Then
            Dim warehouse As WarehouseEntity = DirectCast(Me.ViewWarehousesDataGrid.GetRow.DataRow, WarehouseEntity)
            Me.OpenSubPane("Obtavo.Windows.Forms.Panes.AddEditWarehousePane", True, warehouse)
            ' The list is reloaded right after the sub-pane is opened.
            Me.RefreshData()
        Else
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Warehouse", "Please select a warehouse to edit")
        End If
    End Sub
    Private Sub OpenDeliverOptionsPane()
        ' retrieve the delivery options base forms and open a modal subpane
        Dim deliveryOptionsPane As DeliveryOptionPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", Me.ParentPane), DeliveryOptionPane)
        ' Passes _DeliveryOptions, which LoadPaneInternal resets with an empty string; an OK
        ' result triggers no further action here.
        Dim result As DialogResult = Me.OpenModalPane(deliveryOptionsPane, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions)
        If result = System.Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    #End Region

    #Region " Control Event Handlers "


    Private Sub ViewWarehousesDataGrid_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles ViewWarehousesDataGrid.LoadingRow
        ' Only record rows are filled; group and other row types are skipped.
        If e.Row.RowType = RowType.Record Then
            Dim warehouse As WarehouseEntity = DirectCast(e.Row.DataRow, WarehouseEntity)
            Dim address As AddressEntity = warehouse.MailingAddress
            e.Row.Cells("Address").Value = address.Address
            e.Row.Cells("City").Value = address.City
            e.Row.Cells("CountryName").Value = address.Country.Description
            e.Row.Cells("ZipCode").Value = address.ZipCode
            e.Row.Cells("PhoneNumber").Value = address.PhoneNumber
            ' The State cell is set only when the address has a region; otherwise it keeps its
            ' existing value.
            Dim state As StateEntity = address.Region
            If Not IsNull(state) Then
                e.Row.Cells("State").Value = state.Description
            End If
        End If
    End Sub

    Private Sub ViewWarehousesDataGrid_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ViewWarehousesDataGrid.RowDoubleClick
        ' Edits only when MouseDown flagged a valid record row.
        If _IsRowSelected Then
            ' Edit grid data
            Me.EditWarehouse()
        End If
    End Sub
    Private Sub ViewWarehousesDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ViewWarehousesDataGrid.MouseDown
        ' Determine if a row is currently selected
        If e.Button = MouseButtons.Left AndAlso e.Clicks = 2 AndAlso Not DirectCast(sender, DataGrid).GetRow() Is Nothing Then
            ' Double-clicks on non-record rows return before the flag can be set.
            If CType(sender, DataGrid).GetRow().RowType <> Janus.Windows.GridEX.RowType.Record Then
                Return
            End If

            ' A double-click at Y 24 or less, or X 6 or less, leaves the flag False; for example,
            ' one at (10, 20) does not select.
            If e.Clicks = 2 AndAlso e.Y > 24 AndAlso e.X > 6 Then
                _IsRowSelected = True
            End If
        End If
    End Sub

    Private Sub UiCommandBarManager_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarManager.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Add
                ' Adding is allowed only when the current license permits "AddStorage"; otherwise
                ' an upgrade message is shown.
                If LicenseManager.CurrentLicense.IsLegal("AddStorage") Then
                    Me.AddWarehouse()
                Else
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Adding Warehouse", "You are not premitted to add another warehouse", "to add another Warehouse you will have to upgrade your license.")
                End If
            Case COMMAND_Edit
                Me.EditWarehouse()
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_PrintGrid
                ' Prints the grid under the title "Warehouses".
                Me.PrintGrid(Me.ViewWarehousesDataGrid, "Warehouses")
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_DeliverOptions
                Me.OpenDeliverOptionsPane()
        End Select
    End Sub
    Private Sub ExpandCollapseCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ExpandCollapseCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ' Toggles the group-by box each time the command is clicked.
                Me.ViewWarehousesDataGrid.GroupByBoxVisible = Not Me.ViewWarehousesDataGrid.GroupByBoxVisible
            Case COMMAND_Expand_All
                ' Expands every record in the grid; the Collapse_All case below reverses it.
                Me.ViewWarehousesDataGrid.ExpandRecords()
            Case COMMAND_Collapse_All
                Me.ViewWarehousesDataGrid.CollapseRecords()
        End Select
    End Sub

    Private Sub DeleteWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer = Me.ViewWarehousesDataGrid.GetRow().RowIndex

        ' A row index of -1 skips removal.
        If index <> -1 Then
            Dim warehouse As WarehouseEntity = CType(Me.ViewWarehousesDataGrid.GetRow().DataRow, WarehouseEntity)
            ' Removes the selected entity from the manager's warehouse collection itself, not only
            ' from the grid.
            _WarehouseManager.Warehouses.Remove(warehouse)
        End If
    End Sub

        #End Region

End Class

End Namespace
