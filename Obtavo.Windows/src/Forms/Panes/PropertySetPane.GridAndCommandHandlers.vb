' Backs a pane for creating or editing a property set, with a two-level grid of properties and
' their values, and the save, close, add, delete and edit commands behind it. Grid rows carry an
' Id that is negative for rows not yet stored and an Edited flag; deleted rows are kept aside in
' _RemovedProperties and _RemovedPropertyValues. Before saving, the helpers here carry those grid
' changes into the _PropertySet entity collections. AnyChangesCreated and GetIsPropertySetUnique
' decide whether Close asks for confirmation and whether Save may go ahead. BindPropertiesDataGrid
' must capture the visible columns before RetrieveStructure rebuilds them, then apply that capture
' again.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Common
Imports Obtavo.Windows.Forms.Dialogs
Imports Janus.Windows.GridEX

#End Region

Namespace Forms.Panes

    Partial Public Class PropertySetPane
        Inherits GenericPane

#Region " Constants "

#End Region

#Region " Attributes "

#Region " Command Controls "

#End Region

#End Region

#Region " Properties "
#End Region

#Region " Constructor "
#End Region

#Region " Public Methods "
#End Region

#Region " Private Methods "

        ''' <summary>
        ''' Deletes the stored values of one property that the user removed in the grid. Rows whose
        ''' PropertyId belongs to another property are skipped. Rows with an Id of zero or less are
        ''' also skipped, since they were never stored. Removal passes a freshly built entity, so it
        ''' depends on the collection matching entities by equality rather than by reference.
        ''' </summary>
        Private Sub RemoveDeletedPropertiesValues(ByVal editedProperty As PropertyEntity)
            Dim propValue As PropertyValueEntity
            Dim rowId As Integer

            Dim valuesCollect As PropertyValueEntityCollection = editedProperty.PropertiesValues
            ' Each removed row is checked against the edited property's Id. A removed value row
            ' whose Id is 12 and whose PropertyId matches is taken out of the collection, then
            ' deleted.
            For Each dRow As DataRow In _RemovedPropertyValues
                If dRow.Item(TABLES_PROPERTIESVALUES_PropertyId) = editedProperty.Id Then
                    rowId = dRow.Item(TABLES_PROPERTIESVALUES_Id)
                    If rowId > 0 Then
                        propValue = New PropertyValueEntity(rowId)
                        valuesCollect.Remove(propValue)
                        propValue.Delete()
                    End If
                End If
            Next

        End Sub

        ''' <summary>
        ''' Carries new and changed value rows for one grid property row into the entity's value
        ''' collection. Each touched entity is marked modified so a later save picks it up.
        ''' propertyRowId is the grid row's Id, which can differ from editedProperty.Id for a
        ''' property that has not been saved yet.
        ''' </summary>
        Private Sub AddEditPropertiesValues(ByVal editedProperty As PropertyEntity, ByVal propertyRowId As Integer)
            Dim propValue As PropertyValueEntity
            Dim whereCondition As FilterCondition
            Dim whereCondition2 As FilterCondition
            Dim propertyValueId As Integer

            ' New rows (negative Id) and edited ones reach the loop below.
            whereCondition2 = New FilterCondition(TABLES_PROPERTIESVALUES_Id, FilterCondition.EqualityCondition.LessThan, 0)
            whereCondition2 = whereCondition2.Append(FilterCondition.LogicalCondition.Or, New FilterCondition(TABLES_PROPERTIESVALUES_Edited, FilterCondition.EqualityCondition.Equal, True))

            ' The result is PropertyId = propertyRowId AND (Id < 0 OR Edited). With rows Id -1 and
            ' Id 7 (Edited False), only the -1 row is selected.
            whereCondition = New FilterCondition(TABLES_PROPERTIESVALUES_PropertyId, FilterCondition.EqualityCondition.Equal, propertyRowId)
            whereCondition = whereCondition.Append(whereCondition2)

            'Get the PropertiesValues added and modified
            Dim propertyValueRows() As DataRow = _PropertiesValuesDataTable.Select(AsString(whereCondition))
            'Add the added PropertiesValues and update the modified ones
            If Not IsEmpty(propertyValueRows) Then
                Dim valuesCollect As PropertyValueEntityCollection = editedProperty.PropertiesValues

                For Each dRow As DataRow In propertyValueRows
                    propertyValueId = AsInteger(dRow.Item(TABLES_PROPERTIESVALUES_Id))
                    ' A positive id loads the existing value; a new row becomes a new entity.
                    If propertyValueId > 0 Then
                        propValue = New PropertyValueEntity(propertyValueId)
                    Else
                        propValue = New PropertyValueEntity()
                    End If

                    'Set properties values.
                    propValue.Description = dRow.Item(TABLES_PROPERTIESVALUES_Description)
                    propValue.Name = dRow.Item(TABLES_PROPERTIESVALUES_Description)
                    propValue.ConfigurationProperty = editedProperty

                    ' Prevents the same value from being added twice when the entity is already in
                    ' the collection.
                    If valuesCollect.Contains(propValue) = False Then
                        valuesCollect.Add(propValue)
                    End If
                    propValue.MarkModified(True)
                Next
            End If

        End Sub

        ''' <summary>
        ''' The edit, delete and add-value commands all act on a grid row, so they are enabled only
        ''' while the grid has at least one row. Callers run this after any action that changes the
        ''' row count.
        ''' </summary>
        Private Sub SetButtonsEnabled()
            If PropertiesDataGrid.RowCount > 0 Then
                CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.True
                CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.True
                CommandAddPropertyValue3.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Else
                CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandAddPropertyValue3.Enabled = Janus.Windows.UI.InheritableBoolean.False
            End If
        End Sub

        ''' <summary>
        ''' Removes properties the user deleted from the set's collection. Only positive ids are
        ''' handled, because ids of zero or less were never stored and so were never in the
        ''' collection. Like the value removal, the match relies on entity equality against a new
        ''' instance.
        ''' </summary>
        Private Sub RemoveDeletedPropertiesFromCollection()
            Dim propId As Integer
            Dim deletedProp As PropertyEntity
            If _RemovedProperties.Count > 0 Then
                For Each propId In _RemovedProperties
                    If propId > 0 Then
                        deletedProp = New PropertyEntity(propId)
                        If _PropertySet.ConfigurationProperties.Contains(deletedProp) Then
                            _PropertySet.ConfigurationProperties.Remove(deletedProp)
                        End If
                    End If
                Next propId
            End If
        End Sub

#Region " Show Data Grid "

        ''' <summary>
        ''' Records the DataMember of each visible column at that column's position, for the root
        ''' table and its first child table. Hidden columns leave their slot empty. The index moves
        ''' on for every column, so slot n always describes column n.
        ''' </summary>
        Private Sub Initialize_GridColumnsArrays()
            Dim index As Integer

            ReDim Preserve _RootTableGridColumnsArray(PropertiesDataGrid.RootTable.Columns.Count)
            index = 0
            For Each column As Janus.Windows.GridEX.GridEXColumn In PropertiesDataGrid.RootTable.Columns
                If column.Visible Then
                    _RootTableGridColumnsArray(index) = column.DataMember
                End If
                index = index + 1
            Next

            ReDim Preserve _ChildTableGridColumnsArray(PropertiesDataGrid.RootTable.ChildTables(0).Columns.Count)
            index = 0
            For Each column As Janus.Windows.GridEX.GridEXColumn In PropertiesDataGrid.RootTable.ChildTables(0).Columns
                If column.Visible Then
                    _ChildTableGridColumnsArray(index) = column.DataMember
                End If
                index = index + 1
            Next
        End Sub

        ''' <summary>
        ''' Hides every column, then shows again only those whose DataMember was recorded by
        ''' Initialize_GridColumnsArrays. The Description columns are renamed so the two levels read
        ''' as properties and values. This must run after RetrieveStructure, which replaces the
        ''' columns together with their visibility.
        ''' </summary>
        Private Sub SetPropertiesDataGridAsDesignTime()
            For Each column As Janus.Windows.GridEX.GridEXColumn In PropertiesDataGrid.RootTable.Columns
                column.Visible = False

                For Each colName As String In _RootTableGridColumnsArray
                    If column.DataMember = colName Then
                        If column.DataMember = "Description" Then
                            column.Caption = "Property"
                        End If
                        column.Visible = True
                        column.SelectableCells = SelectableCells.Cell
                        Exit For
                    End If
                Next
            Next

            For Each column As Janus.Windows.GridEX.GridEXColumn In PropertiesDataGrid.RootTable.ChildTables(0).Columns
                column.Visible = False

                For Each colName As String In _ChildTableGridColumnsArray
                    If column.DataMember = colName Then
                        If column.DataMember = "Description" Then
                            column.Caption = "Values"
                        End If
                        column.Visible = True
                        column.SelectableCells = SelectableCells.Cell
                        Exit For
                    End If
                Next
            Next
        End Sub


        ''' <summary>
        ''' Binds the grid to the Properties table of _PropertiesDataSet. The Description columns
        ''' are made visible first so that the capture includes them.
        ''' </summary>
        Private Sub BindPropertiesDataGrid()
            ' The grid's layout does not ship: it showed each table's Description.
            PropertiesDataGrid.RootTable.Columns(TABLES_PROPERTIES_Description).Visible = True
            PropertiesDataGrid.RootTable.ChildTables(0).Columns(TABLES_PROPERTIESVALUES_Description).Visible = True
            Call Initialize_GridColumnsArrays()
            PropertiesDataGrid.DataSource = _PropertiesDataSet
            PropertiesDataGrid.SetDataBinding(_PropertiesDataSet, CStr(TABLES_Properties))
            ' Regenerates the column sets, discarding what was visible before; the captured arrays
            ' are used to restore it on the next line.
            PropertiesDataGrid.RetrieveStructure(True)
            Call SetPropertiesDataGridAsDesignTime()
        End Sub

#End Region

#Region " Update Data Members "
#End Region

#Region " Update Data & Bindings "
#End Region

#Region " Start Up "
#End Region

#Region " Shut Down "
#End Region

#Region " Data Grid "
#End Region

#End Region

#Region " Common Methods "

        ''' <summary>
        ''' Reports unsaved work so Close knows whether to warn. The name comparison ignores case.
        ''' It applies only when a set is being edited, since a null _PropertySet makes the first
        ''' test False.
        ''' </summary>
        Private Function AnyChangesCreated() As Boolean
            Dim isChanged As Boolean = False

            isChanged = Not IsNull(_PropertySet) AndAlso Not _PropertySet.Description.ToUpper = NameEditBox.Text.ToUpper
            If Not isChanged Then
                Dim whereCondition As FilterCondition
                Dim whereCondition2 As FilterCondition
                'Get the Properties added and modified.
                whereCondition2 = New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.EqualOrGreaterThan, 0)
                whereCondition2 = whereCondition2.Append(FilterCondition.LogicalCondition.And, New FilterCondition(TABLES_PROPERTIES_Edited, FilterCondition.EqualityCondition.Equal, True))

                whereCondition = whereCondition2
                Dim properiesRows() As DataRow = _PropertiesDataTable.Select(AsString(whereCondition))
                If properiesRows.Length > 0 Then
                    isChanged = True
                Else
                    ' A removed stored property also counts as a change. With _RemovedProperties
                    ' holding {-2, 5}, the 5 sets isChanged.
                    For Each rowId As Integer In _RemovedProperties
                        If rowId > 0 Then
                            isChanged = True
                        End If
                    Next
                End If
            End If
            Return isChanged
        End Function

        ''' <summary>
        ''' Checks the typed name against the other sets, ignoring case, and stops at the first
        ''' match. The scan is skipped when an existing set keeps its own name, so saving it
        ''' unchanged does not clash with itself. For example, typing "colors" for a new set when
        ''' "Colors" exists returns False.
        ''' </summary>
        Public Function GetIsPropertySetUnique() As Boolean
            Dim i As Integer = 0
            Dim uniqueFlag As Boolean = True
            If IsNull(_PropertySet) OrElse Not _PropertySet.Description.ToUpper = NameEditBox.Text.ToUpper Then
                While (i < _PropertiesSetsCollection.Count And uniqueFlag = True)
                    If _PropertiesSetsCollection.Item(i).Description.ToUpper = NameEditBox.Text.ToUpper Then
                        uniqueFlag = False
                    End If
                    i = i + 1
                End While
            End If
            Return uniqueFlag
        End Function

#End Region

#Region " TRIGGERS "

#End Region

#Region " UICommandBarLocations "

        ''' <summary>
        ''' Handles every command-bar command by its key.
        ''' </summary>
        Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            Const commandNewProperty As String = "CommandAddNewProperty"
            Const commandAddValues As String = "CommandAddPropertyValue"
            Const commandExistingProperty As String = "CommandAddExistingProperty"

            Dim taskForm As TaskForm
            Dim typeOfOpreation As String
            Dim result As DialogResult

            Select Case e.Command.Key

                Case COMMAND_Save
                    ' Uniqueness is checked before SaveData, so a duplicate name never reaches the
                    ' save. The dialog is closed with OK only when SaveData reports success.
                    If GetIsPropertySetUnique() Then
                        If SaveData() Then
                            taskForm = CType(Me.ParentForm, TaskForm)
                            taskForm.SetModalResult(DialogResult.OK)
                        End If
                    Else
                        typeOfOpreation = String.Empty
                        ' A null _PropertySet means the pane is adding a set, which selects the
                        ' wording of the error message.
                        If IsNull(_PropertySet) Then
                            typeOfOpreation = "Add"
                        Else
                            typeOfOpreation = "Edit"
                        End If
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                             0, False, 0, typeOfOpreation & " property set", _
                             "Unable to " + typeOfOpreation.ToLower + " the requested property set", _
                             New String() {"A property set with the same name already exists in the system."})
                    End If

                Case COMMAND_Close
                    ' Defaults to Yes, so when nothing has changed the window closes without a
                    ' prompt.
                    result = DialogResult.Yes
                    If AnyChangesCreated() Then
                        result = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, 0, _
                                        MessageBoxDefaultButton.Button2, False, 0, "Close Window", "Are you sure you want to perform this action?", _
                                        New String() {"Closing the window without saving will cause all unsaved data to be lost."})
                    End If

                    If result = DialogResult.Yes Then
                        taskForm = CType(Me.ParentForm, TaskForm)
                        taskForm.SetModalResult(DialogResult.Cancel)
                        taskForm.Close()
                    End If

                ' Add only opens the command's drop-down; the real work is done by the commands it
                ' contains, handled below.
                Case COMMAND_Add
                    CommandAdd1.Expand()

                Case commandNewProperty
                    Call AddNewProperty()
                    ' Adding a property can take the grid from zero rows to one, so the command
                    ' states are refreshed.
                    SetButtonsEnabled()

                ' Adding a value does not change the number of property rows, so the buttons are
                ' left as they are.
                Case commandAddValues
                    Call AddNewPropertyValue()

                Case commandExistingProperty
                    Call AddExistingProperty()
                    SetButtonsEnabled()

                ' Deleting can empty the grid, which disables the row commands again.
                Case COMMAND_Delete
                    Call RemoveSelectedRow()
                    SetButtonsEnabled()

                Case COMMAND_Edit
                    Call EditSelectedRow()

            End Select

        End Sub

#End Region

#Region " Properties Data Grid "

        ''' <summary>
        ''' Double-clicking a row opens the same editor as the Edit command. The row-count check
        ''' keeps it from running on an empty grid.
        ''' </summary>
        Private Sub ProperitesDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles PropertiesDataGrid.RowDoubleClick
            If PropertiesDataGrid.RowCount > 0 Then
                Call EditSelectedRow()
            End If
        End Sub

#End Region

    End Class

End Namespace
