' Loads, edits and saves a property set and its properties and values for an editing pane. The
' load step stores the owner, the set collection and an optional existing set, then builds two
' DataTables (properties and their values) joined by a relation in one DataSet. Retrieval fills
' those tables from the set's configuration properties, and binding shows them in the grid and the
' name box. Adding a property or a value goes through modal panes that write rows into the same
' tables. Saving creates or updates the set, makes sure the collection holds it, persists it and
' then adds any property the current owner lacks.
Imports Janus.Windows.GridEX
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Partial Public Class PropertySetPane
    Inherits GenericPane

#Region "Constant Declaration"

#End Region

#Region "Member Variables"

#End Region

#Region "Properties"

    ''' <summary>
    ''' True when the box is checked, and also when it was disabled at load. Load disables it only
    ''' when the third load argument is True, so such a set always counts as the default.
    ''' </summary>
    Public ReadOnly Property IsDefaultPropertySet() As Boolean
        Get
            Return DefaultPropertySetCheckBox.Checked Or Not DefaultPropertySetCheckBox.Enabled
        End Get
    End Property

    Public ReadOnly Property PropertySet() As PropertySetEntity
        Get
            Return _PropertySet
        End Get
    End Property

#End Region

#Region "Protected Methods"

    ''' <summary>
    ''' loadArgs(0) must be the set collection. The set and the flag are read only when at least
    ''' three arguments are passed, so a call with two arguments ignores the set. Example: (coll,
    ''' set, True) leaves the box disabled and checked; (coll, set, False) leaves it enabled and
    ''' unchecked.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = True
        _Owner = AppUser.CurrentOwner
        _PropertiesSetsCollection = CType(loadArgs(0), PropertySetEntityCollection)
        If loadArgs.Length > 2 Then
            _PropertySet = CType(loadArgs(1), PropertySetEntity)
            DefaultPropertySetCheckBox.Enabled = Not CType(loadArgs(2), Boolean)
            DefaultPropertySetCheckBox.Checked = Not DefaultPropertySetCheckBox.Enabled
        End If
        ' Fresh lists on every load, so removals recorded during an earlier load do not carry into
        ' this one.
        _RemovedProperties = New ArrayList
        _RemovedPropertyValues = New ArrayList

        ' The tables must exist before CreateDataSet adds them and builds the relation over their
        ' columns. RetrieveDataInternal also depends on them, so this load has to run first.
        CreateDataTables()
        CreateDataSet()

        ' With no set passed, the pane works in add mode and SaveDataInternal creates a new
        ' entity.
        If Basic.IsNull(_PropertySet) Then
            Me.Title = "Add Property Set"
        Else
            Me.Title = "Edit Property Set - " & _PropertySet.Description
        End If
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        LoadDataTables()
    End Sub

    ''' <summary>
    ''' The Edited columns start False on every loaded row. AddNewPropertyValue sets a property
    ''' row's flag to True after a value is added under it.
    ''' </summary>
    Private Sub CreateDataTables()
        _PropertiesDataTable = New DataTable(TABLES_Properties)
        _PropertiesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIES_Id, Type.GetType("System.Int32")))
        _PropertiesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIES_Description, Type.GetType("System.String")))
        _PropertiesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIES_ValueType, Type.GetType("System.Int32")))
        _PropertiesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIES_Edited, Type.GetType("System.Boolean")))

        _PropertiesValuesDataTable = New DataTable(TABLES_PropertiesValues)
        _PropertiesValuesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIESVALUES_Id, Type.GetType("System.Int32")))
        _PropertiesValuesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIESVALUES_PropertyId, Type.GetType("System.Int32")))
        _PropertiesValuesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIESVALUES_Description, Type.GetType("System.String")))
        _PropertiesValuesDataTable.Columns.Add(New DataColumn(TABLES_PROPERTIESVALUES_Edited, Type.GetType("System.Boolean")))
    End Sub

    Private Sub CreateDataSet()
        _PropertiesDataSet = New DataSet
        _PropertiesDataSet.Tables.Add(_PropertiesDataTable)
        _PropertiesDataSet.Tables.Add(_PropertiesValuesDataTable)

        AddRelation()
    End Sub

    ''' <summary>
    ''' This DataRelation constructor also creates constraints. Property Ids must therefore be
    ''' unique, and a value row whose PropertyId has no matching property row is rejected when it is
    ''' added.
    ''' </summary>
    Private Sub AddRelation()
        Dim parentColumn As DataColumn = _PropertiesDataTable.Columns(TABLES_PROPERTIES_Id)
        Dim childColumn As DataColumn = _PropertiesValuesDataTable.Columns(TABLES_PROPERTIESVALUES_PropertyId)

        Dim relation As New DataRelation("PropValues", parentColumn, childColumn)
        _PropertiesDataSet.Relations.Add(relation)
    End Sub

    ''' <summary>
    ''' Each property row is added before its value rows, which the relation's foreign key requires.
    ''' When there is no set or it has no configuration properties, both tables stay empty.
    ''' </summary>
    Private Sub LoadDataTables()
        If Not Basic.IsEmpty(_PropertySet) AndAlso _PropertySet.ConfigurationProperties.Count > 0 Then
            Dim currPropertiesEntities As PropertyEntityCollection = _PropertySet.ConfigurationProperties
            For Each currProperty As PropertyEntity In currPropertiesEntities
                Dim newPropertyRow As DataRow = _PropertiesDataTable.NewRow
                newPropertyRow(TABLES_PROPERTIES_Id) = currProperty.Id
                newPropertyRow(TABLES_PROPERTIES_Description) = currProperty.Description
                newPropertyRow(TABLES_PROPERTIES_ValueType) = currProperty.Type
                newPropertyRow(TABLES_PROPERTIES_Edited) = False
                _PropertiesDataTable.Rows.Add(newPropertyRow)

                Dim currPropertyValues As PropertyValueEntityCollection = currProperty.PropertiesValues
                For Each currPropertyValue As PropertyValueEntity In currPropertyValues
                    Dim newPropertyValueRow As DataRow = _PropertiesValuesDataTable.NewRow
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_Id) = currPropertyValue.Id
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_PropertyId) = currProperty.Id
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_Description) = currPropertyValue.Description
                    newPropertyValueRow(TABLES_PROPERTIESVALUES_Edited) = False
                    _PropertiesValuesDataTable.Rows.Add(newPropertyValueRow)
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds a progress note to the property's description and refreshes the pane so the note shows
    ''' during the fetch. It then rebuilds the entity from its Id, adds a row for each of its
    ''' values, and restores the saved description. If the fetch throws, the note stays in the row.
    ''' </summary>
    Private Sub LoadPropertiesValuesForSelectedProperty(ByVal currPropertyRow As DataRow)
        Dim messageText As String = currPropertyRow(TABLES_PROPERTIES_Description)
        currPropertyRow(TABLES_PROPERTIES_Description) = currPropertyRow(TABLES_PROPERTIES_Description) + "  (Retreiving values ...)"
        Me.Refresh()

        Dim currPropertyEntity As New PropertyEntity(CInt(currPropertyRow(TABLES_PROPERTIES_Id)))
        Dim currPropertyValues As PropertyValueEntityCollection = currPropertyEntity.PropertiesValues
        For Each currPropertyValue As PropertyValueEntity In currPropertyValues
            Dim newPropertyValueRow As DataRow = _PropertiesValuesDataTable.NewRow
            newPropertyValueRow(TABLES_PROPERTIESVALUES_Id) = currPropertyValue.Id
            newPropertyValueRow(TABLES_PROPERTIESVALUES_PropertyId) = currPropertyEntity.Id
            newPropertyValueRow(TABLES_PROPERTIESVALUES_Description) = currPropertyValue.Description
            newPropertyValueRow(TABLES_PROPERTIESVALUES_Edited) = False
            _PropertiesValuesDataTable.Rows.Add(newPropertyValueRow)
        Next
        currPropertyRow(TABLES_PROPERTIES_Description) = messageText
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Runs after retrieval has filled the tables, so the grid binds to loaded rows. In add mode
    ''' the name box keeps its current text.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal ia As System.IAsyncResult)
        BindPropertiesDataGrid()
        If Not Basic.IsEmpty(_PropertySet) Then
            NameEditBox.Text = _PropertySet.Description
        End If
        SetButtonsEnabled()
    End Sub

    ''' <summary>
    ''' The returned flag is set to True at the start and never changed. A new set gets properties
    ''' only when the table has rows. An existing set first has deleted properties removed, then
    ''' gets additions and edits, and is marked modified before the update.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        Dim cancel As Boolean = True
        Dim currPropertySetsCollection As PropertySetEntityCollection = _PropertiesSetsCollection
        If Basic.IsEmpty(_PropertySet) Then
            _PropertySet = New PropertySetEntity
            _PropertySet.Description = NameEditBox.Text
            _PropertySet.Name = NameEditBox.Text
            If _PropertiesDataTable.Rows.Count > 0 Then
                AddEditProperties(_PropertySet)
            End If
            _PropertiesSetsCollection.Add(_PropertySet)
        Else
            _PropertySet.Description = NameEditBox.Text
            _PropertySet.Name = NameEditBox.Text
            RemoveDeletedPropertiesFromCollection()
            AddEditProperties(_PropertySet)
            _PropertySet.MarkModified(True)
        End If
        ' Covers an existing set that is not yet in the collection, so the collection always holds
        ' the saved set before Update runs.
        If Not currPropertySetsCollection.Contains(_PropertySet) Then
            currPropertySetsCollection.Add(_PropertySet)
        End If
        _PropertySet.Update()
        ' Called after Update so the owner's list is checked against the set's properties as just
        ' saved.
        UpdateOwnerPropertiescolection()
        Return cancel
    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "Property Set"
    End Function

    ''' <summary>
    ''' Adds one new entity, built from the Id, for each configuration property the owner's
    ''' AllProperties does not contain. Properties the owner already has are left alone.
    ''' </summary>
    Private Sub UpdateOwnerPropertiescolection()
        Dim currOwnerProperties As PropertyEntityCollection = _Owner.AllProperties
        Dim currConfigProperties As PropertyEntityCollection = _PropertySet.ConfigurationProperties
        For Each currProperty As PropertyEntity In currConfigProperties
            If Not currOwnerProperties.Contains(currProperty) Then
                Dim newProperty As New PropertyEntity(currProperty.Id)
                currOwnerProperties.Add(newProperty)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The prompt pane receives the properties table and adds the new row to it. On OK the grid is
    ''' refreshed and the new row is found by its Id from the prompt's SelectedRow.
    ''' </summary>
    Private Sub AddNewProperty()
        Dim propsEditor As ValuePromptPane
        propsEditor = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ValuePromptPane", Me.ParentPane), ValuePromptPane)
        Dim modalResult As DialogResult = Me.OpenModalPane(propsEditor, _PropertiesDataTable)
        If modalResult = System.Windows.Forms.DialogResult.OK Then
            PropertiesDataGrid.Refresh()
            SelectPropertiesDataGridColumn(PropertiesDataGrid.RootTable.Columns(TABLES_PROPERTIES_Id), propsEditor.SelectedRow(TABLES_PROPERTIES_Id))
        End If
    End Sub

    ''' <summary>
    ''' Searches the given column for the Id and expands the row found, so a property's child values
    ''' become visible. When nothing is found, no row is expanded.
    ''' </summary>
    Private Sub SelectPropertiesDataGridColumn(ByVal column As Janus.Windows.GridEX.GridEXColumn, ByVal currId As Integer)
        PropertiesDataGrid.Find(column, Janus.Windows.GridEX.ConditionOperator.Equal, currId, -1, 1)
        If Not Common.Basic.IsEmpty(PropertiesDataGrid.GetRow()) Then
            PropertiesDataGrid.GetRow().Expanded = True
        End If
    End Sub

    ''' <summary>
    ''' The current grid row may be a property row or a value row. Either way the method resolves
    ''' the parent property's Id, type and row before it opens an editor.
    ''' </summary>
    Private Sub AddNewPropertyValue()
        Dim currPropertyId As Integer
        Dim currPropertyType As PropertyEntity.PropertyType
        Dim modalResult As DialogResult = System.Windows.Forms.DialogResult.No
        Dim propertyValueEditor As GenericPane
        Dim currPropertyRow As DataRow
        ' The grid binds to DataRowViews, so the underlying DataRow is taken from the view, and
        ' its table name tells the two cases apart.
        Dim currDataRow As DataRow = CType(PropertiesDataGrid.GetRow().DataRow, DataRowView).Row
        If currDataRow.Table.TableName = TABLES_Properties Then
            currPropertyId = currDataRow(TABLES_PROPERTIES_Id)
            currPropertyType = CType(currDataRow(TABLES_PROPERTIES_ValueType), PropertyEntity.PropertyType)
            currPropertyRow = currDataRow
        Else
            currPropertyId = currDataRow(TABLES_PROPERTIESVALUES_PropertyId)
            Dim propertyFilter As New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.EqualTo, currPropertyId)
            Dim currDataRows As DataRow() = _PropertiesDataTable.Select(Common.Basic.AsString(propertyFilter))
            ' Takes the first match. The relation ensures a value row's PropertyId has a parent
            ' property row.
            currPropertyType = CType(currDataRows(0)(TABLES_PROPERTIES_ValueType), PropertyEntity.PropertyType)
            currPropertyRow = currDataRows(0)
        End If
        ' Color properties use the color picker. Every other type uses the prompt pane and is also
        ' given the property type.
        If currPropertyType = PropertyEntity.PropertyType.PropertyColor Then
            Dim value As New ColorEntity
            propertyValueEditor = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ItemColorPicker", Me.ParentPane), ItemColorPicker)
            modalResult = Me.OpenModalPane(propertyValueEditor, _PropertiesValuesDataTable, currPropertyId)
        Else
            propertyValueEditor = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ValuePromptPane", Me.ParentPane), ValuePromptPane)
            modalResult = Me.OpenModalPane(propertyValueEditor, _PropertiesValuesDataTable, currPropertyId, currPropertyType)
        End If
        ' On OK the parent property is flagged as edited, and the new value is selected in the
        ' grid's first child table by the Id the editor returns.
        If modalResult = System.Windows.Forms.DialogResult.OK Then
            Dim currRvId As Integer
            If currPropertyType = PropertyEntity.PropertyType.PropertyColor Then
                currRvId = CType(propertyValueEditor, ItemColorPicker).SelectedRow(TABLES_PROPERTIESVALUES_Id)
            Else
                currRvId = CType(propertyValueEditor, ValuePromptPane).SelectedRow(TABLES_PROPERTIESVALUES_Id)
            End If
            Dim currFC As New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.EqualTo, currPropertyId)
            Dim currDataRows As DataRow() = _PropertiesDataTable.Select(Common.Basic.AsString(currFC))
            currDataRows(0)(TABLES_PROPERTIES_Edited) = True
            PropertiesDataGrid.Refresh()
            SelectPropertiesDataGridColumn(PropertiesDataGrid.RootTable.ChildTables(0).Columns(TABLES_PROPERTIESVALUES_Id), currRvId)
        End If
    End Sub

    ''' <summary>
    ''' Joins every non-zero property Id with ", ". For example, rows with Ids 5, 0 and 12 give "5,
    ''' 12"; with no matching rows the result is String.Empty.
    ''' </summary>
    Private Function GetPropertiesIdsStringsList() As String
        Dim currPropertiesIds As String = String.Empty
        Dim propertyFilter As New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.NotEqualTo, 0)
        Dim currDataRows As DataRow() = _PropertiesDataTable.Select(Common.Basic.AsString(propertyFilter))
        If Not Basic.IsEmpty(currDataRows) AndAlso currDataRows.Length > 0 Then
            For Each currDataRow As DataRow In currDataRows
                If currPropertiesIds = String.Empty Then
                    currPropertiesIds = currDataRow(TABLES_PROPERTIES_Id).ToString()
                Else
                    currPropertiesIds = currPropertiesIds & ", " & currDataRow(TABLES_PROPERTIES_Id).ToString()
                End If
            Next
        End If
        Return currPropertiesIds
    End Function

#End Region

End Class
End Namespace
