' Handles the property-editing actions of a pane that shows a property set's properties and, as
' child rows, their values in one grid. Each action starts from the selected grid row and is
' dispatched by the row's table name to a property handler or a property-value handler. The
' handlers check the stored entity, ask for confirmation or show a forbidden message, and open
' modal panes that change the shared _PropertiesDataTable and _PropertiesValuesDataTable. Removed
' rows are collected in _RemovedProperties and _RemovedPropertyValues, and changed properties get
' their Edited column set. AddEditProperties later reads that table state to update the property
' set's ConfigurationProperties collection.
Imports Obtavo.Security
Imports Obtavo.BusinessLogic
Imports Obtavo.Settings
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX

Namespace Forms.Panes

    Partial Public Class PropertySetPane : Inherits GenericPane

#Region " Binding Source Strings "

#End Region

#Region " DataTables "

#End Region

#Region " Properties "

#End Region

#Region " Controls "

#End Region

#Region " Properties Methods "

        Private Sub AddExistingProperty()

            ' Candidates are the owner's properties whose EntityId is not among the ids already
            ' listed in this pane, which are passed to an IsNotIn condition as a parenthesised
            ' list.
            Dim allProperties As PropertyEntityCollection = _Owner.AllProperties
            Dim PropertiesIds As String = Me.GetPropertiesIdsStringsList()
            Dim fCollection As New FilterCondition("EntityId", FilterCondition.EqualityCondition.IsNotIn, "(" & PropertiesIds & ")")
            Dim props As PropertyEntityCollection
            ' With no properties in the pane there is nothing to exclude, so the unfiltered select
            ' is used instead of the IsNotIn condition.
            If PropertiesIds = "" Then
                props = allProperties.Select(Nothing)
            Else
                props = allProperties.Select(fCollection)
            End If

            ' The link pane opens only when at least one candidate remains; otherwise the user is
            ' told that every available property is already linked.
            If props.Count > 0 Then
                Dim addExistingPropPane As AddExistingPropertyPane = CreatePane("Obtavo.Windows.Forms.Panes.AddExistingPropertyPane", ParentPane)
                ' The modal pane gets the candidates and both shared tables so it can add the
                ' chosen property to them. On OK the grid is refreshed and moved to the row whose
                ' Id matches the row picked in that pane.
                Dim dialogRes As DialogResult = Me.OpenModalPane(addExistingPropPane, props, _PropertiesDataTable, _PropertiesValuesDataTable)
                If dialogRes = DialogResult.OK Then
                    PropertiesDataGrid.Refresh()
                    Me.SelectPropertiesDataGridColumn(PropertiesDataGrid.RootTable.Columns(TABLES_PROPERTIES_Id), addExistingPropPane.SelectedRow(TABLES_PROPERTIES_Id))
                End If
            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Forbidden, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Link to Existing Property", "Unable to link to existing property", "The current property set is already linked to all the available properties.")

            End If
        End Sub

        Private Sub RemoveSelectedRow()

            ' Only data records are handled; any other row type, or no current row, is ignored.
            If Not IsEmpty(PropertiesDataGrid.GetRow) AndAlso PropertiesDataGrid.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then

                Dim selectedRow As DataRow = DirectCast(PropertiesDataGrid.GetRow.DataRow, DataRowView).Row
                ' The table name tells a parent property row apart from a child property-value
                ' row.
                If selectedRow.Table.TableName = TABLES_Properties Then
                    RemoveSelectedProperty(selectedRow)

                Else
                    RemoveSelectedPropertyValue(selectedRow)
                End If

            End If

        End Sub

        Private Sub RemoveSelectedProperty(ByVal selectedRow As DataRow)

            ' Only a positive id leads to loading a stored PropertyEntity; rows with an id of zero
            ' or less have no entity to check.
            Dim propertyItem As Int32 = CInt(selectedRow(TABLES_PROPERTIES_Id))
            Dim rowProperty As PropertyEntity = Nothing
            If propertyItem > 0 Then
                rowProperty = New PropertyEntity(propertyItem)
            End If
            ' Removal is allowed when no property set is loaded, the row has no stored entity, or
            ' the entity has no activity with this property set; in any other case the forbidden
            ' message is shown.
            If IsEmpty(_PropertySet) OrElse IsEmpty(rowProperty) OrElse Not rowProperty.HasActivityWithPropertySet(_PropertySet) Then
                Dim choice As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove property", "Are you sure you want to perform this action?", "This action cannot be undone, the property data will be irrevocably lost.")
                If choice = DialogResult.Yes Then
                    ' The id is recorded before the row leaves the table, so the removal can still
                    ' be processed later.
                    _RemovedProperties.Add(selectedRow(TABLES_PROPERTIES_Id))
                    _PropertiesDataTable.Rows.Remove(selectedRow)
                    PropertiesDataGrid.Refresh()
                    Me.SetButtonsEnabled()
                End If
            Else
                'show error message
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Forbidden, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove property", "Unable to remove property", "There is a configuration associated with the current property and therefore it cannot be removed.")
            End If

        End Sub

        Private Sub RemoveSelectedPropertyValue(ByVal selectedRow As DataRow)

            ' A negative id marks a value that is not stored and can always be removed. A positive
            ' id needs CanDelete on the loaded entity. Example: id 0 loads no entity and is not
            ' negative, so it reaches the forbidden branch.
            Dim propertyValueItem As Int32 = CInt(selectedRow(TABLES_PROPERTIESVALUES_Id))
            Dim rowPropertyValue As PropertyValueEntity = Nothing
            If propertyValueItem > 0 Then
                rowPropertyValue = New PropertyValueEntity(propertyValueItem)
            End If
            If propertyValueItem < 0 OrElse (Not IsEmpty(rowPropertyValue) AndAlso rowPropertyValue.CanDelete) Then
                Dim choice As DialogResult = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Remove property value", "Are you sure you want to perform this action?", "This action cannot be undone, the property value will be irrevocably lost.")
                If choice = DialogResult.Yes Then
                    ' Id, Description and PropertyId are copied into a new, unattached row of the
                    ' values table, because the selected row is removed next; the copy is what
                    ' _RemovedPropertyValues keeps.
                    Dim newPropertyValueRow As DataRow = _PropertiesValuesDataTable.NewRow
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_Id) = selectedRow(TABLES_PROPERTIESVALUES_Id)
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_Description) = selectedRow(TABLES_PROPERTIESVALUES_Description)
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_PropertyId) = selectedRow(TABLES_PROPERTIESVALUES_PropertyId)
                    _RemovedPropertyValues.Add(newPropertyValueRow)
                    _PropertiesValuesDataTable.Rows.Remove(selectedRow)
                    'Marking the entity as modified
                    Dim propertyCollection As FilterCondition = New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.Equals, newPropertyValueRow(TABLES_PROPERTIESVALUES_PropertyId))
                    Dim propertyDataRow As DataRow()
                    propertyDataRow = _PropertiesDataTable.Select(AsString(propertyCollection))
                    propertyDataRow(0)(TABLES_PROPERTIES_Edited) = True
                End If
            Else
                'show error message
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Forbidden, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove property value", "Unable to remove property value", "There is a configuration associated with the current property value and therefore it cannot be removed.")
            End If

        End Sub

        Private Sub EditSelectedRow()

            ' Same record-row check and table dispatch as RemoveSelectedRow, followed by
            ' reselecting the edited row by its id.
            If Not IsEmpty(PropertiesDataGrid.GetRow) AndAlso PropertiesDataGrid.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then

                Dim selectedRow As DataRow = DirectCast(PropertiesDataGrid.GetRow.DataRow, DataRowView).Row
                If selectedRow.Table.TableName = TABLES_Properties Then
                    EditSelectedProperty(selectedRow)
                    Me.SelectPropertiesDataGridColumn(PropertiesDataGrid.RootTable.Columns(TABLES_PROPERTIES_Id), selectedRow(TABLES_PROPERTIES_Id))
                Else
                    EditSelectedPropertyValue(selectedRow)
                    ' Value rows are located through the first child table of the grid's root
                    ' table, since their columns are not in the root table.
                    Me.SelectPropertiesDataGridColumn(PropertiesDataGrid.RootTable.ChildTables(0).Columns(TABLES_PROPERTIESVALUES_Id), selectedRow(TABLES_PROPERTIESVALUES_Id))
                End If

            End If
        End Sub

        Private Sub EditSelectedProperty(ByVal selectedRow As DataRow)

            Dim promptPane As ValuePromptPane = CreatePane("Obtavo.Windows.Forms.Panes.ValuePromptPane", ParentPane)
            ' The prompt pane edits the selected row in place within the properties table. Only an
            ' OK result marks the row Edited for saving.
            Dim choice As DialogResult = Me.OpenModalPane(promptPane, _PropertiesDataTable, selectedRow)
            If choice = DialogResult.OK Then
                PropertiesDataGrid.Refresh()
                selectedRow(TABLES_PROPERTIES_Edited) = True
            End If

        End Sub

        Private Sub EditSelectedPropertyValue(ByVal selectedRow As DataRow)

            ' Editing is allowed when there is no stored value entity (id of zero or less) or the
            ' stored value has no activity; otherwise the forbidden message is shown.
            Dim propertyValueItem As Int32 = CInt(selectedRow(TABLES_PROPERTIESVALUES_Id))
            Dim rowPropertyValue As PropertyValueEntity = Nothing
            If propertyValueItem > 0 Then
                rowPropertyValue = New PropertyValueEntity(propertyValueItem)
            End If
            If IsEmpty(rowPropertyValue) OrElse Not rowPropertyValue.HasActivity Then
                Dim choice As DialogResult = DialogResult.No
                Dim propertyId As Object = selectedRow(TABLES_PROPERTIESVALUES_PropertyId)

                Dim propertyCollection As FilterCondition = New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.Equals, propertyId)
                Dim propertyDataRow As DataRow()
                ' The owning property row is looked up to read its value type, which decides the
                ' editor used for the value.
                propertyDataRow = _PropertiesDataTable.Select(AsString(propertyCollection))
                Dim propertyValueType As PropertyEntity.PropertyType = CInt(propertyDataRow(0)(TABLES_PROPERTIES_ValueType))

                ' Color properties get the color picker. Every other type gets the prompt pane,
                ' which also receives the type.
                If propertyValueType = PropertyEntity.PropertyType.Color Then
                    Dim newColorEntity As New ColorEntity
                    Dim pickerPane As ItemColorPicker = CreatePane("Obtavo.Windows.Forms.Panes.ItemColorPicker", ParentPane)
                    choice = Me.OpenModalPane(pickerPane, _PropertiesValuesDataTable, selectedRow)
                Else
                    Dim promptPane As ValuePromptPane = CreatePane("Obtavo.Windows.Forms.Panes.ValuePromptPane", ParentPane)
                    choice = Me.OpenModalPane(promptPane, _PropertiesValuesDataTable, selectedRow, propertyValueType)
                End If

                If choice = DialogResult.OK Then
                    PropertiesDataGrid.Refresh()
                    ' Flagging the parent property Edited makes AddEditProperties include it and
                    ' save its values.
                    propertyDataRow(0)(TABLES_PROPERTIES_Edited) = True
                End If

            Else
                'show error message
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Forbidden, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit property value", "Unable to edit property value", "There is a configuration associated with the current property value and therefore it cannot be edited.")
            End If

        End Sub

        ''' <summary>
        ''' Writes the grid state back into the property set's ConfigurationProperties collection,
        ''' creating, loading or reusing a PropertyEntity for each selected row.
        ''' </summary>
        Private Sub AddEditProperties(ByVal currPropertySet As PropertySetEntity)

            Dim propertiesCollection As PropertyEntityCollection = currPropertySet.ConfigurationProperties

            ' Selected rows are those with a positive Id, plus any row flagged Edited. A row with
            ' an id of zero or less is processed only if it was marked Edited.
            Dim propCollection As FilterCondition = New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.GreaterThan, 0)
            propCollection = propCollection.Append(FilterCondition.LogicalCondition.OrElseCondition, _
                                            New FilterCondition(TABLES_PROPERTIES_Edited, FilterCondition.EqualityCondition.Equals, True))
            Dim editedPropertiesDataRows As DataRow() = _PropertiesDataTable.Select(AsString(propCollection))
            Dim rowProperty As PropertyEntity
            For Each propertyDataRow As DataRow In editedPropertiesDataRows
                ' For a stored property, the instance already in the collection is reused so its
                ' changes stay on that object. It is loaded by id only when the collection does
                ' not hold it.
                If propertyDataRow(TABLES_PROPERTIES_Id) > 0 Then
                    rowProperty = CType(propertiesCollection.FindObject(propertyDataRow(TABLES_PROPERTIES_Id)), PropertyEntity)
                    If IsEmpty(rowProperty) Then
                        rowProperty = New PropertyEntity(propertyDataRow(TABLES_PROPERTIES_Id))
                    End If

                Else
                    ' Rows without a positive id become new entities.
                    rowProperty = New PropertyEntity
                End If
                rowProperty.Description = propertyDataRow(TABLES_PROPERTIES_Description)
                ' Name and Description are both taken from the Description column.
                rowProperty.Name = propertyDataRow(TABLES_PROPERTIES_Description)
                rowProperty.Type = propertyDataRow(TABLES_PROPERTIES_ValueType)

                'Removing property values that were removed from the current list...
                If Not rowProperty.IsNew Then RemoveDeletedPropertiesValues(rowProperty)

                'If required, adding or editing properties values...
                AddEditPropertiesValues(rowProperty, propertyDataRow(TABLES_PROPERTIES_Id))

                ' A property is added only when it is new or not yet in the collection, so a
                ' reused instance is not added twice.
                If rowProperty.IsNew OrElse Not propertiesCollection.Contains(rowProperty) Then propertiesCollection.Add(rowProperty)

                'Setting properties values as modified child objects for them to be saved too
                rowProperty.MarkModified(True)

            Next

        End Sub

#End Region

    End Class
End Namespace
