' Lets the user attach a configuration to an item by choosing one of the item's category property
' sets and then picking a value for each property in it. LoadPaneInternal stores the item and any
' configuration being edited and builds an empty DataTable. RetrieveDataInternal reads the
' category's property sets, and BindDataInternal binds them to the combo and the grid. When a
' configuration is being edited, BindDataInternal also fills the table from it. After that, the
' DataTable is the working copy that the combo handler, the value picker, the description builder,
' the change checks and SaveDataInternal all read or rebuild.
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Forms
Imports Obtavo.Common
Namespace Forms.Panes
Public Class ConfigurationPane
    Inherits GenericPane

#Region " Declarations "

    Private Const COLUMN_KEY_Value As String = "Value"
    ''' <summary>
    ''' Table and column names shared by the schema, the row fills, the DataTable.Select filters and
    ''' the description text, so a rename must stay consistent across all of them.
    ''' </summary>
    Private TABLES_Configuration = "Configuration"
    Private TABLES_CONFIGURATION_PropertyId = "PropertyId"
    Private TABLES_CONFIGURATION_PropertyDescription = "PropertyDescription"
    Private TABLES_CONFIGURATION_PropertyValueId = "PropertyValueId"
    Private TABLES_CONFIGURATION_PropertyValueDescription = "PropertyValueDescription"

    ''' <summary>
    ''' Command keys matched in UiCommandBarLocations_CommandClick alongside the inherited Save and
    ''' Close keys.
    ''' </summary>
    Protected Const COMMAND_KEY_ChooseValue As String = "CommandChooseValue"
    Protected Const COMMAND_KEY_ClearConfiguration As String = "CommandClearConfiguration"

#End Region

#Region " Properties "

    Private _Item As ItemEntity
    Private _ItemCategory As CategoryEntity
    Private _ItemPropertiesSets As PropertySetEntityCollection
    ''' <summary>
    ''' The property set whose properties currently make up the table rows. After ClearConfiguration
    ''' it is the owner's EmptyPropertySet, which SaveDataInternal treats as "no configuration".
    ''' </summary>
    Private _SelectedPropertySet As PropertySetEntity
    ''' <summary>
    ''' One row per property of the selected set. The PropertyValueId and PropertyValueDescription
    ''' columns hold DBNull until a value is chosen, and the emptiness checks and "Is NULL" filters
    ''' below rely on that.
    ''' </summary>
    Private _ConfigurationDataTable As DataTable
    ''' <summary>
    ''' Holds the configuration passed in for editing. SaveDataInternal replaces it with a new or
    ''' matching stored entity, or with the owner's EmptyConfiguration, and the result is exposed
    ''' through Configuration.
    ''' </summary>
    Private _Configuration As ConfigurationEntity
    Private _Owner As OwnerEntity


    Public ReadOnly Property Configuration() As ConfigurationEntity
        Get
            Return _Configuration
        End Get
    End Property

#End Region

#Region " Pane Internal Functions "

    ''' <summary>
    ''' Expects either (item) for a new configuration or (item, configuration) to edit one. With any
    ''' argument count other than two, only the first argument is read, as the item.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = True

        _Owner = AppUser.CurrentOwner

        If loadArgs.Length = 2 Then
            _Item = DirectCast(loadArgs(0), ItemEntity)
            _Configuration = DirectCast(loadArgs(1), ConfigurationEntity)
        Else
            _Item = DirectCast(loadArgs(0), ItemEntity)
        End If

        ' The table is created here, before data retrieval, so that BindDataInternal always has a
        ' schema to bind to the grid.
        CreateDataTable()

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' The category supplies both the property sets listed in the combo and the default set
        ' used when nothing is being edited.
        _ItemCategory = _Item.Category
        _ItemPropertiesSets = _ItemCategory.PropertySets
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        PropertySetComboBox.DataSource = _ItemPropertiesSets
        ConfigurationsDataGrid.DataSource = _ConfigurationDataTable

        If Not IsEmpty(_Configuration) Then
            ' The handler is detached while the combo is set programmatically, so the switch-set
            ' prompt and reload in PropertySetComboBox_ValueSelected do not run. The rows are
            ' loaded directly below, and the handler is re-attached afterwards.
            RemoveHandler PropertySetComboBox.ValueSelected, AddressOf PropertySetComboBox_ValueSelected
            PropertySetComboBox.Value = _Configuration.PropertySet.Id

            _SelectedPropertySet = _Configuration.PropertySet

            ' Order matters here: LoadDataTable clears the table and adds rows with empty values,
            ' then LoadDataTableFromConfiguration fills in the stored values. Swapping the two
            ' calls would wipe the stored values.
            LoadDataTable()
            LoadDataTableFromConfiguration()

            AddHandler PropertySetComboBox.ValueSelected, AddressOf PropertySetComboBox_ValueSelected

            DescriptionEditBox.Text = _Configuration.Description

        Else
            ' Unlike the edit path above, the ValueSelected handler stays attached while the
            ' default set is chosen.
            PropertySetComboBox.Value = _ItemCategory.DefaultPropertySet.Id
        End If

        ' The description shown is rebuilt from the current table rows in both branches.
        DescriptionEditBox.Text = CalculateDescription()

    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean

        ' Choosing the owner's empty property set saves nothing and simply reports the owner's
        ' EmptyConfiguration.
        If _SelectedPropertySet.Id <> _Owner.EmptyPropertySet.Id Then

            ' A fresh entity is always built from the combo and the table, even when editing, so
            ' the entity passed in is never modified.
            IntializeConfiguration()

            _Configuration.Description = CalculateDescription()

            Dim old As ConfigurationEntity = _Configuration
            ' If an equal configuration already exists, the pane loads that stored one instead of
            ' persisting a duplicate. Only a configuration with no match is written with Update.
            Dim newConfiguration As ConfigurationEntity = ConfigurationEntity.GetIdenticalConfigurations(old)

            If IsEmpty(newConfiguration) Then
                _Configuration.Update()
            Else
                _Configuration.Load(newConfiguration.Id)
            End If

            With _Item.Configurations

                ' The configuration is linked to the item only once. The Contains check keeps a
                ' reused stored configuration from being added a second time.
                If Not .Contains(_Configuration) Then
                    .Add(_Configuration)
                    .Update()
                End If

            End With

        Else
            _Configuration = _Owner.EmptyConfiguration
        End If

        Return True

    End Function


    ''' <summary>
    ''' Returns the same identifier whatever arguments are passed.
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "Add/Edit Configuration"
    End Function

#End Region

#Region " Pane Specific Functions "


    ''' <summary>
    ''' Set Selected Property Value
    ''' </summary>
    Private Sub SetSelectedPropertyValue()

        ' Resolves the grid's current row to its underlying DataRow, so the value pane works
        ' directly against the table row.
        Dim row As DataRow = DirectCast(ConfigurationsDataGrid.GetRow.DataRow, DataRowView).Row

        ' Builds a PropertyEntity from the row's PropertyId only to obtain the list of values that
        ' can be chosen for it.
        Dim property_ As PropertyEntity = New PropertyEntity(CInt(row.Item(TABLES_CONFIGURATION_PropertyId)))

        Dim paneKey As String = "Obtavo.Windows.Forms.Panes.ConfigurationPropertyValuePane"
        Dim Pane As ConfigurationPropertyValuePane = DirectCast(CreatePane(paneKey, ParentPane), ConfigurationPropertyValuePane)

        ' After the value pane returns OK, the grid is refreshed and the description is recomputed
        ' to show the row's new value.
        Dim result As DialogResult = OpenModalPane(Pane, row, property_.PropertiesValues)

        If result = DialogResult.OK Then
            ConfigurationsDataGrid.Refresh()
            DescriptionEditBox.Text = CalculateDescription()
        End If


    End Sub

    ''' <summary>
    ''' Create DataTable
    ''' </summary>
    Private Sub CreateDataTable()

        ' Four columns: two Int32 ids and two strings. Both value columns allow DBNull.
        _ConfigurationDataTable = New DataTable(TABLES_Configuration)

        _ConfigurationDataTable.Columns.Add(New DataColumn(TABLES_CONFIGURATION_PropertyId, System.Type.GetType("System.Int32")))
        _ConfigurationDataTable.Columns.Add(New DataColumn(TABLES_CONFIGURATION_PropertyDescription, System.Type.GetType("System.String")))
        _ConfigurationDataTable.Columns.Add(New DataColumn(TABLES_CONFIGURATION_PropertyValueId, System.Type.GetType("System.Int32")))
        _ConfigurationDataTable.Columns.Add(New DataColumn(TABLES_CONFIGURATION_PropertyValueDescription, System.Type.GetType("System.String")))

    End Sub

    ''' <summary>
    ''' Load DataTable
    ''' </summary>
    Private Sub LoadDataTable()

        ' Clearing first means a set switch discards every value chosen earlier.
        Dim Properties As PropertyEntityCollection = _SelectedPropertySet.ConfigurationProperties

        _ConfigurationDataTable.Rows.Clear()

        Dim Property_ As PropertyEntity
        Dim NewRow As DataRow

        For Each Property_ In Properties
            NewRow = _ConfigurationDataTable.NewRow()

            NewRow.Item(TABLES_CONFIGURATION_PropertyId) = Property_.Id
            NewRow.Item(TABLES_CONFIGURATION_PropertyDescription) = Property_.Description
            NewRow.Item(TABLES_CONFIGURATION_PropertyValueId) = DBNull.Value
            NewRow.Item(TABLES_CONFIGURATION_PropertyValueDescription) = DBNull.Value

            _ConfigurationDataTable.Rows.Add(NewRow)
        Next

    End Sub

    ''' <summary>
    ''' Load DataTable From Configuration
    ''' </summary>
    Private Sub LoadDataTableFromConfiguration()

        ' Matches each row to the stored values by PropertyId. Rows with no match keep DBNull, and
        ' stored values whose property is not in the set are ignored.
        Dim propertiesValues As PropertyValueEntityCollection = _Configuration.PropertiesValues
        Dim row As DataRow

        For Each row In _ConfigurationDataTable.Rows
            Dim propertyValue As PropertyValueEntity

            For Each propertyValue In propertiesValues
                If row.Item(TABLES_CONFIGURATION_PropertyId) = propertyValue.PropertyEntityId Then
                    row.Item(TABLES_CONFIGURATION_PropertyValueId) = propertyValue.Id
                    row.Item(TABLES_CONFIGURATION_PropertyValueDescription) = propertyValue.Description
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Initlize Configuration
    ''' </summary>
    Private Sub IntializeConfiguration()
        ' The property set is read from the combo's SelectedItem, not from _SelectedPropertySet,
        ' and only rows that have a value become property values of the new entity.
        _Configuration = New ConfigurationEntity(_Item)
        _Configuration.PropertySet = DirectCast(PropertySetComboBox.SelectedItem, PropertySetEntity)

        Dim propertyValues As PropertyValueEntityCollection = _Configuration.PropertiesValues

        For Each row As DataRow In _ConfigurationDataTable.Rows

            If Not IsEmpty(row.Item(TABLES_CONFIGURATION_PropertyValueId)) Then
                Dim propertyValue As New PropertyValueEntity(CInt(row.Item(TABLES_CONFIGURATION_PropertyValueId)))
                propertyValues.Add(propertyValue)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Calculate Configuration Description
    ''' </summary>
    ''' <returns>String</returns>
    Private Function CalculateDescription() As String
        ' Joins the chosen values in row order as "Property: Value" pairs. For example, rows
        ' Color=Red, Size=(none), Material=Wood give "Color: Red, Material: Wood". With no values
        ' chosen, the result is an empty string.
        Dim description As String = String.Empty

        For Each row As DataRow In _ConfigurationDataTable.Rows
            If Not IsEmpty(row.Item(TABLES_CONFIGURATION_PropertyValueId)) Then
                If description = String.Empty Then
                    description = row.Item(TABLES_CONFIGURATION_PropertyDescription) + ": " + row.Item(TABLES_CONFIGURATION_PropertyValueDescription)
                Else
                    description = description + (", " + row.Item(TABLES_CONFIGURATION_PropertyDescription) + ": " + row.Item(TABLES_CONFIGURATION_PropertyValueDescription))
                End If
            End If
        Next

        Return description
    End Function

    ''' <summary>
    ''' Set Buttons Enabled
    ''' </summary>
    Private Sub SetButtonsEnabled()

        ' Only the ChooseValue2 command is toggled, and it is enabled only while the grid has
        ' rows.
        If ConfigurationsDataGrid.RowCount > 0 Then
            CommandChooseValue2.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandChooseValue2.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If


    End Sub

    ''' <summary>
    ''' Get Atlist One Field Supplied
    ''' </summary>
    ''' <returns>Boolean Value</returns>
    Private Function GetAtListOneFieldSupplied() As Boolean
        ' Stops at the first row with a value description. An empty table counts as supplied, so
        ' saving after a clear or with a set that has no properties passes this check.
        Dim oneValueSupplied As Boolean = False
        Dim ClausIndex As Integer = 0
        Dim rows() As DataRow = _ConfigurationDataTable.Select()

        If rows.Length > 0 Then
            While ClausIndex < _ConfigurationDataTable.Rows.Count AndAlso Not oneValueSupplied
                Dim row As DataRow
                row = rows(ClausIndex)

                oneValueSupplied = Not IsEmpty(row.Item(TABLES_CONFIGURATION_PropertyValueDescription))

                ClausIndex = ClausIndex + 1
            End While
        Else
            oneValueSupplied = True
        End If

        Return oneValueSupplied
    End Function

    ''' <summary>
    ''' Get if the Configuration is Changed
    ''' </summary>
    ''' <returns>Boolean Value</returns>
    Private Function GetIsConfigurationChanged() As Boolean
        ' Selects the rows whose value id is null. Despite its name, numOfEmptyValues then holds
        ' the number of rows that do have a value.
        Dim condition As New FilterCondition(TABLES_CONFIGURATION_PropertyValueId, FilterCondition.EqualityCondition.[Is], "NULL")
        Dim rows() As DataRow = _ConfigurationDataTable.Select(AsString(condition))
        Dim numOfEmptyValues As Integer = _ConfigurationDataTable.Rows.Count - rows.Length
        ' Counts as changed when nothing was loaded for editing, when the combo's set differs from
        ' the stored set, or when the count of filled rows differs from the stored value count.
        Dim isChanged As Boolean = IsEmpty(_Configuration) OrElse _Configuration.PropertySet.Id <> PropertySetComboBox.Value OrElse Not numOfEmptyValues = _Configuration.PropertiesValues.Count

        If Not isChanged Then
            Dim clausIndex As Integer = 0
            Dim propertiesValues As PropertyValueEntityCollection = _Configuration.PropertiesValues
            Dim exist As Boolean = True

            ' With equal counts, each stored value must appear in a row with the same value id and
            ' property id. For example, stored Color=Red against a table showing Color=Blue passes
            ' the count test (1 = 1) but fails here, so it counts as changed.
            While clausIndex < propertiesValues.Count AndAlso exist
                condition = New FilterCondition(TABLES_CONFIGURATION_PropertyValueId, FilterCondition.EqualityCondition.IsEqualTo, propertiesValues(clausIndex).Id)
                condition = condition.Append(FilterCondition.LogicalCondition.[And], New FilterCondition(TABLES_CONFIGURATION_PropertyId, FilterCondition.EqualityCondition.IsEqualTo, propertiesValues(clausIndex).PropertyEntityId))

                rows = _ConfigurationDataTable.Select(AsString(condition))

                exist = rows.Length > 0
                clausIndex = clausIndex + 1
            End While
            isChanged = Not exist
        End If

        Return isChanged
    End Function

    ''' <summary>
    ''' Get if Any Property Value is Supplied
    ''' </summary>
    ''' <returns>Boolean Value</returns>
    Private Function GetIsAnyPropertyValueSupplied() As Boolean
        ' Skips rows whose value id is null. A value is supplied only if the scan stops before the
        ' end, so an empty table gives False.
        Dim ClausIndex As Integer = 0
        Dim rows() As DataRow = _ConfigurationDataTable.Select()
        Dim isSupplied As Boolean

        While ClausIndex < rows.Length AndAlso IsNull(rows(ClausIndex).Item(TABLES_CONFIGURATION_PropertyValueId))
            ClausIndex = ClausIndex + 1
        End While

        isSupplied = ClausIndex < rows.Length

        Return isSupplied
    End Function

    ''' <summary>
    ''' Clear Configuration
    ''' </summary>
    Private Sub ClearConfiguration()
        ' Defaults to Yes, so the confirmation prompt is shown only when values would actually be
        ' lost.
        Dim isDyalogSelected As DialogResult = DialogResult.Yes

        If Not IsNull(_SelectedPropertySet) AndAlso GetIsAnyPropertyValueSupplied() Then

            isDyalogSelected = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Clear Configuration", "Are you sure you want to perform this action?", "Clearing configuration will cause all the values you have entered to be lost irrevocably.")

        End If

        If isDyalogSelected = DialogResult.Yes Then

            Dim temp As Object = String.Empty

            PropertySetComboBox.SelectedObject = temp
            PropertySetComboBox.Text = String.Empty
            PropertySetComboBox.WasSelected = False

            ' Clearing empties the rows and points the pane at the owner's EmptyPropertySet, so a
            ' later save stores the owner's EmptyConfiguration. SetButtonsEnabled then disables
            ' value picking because no rows remain.
            _SelectedPropertySet = _Owner.EmptyPropertySet
            _ConfigurationDataTable.Rows.Clear()
            DescriptionEditBox.Text = "No Configuration"
            ConfigurationsDataGrid.Refresh()
            SetButtonsEnabled()
        End If

    End Sub


    ''' <summary>
    ''' AnyChanges Created
    ''' </summary>
    ''' <returns> Boolean Value </returns>
    Private Function AnyChangesCreated() As Boolean
        ' Used only on Close to decide whether to warn. It compares against _SelectedPropertySet
        ' rather than the combo value, and it matches stored values by value id alone.
        Dim AnyChanges As Boolean = False
        Dim ClausIndex As Integer = 0
        If IsEmpty(_Configuration) Then

            ' For a new configuration, there is something to lose only when a real set is selected
            ' and at least one row has a value.
            If Not IsEmpty(_SelectedPropertySet) AndAlso _SelectedPropertySet.Id <> _Owner.EmptyPropertySet.Id Then

                Dim filtercond As New FilterCondition(TABLES_CONFIGURATION_PropertyValueId, FilterCondition.EqualityCondition.[Is], "NULL")
                Dim rows() As DataRow = _ConfigurationDataTable.Select(AsString(filtercond))


                AnyChanges = _ConfigurationDataTable.Rows.Count - rows.Length > 0
            End If

        Else

            AnyChanges = Not _SelectedPropertySet.Id = _Configuration.PropertySet.Id


            If Not AnyChanges Then

                Dim filtercond As New FilterCondition(TABLES_CONFIGURATION_PropertyValueId, FilterCondition.EqualityCondition.[Is], "NULL")
                Dim rows() As DataRow = _ConfigurationDataTable.Select(AsString(filtercond))

                ' The same filled-row count test as in GetIsConfigurationChanged, followed by a
                ' per-value lookup that stops at the first stored value missing from the table.
                AnyChanges = Not _ConfigurationDataTable.Rows.Count - rows.Length = _Configuration.PropertiesValues.Count

                If Not AnyChanges Then


                    While ClausIndex < _Configuration.PropertiesValues.Count And Not AnyChanges
                        filtercond = New FilterCondition(TABLES_CONFIGURATION_PropertyValueId, FilterCondition.EqualityCondition.IsEqualTo, _Configuration.PropertiesValues(ClausIndex).Id)
                        rows = _ConfigurationDataTable.Select(AsString(filtercond))

                        AnyChanges = rows.Length <= 0
                        ClausIndex = ClausIndex + 1
                    End While

                End If
            End If
        End If

        Return AnyChanges
    End Function

#End Region

#Region " Event Handlers "

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Select Case e.Command.Key

            Case COMMAND_Save

                ' Saving needs at least one chosen value. SaveData runs only when
                ' GetIsConfigurationChanged reports a difference, so an unchanged edit still
                ' closes with OK without writing anything.
                If GetAtListOneFieldSupplied() Then
                    Dim isSaved As Boolean = True

                    If GetIsConfigurationChanged() Then
                        isSaved = SaveData()
                    End If

                    If isSaved Then
                        Dim F As TaskForm = DirectCast(ParentForm, TaskForm)
                        F.SetModalResult(DialogResult.OK)
                    End If
                Else

                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Configuration", "Unable to save configuration.", "A value must be selected for at list one property.", " Either choose a property set that matches the data you wish to enter, or supply a value for at list one property.")

                End If

            ' Closing ends the modal task with Cancel. The user is asked to confirm only when
            ' AnyChangesCreated reports unsaved work.
            Case COMMAND_Close
                Dim Dyalog As DialogResult = DialogResult.Yes

                If AnyChangesCreated() Then
                    Dyalog = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Close Window", "Are you sure you want to perform this action?", "Closing the window without saving will cause all unsaved data to be lost.")
                End If

                If Dyalog = DialogResult.Yes Then
                    Dim CloseForm As TaskForm = DirectCast(ParentForm, TaskForm)
                    CloseForm.SetModalResult(DialogResult.Cancel)
                    CloseForm.Close()
                End If

            Case COMMAND_KEY_ClearConfiguration
                ClearConfiguration()


            Case COMMAND_KEY_ChooseValue
                ' The row-count guard keeps SetSelectedPropertyValue from being called with no
                ' current grid row.
                If ConfigurationsDataGrid.RowCount > 0 Then
                    SetSelectedPropertyValue()
                End If

        End Select
    End Sub

    Private Sub PropertySetComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PropertySetComboBox.ValueSelected
        ' A prompt is shown only when a set was already selected, the newly picked set differs
        ' from it, and at least one value has been chosen. Otherwise the switch proceeds as if Yes
        ' had been answered.
        Dim IsDilayogSelected As DialogResult = DialogResult.Yes

        If Not IsNull(PropertySetComboBox.SelectedItem) Then
            If Not IsNull(_SelectedPropertySet) Then
                If _SelectedPropertySet.Id <> PropertySetComboBox.Value Then
                    If GetIsAnyPropertyValueSupplied() Then

                        IsDilayogSelected = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Switch Property Set", "Are you sure you want to perform this action?", "Switching property sets will cause all the values you have entered to be lost irrevocably.")

                    End If

                End If
            End If
        End If

        If IsDilayogSelected = DialogResult.Yes Then

            ' Loading the new set's rows discards every value chosen under the previous set.
            _SelectedPropertySet = DirectCast(PropertySetComboBox.SelectedItem, PropertySetEntity)

            If Not IsNull(_SelectedPropertySet) Then
                LoadDataTable()
                ConfigurationsDataGrid.Refresh()
            End If

            SetButtonsEnabled()

        Else

            ' A No answer can only come from the prompt, which appears only when
            ' _SelectedPropertySet is set, so there is always a set to restore. The handler is
            ' detached while the combo is restored so that the restore does not re-enter this
            ' method.
            RemoveHandler PropertySetComboBox.ValueSelected, AddressOf PropertySetComboBox_ValueSelected
            PropertySetComboBox.Value = _SelectedPropertySet.Id


            PropertySetComboBox.SelectedObject = _SelectedPropertySet
            AddHandler PropertySetComboBox.ValueSelected, AddressOf PropertySetComboBox_ValueSelected

        End If

    End Sub

    Private Sub ConfigurationsDataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigurationsDataGrid.DoubleClick

        ' Double-clicking a row does the same as the ChooseValue command, with the same row-count
        ' guard.
        If ConfigurationsDataGrid.RowCount > 0 Then
            SetSelectedPropertyValue()
        End If
    End Sub

#End Region

End Class
End Namespace
