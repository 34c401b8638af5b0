' A pane that adds or edits one "Description" entry in a DataTable of entities. LoadPaneInternal
' takes an optional row, the table, the entity type, a list of removed rows and a display name.
' SaveDataInternal first checks that the text is unique, ignoring case. It then adds a new row or
' updates the selected one. Both the Save and Close command and the Enter key run ValidatePane,
' then ValidateChangesBeforeEdit, then SaveData, and on success close the parent TaskForm with OK.
' Close and Escape close it with Cancel.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class ComboItemAddEditPane

    Private _SelectedRow As DataRow
    Private _EntitiesDataTable As DataTable
    Private _EntityType As Type
    Private _RemovedEntities As ArrayList
    Private _SelectedEntityUserName As String
    ''' <summary>
    ''' The size is applied to the parent TaskForm just before each close.
    ''' </summary>
    Private Const _FormWidth As Integer = 287
    Private Const _FormHeight As Integer = 95

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Properties "

    Public ReadOnly Property SelectedRow() As DataRow
        Get
            Return Me._SelectedRow
        End Get
    End Property

#End Region

#Region " Override Methods "

#Region " Pane Methods "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = True

        If Not Basic.IsEmpty(loadArgs) Then
            ' Five arguments mean edit mode, with the row to edit first. Otherwise four are read
            ' from index 0, and _SelectedRow keeps its current value, so a freshly built pane
            ' opens in add mode.
            If loadArgs.Length = 5 Then
                _SelectedRow = DirectCast(loadArgs(0), DataRow)
                _EntitiesDataTable = DirectCast(loadArgs(1), DataTable)
                _EntityType = DirectCast(loadArgs(2), Type)
                _RemovedEntities = DirectCast(loadArgs(3), ArrayList)
                _SelectedEntityUserName = CStr(loadArgs(4))
            Else
                _EntitiesDataTable = DirectCast(loadArgs(0), DataTable)
                _EntityType = DirectCast(loadArgs(1), Type)
                _RemovedEntities = DirectCast(loadArgs(2), ArrayList)
                _SelectedEntityUserName = CStr(loadArgs(3))
            End If
        End If

        ' A Nothing row gives an "Add" title and an empty box. A row gives an "Edit" title and its
        ' current description.
        If Basic.IsNull(_SelectedRow) Then
            Me.Title = "Add " + _SelectedEntityUserName
            DescriptionEditBox.Text = String.Empty
        Else
            DescriptionEditBox.Text = CStr(_SelectedRow.Item("Description"))
            Me.Title = "Edit " + _SelectedEntityUserName
        End If

        DescriptionEditBox.Focus()
        DescriptionEditBox.SelectAll()
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ' Binding only re-runs the error validator, because RetrieveDataInternal loads nothing.
        Me.ValidatePane(Me.MainErrorTextBoxValidator)
    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean
        Dim success As Boolean = True
        Dim newRow As DataRow

        ' The new row is a probe for the uniqueness check. It joins the table only in add mode. Id
        ' -1 marks it as unsaved, which is why ValidateChangesBeforeEdit never prompts for it.
        newRow = Me._EntitiesDataTable.NewRow
        newRow.Item("Id") = -1
        newRow.Item("Edited") = True
        newRow.Item("Description") = DescriptionEditBox.Text

        If Not Basic.IsNull(_SelectedRow) Then
            ' When editing, text that differs only in case (for example "red" changed to "RED")
            ' skips the check. Otherwise the selected row, which is already in the table, would
            ' match itself and block the save.
            If Me.DescriptionEditBox.Text.ToUpper = Me._SelectedRow.Item("Description").ToString.ToUpper Then
                GoTo SkipUniqueCheck
            End If
        End If
        If Not Me.GetIsRowUnique(newRow) Then
            success = False
            GoTo SkipUniqueCheck
        End If
SkipUniqueCheck:

        If success Then
            If Basic.IsNull(_SelectedRow) Then
                Me._SelectedRow = newRow
                Me._EntitiesDataTable.Rows.Add(Me._SelectedRow)
            Else
                ' Edit mode changes the existing row in place and discards the probe row.
                Me._SelectedRow.Item("Description") = newRow.Item("Description")
                Me._SelectedRow.Item("Edited") = True
            End If
        Else
            ' A failed check keeps the pane open, because the callers close the form only on True.
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, False, 0, _
                                    "Add " + Me._SelectedEntityUserName.ToLower, "Unable to add " + Me._SelectedEntityUserName.ToLower, "An entry with the same name already exists.")

        End If
        Return success
    End Function


#End Region

#End Region


#Region " Control Events "

    Private Function ValidateChangesBeforeEdit() As Boolean
        Dim success As Boolean = True

        If Not Basic.IsNull(_SelectedRow) Then
            ' The prompt appears only for rows with an Id above -1 whose text changed. This
            ' comparison is case-sensitive, unlike the uniqueness check, so "red" changed to "Red"
            ' still asks for confirmation.
            If _SelectedRow.Item("Id") > -1 AndAlso CBool(Not Me.DescriptionEditBox.Text = _SelectedRow.Item("Description")) Then
                If MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                        MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button2, False, 0, _
                                        "Edit " + Me._SelectedEntityUserName, "Are you sure you want to perform this action?", _
                                        "This change will affect all appearances of this value, including history.", _
                                        "If you do not wish to modify this value everywhere, it is recommended to create a new value instead.") <> System.Windows.Forms.DialogResult.Yes Then
                    success = False
                End If
            End If
        End If

        Return success
    End Function

    Private Function GetIsRowUnique(ByVal currRow As DataRow) As Boolean
        Dim isUnique As Boolean = True
        Dim i As Integer
        Dim newEntity As GenericEntity
        Dim factory As EntityFactory

        ' Any table row whose description matches, ignoring case, makes the row not unique and
        ' skips the entity check.
        For i = 0 To _EntitiesDataTable.Rows.Count - 1
            If _EntitiesDataTable.Rows(i).Item("Description").ToString.ToUpper = currRow.Item("Description").ToString.ToUpper Then
                isUnique = False
                GoTo SkipCheckUnique
            End If
        Next

        factory = New EntityFactory
        newEntity = factory.CreateEntity(_EntityType)
        newEntity.Description = CStr(currRow.Item("Description"))
        newEntity.Name = CStr(currRow.Item("Description"))
        ' After passing the table scan, the row counts as unique unless CheckUniqueness returns
        ' True and no removed row has the same description.
        isUnique = Not (newEntity.CheckUniqueness AndAlso Not Me.GetIsEntityDeleted(currRow))

SkipCheckUnique:
        Return isUnique
    End Function

    Private Function GetIsEntityDeleted(ByVal addEditRow As DataRow) As Boolean
        Dim isDeleted As Boolean = False

        ' A nonzero Count is the condition. Matching ignores case, and the loop stops at the first
        ' hit.
        If _RemovedEntities.Count Then
            For Each row As DataRow In _RemovedEntities
                If row.Item("Description").ToString.ToUpper = addEditRow.Item("Description").ToString.ToUpper Then
                    isDeleted = True
                    GoTo SkipIteration
                End If
            Next
        End If

SkipIteration:
        Return isDeleted
    End Function

    Private Sub ComboItemCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ComboItemCommandBar.CommandClick
        Dim taskForm As TaskForm

        ' Each step must return True before the next runs. A failed validation, a declined prompt
        ' or a duplicate leaves the form open.
        If e.Command.Key = COMMAND_Save_and_Close Then
            If Me.ValidatePane(Me.MainErrorTextBoxValidator) Then
                If Me.ValidateChangesBeforeEdit() Then
                    If Me.SaveData Then
                        taskForm = DirectCast(Me.ParentForm, TaskForm)
                        taskForm.SetModalResult(DialogResult.OK)
                        taskForm.Width = _FormWidth
                        taskForm.Height = _FormHeight
                        taskForm.Close()
                    End If
                End If
            End If
        ElseIf e.Command.Key = COMMAND_Close Then
            taskForm = DirectCast(Me.ParentForm, TaskForm)
            taskForm.SetModalResult(DialogResult.Cancel)
            taskForm.Width = _FormWidth
            taskForm.Height = _FormHeight
            taskForm.Close()
        End If

    End Sub


#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim taskForm As TaskForm

        ' Enter and Escape behave like Save and Close and like Close. Returning True marks both
        ' keys as handled, and all other keys go to the base class.
        If keyData = Keys.Enter Then
            If Me.ValidatePane(Me.MainErrorTextBoxValidator) Then
                If Me.ValidateChangesBeforeEdit() Then
                    If Me.SaveData Then
                        taskForm = DirectCast(Me.ParentForm, TaskForm)
                        taskForm.SetModalResult(DialogResult.OK)
                        taskForm.Width = _FormWidth
                        taskForm.Height = _FormHeight
                        taskForm.Close()
                    End If
                End If
            End If
        ElseIf keyData = Keys.Escape Then
            taskForm = DirectCast(Me.ParentForm, TaskForm)
            taskForm.SetModalResult(DialogResult.Cancel)
            taskForm.Width = _FormWidth
            taskForm.Height = _FormHeight
            taskForm.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        Return True
    End Function

End Class
End Namespace
