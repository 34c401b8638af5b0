' Shows a manager's services in a grid and lets the user add, edit, print and refresh them from a
' command bar. LoadPaneInternal picks the manager and binds its Services collection to the grid.
' The manager is either the current one or one loaded by the id in the first load argument, and
' that id is kept for every ServicePane dialog. Adding and editing both go through OpenModalPane.
' A row double-click opens the editor only after MouseDown has set a flag, and BindDataInternal
' clears that flag after each bind.
Imports Obtavo.BusinessLogic.FileImporter

Imports Obtavo.BusinessLogic
Imports System.Data.Odbc
Imports Obtavo.Windows.Forms.TaskBroadcaster
Imports System.ComponentModel
Imports Janus.Windows.GridEX

Namespace Forms.Panes
Public Class ServicesViewPane
#Region "Constructor"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region
#Region "Attributes"
    Private _Manager As ManagerEntity
    ''' <summary>
    ''' Set by the MouseDown handler and read by RowDoubleClick, so only qualifying left-button
    ''' double-clicks open the editor; reset to False in BindDataInternal.
    ''' </summary>
    Private _IsLeftDoubleClick As Boolean = False
    ''' <summary>
    ''' Manager id handed to each ServicePane dialog; stays 0 until LoadPaneInternal runs.
    ''' </summary>
    Private _CurrManagerId As Integer = 0
#End Region
#Region "Properties"
    Public Property Manager() As ManagerEntity
        Get
            Return _Manager
        End Get
        Set(ByVal value As ManagerEntity)
            _Manager = value
        End Set
    End Property
#End Region
#Region "Overrides"
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
        ' Loading happens synchronously inside this method, which is why RetrieveDataInternal is
        ' empty.
        Me.IsAsyncMethod = False
        ' Delivery options are reset on every load, before the manager is chosen.
        Me._DeliveryOptions.InitDeliveryOptions(String.Empty)
        Dim man As ManagerEntity = Nothing
        ' With no arguments or an empty first argument the current manager is used; otherwise the
        ' first argument must convert to a manager id with CInt.
        If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse IsEmpty(loadArgs(0)) Then
            man = ManagerEntity.CurrentManager
            _CurrManagerId = man.Id
        Else
            _CurrManagerId = CInt(loadArgs(0))
            man = New ManagerEntity
            man.Load(_CurrManagerId)

        End If
        ' The manager's status is set to active in memory before binding; nothing here saves it.
        man.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

        Me.Manager = man
        ' The grid binds to the Services collection object itself, so changes made to its entities
        ' show after a grid refresh.
        Me.DataGridServices.DataSource = man.Services

    End Sub
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        Me.DataGridServices.Refresh()
        Me._IsLeftDoubleClick = False

    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "SERVICES_VIEW"
    End Function

#End Region
#Region "Private Methods"

    Private Sub AddService()
        Dim servicePane As ServicePane
        servicePane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ServicePane", Me.ParentPane)

        Dim dr As DialogResult
        Dim service As New ServiceEntity()

        dr = Me.OpenModalPane(servicePane, service, _CurrManagerId)

        ' The manager's services (and the manager, when modified) are saved and the list refetched only if the
        ' dialog returns OK.
        If dr = DialogResult.OK Then
            ' The new entity joins the collection only after OK, so a cancelled dialog adds
            ' nothing.
            Me.Manager.Services.Add(service)
            Me.Manager.Services.Update()
            Me.DataGridServices.DataSource = Me.Manager.Services
            Me.Refetch()
        End If
    End Sub

    Private Sub EditService()
        ' The guards run in order. An empty grid gets an information message. A grid with rows but
        ' no current row gets a warning, because index stays -1 when GetRow returns Nothing.
        Dim RowCount As Integer = Me.DataGridServices.RowCount
        If RowCount = 0 Then
            MessageForm.ShowMessage(Me.ParentForm, MessageType.Information, , , , , , "Edit Service", _
                                    "Please add a service")
            Exit Sub
        End If
        Dim index As Integer = -1
        If DataGridServices.GetRow IsNot Nothing Then index = DataGridServices.GetRow.RowIndex
        If index = -1 Then
            MessageForm.ShowMessage(Me.ParentForm, MessageType.Warning, , , , , , "Edit Service", _
                                    "Please select a service to edit")
            Exit Sub
        End If


        ' The row's DataRow is cast to the bound ServiceEntity, so the dialog works on the object
        ' held in the collection. RefreshData below runs whether or not OK was pressed, but Update
        ' is called only on OK.
        Dim service As ServiceEntity = DataGridServices.GetRow.DataRow
        Dim servicePane As ServicePane
        servicePane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ServicePane", Me.ParentPane)

        Dim result As DialogResult = Me.OpenModalPane(servicePane, service, _CurrManagerId)


        If result = DialogResult.OK Then
            servicePane.Service.Update()
        End If

        Me.RefreshData()

    End Sub

    Private Sub OpenDeliverOptionsPane()
        Dim deliverOptionsPane As DeliveryOptionPane
        deliverOptionsPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", Me.ParentPane)
        ' The dialog receives the Janus report status and the pane's own _DeliveryOptions object.
        Dim result As DialogResult = Me.OpenModalPane(deliverOptionsPane, ReportViewStatus.JanusReport, _DeliveryOptions)

        If result = DialogResult.OK Then
        End If
    End Sub
#End Region
#Region "Event Handlers"
    Private Sub DataGridServices_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridServices.RowDoubleClick
        If Me._IsLeftDoubleClick Then
            Me.EditService()
        End If
    End Sub
    Private Sub DataGridServices_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridServices.MouseDown
        ' Only a left-button press on an existing current row is considered. Group and other
        ' non-record rows return early.
        If e.Button = MouseButtons.Left AndAlso DirectCast(sender, Obtavo.Windows.Forms.DataGrid).GetRow() IsNot Nothing Then
            If DirectCast(sender, Obtavo.Windows.Forms.DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then
                Return
            End If
            ' e.Y > 24 skips the top 24 pixels of the grid. For example, a double-click at Y = 20
            ' leaves the flag False, and one at Y = 30 sets it.
            If e.Clicks = 2 And e.Y > 24 Then
                Me._IsLeftDoubleClick = True
            End If
        End If
    End Sub

    Private Sub UiCommandBarManager_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarManager.CommandClick
        ' Each toolbar command key maps to one action. Keys not listed here do nothing.
        Select Case e.Command.Key

            Case COMMAND_Add
                Me.AddService()
            Case COMMAND_Edit
                Me.EditService()
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_PrintGrid
                Me.PrintGrid(DataGridServices, "Services")
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_DeliverOptions
                Me.OpenDeliverOptionsPane()

        End Select
    End Sub

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ' Toggles the group-by box, so clicking twice restores the original state.
                Me.DataGridServices.GroupByBoxVisible = Not Me.DataGridServices.GroupByBoxVisible
            Case COMMAND_Collapse_All
                Me.DataGridServices.CollapseRecords()
            Case COMMAND_Expand_All
                Me.DataGridServices.ExpandRecords()
        End Select
    End Sub

#End Region

End Class
End Namespace
