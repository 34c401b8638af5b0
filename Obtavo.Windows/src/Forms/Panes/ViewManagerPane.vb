' Lists warehouse managers in a Janus grid and opens the manager editor pane to add or edit one.
' LoadPaneInternal prepares the delivery options, marks the pane as asynchronous and loads
' ManagerEntity.Managers. RetrieveDataInternal reloads the same list, and BindDataInternal binds
' it to the grid and decides which commands are enabled. LoadingRow fills each record row's
' address columns from the matching manager's mailing address. A double-click opens the editor
' only after MouseDown has set _RowIsSelected, and every bind clears that flag again.
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.BusinessLogic
Imports Obtavo.Common.Basic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class ViewManagerPane
    'hackjob to prevent multiple grid men
    Private _RowIsSelected As Boolean = False

#Region " Constructor "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' Holds the manager picked by a double-click or the Edit command, and that manager is passed
    ''' to the editor pane.
    ''' </summary>
    Private _Manager As ManagerEntity
    Public Property Manager() As ManagerEntity
        Get
            Return _Manager
        End Get
        Set(ByVal value As ManagerEntity)
            _Manager = value
        End Set
    End Property

    ''' <summary>
    ''' Backs the grid's data source; this class only ever replaces the whole collection, on load or
    ''' retrieve.
    ''' </summary>
    Private _Managers As ManagerEntityCollection
    Public Property Managers() As ManagerEntityCollection
        Get
            Return _Managers
        End Get
        Set(ByVal value As ManagerEntityCollection)
            _Managers = value
        End Set
    End Property

#End Region

#Region " Methods "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' Prepares _DeliveryOptions so that OpenDeliverOptionsPane can later hand it to the modal
        ' pane.
        _DeliveryOptions.InitDeliveryOptions(String.Empty)
        IsAsyncMethod = True
        Managers = ManagerEntity.Managers
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        Managers = ManagerEntity.Managers
    End Sub
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ViewManagersDataGrid.DataSource = Managers
        ViewManagersDataGrid.Refresh()

        ' Add is enabled only while there are no managers; once one or more exist, only editing is
        ' offered.
        If Managers.Count = 0 Then
            CommandAdd.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandAdd.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

        ' Edit follows the grid's row count rather than the collection's count.
        If ViewManagersDataGrid.RowCount = 0 Then
            CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            CommandEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If

        ' Resets the double-click flag on every bind, so a double-click after a reload needs a
        ' fresh qualifying MouseDown first.
        _RowIsSelected = False
    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "MANAGERS_VIEW"
    End Function

#End Region

#Region "Other Methods"

    Private Sub OpenDeliverOptionsPane()
        Dim DeliveryOptionsForm As DeliveryOptionPane
        Dim sPaneName As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"

        ' The pane is created under this pane's parent and shown modally with _DeliveryOptions;
        ' nothing further is done here whatever result it returns.
        DeliveryOptionsForm = CType(CreatePane(sPaneName, Me.ParentPane), DeliveryOptionPane)
        If OpenModalPane(DeliveryOptionsForm, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions) = System.Windows.Forms.DialogResult.OK Then
        End If

    End Sub

    Private Sub ViewManagersDataGrid_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles ViewManagersDataGrid.LoadingRow
        ' Only record rows are filled; group rows and other row types are left untouched.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' RowIndex selects the manager at the same position in Managers, and every address
            ' column comes from that manager's mailing address.
            Dim Address As AddressEntity = Managers.Item(e.Row.RowIndex).RealIdentity.MailingAddress
            e.Row.Cells("Address").Value = Address.Address
            e.Row.Cells("City").Value = Address.City
            e.Row.Cells("Country").Value = Address.Country.Description
            e.Row.Cells("ZipCode").Value = Address.ZipCode
            e.Row.Cells("Phone").Value = Address.PhoneNumber
            Dim State As StateEntity = Address.Region
            ' When the address has no region, the State cell is simply not set.
            If Not IsNull(State) Then
                e.Row.Cells("State").Value = State.Description
            End If
        End If
    End Sub

    Private Sub ViewManagersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ViewManagersDataGrid.RowDoubleClick
        ' Proceeds only when MouseDown has flagged a qualifying double-click and the grid has
        ' rows; after the editor pane opens, the data is refreshed.
        If _RowIsSelected AndAlso (ViewManagersDataGrid.RowCount > 0) Then
            _Manager = CType(ViewManagersDataGrid.GetRow.DataRow, ManagerEntity)

            OpenSubPane("Obtavo.Windows.Forms.Panes.WarehouseManagerPane", True, _Manager)
            RefreshData()
        End If
    End Sub

    Private Sub ViewManagersDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ViewManagersDataGrid.MouseDown
        Dim myGrid As DataGrid = CType(sender, DataGrid)
        If e.Button = MouseButtons.Left Then
            If e.Clicks = 2 Then
                If myGrid.GetRow Is Nothing Then Exit Sub
                If Not myGrid.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then Exit Sub
                ' For example, a left double-click at X=10, Y=30 on a record row sets the flag,
                ' while one at Y=20 does not, because both coordinates must exceed the offsets.
                If (e.Clicks = 2) AndAlso (e.Y > 24) AndAlso (e.X > 6) Then _RowIsSelected = True
            End If
        End If
    End Sub

    Private Sub ManagerCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ManagerCommandBar.CommandClick
        Dim key As String = e.Command.Key
        ' Add opens the editor with no manager argument, while Edit passes the manager behind the
        ' current row.
        If key = COMMAND_Add Then
            OpenSubPane("Obtavo.Windows.Forms.Panes.WarehouseManagerPane", True)
        ElseIf key = COMMAND_Edit Then
            If Not ViewManagersDataGrid.GetRow.DataRow Is Nothing Then
                Manager = CType(ViewManagersDataGrid.GetRow.DataRow, ManagerEntity)
                OpenSubPane("Obtavo.Windows.Forms.Panes.WarehouseManagerPane", True, Manager)
            Else
                ' Shown when the current row has no data row behind it, so the editor is not
                ' opened without a manager.
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Critical, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                                        0, "Edit Warehouse Manager", _
                                        "Please select a warehouse manager to edit")
            End If
        ElseIf key = COMMAND_Close Then
            ClosePane()
        ElseIf key = COMMAND_PrintGrid Then
            PrintGrid(ViewManagersDataGrid, "Warehouse Managers")
        ElseIf key = COMMAND_Refresh Then
            PerformManualRefresh()
        ElseIf key = COMMAND_DeliverOptions Then
            OpenDeliverOptionsPane()
        End If
    End Sub

    Private Sub ExpandCollapseCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ExpandCollapseCommandBar.CommandClick
        Dim key As String = e.Command.Key
        If key = COMMAND_GroupBy Then
            ' Each GroupBy click toggles the grid's group-by box between shown and hidden.
            ViewManagersDataGrid.GroupByBoxVisible = Not ViewManagersDataGrid.GroupByBoxVisible
        ElseIf key = COMMAND_Expand_All Then
            ViewManagersDataGrid.ExpandRecords()
        ElseIf key = COMMAND_Collapse_All Then
            ViewManagersDataGrid.CollapseRecords()
        End If
    End Sub

#End Region
End Class
End Namespace
