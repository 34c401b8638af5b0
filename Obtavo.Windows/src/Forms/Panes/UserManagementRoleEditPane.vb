' Lets a user create or edit a role: its name, description, status and the modules it grants in
' three scopes. LoadPaneInternal takes the role from the first load argument or makes a new one.
' It then fetches the user's top-level modules for each scope, strips those the role already holds
' and any licence-gated ones, and wires each remaining list and the role's list into a paired
' listbox. Binding fills the text boxes and status combo from the role. Save and Close validates,
' saves, writes the role and changed module collections, refreshes permissions and returns to the
' user management pane.
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.BusinessLogic
Imports System.ComponentModel

Namespace Forms.Panes
Public Class UserManagementRoleEditPane
    Inherits GenericPane

    Private _AvailableUsers As UserEntityCollection
    ''' <summary>
    ''' Modules of one scope that the role does not yet hold. Each becomes the source side of one
    ''' paired listbox, with the role's own list as the target.
    ''' </summary>
    Private _AvailableGAModules As BusinessLogic.ModuleEntityCollection
    Private _AvailableOwnerModules As BusinessLogic.ModuleEntityCollection
    Private _AvailableAdminModules As BusinessLogic.ModuleEntityCollection
    Private _Role As RoleEntity
    ''' <summary>
    ''' Set by the listbox change handlers and read only on Save and Close, to decide which of the
    ''' current user's module collections get an Update call.
    ''' </summary>
    Private _OwnerModulesChanged As Boolean = False
    Private _GlobalModulesChanged As Boolean = False
    Private _AdminModulesChanged As Boolean = False

#Region " Properties "

    Public Property RoleItem() As RoleEntity
        Get
            Return _Role
        End Get
        Set(ByVal value As RoleEntity)
            _Role = value
        End Set
    End Property
    Public Property AvailableUsers() As UserEntityCollection
        Get
            Return _AvailableUsers
        End Get
        Set(ByVal value As UserEntityCollection)
            _AvailableUsers = value
        End Set
    End Property
    Public Property AvailableAdminModules() As ModuleEntityCollection
        Get
            Return _AvailableAdminModules
        End Get
        Set(ByVal value As ModuleEntityCollection)
            _AvailableAdminModules = value
        End Set
    End Property
    Public Property AvailableGAModules() As ModuleEntityCollection
        Get
            Return _AvailableGAModules
        End Get
        Set(ByVal value As ModuleEntityCollection)
            _AvailableGAModules = value
        End Set
    End Property

    Public Property AvailableOwnerModules() As ModuleEntityCollection
        Get
            Return _AvailableOwnerModules
        End Get
        Set(ByVal value As ModuleEntityCollection)
            _AvailableOwnerModules = value
        End Set
    End Property

#End Region

#Region " Overriden Methods"
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        ' The text and status controls are filled in BindDataInternal, not here.
        Me.IsAsyncMethod = True

        Dim i, j, k As Integer
        Dim sName As String = String.Empty
        ' A missing or Nothing first argument means a new role. sName then stays empty, so the
        ' title gets no suffix and the status combo keeps its current enabled state.
        If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse loadArgs(0) Is Nothing Then
            _Role = New RoleEntity()
        ElseIf Not loadArgs(0) Is Nothing Then
            _Role = CType(loadArgs(0), RoleEntity)
            sName = _Role.Name
            ' The status of a system role cannot be changed.
            StatusComboBox.Enabled = Not _Role.IsSystemRole
        End If

        If sName <> String.Empty Then
            Me.Title += " - " + sName
        End If

        Dim User As UserEntity = Me.AppUser

        'Get the complete list of available modules
        Me.AvailableGAModules = User.GetFatherModulesByScope(ModuleEntity.ModuleScope.General)
        Me.AvailableOwnerModules = User.GetFatherModulesByScope(ModuleEntity.ModuleScope.Operational)
        Me.AvailableAdminModules = User.GetFatherModulesByScope(ModuleEntity.ModuleScope.Administrative)


        'Remove from the available modules list any modules that are currently selected
        For j = 1 To 3
            ' j picks the scope: 1 owner, 2 global, 3 admin, the same codes RemoveDuplicates
            ' expects. k is the last index of the role's list in that scope, so an empty list
            ' gives k = -1 and the inner loop does not run. With two owner modules,
            ' RemoveDuplicates(0, 1) and RemoveDuplicates(1, 1) are called.
            Select Case j
                Case 1
                    k = _Role.OwnerModules.Count - 1
                Case 2
                    k = _Role.GlobalModules.Count - 1
                Case 3
                    k = _Role.AdminModules.Count - 1
            End Select
            For i = 0 To k
                Me.RemoveDuplicates(i, j)
            Next i
        Next j

        ' Without a legal "Financial" licence, the financial, point of sale and currency modules
        ' are removed from both the available lists and the role's own lists, so they can neither
        ' be offered nor kept. Each removal is guarded by a Contains check on the module name.
        If Not BusinessLogic.LicenseManager.CurrentLicense.IsLegal("Financial") Then
            If AvailableOwnerModules.Contains("Financial Management") Then
                AvailableOwnerModules.Remove("Financial Management")
            End If
            If RoleItem.OwnerModules.Contains("Financial Management") Then
                RoleItem.OwnerModules.Remove("Financial Management")
            End If
            If RoleItem.OwnerModules.Contains("Point of Sale (POS)") Then
                RoleItem.OwnerModules.Remove("Point of Sale (POS)")
            End If
            If AvailableOwnerModules.Contains("Point of Sale (POS)") Then
                AvailableOwnerModules.Remove("Point of Sale (POS)")
            End If
            If RoleItem.AdminModules.Contains("Currency Management") Then
                RoleItem.AdminModules.Remove("Currency Management")
            End If
            If AvailableAdminModules.Contains("Currency Management") Then
                AvailableAdminModules.Remove("Currency Management")
            End If
        End If

        ' Bound only after all removals, so the listboxes start from the trimmed lists, with the
        ' role's own collections as targets.
        OwnerModulesDataBoundListboxes.SourceCollection = CType(Me.AvailableOwnerModules, GenericCollection)
        OwnerModulesDataBoundListboxes.TargetCollection = CType(_Role.OwnerModules, GenericCollection)
        GAModulesDataBoundListboxes.SourceCollection = CType(Me.AvailableGAModules, GenericCollection)
        GAModulesDataBoundListboxes.TargetCollection = CType(_Role.GlobalModules, GenericCollection)
        AdminDataBoundListboxes.SourceCollection = CType(Me.AvailableAdminModules, GenericCollection)
        AdminDataBoundListboxes.TargetCollection = CType(_Role.AdminModules, GenericCollection)

        Me.PaneErrorBox = MainErrorBox
        Me.PaneErrorProvider = MainErrorProvider
        Me.PaneValidator = MainErrorTextBoxValidator

        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")

        Me.PaneErrorBox = MainErrorBox
        Me.PaneErrorProvider = MainErrorProvider
        Me.PaneValidator = MainErrorTextBoxValidator

        Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.NameEditBox, "Name")

        ' For system roles the three module lists are locked and the three extra edit boxes are
        ' shown.
        If _Role.IsSystemRole Then
            OwnerModulesDataBoundListboxes.ListBoxReadOnly()
            GAModulesDataBoundListboxes.ListBoxReadOnly()
            AdminDataBoundListboxes.ListBoxReadOnly()

            Me.AdminEditBox.Visible = True
            Me.GeneralEditBox.Visible = True
            Me.AccountEditBox.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Removes, from the available list of the given scope (1 owner, 2 global, 3 admin), the first
    ''' module whose Id equals that of the role's module at index i, then stops. The early exit also
    ''' keeps the loop, whose bound was fixed at the start, from indexing past the shortened list.
    ''' If no Id matches, or the scope is any other value, nothing changes.
    ''' </summary>
    Public Sub RemoveDuplicates(ByVal i As Integer, ByVal scopeId As Integer)
        Dim j As Integer
        Select Case scopeId
            Case 1
                For j = 0 To Me.AvailableOwnerModules.Count - 1
                    If Me.AvailableOwnerModules(j).Id = Me.RoleItem.OwnerModules(i).Id Then
                        Me.AvailableOwnerModules.RemoveAt(j)
                        Exit Sub
                    End If
                Next j
            Case 2
                For j = 0 To Me.AvailableGAModules.Count - 1
                    If Me.AvailableGAModules(j).Id = Me.RoleItem.GlobalModules(i).Id Then
                        Me.AvailableGAModules.RemoveAt(j)
                        Exit Sub
                    End If
                Next j
            Case 3
                For j = 0 To Me.AvailableAdminModules.Count - 1
                    If Me.AvailableAdminModules(j).Id = Me.RoleItem.AdminModules(i).Id Then
                        Me.AvailableAdminModules.RemoveAt(j)
                        Exit Sub
                    End If
                Next j

        End Select

    End Sub

    ''' <summary>
    ''' No data is fetched here; the role comes in through the load arguments.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        LoadRoleData()
    End Sub

    ''' <summary>
    ''' Binds the status combo to the visible statuses, showing each Description and keyed by Id, so
    ''' setting Value to the role's status Id selects its current status.
    ''' </summary>
    Protected Sub LoadRoleData()
        Me.NameEditBox.Text = _Role.Name
        Me.DescriptionEditBox.Text = _Role.Description

        Me.StatusComboBox.DataSource = StatusType.VisibleStatuses
        Me.StatusComboBox.DisplayMember = "Description"
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.Value = RoleItem.Status.Id

    End Sub

    ''' <summary>
    ''' CheckUniqueness returning True means another role already uses this name, so the save is
    ''' refused, and the role keeps its former name (Save and Close checks the role before this names it).
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean


        ' CheckUniqueness takes no argument, so the edited name is applied to the role before the
        ' check, and the former name is kept to restore it on failure.
        Dim formerName As String = Me._Role.Name
        Me._Role.Name = Me.NameEditBox.Text
        Me._Role.Description = Me.DescriptionEditBox.Text
        ' Status comes from the combo's selected item, not from its Id value.
        Me._Role.Status = StatusComboBox.SelectedItem

        If _Role.CheckUniqueness Then
            Me._Role.Name = formerName
            Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Role", "The role cannot be saved", New String() {"A role with the same name already exists.", "Please enter a unique name for this role."})
            Return False
        End If

        Return True

    End Function

#End Region

#Region " Task Identifier "

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

        ' A missing, empty or non-role first argument yields the bare "EDIT_ROLE_" key. A role
        ' appends its UpdateId, so a role with UpdateId 42 gives "EDIT_ROLE_42".
        If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse Basic.IsEmpty(loadArgs(0)) Then
            Return "EDIT_ROLE_"
        Else
            If TypeOf (loadArgs(0)) Is RoleEntity Then
                Dim role As RoleEntity = CType(loadArgs(0), RoleEntity)
                Return "EDIT_ROLE_" + role.UpdateId.ToString
            Else
                Return "EDIT_ROLE_"
            End If

        End If
    End Function

#End Region


#Region " Private Methods "

    ''' <summary>
    ''' Only an empty name is rejected; on failure the save stops before the uniqueness check.
    ''' </summary>
    Private Function CheckInput() As Boolean
        If Me.NameEditBox.Text = "" Then
            Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Role", "The role cannot be saved", New String() {"Please enter a name for the role."})
            Return False
        End If

        Return True
    End Function

#End Region

#Region " Event Handlers "

    Private Sub UiComboBoxStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Rebuilds the role's status as a system status from the combo's Id value.
        Me._Role.Status = StatusType.CreateSystemStatus(CInt(StatusComboBox.Value))
    End Sub

    Private Sub UiCommandBarUserManagement_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarUserManagement.CommandClick
        Select Case e.Command.Key
            ' Steps run in order: input check, uniqueness check, status, SaveData, then the Update
            ' calls. A failure at any step shows a message or stops before any Update call.
            Case COMMAND_Save_and_Close
                If Me.CheckInput Then
                    If Not _Role.CheckUniqueness Then

                        '********Set Status to Approved by default********
                        Me._Role.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                        If Me.SaveData Then

                            Dim User As UserEntity = Me.AppUser
                            ' The current owner is captured before the updates and put back
                            ' afterwards, but only when it was not empty.
                            Dim PreviousCurrentOwner As OwnerEntity = User.CurrentOwner

                            Me._Role.Update()


                            ' Each module collection of the current user is updated only if the
                            ' matching listbox raised a change during this edit.
                            If _GlobalModulesChanged Then
                                User.GlobalModules.Update()
                            End If
                            If _OwnerModulesChanged Then
                                User.OwnerModules.Update()
                            End If
                            If _AdminModulesChanged Then
                                User.AdminModules.Update()
                            End If
                            User.Update()

                            If Not Basic.IsEmpty(PreviousCurrentOwner) Then
                                User.CurrentOwner = PreviousCurrentOwner
                            End If

                            ' After saving, the main form reloads module permissions, the user
                            ' management pane opens under the same parent with the role as its
                            ' argument, and this pane closes.
                            Me.AppForm.RefreshUserPermisionsToModules()

                            Me.OpenPane("Obtavo.Windows.Forms.Panes.UserManagementPane", Me.ParentPane, Nothing, False, _Role)


                            Me.ClosePane()
                        End If
                    Else
                        Obtavo.Windows.MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Role", "The role cannot be saved", New String() {"A role with the same description already exists.", "Please enter a unique description for this role."})
                    End If
                End If

            Case COMMAND_Close
                Me.ClosePane()

            Case COMMAND_Refresh
                Me.PerformManualRefresh()

        End Select
    End Sub


    ''' <summary>
    ''' Each listbox change marks the pane modified and sets the flag for its scope, which Save and
    ''' Close reads.
    ''' </summary>
    Private Sub OwnerModulesDataBoundListboxes_ChangeDataGrid() Handles OwnerModulesDataBoundListboxes.ChangeDataGrid
        Me.IsModified = True
        Me._OwnerModulesChanged = True

    End Sub
    Private Sub GAModulesDataBoundListboxes_ChangeDataGrid() Handles GAModulesDataBoundListboxes.ChangeDataGrid
        Me.IsModified = True
        Me._GlobalModulesChanged = True

    End Sub
    Private Sub AdminDataBoundListboxes_ChangeDataGrid() Handles AdminDataBoundListboxes.ChangeDataGrid
        Me.IsModified = True
        Me._AdminModulesChanged = True

    End Sub

    ''' <summary>
    ''' Picking a status only marks the pane modified; the role's status is taken from the combo
    ''' when saving.
    ''' </summary>
    Private Sub StatusComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles StatusComboBox.ValueSelected
        Me.IsModified = True
    End Sub

#End Region
End Class
End Namespace
