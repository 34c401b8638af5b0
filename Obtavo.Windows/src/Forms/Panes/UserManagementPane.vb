' Lists users and roles in two Janus grids on a tabbed pane, and routes command-bar clicks to add,
' edit, print, refresh and layout actions for whichever tab is current. RetrieveDataInternal
' fetches both collections and notes an optional user or role passed in. BindDataInternal reads
' those fields, binds the grids and moves to that entity's row. Adding and editing open sub-panes
' by type name, passing the entity, plus an ActionState for users. The mouse-down and double-click
' handlers share _IsRowSelected, so only a qualifying double-click on a record opens an edit pane.
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Namespace Forms.Panes
Public Class UserManagementPane : Inherits GenericPane

#Region "Private Members"
    ''' <summary>
    ''' Set by the shared mouse-down handler and read by both RowDoubleClick handlers;
    ''' BindDataInternal clears it after each bind.
    ''' </summary>
    Private _IsRowSelected As Boolean = False
    Private SelectedRow As Integer
    ''' <summary>
    ''' Filled in RetrieveDataInternal; these collections back the grids and are indexed by grid row
    ''' in the LoadingRow handlers.
    ''' </summary>
    Private _UsersForEdit As UserEntityCollection
    Private _RolesForEdit As RoleEntityCollection
    ''' <summary>
    ''' BindDataInternal searches the grids for this entity's Id when the matching flag is set;
    ''' LoadPaneInternal starts it as a new entity.
    ''' </summary>
    Private _User As UserEntity
    Private _Role As RoleEntity
    ''' <summary>
    ''' These flags tell BindDataInternal which grid to search, and _RoleSelected also switches to
    ''' the roles tab; each edit method sets one flag and clears the other.
    ''' </summary>
    Private _UserSelected As Boolean = False
    Private _RoleSelected As Boolean = False
#End Region

    ''' <summary>
    ''' What the user edit pane is opened for; it reads the value shifted by one onto its UserAction.
    ''' </summary>
    Private Enum ActionState
        Add
        Edit
    End Enum

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Turns on async loading for the pane and replaces both remembered entities with fresh ones.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        _DeliveryOptions.InitDeliveryOptions(String.Empty)
        Me.IsAsyncMethod = True
        _User = New UserEntity()
        _Role = New RoleEntity()
    End Sub

    ''' <summary>
    ''' Fetches both collections, then inspects the first argument. A RoleEntity marks the roles
    ''' grid for selection and a UserEntity marks the users grid; an empty argument or any other
    ''' type leaves both flags unchanged.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        _UsersForEdit = AppUser.GetUsersForEdit()
        _RolesForEdit = UserEntity.GetRolesForEdit
        If args.Length > 0 Then
            If Not Common.Basic.IsEmpty(args(0)) Then
                If TypeOf args(0) Is RoleEntity Then
                    _Role = CType(args(0), RoleEntity)
                    _RoleSelected = True
                ElseIf TypeOf args(0) Is UserEntity Then
                    _User = CType(args(0), UserEntity)
                    _UserSelected = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the collections, entities and flags that RetrieveDataInternal and the edit methods left
    ''' behind.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        LoadUsersDataGrid()
        LoadRolesDatagrid()
        ' A preselected role switches to the roles tab before its row is sought.
        If _RoleSelected Then
            UiTabUserManagement.SelectedTab = UiTabPageUserRoles
        End If
        If Me.DataGridUsers.RowCount > 0 AndAlso _UserSelected Then
            Dim Column As Janus.Windows.GridEX.GridEXColumn = Me.DataGridUsers.Tables(0).Columns("Id")
            ' Looks for the row whose Id column equals the remembered user's Id; on a match the
            ' next lines treat the grid's current row as that row, expanding it and moving to it.
            If Me.DataGridUsers.Find(Column, Janus.Windows.GridEX.ConditionOperator.Equal, _User.Id, -1, 1) Then
                DataGridUsers.Focus()
                DataGridUsers.GetRow.Expanded = True
                DataGridUsers.MoveTo(DataGridUsers.GetRow.Position)
            End If
        End If

        If Me.DataGridRoles.RowCount > 0 AndAlso _RoleSelected Then
            Dim Column As Janus.Windows.GridEX.GridEXColumn = DataGridRoles.Tables(0).Columns("Id")
            If Me.DataGridRoles.Find(Column, Janus.Windows.GridEX.ConditionOperator.Equal, _Role.Id, -1, 1) Then
                DataGridRoles.Focus()
                DataGridRoles.GetRow.Expanded = True
                DataGridRoles.MoveTo(DataGridRoles.GetRow.Position)
            End If
        End If
        ' Drops any double-click flag set before the rebind, so a RowDoubleClick acts only after a
        ' fresh mouse-down.
        _IsRowSelected = False
    End Sub

    ''' <summary>
    ''' Returns the same key whatever the load arguments are.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "USER_MANAGEMENT"
    End Function

    Private Sub LoadUsersDataGrid()
        Dim userlist As UserEntityCollection = _UsersForEdit
        ' An empty collection is not bound and the grid's DataSource stays as it was; AddRoleClick
        ' checks for that case on the roles grid.
        If userlist.Count > 0 Then
            Me.DataGridUsers.DataSource = userlist
        End If
    End Sub
    Private Sub LoadRolesDatagrid()
        Dim userlist As RoleEntityCollection = _RolesForEdit
        If userlist.Count > 0 Then
            Me.DataGridRoles.DataSource = userlist
        End If
    End Sub

    Private Sub DatagridUsers_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Row As Janus.Windows.GridEX.GridEXRow = DataGridUsers.GetRow
        DataGridUsers.MoveTo(Row)
    End Sub

    ''' <summary>
    ''' Passes the user together with ActionState.Edit as one argument array; the flags then point
    ''' BindDataInternal at the users grid on its next run.
    ''' </summary>
    Private Sub LoadEditUserPane(ByVal entity As UserEntity)
        Dim args() As Object
        args = New Object() {entity, ActionState.Edit}
        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.UserManagementUserEditPane", True, args)
        _RoleSelected = False
        _UserSelected = True
    End Sub

    Private Sub DatagridRoles_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Row As Janus.Windows.GridEX.GridEXRow = DataGridRoles.GetRow
        DataGridRoles.MoveTo(Row)
    End Sub

    ''' <summary>
    ''' Unlike the user pane, the role pane receives the entity alone, with no ActionState.
    ''' </summary>
    Private Sub EditRole(ByVal entity As RoleEntity)
        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.UserManagementRoleEditPane", True, entity)
        _RoleSelected = True
        _UserSelected = False
    End Sub

    Private Sub AddUserClick()
        ' The license must allow the AddUser feature; otherwise only a warning message is shown
        ' and nothing is added.
        If LicenseManager.CurrentLicense.IsLegal("AddUser") Then
            Dim user As New UserEntity()
            user.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            ' The new Active user joins the bound collection before the edit pane opens, so the
            ' grid already holds its row.
            CType(Me.DataGridUsers.DataSource, UserEntityCollection).Add(user)
            Dim args() As Object
            args = New Object() {user, ActionState.Add}
            Me.OpenSubPane("Obtavo.Windows.Forms.Panes.UserManagementUserEditPane", True, args)
        Else
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, False, 0, "Adding User", "You are not premitted to add another user", _
                                    "to add another user you will have to upgrade your license.")
        End If
    End Sub

    Private Sub AddRoleClick()
        Dim role As New RoleEntity()
        role.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        ' The roles grid is still unbound if LoadRolesDatagrid found no roles; binding
        ' _RolesForEdit here gives the new role a collection to join.
        If Me.DataGridRoles.DataSource Is Nothing Then
            Me.DataGridRoles.DataSource = _RolesForEdit
        End If
        CType(Me.DataGridRoles.DataSource, RoleEntityCollection).Add(role)

        Me.OpenSubPane("Obtavo.Windows.Forms.Panes.UserManagementRoleEditPane", True, role)
    End Sub

    Private Sub EditUserClick()
        Dim row As Integer = DataGridUsers.GetRow.RowIndex
        ' A RowIndex of -1 or an empty data row counts as no selection and shows a warning instead
        ' of opening the pane.
        If row = -1 OrElse Common.Basic.IsEmpty(DataGridUsers.GetRow.DataRow) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit User", "Please select a user to edit")
        Else
            Dim user As UserEntity = CType(DataGridUsers.GetRow.DataRow, UserEntity)
            LoadEditUserPane(user)
        End If
    End Sub

    ''' <summary>
    ''' Takes the roles grid's current row, also guarding against there being no row at all, and
    ''' hands its entity to EditRole(entity).
    ''' </summary>
    Private Sub EditRole()
        Dim gridRow As Janus.Windows.GridEX.GridEXRow = DataGridRoles.GetRow
        If gridRow Is Nothing OrElse gridRow.RowIndex = -1 OrElse Common.Basic.IsEmpty(gridRow.DataRow) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Role", "Please select a role to edit")
        Else
            Dim role As RoleEntity = CType(DataGridRoles.GetRow.DataRow, RoleEntity)
            EditRole(role)
        End If
    End Sub

    Private Sub OpenDeliverOptionsPane()
        Dim paneType As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
        ' The delivery pane is created under this pane's parent and shown modally with the
        ' delivery options initialised in LoadPaneInternal.
        Dim pane As DeliveryOptionPane = CreatePane(paneType, Me.ParentPane)
        Dim result As DialogResult = Me.OpenModalPane(pane, ReportViewStatus.JanusReport, _DeliveryOptions)
        If result = System.Windows.Forms.DialogResult.OK Then

        End If
    End Sub

#Region "Menu Button Click"
    Private Sub UserCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UserCommandBar.CommandClick
        ' Add and Edit choose users or roles by SelectedTab.TabIndex, while printing uses
        ' SelectedTab.Index; in both, 0 selects the users tab and anything else, or 1 for
        ' printing, the roles tab.
        Select Case e.Command.Key
            Case COMMAND_Add
                If Me.UiTabUserManagement.SelectedTab.TabIndex = 0 Then
                    AddUserClick()
                Else
                    AddRoleClick()
                End If
            Case COMMAND_Edit
                If Me.UiTabUserManagement.SelectedTab.TabIndex = 0 Then
                    EditUserClick()
                Else
                    EditRole()
                End If
            Case COMMAND_Close
                ClosePane()
            Case COMMAND_PrintGrid
                Select Case Me.UiTabUserManagement.SelectedTab.Index()
                    Case 0
                        PrintGrid(DataGridUsers, "Users")
                    Case 1
                        PrintGrid(DataGridRoles, "Roles")
                End Select
            Case COMMAND_Refresh
                PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select
    End Sub

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ' Each layout command acts only on the grid of the current tab, toggling or
                ' applying to that grid alone.
                Select Case Me.UiTabUserManagement.SelectedTab.Index()
                    Case 0
                        Me.DataGridUsers.GroupByBoxVisible = Not Me.DataGridUsers.GroupByBoxVisible
                    Case 1
                        Me.DataGridRoles.GroupByBoxVisible = Not Me.DataGridRoles.GroupByBoxVisible
                End Select
            Case COMMAND_Collapse_All
                Select Case Me.UiTabUserManagement.SelectedTab.Index()
                    Case 0
                        DataGridUsers.CollapseRecords()
                    Case 1
                        DataGridRoles.CollapseRecords()
                End Select
            Case COMMAND_Expand_All
                Select Case Me.UiTabUserManagement.SelectedTab.Index()
                    Case 0
                        DataGridUsers.ExpandRecords()
                    Case 1
                        DataGridRoles.ExpandRecords()
                End Select
        End Select
    End Sub

#End Region

    Private Sub UiTabUserManagement_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabUserManagement.SelectedTabChanged
        ' Renames the first two commands so their captions follow the current tab, using the same
        ' TabIndex test as the Add and Edit branches in UserCommandBar_CommandClick.
        If Me.UiTabUserManagement.SelectedTab.TabIndex = 0 Then
            UserCommandBar.Commands(0).Text = "Add User"
            UserCommandBar.Commands(1).Text = "Edit User"
        Else
            UserCommandBar.Commands(0).Text = "Add Role"
            UserCommandBar.Commands(1).Text = "Edit Role"
        End If
    End Sub

    Private Sub DataGridUsers_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridUsers.LoadingRow
        Dim userlist As UserEntityCollection = _UsersForEdit
        ' Only record rows get a status text. The row's RowIndex indexes _UsersForEdit, so this
        ' relies on grid rows staying in collection order; for example, the record with RowIndex 2
        ' shows userlist.Item(2).Status.Description.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            e.Row.Cells("status").Value = userlist.Item(e.Row.RowIndex).Status.Description
        End If
    End Sub
    Private Sub DataGridRoles_LoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles DataGridRoles.LoadingRow
        Dim role As RoleEntityCollection = _RolesForEdit
        ' Fills the roles grid's status cell by RowIndex in the same way, relying on the same
        ' row-order match with _RolesForEdit.
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            e.Row.Cells("status").Value = role.Item(e.Row.RowIndex).Status.Description
        End If
    End Sub

    ''' <summary>
    ''' This handler serves both grids. Only a left double-click on a record row, below y 24 and
    ''' right of x 6, sets the flag that RowDoubleClick checks; any other click clears it.
    ''' </summary>
    Private Sub DataGridRoles_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridUsers.MouseDown, DataGridRoles.MouseDown
        _IsRowSelected = False
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If e.Clicks = 2 Then
                If CType(sender, DataGrid).GetRow() IsNot Nothing Then
                    ' A double-click that lands on a group or any other non-record row leaves the
                    ' flag cleared.
                    If CType(sender, DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then
                        Exit Sub
                    End If
                    If e.Clicks = 2 Then
                        If e.Y > 24 AndAlso e.X > 6 Then
                            _IsRowSelected = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub DataGridUsers_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridUsers.RowDoubleClick
        ' Opens the edit pane only when the preceding mouse-down set the flag; otherwise the
        ' double-click is ignored.
        If _IsRowSelected Then
            Dim selectedUser As UserEntity = CType(DataGridUsers.GetRow.DataRow, UserEntity)
            LoadEditUserPane(selectedUser)
        End If

    End Sub

    Private Sub DataGridRoles_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridRoles.RowDoubleClick
        ' Follows the same rule as the users grid, opening the role edit pane for the grid's
        ' current row.
        If _IsRowSelected Then

            Dim selectedRole As RoleEntity = CType(DataGridRoles.GetRow.DataRow, RoleEntity)
            EditRole(selectedRole)
        End If
    End Sub

End Class
End Namespace
