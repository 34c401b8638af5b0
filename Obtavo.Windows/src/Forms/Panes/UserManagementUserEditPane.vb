' Implements the pane for adding or editing one application user: login, names, description,
' status, password, roles and owner accounts. LoadPaneInternal takes the user from the first load
' argument, or a new UserEntity, and the action from the second. It splits the full role and owner
' lists into available and assigned sets for two dual list boxes and stores the user for
' BindDataInternal to show. SaveDataInternal copies the fields back and validates them, and Save
' and Close persists the user and re-syncs the signed-in user.
Imports System.Data.SqlClient

Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Text.RegularExpressions
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Class UserManagementUserEditPane

    Inherits GenericPane

#Region "Constructors"

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
#End Region

#Region "Properties"

    Private _AvailableRoles As RoleEntityCollection
    Private _AvailableOwners As OwnerEntityCollection
    ''' <summary>
    ''' Backing field for UserItem; the owner-removal handlers and the reopened management pane read
    ''' it directly rather than through the property.
    ''' </summary>
    Private _User As UserEntity

    ''' <summary>
    ''' This is either a parent user if we're editing an existing one OR a link to the new item to be created.
    ''' </summary>
    Public Property UserItem() As UserEntity
        Get
            Return _User
        End Get
        Set(ByVal Value As UserEntity)
            _User = Value
        End Set
    End Property

#End Region

#Region "Functions"
    ''' <summary>
    ''' Stays None unless LoadPaneInternal receives a non-empty second argument; Add makes a
    ''' password mandatory on save, and Edit locks the login field.
    ''' </summary>
    Private _ActionType As UserAction
    ''' <summary>
    ''' Snapshot of AppUser taken at the end of LoadPaneInternal; the status, owner-removal and save
    ''' handlers compare against it, so it is Nothing until loading has finished.
    ''' </summary>
    Private _CurrentAppUser As UserEntity
    Private Enum UserAction
        None
        Add
        Edit
    End Enum

#End Region

#Region " Handlers "

#Region "Override"

    ''' <summary>
    ''' Must run before BindDataInternal, because it is what assigns UserItem, and LoadUserData
    ''' reads every field from that entity.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        Me.IsAsyncMethod = True

        Dim UserName As String = ""
        Dim ExistingUser As UserEntity = Me.UserItem

        ' With no arguments or a Nothing first argument, a blank UserEntity is edited and the
        ' title stays unchanged, so this is the path for creating a user.
        If (loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse loadArgs(0) Is Nothing) Then
            ExistingUser = New UserEntity
        ElseIf (loadArgs(0) IsNot Nothing) Then
            ExistingUser = New UserEntity
            ' The first argument must be a UserEntity; CType throws on any other type, unlike
            ' GetTaskIdentifier, which checks the type first.
            ExistingUser = CType(loadArgs(0), UserEntity)
            UserName = ExistingUser.Name
        End If

        'Change the Title Text if a user name is include
        If (Not Basic.IsEmpty(UserName)) Then
            ' Appended only when the passed user has a name, e.g. a title "Edit User" and name
            ' "jdoe" become "Edit User - jdoe".
            Me.Title = Me.Title & " - " & UserName
        End If

        'Assign the action that is about to be taken to the Action Type
        _ActionType = UserAction.None
        If (loadArgs IsNot Nothing AndAlso loadArgs.Length > 1 AndAlso Not Basic.IsEmpty(loadArgs(1))) Then
            ' The caller's value is shifted by one onto the enum, which starts at None = 0: a
            ' passed 0 gives Add (1) and a passed 1 gives Edit (2).
            _ActionType = loadArgs(1) + 1
        End If

        'Disable the Login Field in case of Edit
        If _ActionType = UserAction.Edit Then
            Me.LoginEditBox.Enabled = False
        End If

        Dim fullListOfRoles As RoleEntityCollection = UserEntity.GetRolesForEdit()
        Dim fullListOfOwners As OwnerEntityCollection = UserEntity.GetOwnersForEdit()

        ' Each assigned role is removed from the full list by Id, at most once, so the left box
        ' only offers roles the user does not yet have. SaveDataInternal later checks
        ' User.Roles.Count, the same collection handed to the list box as its target here.
        Dim transferredRoles As RoleEntityCollection = ExistingUser.Roles
        For transferredRoleIndex As Integer = 0 To transferredRoles.Count - 1
            For fullRoleIndex As Integer = 0 To fullListOfRoles.Count - 1
                If fullListOfRoles(fullRoleIndex).Id = transferredRoles(transferredRoleIndex).Id Then
                    ' Exit For is required, since after RemoveAt the inner loop's bounds would no
                    ' longer match the shrunken list.
                    fullListOfRoles.RemoveAt(fullRoleIndex)
                    Exit For
                End If
            Next
        Next

        ' Same Id-based pruning as for roles, applied to the owner accounts.
        Dim transferredOwners As OwnerEntityCollection = ExistingUser.Owners
        For transferredOwnerIndex As Integer = 0 To transferredOwners.Count - 1
            For fullOwnerIndex As Integer = 0 To fullListOfOwners.Count - 1
                If fullListOfOwners(fullOwnerIndex).Id = transferredOwners(transferredOwnerIndex).Id Then
                    fullListOfOwners.RemoveAt(fullOwnerIndex)
                    Exit For
                End If
            Next
        Next

        ' Runs only after both pruning loops, so the removals made above become the lists'
        ' starting state.
        fullListOfOwners.AcceptChanges()
        fullListOfRoles.AcceptChanges()

        Me.UserRolesBoundListboxes.SourceCollection = fullListOfRoles
        Me.UserRolesBoundListboxes.TargetCollection = transferredRoles

        Me.OwnersDataBoundListboxes.SourceCollection = fullListOfOwners
        Me.OwnersDataBoundListboxes.TargetCollection = transferredOwners

        ' Hands the pane's own error box, provider and validator to the base class; the required
        ' flags and display names below are set on that same validator.
        Me.PaneErrorBox = MainErrorBox
        Me.PaneErrorProvider = MainErrorProvider
        Me.PaneValidator = MainErrorTextBoxValidator

        Me.MainErrorTextBoxValidator.SetRequired(Me.FullNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetRequired(Me.LastNameEditBox, True)
        Me.MainErrorTextBoxValidator.SetRequired(Me.LoginEditBox, True)


        Me.MainErrorTextBoxValidator.SetDisplayName(Me.FullNameEditBox, "First Name")
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LastNameEditBox, "Last Name")
        Me.MainErrorTextBoxValidator.SetDisplayName(Me.LoginEditBox, "Login (Username)")

        Me.UserItem = ExistingUser

        'If we are trying to editing the current user, make the status box read-only to avoid the user to
        'deactivate his/her account. The use can still change other properties (e.g. roles, owners, etc.)

        If (UserItem.Name = UserEntity.CurrentUser.Name) Then
            Me.StatusComboBox.ReadOnly = True
        End If

        'Disables the Form for System Users
        If (UserItem.IsSystemUser) Then
            'Disable the entire form
            Me.ReadOnlyScreen()
        End If

        _CurrentAppUser = Me.AppUser

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    ''' <summary>
    ''' The owners list box, the roles list box and the text fields are made read-only here.
    ''' </summary>
    Protected Sub ReadOnlyScreen()
        Me.FullNameEditBox.ReadOnly = True
        Me.LastNameEditBox.ReadOnly = True
        Me.LoginEditBox.ReadOnly = True
        Me.DescriptionEditBox.ReadOnly = True
        Me.PasswordEditBox.ReadOnly = True
        Me.PasswordConfirmEditBox.ReadOnly = True
        Me.StatusComboBox.ReadOnly = True

        ' The dual list boxes have their own read-only switch, because ReadOnly on the text fields
        ' does not reach them.
        Me.UserRolesBoundListboxes.ListBoxReadOnly()
        Me.OwnersDataBoundListboxes.ListBoxReadOnly()
        Me.MemberOfEditBox.Visible = True
        Me.GeneralEditBox.Visible = True

    End Sub
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        Me.LoadUserData()

    End Sub

    Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)

    End Sub

    ''' <summary>
    ''' Password fields are never filled from the entity, so they start blank on both Add and Edit.
    ''' </summary>
    Protected Sub LoadUserData()
        'The following function loads the userr
        Dim User As UserEntity = UserItem
        'Load the data from the entity to the form
        Me.FullNameEditBox.Text = User.FirstName
        Me.LastNameEditBox.Text = User.LastName
        Me.LoginEditBox.Text = User.Name
        Me.DescriptionEditBox.Text = User.Description
        Me.InitMultiColumnCombo(StatusComboBox, "0")
        ' The combo lists StatusType.VisibleStatuses and is keyed by Id; SaveDataInternal turns
        ' the selected Id back into a status with CInt.
        Me.StatusComboBox.DataSource = StatusType.VisibleStatuses
        Me.StatusComboBox.DisplayMember = "Description"
        Me.StatusComboBox.ValueMember = "Id"
        Me.StatusComboBox.Value = User.Status.Id
    End Sub

    ''' <summary>
    ''' An existing user yields "EDIT_USER_" plus its UpdateId, e.g. UpdateId 42 gives
    ''' "EDIT_USER_42". Any other argument, including none, yields the bare prefix, so all new-user
    ''' panes share one identifier.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

        If (Not loadArgs Is Nothing AndAlso loadArgs.Length <> 0 AndAlso Not Basic.IsEmpty(loadArgs(0))) Then

            If TypeOf loadArgs(0) Is UserEntity Then

                Dim User As UserEntity = CType(loadArgs(0), UserEntity)
                Return "EDIT_USER_" & User.UpdateId.ToString()
            Else

                Return "EDIT_USER_"
            End If
        Else

            Return "EDIT_USER_"
        End If

    End Function

    Protected Overrides Function SaveDataInternal() As Boolean
        Dim result As Boolean = True
        Dim caption As String = "Save User", baseMessage As String = "The user cannot be saved"

        Dim User As UserEntity = UserItem

        ' Fields are written into the entity before any check, so UserItem holds the typed values
        ' even when validation fails.
        User.FirstName = Me.FullNameEditBox.Text
        User.LastName = Me.LastNameEditBox.Text
        User.Name = Me.LoginEditBox.Text
        User.Description = Me.DescriptionEditBox.Text
        ' A True result from CheckUniqueness is treated as a username clash, and the password
        ' checks are then skipped.
        If User.CheckUniqueness Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "A user with the same username already exists.", "Please enter a unique username.")
            result = False
        Else
            Dim Password, ConfirmPassword As String
            Password = Me.PasswordEditBox.Text
            ConfirmPassword = Me.PasswordConfirmEditBox.Text

            'Check if the password is specified                      
            If Basic.IsEmpty(Password, False) Then

                ' An empty password is only an error when adding; on Edit it passes, and the save
                ' handler then leaves the stored password alone.
                If _ActionType = UserAction.Add Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "The password is empty.", "Please re-enter the password.")
                    result = False

                End If

            ElseIf Regex.IsMatch(Password, "[\s]+") Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "The password may not contain whitespace characters (blank spaces, tabs, etc.).")
                result = False

                'Check if the Confirm Passwords is specified
            ElseIf Basic.IsEmpty(ConfirmPassword, False) Then

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "Please confirm the password.")
                result = False

            ElseIf ConfirmPassword <> Password Then

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "The passwords do not match.", "Please re-enter the password.")
                result = False
            End If
        End If
        ' Tested only if everything else passed, so the user sees at most one error message per
        ' save attempt.
        If result AndAlso User.Roles.Count = 0 Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, caption, baseMessage, "The user was not assigned any roles.", "Please assign the user at least one role.")
            result = False
        End If

        ' Status is copied from the combo on every save, even when result is False.
        User.Status = StatusType.CreateSystemStatus(CInt(Me.StatusComboBox.Value))

        Return result
    End Function
#End Region

    Public Sub SetConditionToCombo()
        Me.AddConditionalFormatting()
    End Sub

    Private Sub AddConditionalFormatting()

        'Add a format condition that will cause the inactive item to appear in red
        Dim formatCondition As GridEXFormatCondition = New GridEXFormatCondition(Me.StatusComboBox.DropDownList.Columns("Name"), ConditionOperator.Equal, True)
        formatCondition.FormatStyle.FontBold = TriState.True
        formatCondition.FormatStyle.ForeColor = Color.Red
        Me.StatusComboBox.DropDownList.FormatConditions.Add(formatCondition)

    End Sub

    Private Sub ButtonCancel_Click()
        Me.ClosePane()
    End Sub

    ''' <summary>
    ''' Save and Close runs in a fixed order: validate, persist the user, update the password if one
    ''' was typed, reload, then fix up the signed-in user's current owner before returning to the
    ''' management pane.
    ''' </summary>
    Private Sub UiCommandBarEditUser_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles UiCommandBarEditUser.CommandClick

        Select Case e.Command.Key
            Case COMMAND_Save_and_Close
                If Me.SaveData() Then
                    Dim User As UserEntity = Me.UserItem

                    Dim appUser As UserEntity = Me._CurrentAppUser
                    ' The current owner is captured before appUser is reloaded below, so it can be
                    ' restored afterwards.
                    Dim owner As OwnerEntity = appUser.CurrentOwner

                    User.Update()

                    If Not Basic.IsEmpty(Me.PasswordEditBox.Text) Then
                        User.UpdatePassword(Me.PasswordEditBox.Text)
                    End If
                    ' When the edited user is the signed-in user, the edited entity is reloaded
                    ' too so it matches what was just stored.
                    If User.Id = appUser.Id Then
                        'We need to load the user into the current application so we will always be in sync
                        User.Load(User.Id)
                    End If
                    appUser.Load(appUser.Id)

                    'if the user does not have the current Owner Account set as one of his current accounts reset the account
                    'by default
                    If Not User.Owners.Contains(owner) AndAlso (User.Id = _CurrentAppUser.Id) Then
                        owner = Nothing
                    End If

                    ' Avoid setting the owner account to nothing
                    If Not Basic.IsNull(owner) Then
                        appUser.CurrentOwner = owner
                    End If

                    If Basic.IsNull(owner) Then
                        Me.AppForm.RefreshModulesOnTree()
                        Me.AppForm.RefreshAccountName()
                        Me.AppForm.RefreshUserPermisionsToModules()
                    End If

                    ' Reopens the user management pane under the same parent, passing the saved
                    ' user, before this pane closes.
                    Me.OpenPane("Obtavo.Windows.Forms.Panes.UserManagementPane", Me.ParentPane, Nothing, False, _User)

                    Me.ClosePane()
                End If
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
        End Select
    End Sub

    Private Sub StatusComboBox_ValueSelected(ByVal sender As Object, ByVal e As GridEXRow) Handles StatusComboBox.ValueSelected
        Me.IsModified = True
    End Sub

    ''' <summary>
    ''' Moving roles or owners between either pair of list boxes marks the pane modified.
    ''' </summary>
    Private Sub BoundListboxes_ChangeDataGrid() Handles UserRolesBoundListboxes.ChangeDataGrid, OwnersDataBoundListboxes.ChangeDataGrid
        Me.IsModified = True
    End Sub

    Private Sub StatusComboBox_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles StatusComboBox.ButtonClick

        ' Equality with the snapshot taken at load decides whether the user is changing their own
        ' status, which is refused here with a message.
        If (UserItem.Equals(_CurrentAppUser)) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                "Edit User", "The status cannot be modified", _
                "You may not change your own status while you are logged in.", _
                "To perform this operation, log in with a different user with administrative privileges, and then try again.")
        End If


    End Sub

    Private Sub OwnersDataBoundListboxes_ListBoxDuringRemoveAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles OwnersDataBoundListboxes.ListBoxDuringRemoveAll
        Dim removedOwner As OwnerEntity = e.Data

        'Only check of user is editing an existing user
        If (removedOwner.Equals(_CurrentAppUser.CurrentOwner) AndAlso Me._User.Equals(_CurrentAppUser)) Then

            e.Cancel = True
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                                    "Remove Account Assignment", "The selected account cannot be removed", _
            "To remove the account, log in with a different user with administrative privileges or to a different account, and then try again.")
        End If
    End Sub

    Private Sub OwnersDataBoundListboxes_ListBoxBeforeRemove(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles OwnersDataBoundListboxes.ListBoxBeforeRemove
        Dim removedOwner As OwnerEntity = e.Data

        'Only check of user is editing an existing user
        If (removedOwner.Equals(_CurrentAppUser.CurrentOwner) AndAlso Me._User.Equals(_CurrentAppUser)) Then

            e.Cancel = True
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                                    "Remove Account Assignment", "The selected account cannot be removed", _
            "To remove the account, log in with a different user with administrative privileges or to a different account, and then try again.")
        End If
    End Sub

#End Region

End Class
End Namespace
