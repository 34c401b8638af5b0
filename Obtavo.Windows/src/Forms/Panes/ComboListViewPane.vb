' Lets the user add, edit and delete the descriptions of a collection of entities in a grid, and
' writes the changes back on save. Loading receives the entity type, the collection, singular and
' plural display names and an optional entity to select. Retrieval copies each entity into a
' DataTable of Id, Description and Edited, and binding shows that table and focuses the selected
' entity. Add and edit go through a modal ComboItemAddEditPane that is handed the same table,
' while delete moves stored rows into a removed list. Saving applies the removed list, then new
' and edited rows, to the collection, calls Update, and only then deletes the removed records.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
''' <summary>
''' The grid never shows the collection directly: _entityDataTable is the working copy, and the
''' collection is brought in line with it only during a save.
''' </summary>
Public Class ComboListViewPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    ''' <summary>
    ''' Supplied through the second load argument; it stays Nothing if fewer than four arguments are
    ''' passed.
    ''' </summary>
    Private _entityCollection As GenericEntityCollection
    Public ReadOnly Property EntityCollection() As GenericEntityCollection
        Get
            Return _entityCollection
        End Get
    End Property

    ''' <summary>
    ''' Matches by Description, not Id, against the focused grid row, so with duplicate descriptions
    ''' the first matching entity in collection order is returned. It returns Nothing when the
    ''' collection is empty or no description matches.
    ''' </summary>
    Public ReadOnly Property FocusedEntity() As GenericEntity
        Get

            Dim entity As GenericEntity = Nothing
            Dim i As Integer
            Dim entityFound As Boolean = False

            i = 0

            If Not Basic.IsEmpty(_entityCollection) Then

                ' The entityFound flag ends the scan after the first match, e.g. a match at index
                ' 2 of 10 stops with i = 3.
                Do While i < _entityCollection.Count And entityFound = False

                    If _entityCollection(i).Description = CType(ComboListDataGrid.GetRow().DataRow, DataRowView).Row("Description") Then
                        entity = _entityCollection(i)
                        entityFound = True
                    End If
                    i += 1
                Loop
            End If
            Return entity
        End Get
    End Property

    ''' <summary>
    ''' Holds one row per visible item; Id -1 marks a row added here and not yet stored, and Edited
    ''' marks a stored row whose text changed.
    ''' </summary>
    Private _entityDataTable As DataTable
    ''' <summary>
    ''' Holds detached copies of stored rows the user deleted; they are removed from the collection
    ''' and deleted as records only when a save runs.
    ''' </summary>
    Private _removedEntities As ArrayList
    Private _editedEntities As ArrayList
    Private _entityType As Type
    Private _entityUserName As String = String.Empty
    Private _collectionUserName As String = String.Empty
    ''' <summary>
    ''' Optional fifth load argument; when set, binding moves the grid to the row with its
    ''' description.
    ''' </summary>
    Private _entitySelected As GenericEntity

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Handels Pane loading.
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.BeginEdit()
        Me.IsAsyncMethod = True

        _removedEntities = New ArrayList
        _editedEntities = New ArrayList
        Initialize_EntityDataTable()

        ' Arguments are read only when at least four are present; otherwise the type, collection
        ' and names keep their defaults and the fifth argument is ignored.
        If Not Basic.IsEmpty(loadArgs) Then
            If loadArgs.Length > 3 Then
                _entityType = CType(loadArgs(0), Type)
                _entityCollection = CType(loadArgs(1), GenericEntityCollection)
                _entityUserName = CStr(loadArgs(2))
                _collectionUserName = CStr(loadArgs(3))
                If loadArgs.Length > 4 Then
                    _entitySelected = CType(loadArgs(4), GenericEntity)
                End If
            End If
        End If
        ' With too few load arguments the collection name is still empty, so the title reads just
        ' "Edit ".
        Title = "Edit " & _collectionUserName
    End Sub

    'Handels Pane data retrieving.
    'This function is processed asynchronously.
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' An empty collection leaves the table with its columns and no rows, which later disables
        ' Edit and Delete.
        If _entityCollection.Count > 0 Then
            For Each entity As GenericEntity In _entityCollection
                Dim newRow As DataRow = _entityDataTable.NewRow()
                newRow.Item("Id") = entity.Id
                newRow.Item("Description") = entity.Description
                ' Every row starts unflagged, so AnyChangesCreated only sees what the user changes
                ' afterwards.
                newRow.Item("Edited") = False
                _entityDataTable.Rows.Add(newRow)
            Next
        End If
    End Sub

    'Handels Pane data binding.
    'This function is processed in the main thread.
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        ComboListDataGrid.DataSource = _entityDataTable
        SetButtonsEnabled()
        ' The selection runs only after the data source is set, since Find searches the bound
        ' rows.
        If Not Basic.IsEmpty(_entitySelected) Then
            Dim selectedColumn As Janus.Windows.GridEX.GridEXColumn = ComboListDataGrid.Tables(0).Columns("Description")
            ComboListDataGrid.Find(selectedColumn, Janus.Windows.GridEX.ConditionOperator.Equal, _entitySelected.Description, -1, 1)
            If Not Basic.IsEmpty(ComboListDataGrid.GetRow) Then
                ComboListDataGrid.GetRow.Expanded = True
            End If
        End If
    End Sub

    'Handles the data save.
    Protected Overrides Function SaveDataInternal() As Boolean
        Dim success As Boolean = True

        ' Order matters. Removed rows leave the collection before new and edited rows are applied,
        ' and the stored records are deleted only after Update succeeds. A failed Update returns
        ' False and deletes nothing; the collection keeps what was applied, so a second save
        ' neither adds those rows again nor removes twice.
        RemoveRowsToRemoveFromCollection()
        InsertNewAndEditedRowsToCollection()

        If _entityCollection.Update Then
            RemoveAllEntitiesToRemove()
        Else
            success = False
        End If

        Return success
    End Function

    Private Sub Initialize_EntityDataTable()
        _entityDataTable = New DataTable("EntityCollection")
        _entityDataTable.Columns.Add(New DataColumn("Id", System.Type.GetType("System.Int32")))
        _entityDataTable.Columns.Add(New DataColumn("Description", System.Type.GetType("System.String")))
        _entityDataTable.Columns.Add(New DataColumn("Edited", System.Type.GetType("System.Boolean")))
    End Sub

    ''' <summary>
    ''' Deletes the stored record of every row in the removed list by loading a fresh entity by Id,
    ''' and shows one warning after the loop if any delete failed.
    ''' </summary>
    Private Function RemoveAllEntitiesToRemove() As Boolean

        Dim doCloseAfterException As Boolean
        Dim isEntityRemoved As Boolean = True
        Dim entityFactory As New EntityFactory

        If _removedEntities.Count > 0 Then
            For Each dataRow As DataRow In _removedEntities
                Dim entityToRemove As GenericEntity = entityFactory.CreateEntity(_entityType)
                entityToRemove.Load(dataRow.Item("Id"))
                ' VB And does not short-circuit, so Delete still runs for the remaining rows after
                ' one fails; with three rows and the second failing, all three deletes are tried
                ' and the result is False.
                isEntityRemoved = isEntityRemoved And entityToRemove.Delete()
            Next
        End If

        If Not isEntityRemoved Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
            "Remove " & _collectionUserName.ToLower, _
            "Unable to remove one of the " & _collectionUserName.ToLower & ".", _
            "")
        End If

        Return doCloseAfterException
    End Function

    ''' <summary>
    ''' Each removed row is matched to the collection through a fresh entity loaded by its Id, so
    ''' the collection's Contains and Remove decide what counts as the same entity.
    ''' </summary>
    Private Sub RemoveRowsToRemoveFromCollection()
        If _removedEntities.Count > 0 Then

            For Each dataRow As DataRow In _removedEntities
                Dim entityToRemove As GenericEntity
                Dim entityFactory As New EntityFactory
                entityToRemove = entityFactory.CreateEntity(_entityType)
                entityToRemove.Load(dataRow.Item("Id"))
                ' A save that failed has taken it out already; it is left as it is then.
                If _entityCollection.Contains(entityToRemove) Then _entityCollection.Remove(entityToRemove)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Walks every table row once; rows that are neither new nor flagged Edited are left alone.
    ''' </summary>
    Private Sub InsertNewAndEditedRowsToCollection()

        Dim entityFactory As New EntityFactory
        Dim row As DataRow = _entityDataTable.NewRow()
        Dim createdEntity As GenericEntity

        For index As Integer = 0 To _entityDataTable.Rows.Count - 1
            row = _entityDataTable.Rows(index)

            ' Id -1 marks a row added in this pane and not yet stored. It becomes a new entity
            ' whose Name and Description both take the grid text, unless a save that failed has
            ' put one by that name in the collection already. Other rows are written back only
            ' when flagged Edited.
            If row.Item("Id") = -1 Then
                If Not _entityCollection.Contains(CStr(row.Item("Description"))) Then
                    createdEntity = entityFactory.CreateEntity(_entityType)
                    InitilizeCreatedEntity(createdEntity)
                    createdEntity.Description = CStr(row.Item("Description"))
                    createdEntity.Name = CStr(row.Item("Description"))
                    _entityCollection.Add(createdEntity)
                End If
            ElseIf row.Item("Edited") = True Then
                ' A fresh entity is loaded by Id, and both its Description and Name take the
                ' edited grid text.
                Dim currentEntity As GenericEntity = entityFactory.CreateEntity(_entityType)

                currentEntity.Load(row.Item("Id"))
                currentEntity.Description = _
                          CStr(row.Item("Description"))
                currentEntity.Name = CStr(row.Item("Description"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only PropertyValueEntity needs a parent, taken from the collection's Parent as a
    ''' PropertyEntity; other entity types pass through unchanged.
    ''' </summary>
    Private Sub InitilizeCreatedEntity(ByVal createdEntity As GenericEntity)
        If TypeOf createdEntity Is PropertyValueEntity Then
            'Set parent.
            CType(createdEntity, PropertyValueEntity).ConfigurationProperty = CType(_entityCollection.Parent, PropertyEntity)
        End If
    End Sub

    ''' <summary>
    ''' Asks a fresh copy of the stored entity whether it can be deleted; rows with Id -1 are never
    ''' passed here.
    ''' </summary>
    Private Function GetIsEntityCanBeRemoved(ByVal selectedRow As DataRow) As Boolean
        Dim entityToRemove As GenericEntity
        Dim entityFactory As New EntityFactory
        entityToRemove = entityFactory.CreateEntity(_entityType)
        entityToRemove.Load(selectedRow.Item("Id"))
        Return entityToRemove.CanDelete()
    End Function

    ''' <summary>
    ''' The modal pane receives the table, the type, the removed list and the display name; on OK
    ''' the grid is refreshed and moved to the row with the description the pane reports.
    ''' </summary>
    Private Sub AddNewRow()
        Dim result As System.Windows.Forms.DialogResult
        Dim editForm As ComboItemAddEditPane
        editForm = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ComboItemAddEditPane", Me.ParentPane), Panes.ComboItemAddEditPane)
        result = OpenModalPane(editForm, _entityDataTable, _entityType, _removedEntities, _entityUserName)

        If result = DialogResult.OK Then
            ComboListDataGrid.Refresh()
            SelectComboListDataGridColumn(ComboListDataGrid.RootTable.Columns("Description"), CType(editForm.SelectedRow.Item("Description"), String))
        End If

    End Sub

    Private Sub EditCurrentRow()
        Dim result As System.Windows.Forms.DialogResult
        ' The row is read before the pane opens, so the edit applies to the row focused at that
        ' moment.
        Dim currRow As DataRow = CType(ComboListDataGrid.GetRow.DataRow, DataRowView).Row
        Dim editForm As ComboItemAddEditPane
        editForm = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ComboItemAddEditPane", Me.ParentPane), Panes.ComboItemAddEditPane)

        result = OpenModalPane(editForm, currRow, _entityDataTable, _entityType, _removedEntities, _entityUserName)

        If result = DialogResult.OK Then
            ComboListDataGrid.Refresh()
            SelectComboListDataGridColumn(ComboListDataGrid.RootTable.Columns("Description"), CType(editForm.SelectedRow.Item("Description"), String))
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation before deleting the focused row; rows that exist only in the table
    ''' skip the CanDelete check because no stored record exists yet.
    ''' </summary>
    Private Sub DeleteCurrentRow()

        Dim deletingDataRow As DataRowView = CType(ComboListDataGrid.GetRow.DataRow, DataRowView)
        Dim toDeleteRow As DataRow
        Dim result As System.Windows.Forms.DialogResult

        If deletingDataRow.Row.Item("Id") = -1 OrElse GetIsEntityCanBeRemoved(deletingDataRow.Row) Then
            result = MessageForm.ShowMessage(Me.ParentForm, _
                TaskBroadcaster.MessageType.Question, _
                MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, _
                MessageBoxDefaultButton.Button2, _
                False, 0, _
                "Delete  " & _entityUserName.ToLower, _
                "Are you sure you want to perform this action?", _
                "This action cannot be undone.")

            If result = DialogResult.Yes Then
                'Delete the values from the data grid.

                deletingDataRow = CType(ComboListDataGrid.GetRow.DataRow, DataRowView)

                ' Only stored rows are recorded for deletion. A separate row built from the
                ' table's schema keeps the Id and Description apart from the grid row, which
                ' leaves the table on the next step.
                If deletingDataRow.Row.Item("Id") > -1 Then
                    toDeleteRow = _entityDataTable.NewRow()
                    toDeleteRow.Item("Id") = deletingDataRow.Row.Item("Id")
                    toDeleteRow.Item("Description") = deletingDataRow.Row.Item("Description")
                    toDeleteRow.Item("Edited") = False
                    _removedEntities.Add(toDeleteRow)
                End If
                ' Removing the row from the table alone is enough for a new row, since it has no
                ' entity in the collection yet.
                _entityDataTable.Rows.Remove(deletingDataRow.Row)
                ComboListDataGrid.Refresh()
            End If
        Else
            MessageForm.ShowMessage(Me.ParentForm, _
                    TaskBroadcaster.MessageType.Warning, _
                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button1, _
                    False, 0, _
                    "Delete " & _entityUserName.ToLower, _
                    "Unable to delete " & _entityUserName.ToLower, _
                    "The " & _entityUserName.ToLower & " has activity and therefore cannot be deleted.")

        End If
    End Sub

    ''' <summary>
    ''' Edit and Delete depend on there being a row to act on; the Add command is never changed
    ''' here.
    ''' </summary>
    Private Sub SetButtonsEnabled()
        If _entityDataTable.Rows.Count > 0 Then
            CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.False
            CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' A count difference catches deletes, e.g. 5 entities against 4 rows. With equal counts, a
    ''' delete paired with an add still shows up because the added row has Id -1.
    ''' </summary>
    Private Function AnyChangesCreated() As Boolean
        Dim anyChanges As Boolean = False

        If _entityCollection.Count <> _entityDataTable.Rows.Count Then
            anyChanges = True
        Else
            ' Builds a filter for Id = -1 OR Edited = True and turns it into the string used by
            ' DataTable.Select.
            Dim newEntityCondition As FilterCondition = New FilterCondition("Id", FilterCondition.EqualityCondition.Equal, -1)
            newEntityCondition = newEntityCondition.Append(FilterCondition.LogicalCondition.Or, New FilterCondition("Edited", FilterCondition.EqualityCondition.Equal, True))
            Dim newEntityFilter As DataRow() = _entityDataTable.Select(Basic.AsString(newEntityCondition))
            anyChanges = newEntityFilter.Length > 0
        End If
        Return anyChanges
    End Function

#Region "Command Events"

    ''' <summary>
    ''' Handles Selected Value row double clicked event.
    ''' </summary>
    ''' <param name="sender">The object that sent the event.</param>
    ''' <param name="e">The argument data.</param>
    Private Sub ComboListDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ComboListDataGrid.RowDoubleClick
        ' Double-clicking an empty grid would leave no focused row to edit.
        If ComboListDataGrid.RowCount > 0 Then
            EditCurrentRow()
        End If
    End Sub

    Private Sub ComboListCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ComboListCommandBar.CommandClick
        Select Case e.Command.Key

            Case COMMAND_Save_and_Close
                ' The window closes with OK only when the save succeeds; a failed save keeps the
                ' pane open with the user's changes.
                If SaveData() Then
                    Dim pane As TaskForm = CType(Me.ParentForm, TaskForm)
                    pane.SetModalResult(DialogResult.OK)
                    pane.Close()
                End If

            Case COMMAND_Close
                ' Yes is the default, so the window closes without a prompt when nothing changed.
                Dim result As DialogResult = DialogResult.Yes

                If AnyChangesCreated() Then
                    result = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                    MessageBoxDefaultButton.Button2, False, 0, _
                    "Close Window", _
                    "Are you sure you want to " & _
                    "perform this action?", _
                    "Closing the window without saving will cause all unsaved data to be lost.")
                End If

                If result = DialogResult.Yes Then
                    Dim pane As TaskForm = CType(Me.ParentForm, TaskForm)
                    pane.SetModalResult(DialogResult.Cancel)
                    pane.Close()
                End If

            ' Add, edit and delete can change the row count, so the button states are recalculated
            ' after each.
            Case COMMAND_Add
                AddNewRow()
                SetButtonsEnabled()

            Case COMMAND_Edit
                EditCurrentRow()
                SetButtonsEnabled()

            Case COMMAND_Delete
                DeleteCurrentRow()
                SetButtonsEnabled()

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Moves the grid to the row whose column value equals currValue and expands it when a current
    ''' row exists, the same steps binding uses for the initial selection.
    ''' </summary>
    Private Sub SelectComboListDataGridColumn(ByVal column As Janus.Windows.GridEX.GridEXColumn, ByVal currValue As String)
        ComboListDataGrid.Find(column, Janus.Windows.GridEX.ConditionOperator.Equal, currValue, -1, 1)
        If Not Basic.IsEmpty(ComboListDataGrid.GetRow) Then
            ComboListDataGrid.GetRow.Expanded = True
        End If
    End Sub

End Class
End Namespace
