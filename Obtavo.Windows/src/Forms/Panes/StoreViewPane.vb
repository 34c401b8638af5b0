' Shows the current manager's stores in a Janus grid and offers commands to add, edit, print and
' refresh stores and to open delivery options. RetrieveDataInternal takes the store collection and
' an optional store to focus. BindDataInternal binds the grid and expands that store's row. A left
' double-click on a record row sets a flag that RowDoubleClick checks before opening the edit
' pane, and each bind clears the flag. LoadingRow fills each row's address cells from the store's
' mailing address.
Option Explicit On
Option Strict On

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.Forms
Imports Janus.Windows

Namespace Forms.Panes
    Public Class StoreViewPane

        Inherits GenericPane

        ''' <summary>
        ''' Backing field for StoreManager; LoadStoresGrid and DeleteStore_Click work on its Stores
        ''' collection.
        ''' </summary>
        Private _WarehouseManager As ManagerEntity
        ''' <summary>
        ''' Set only by MouseDown for a qualifying double-click, read by RowDoubleClick, and reset
        ''' to False after every bind.
        ''' </summary>
        Private _RowIsSelected As Boolean = False
        ''' <summary>
        ''' Filled from AppUser.CurrentManager rather than from StoreManager, and bound as the
        ''' grid's data source.
        ''' </summary>
        Private _ManagerStores As WarehouseEntityCollection
        ''' <summary>
        ''' Store to focus after binding; it is kept between loads unless a new WarehouseEntity is
        ''' passed.
        ''' </summary>
        Private _Store As WarehouseEntity

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#Region "Properties"

        Public Property StoreManager() As ManagerEntity
            Get
                Return _WarehouseManager
            End Get
            Set(ByVal value As ManagerEntity)
                _WarehouseManager = value
            End Set
        End Property

#End Region

#Region "Protected Methods"

#Region "Methods to be overriden by the pane"
        ''' <summary>
        ''' Marks the pane as asynchronous, resets the delivery options with an empty string, and
        ''' takes ManagerEntity.CurrentManager as StoreManager with its status set to Active.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True
            _DeliveryOptions.InitDeliveryOptions(String.Empty)
            StoreManager = ManagerEntity.CurrentManager
            StoreManager.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Me._ManagerStores = AppUser.CurrentManager.Stores
            ' The length check guards the index on an empty array; an empty or non-WarehouseEntity
            ' first argument leaves _Store unchanged.
            If args.Length > 0 AndAlso Not Basic.IsEmpty(args(0)) AndAlso TypeOf args(0) Is WarehouseEntity Then
                _Store = CType(args(0), WarehouseEntity)
            End If
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            Me.ViewStoresDataGrid.DataSource = (Me._ManagerStores)
            If Not Basic.IsEmpty(Me._Store) Then
                ' Rows are matched to _Store through the Id column, so that column must exist in
                ' the grid's first table.
                Dim c As Janus.Windows.GridEX.GridEXColumn = ViewStoresDataGrid.Tables(0).Columns("Id")
                ' When Find succeeds, GetRow returns the matched row, which is then expanded; when
                ' it fails, no row is expanded.
                If (ViewStoresDataGrid.Find(c, _
                    Janus.Windows.GridEX.ConditionOperator.Equal, Me._Store.Id, _
                    -1, 1)) Then
                    ViewStoresDataGrid.GetRow.Expanded = True
                End If
            End If
            ViewStoresDataGrid.Refresh()
            ' Clears any double-click recorded before the rebind so that it cannot open the edit
            ' pane for a different row.
            Me._RowIsSelected = False
        End Sub

#End Region

        ''' <summary>
        ''' Returns the same identifier whatever load arguments are passed.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            Return "STORES_VIEW"

        End Function

#End Region

#Region " Cmd Event Handlers "

#Region "Command Methods Related to Store"

        ''' <summary>
        ''' Keeps the current data source when StoreManager has no stores.
        ''' </summary>
        Private Sub LoadStoresGrid()
            If Not Basic.IsEmpty(_WarehouseManager.Stores) Then
                ViewStoresDataGrid.DataSource = _WarehouseManager.Stores
            End If
        End Sub

        ''' <summary>
        ''' Opens AddEditStorePane on a fresh store whose name starts blank.
        ''' </summary>
        Private Sub AddStore()
            Dim store As WarehouseEntity = New WarehouseEntity
            store.Name = String.Empty
            OpenSubPane(GetType(AddEditStorePane).FullName, True, store)
        End Sub

        Private Sub EditStore()
            ' Shows a prompt instead of editing when the grid is empty or the current row has no
            ' bound store, such as a group row.
            If Not ViewStoresDataGrid.RowCount > 0 OrElse Basic.IsEmpty(ViewStoresDataGrid.GetRow.DataRow) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Edit Store", "Please select a store to edit")
            Else
                Dim selectedStore As WarehouseEntity = CType(ViewStoresDataGrid.GetRow.DataRow, WarehouseEntity)
                OpenSubPane(GetType(AddEditStorePane).FullName, True, selectedStore)
            End If
        End Sub

#End Region

#End Region

        ''' <summary>
        ''' Opens DeliveryOptionPane modally on the shared _DeliveryOptions; an OK result needs no
        ''' further handling here.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim delvPane As DeliveryOptionPane
            delvPane = CType(GenericPane.CreatePane( _
            GetType(DeliveryOptionPane).FullName(), ParentPane), DeliveryOptionPane)
            Select Case Me.OpenModalPane(delvPane, ReportViewStatus.JanusReport, _DeliveryOptions)
                Case System.Windows.Forms.DialogResult.OK
            End Select

        End Sub

#Region "Data Grid Events"
        Private Sub ViewStoresDataGrid_LoadingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles ViewStoresDataGrid.LoadingRow
            ' Only record rows carry a WarehouseEntity, so group and other row types are skipped.
            If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim add As AddressEntity
                add = CType(e.Row.DataRow, WarehouseEntity).MailingAddress
                With e.Row
                    .Cells("Address").Value = add.Address
                    .Cells("City").Value = add.City
                    .Cells("CountryName").Value = add.Country.Description
                    .Cells("ZipCode").Value = add.ZipCode
                    .Cells("PhoneNumber").Value = add.PhoneNumber
                    Dim state As StateEntity = add.Region
                    ' Region may be null, so the State cell is filled only when a region exists;
                    ' the other address fields are read without a check.
                    If Not Basic.IsNull(state) Then
                        .Cells("State").Value = state.Description
                    End If
                End With
            End If
        End Sub

        Private Sub ViewStoresDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ViewStoresDataGrid.RowDoubleClick
            ' Edits only when MouseDown has flagged a left double-click on a record row.
            If Me._RowIsSelected Then
                EditStore()
            End If
        End Sub

        Private Sub ViewStoresDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ViewStoresDataGrid.MouseDown

            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                ' Clicks on non-record rows return before the flag is set.
                If Not CType(sender, DataGrid).GetRow Is Nothing Then
                    If Not CType(sender, DataGrid).GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                        Return
                    End If
                    ' Only double-clicks more than 24 pixels below the grid's top set the flag.
                    If (e.Clicks = 2) And e.Y > 24 Then
                        Me._RowIsSelected = True
                    End If
                End If
            End If
        End Sub
#End Region

#Region "Command Bar Events"
        Private Sub UiCommandBarManager_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarManager.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Add
                    ' Adding a store requires the license to allow "AddStorage"; otherwise the
                    ' user is told to upgrade.
                    If LicenseManager.CurrentLicense.IsLegal("AddStorage") Then
                        AddStore()
                    Else
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxDefaultButton.Button1, System.Windows.Forms.MessageBoxDefaultButton.Button1, False, 0, "Adding Store", "You are not premitted to add another store", "to add another store you will have to upgrade your license.")
                    End If

                Case COMMAND_Edit
                    EditStore()
                Case COMMAND_Close
                    ClosePane()
                Case COMMAND_PrintGrid
                    PrintGrid(Me.ViewStoresDataGrid, "Stores")
                Case COMMAND_Refresh
                    ' Reloads through the pane's manual refresh.
                    PerformManualRefresh()
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()
            End Select

        End Sub

        Private Sub DeleteStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim rowIndex As Integer = ViewStoresDataGrid.GetRow.RowIndex
            ' An index of -1 means there is no current row, so nothing is removed.
            If rowIndex <> -1 Then

                Dim selectedStore As WarehouseEntity = CType(ViewStoresDataGrid.GetRow.DataRow, WarehouseEntity)
                ' Removes the store from StoreManager's collection, not from _ManagerStores, which
                ' the grid is bound to.
                Me._WarehouseManager.Stores.Remove(selectedStore)

            End If
        End Sub

        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Select Case e.Command.Key

                Case COMMAND_GroupBy
                    ' Toggles the group-by box between shown and hidden.
                    Me.ViewStoresDataGrid.GroupByBoxVisible = Not Me.ViewStoresDataGrid.GroupByBoxVisible

                Case COMMAND_Expand_All
                    Me.ViewStoresDataGrid.ExpandRecords()

                Case COMMAND_Collapse_All
                    Me.ViewStoresDataGrid.CollapseRecords()

            End Select
        End Sub
#End Region

        ''' <summary>
        ''' Edit-mode binding does nothing in this pane.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)

        End Sub

        ''' <summary>
        ''' Edit-mode retrieval does nothing in this pane.
        ''' </summary>
        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

        End Sub
    End Class
End Namespace
