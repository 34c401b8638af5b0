' Provides a pane that adds or edits a single row in a DataTable supplied by the caller. That row
' is either a property, with a name and a value type, or a property value, with text under one
' property; the table's name decides which. LoadPaneInternal unpacks the caller's arguments into
' private fields: the table, an optional row, a property id and a value type code.
' RetrieveDataInternal, BindDataInternal and the save path then read those fields. Saving checks
' that the text is unique, then either inserts a new row or updates the selected one in place, and
' exposes the result through SelectedRow. The command bar and the Enter and Escape keys drive
' saving and closing, each setting the parent TaskForm's modal result before closing it.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Obtavo.WinControls.TextBoxValidator
Imports Obtavo.WinControls.Combos.MultiColumnCombo
Imports Obtavo.WinControls.GridEx

Namespace Forms.Panes
Public Class ValuePromptPane
    Inherits GenericPane

    'Table Fields
    Private TABLES_Properties = "Properties"
    Private TABLES_PROPERTIES_Id = "Id"
    Private TABLES_PROPERTIES_Description = "Description"
    Private TABLES_PROPERTIES_ValueType = "ValueType"
    Private TABLES_PROPERTIES_Edited = "Edited"

    ''' <summary>
    ''' Column names for value rows; PropertyId links a value to its owning property and scopes the
    ''' value uniqueness filter.
    ''' </summary>
    Private TABLES_PropertiesValues = "PropertiesValues"
    Private TABLES_PROPERTIESVALUES_Id = "Id"
    Private TABLES_PROPERTIESVALUES_PropertyId = "PropertyId"
    Private TABLES_PROPERTIESVALUES_Description = "Description"
    Private TABLES_PROPERTIESVALUES_Edited = "Edited"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "PRIVATE VARIABLES"
    'Established in LoadPaneInternal method. They will be used by several other methods.
    Private _SelectedRow As DataRow
    Private _SelectedTable As DataTable
    Private _SelectedEntityUserName As String
    ''' <summary>
    ''' Filled only for the properties table and bound as the type combo's data source; index 0 is
    ''' the default type when adding.
    ''' </summary>
    Private _ValuesTypes() As Value_Type
    ''' <summary>
    ''' Set from the numeric second argument of the three-argument load form, or, when editing a
    ''' value row, from that row in RetrieveDataInternal; it is stamped onto new value rows and
    ''' limits the uniqueness filter.
    ''' </summary>
    Private _PropertyId As Int32
    ''' <summary>
    ''' Chooses the hint text and, for code 2, a numeric rule on the value box; it stays 0 unless
    ''' three load arguments are passed.
    ''' </summary>
    Private _ValueType As Int32
#End Region

#Region "PUBLIC PROPERTIES"
    'Returns the new row entered/modified so it can be retrieved by another form.
    Public ReadOnly Property SelectedRow() As DataRow
        Get
            ' Nothing if an add was never saved; after a successful add it is the row just
            ' inserted into the caller's table.
            Return _SelectedRow
        End Get
    End Property

    ''' <summary>
    ''' Accepted argument shapes are (table) to add with defaults, (table, row) to edit, and (table,
    ''' row or property id, value type); in the third shape, loadArgs(1) is tested for DataRow to
    ''' tell an edit from an add under that property id. Any other length sets only the table.
    ''' </summary>
    Protected Overloads Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        BeginEdit()
        Me.IsAsyncMethod = True
        'The first argument passed through the ShowForm method will be the table that
        'contains the selected row data. 
        _SelectedTable = DirectCast(loadArgs(0), DataTable)

        'The second argument passed (if any) through the ShowForm method will be the
        'row selected by the user in the main pane.  This row will supply the initial
        'values for the controls in this pane.  Otherwise, the pane will used the 
        'default initial values for the data entry controls.
        If loadArgs.Length = 2 Then
            _SelectedRow = DirectCast(loadArgs(1), DataRow)
        ElseIf loadArgs.Length = 3 Then
            'The third parameter for this case (value properties) is the type of property to add.
            If TypeOf loadArgs(1) Is DataRow Then
                _SelectedRow = DirectCast(loadArgs(1), DataRow)
            Else
                ' A non-row second argument goes through CInt, so it must be numeric; this is the
                ' add-value case, and the new row will belong to that property.
                _PropertyId = CInt(loadArgs(1))
            End If
            _ValueType = CInt(loadArgs(2))
        End If

        ' Any table name other than Properties is treated as the values table everywhere in this
        ' pane.
        If _SelectedTable.TableName = TABLES_Properties Then
            _SelectedEntityUserName = "Property"
        Else
            _SelectedEntityUserName = "Property Value"
        End If

        'If a row was selected we change the window title to Edit. Otherwise the
        'title is Add followed by the entity name.
        If IsEmpty(_SelectedRow) Then
            Me.Title = "Add " + _SelectedEntityUserName
            ValueEditBox.Text = String.Empty 'We cannot initialize the control with null values.
        Else
            ' The property-table column constant works for both tables here because each names its
            ' text column Description.
            ValueEditBox.Text = _SelectedRow.Item(TABLES_PROPERTIES_Description) 'Name corresponds to property description, meanwhile value corresponds to property value description.
            If _SelectedTable.TableName = TABLES_Properties Then
                Me.Title = "Edit Property - " + _SelectedRow.Item(TABLES_PROPERTIES_Description)
            Else
                Me.Title = "Edit Property Value"
            End If
        End If
        'Fill ValuesTypes to be used.
        If _SelectedTable.TableName = TABLES_Properties Then
            ' Must run before BindDataInternal, which binds the combo to _ValuesTypes and reads
            ' its first element.
            Initialize_ValuesTypes()
        End If

    End Sub
    ''' <summary>
    ''' Editing a value row with two load arguments leaves _PropertyId at 0; reading it from the row
    ''' here scopes the uniqueness filter to the right property.
    ''' </summary>
    Protected Overloads Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        If _SelectedTable.TableName = TABLES_PropertiesValues AndAlso Not IsEmpty(_SelectedRow) Then
            _PropertyId = _SelectedRow.Item(TABLES_PROPERTIESVALUES_PropertyId)
        End If
    End Sub
    Protected Overloads Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        If _SelectedTable.TableName = TABLES_Properties Then
            ValueLabel.Text = "Property Name:"
            Me.ValuesTypesComboBox.DataSource = _ValuesTypes
            If IsEmpty(_SelectedRow) Then
                ' Adding a property defaults the combo to the first entry, General.
                Me.ValuesTypesComboBox.SelectedItem = _ValuesTypes(0)
            Else
                ' An existing property's type is shown but locked; its required and list rules are
                ' dropped so the disabled combo cannot fail validation.
                Me.ValuesTypesComboBox.Value = CType(_SelectedRow.Item(TABLES_PROPERTIES_ValueType), PropertyEntity.PropertyType)
                ValuesTypesComboBox.Enabled = False
                MainErrorTextBoxValidator.SetRequired(ValuesTypesComboBox, False)
                MainErrorTextBoxValidator.SetConstrainToList(ValuesTypesComboBox, False)
            End If
        Else
            ' Value rows have no type choice: the combo is hidden and its rules are removed, so an
            ' unseen empty combo does not block ValidatePane.
            MainErrorTextBoxValidator.SetRequired(ValuesTypesComboBox, False)
            MainErrorTextBoxValidator.SetConstrainToList(ValuesTypesComboBox, False)
            MainErrorTextBoxValidator.SetDisplayName(ValueEditBox, "Property Value")
            ValueLabel.Text = "Property Value:"
            ValuesTypesComboBox.Visible = False
            ValueTypeLabel.Visible = False
            TypeGuiderLabel.Visible = True
            ' GetTypeName returns an empty string for a code it does not map, so the hint then
            ' ends in "type ".
            TypeGuiderLabel.Text = "Enter a value of type " + Value_Type.GetTypeName(CType(_ValueType, PropertyEntity.PropertyType))
            ' Other type codes add no data-type rule, so any text is accepted for them.
            If _ValueType = 2 Then 'Number value allowed.
                MainErrorTextBoxValidator.SetDataType(ValueEditBox, DataTypeConstants.NumberDataType)
            End If
        End If

        ' Validating right after binding shows errors for the initial values, such as an empty
        ' required name, before the user types anything.
        Me.ValidatePane(Me.MainErrorTextBoxValidator)

    End Sub

    ''' <summary>
    ''' Returns False without touching the table when the text is not unique; on success the row in
    ''' the caller's DataTable is changed in place.
    ''' </summary>
    Protected Overloads Overrides Function SaveDataInternal() As Boolean
        Dim result As Boolean = True
        'Get the action requested by user.
        Dim action As String
        ' The action word only shapes the titles and text of the error messages.
        If IsEmpty(_SelectedRow) Then
            action = "Add"
        Else
            action = "Edit"
        End If

        ' Uniqueness is checked before either branch, so duplicates are rejected for both adds and
        ' edits.
        If GetIsRowUnique() Then
            If IsEmpty(_SelectedRow) Then
                InsertNewRowIntoSelectedTable()
            Else
                UpdateCurrentRowInSelectedTable()
            End If
        Else
            If _SelectedTable.TableName = TABLES_Properties Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.ErrorMessage, MessageBoxButtons.OK,
                                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0,
                                     action + " property", "Unable to " + action.ToLower + " the requested property",
                                     "A property with the same name already exists in the system. " +
                                     "Either use the existing property by importing it to your property set (Add-->Link to Existing Property), " +
                                     "or rename the current property to something more specific.")
            Else
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.ErrorMessage, MessageBoxButtons.OK,
                                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0,
                                     action + " property value", "Unable to " + action.ToLower + " the requested property value",
                                     "A property value with the same value already exists in the system.")
            End If
            result = False
        End If

        Return result

    End Function

    ''' <summary>
    ''' Any table name other than Properties falls to the value check.
    ''' </summary>
    Private Function GetIsRowUnique() As Boolean
        Dim result As Boolean = True

        If _SelectedTable.TableName = TABLES_Properties Then
            result = GetIsPropertyUnique()
        Else
            result = GetIsPropertyValueUnique()
        End If

        Return result

    End Function
    ''' <summary>
    ''' Runs two passes: first over the current owner's AllProperties, then over the rows of
    ''' _SelectedTable; the second pass runs only if the first finds no clash.
    ''' </summary>
    Private Function GetIsPropertyUnique() As Boolean
        Dim _PropertySample As New PropertyEntity
        Dim _propertiesCollection As PropertyEntityCollection
        _propertiesCollection = AppUser.CurrentOwner.AllProperties
        Dim _result As Boolean = True

        For Each _property As PropertyEntity In _propertiesCollection
            ' The compare ignores case and skips the property whose Id equals the edited row's Id.
            ' For example, editing Id 7 "Size" and typing "SIZE" matches only Id 7, so it passes;
            ' typing "Weight" when Id 9 is "weight" fails.
            If _property.Description.ToUpper = ValueEditBox.Text.ToUpper AndAlso _
               (IsEmpty(_SelectedRow) OrElse _property.Id <> _SelectedRow.Item(TABLES_PROPERTIES_Id)) Then
                _result = False
                Exit For
            End If
        Next

        If _result Then 'non-repetedness condition was meet with memory collections. Now try with database.
            Dim _userCondition As New FilterCondition(TABLES_PROPERTIES_Description, FilterCondition.EqualityCondition.[Like], _
                                                      FilterCondition.CreateStringArgument(ValueEditBox.Text))
            ' Matching follows the Like condition built by FilterCondition and DataTable.Select;
            ' this pass also sees rows added to the table during this session.
            Dim _REPEATRows() As DataRow = _SelectedTable.Select(AsString(_userCondition))
            ' A single hit passes only when it is the row being edited; re-saving "Size" unchanged
            ' finds its own row and stays unique.
            _result = _REPEATRows.Length = 0 OrElse (_REPEATRows.Length = 1 AndAlso _REPEATRows(0) Is _SelectedRow)
        End If

        Return _result

    End Function
    ''' <summary>
    ''' Applies the same rule as the property check but filters by _PropertyId, so the same text may
    ''' exist under different properties. With _PropertyId 4 and text "Red", only a "Red" row under
    ''' property 4 other than the edited one blocks the save.
    ''' </summary>
    Private Function GetIsPropertyValueUnique() As Boolean

        Dim condition As New FilterCondition(TABLES_PROPERTIESVALUES_PropertyId, FilterCondition.EqualityCondition.EqualTo, _PropertyId)
        condition = condition.Append(FilterCondition.LogicalCondition.[And], _
                   New FilterCondition(TABLES_PROPERTIESVALUES_Description, FilterCondition.EqualityCondition.[Like], _
                   FilterCondition.CreateStringArgument(ValueEditBox.Text)))
        Dim REPEATRows() As DataRow = _SelectedTable.Select(AsString(condition))

        Return REPEATRows.Length = 0 OrElse (REPEATRows.Length = 1 AndAlso REPEATRows(0) Is _SelectedRow)
    End Function

    ''' <summary>
    ''' Returns True for an add. For an edit it returns True only when the text differs from the
    ''' row's Description and the user answers Yes; an edit with unchanged text returns False.
    ''' </summary>
    Private Function ValidateChangesBeforeEdit() As Boolean

        Dim isChangeApproved As Boolean = IsEmpty(_SelectedRow)
        If Not IsEmpty(_SelectedRow) AndAlso Not ValueEditBox.Text = _SelectedRow("Description") Then
            Dim dialogResult As System.Windows.Forms.DialogResult = _
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                     MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                     MessageBoxDefaultButton.Button2, False, 0, "Edit  " + _SelectedEntityUserName.ToLower, _
                                     "Are you sure you want to perform this action?")
            isChangeApproved = dialogResult = System.Windows.Forms.DialogResult.Yes
        End If

        Return isChangeApproved

    End Function

    Private Sub InsertNewRowIntoSelectedTable()
        Select Case _SelectedTable.TableName
            Case TABLES_Properties
                'If the pane is used to add entities, we create a new entity object
                'with the values entered by the user.
                Dim newRow As DataRow = _SelectedTable.NewRow()
                ' Ids from GetNewId are always negative here; Edited is False for new rows, while
                ' UpdateCurrentRowInSelectedTable sets it True on edited ones.
                newRow.Item(TABLES_PROPERTIES_Id) = GetNewId(CType(TABLES_Properties, String))
                newRow.Item(TABLES_PROPERTIES_Description) = ValueEditBox.Text
                newRow.Item(TABLES_PROPERTIES_ValueType) = CType(ValuesTypesComboBox.Value, PropertyEntity.PropertyType)
                newRow.Item(TABLES_PROPERTIES_Edited) = False
                _SelectedTable.Rows.Add(newRow)
                ' Storing the new row makes SelectedRow return it to the caller, and later checks
                ' in this pane then treat it as the edited row.
                _SelectedRow = newRow
            Case TABLES_PropertiesValues
                Dim newRow As DataRow = _SelectedTable.NewRow()
                newRow.Item(TABLES_PROPERTIESVALUES_Id) = GetNewId(CType(TABLES_PropertiesValues, String))
                newRow.Item(TABLES_PROPERTIESVALUES_Description) = ValueEditBox.Text
                ' Ties the new value to the property id received at load time.
                newRow.Item(TABLES_PROPERTIESVALUES_PropertyId) = _PropertyId
                newRow.Item(TABLES_PROPERTIESVALUES_Edited) = False
                _SelectedTable.Rows.Add(newRow)
                _SelectedRow = newRow
        End Select
    End Sub
    ''' <summary>
    ''' Called only when _SelectedRow is set. A value row keeps its PropertyId; a property takes its
    ''' type from the combo, which is disabled when editing and so still holds the loaded type.
    ''' </summary>
    Private Sub UpdateCurrentRowInSelectedTable()
        Select Case _SelectedTable.TableName
            Case TABLES_Properties
                'Modify the values of the currently selected row.
                _SelectedRow.Item(TABLES_PROPERTIES_Description) = ValueEditBox.Text
                _SelectedRow.Item(TABLES_PROPERTIES_ValueType) = CType(ValuesTypesComboBox.Value, PropertyEntity.PropertyType)
                _SelectedRow.Item(TABLES_PROPERTIES_Edited) = True
            Case TABLES_PropertiesValues
                _SelectedRow.Item(TABLES_PROPERTIESVALUES_Description) = ValueEditBox.Text
                _SelectedRow.Item(TABLES_PROPERTIESVALUES_Edited) = True
        End Select
    End Sub
    ''' <summary>
    ''' Sorts the Id column ascending and returns one less than the smallest id when that id is zero
    ''' or negative, otherwise -1. For example, ids {-2, 5, 7} give -3; ids {0, 4} give -1; ids {3,
    ''' 5} or an empty table give -1.
    ''' </summary>
    Private Function GetNewId(ByVal tableName As String) As Int32
        Dim Id As Int32 = -1
        Dim IdColumnName As String = String.Empty
        Select Case tableName
            Case TABLES_Properties
                IdColumnName = CType(TABLES_PROPERTIES_Id, String)
            Case TABLES_PropertiesValues
                IdColumnName = CType(TABLES_PROPERTIESVALUES_Id, String)
        End Select

        If Not IsEmpty(_SelectedTable) AndAlso _SelectedTable.Rows.Count > 0 Then
            Dim Rows() As DataRow = _SelectedTable.Select("", IdColumnName + " ASC")
            ' If the first sorted value is empty, the default -1 is kept.
            If Not IsEmpty(Rows) AndAlso Rows.Length > 0 AndAlso Not IsEmpty(Rows(0).Item(IdColumnName)) Then
                If Rows(0).Item(IdColumnName) <= 0 Then Id = Rows(0).Item(IdColumnName) - 1
            End If
        End If
        Return Id
    End Function

    ''' <summary>
    ''' An upper bound of 2 makes three slots; their order is the combo's list order, and slot 0 is
    ''' the add default.
    ''' </summary>
    Private Sub Initialize_ValuesTypes()
        ReDim Preserve _ValuesTypes(2)
        _ValuesTypes(0) = New Value_Type(PropertyEntity.PropertyType.GeneralValue)
        _ValuesTypes(1) = New Value_Type(PropertyEntity.PropertyType.NumberValue)
        _ValuesTypes(2) = New Value_Type(PropertyEntity.PropertyType.ColorValue)
    End Sub

    ''' <summary>
    ''' Returns True when adding with non-empty text, or when editing and the text differs from the
    ''' row's Description; adding with empty text or editing with unchanged text returns False. Both
    ''' branches differ only in a constant that names the same Description column.
    ''' </summary>
    Private Function AnyChangesCreated() As Boolean
        Dim CreatedChanges As Boolean = True 'We assume there are changes done before closing the window.
        If _SelectedTable.TableName = TABLES_Properties Then
            'When adding, CreatedChanges is true if ValueEditBox is not empty.
            CreatedChanges = If(Not IsEmpty(_SelectedRow) OrElse ValueEditBox.Text = String.Empty, False, True)
            If Not CreatedChanges Then
                'The second condition (created changes) is false, does the user modified values (if we are editing a property)?
                'Compares current ValueEditBox text in form with original text when edition begin.
                CreatedChanges = If(Not IsEmpty(_SelectedRow) AndAlso ValueEditBox.Text <> _SelectedRow(TABLES_PROPERTIES_Description), True, False)
            End If
        Else
            'When adding, CreatedChanges is true if ValueEditBox is not empty.
            CreatedChanges = If(Not IsEmpty(_SelectedRow) OrElse ValueEditBox.Text = String.Empty, False, True)
            If Not CreatedChanges Then
                'The second condition (created changes) is false, does the user modified values (if we are editing a propertyValue)?
                'Compares current ValueEditBox text in form with original text when edition begin.
                CreatedChanges = If(Not IsEmpty(_SelectedRow) AndAlso ValueEditBox.Text <> _SelectedRow(TABLES_PROPERTIESVALUES_Description), True, False)
            End If
        End If
        Return CreatedChanges
    End Function


    Private Sub ComboItemCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ComboItemCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save_and_Close
                ' Editing "Size" without changes makes ValidateChangesBeforeEdit and
                ' AnyChangesCreated both False, so saveResult stays True and the form closes with
                ' OK without calling SaveData.
                Dim saveResult As Boolean = True
                If ValidateChangesBeforeEdit() Then
                    saveResult = Me.SaveData()
                ElseIf AnyChangesCreated() Then
                    ' Reached when the user answered No to a changed edit; the pane stays open so
                    ' the text can be reviewed.
                    saveResult = False
                End If
                If saveResult Then
                    Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    parentForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    parentForm.Close()
                End If
            Case COMMAND_Close
                ' Confirmation is asked only when AnyChangesCreated is True; otherwise dlgResult
                ' stays Yes and the form closes with Cancel.
                Dim dlgResult As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.Yes 'Assume action is going to be approved by user.
                If AnyChangesCreated() Then 'Closing without changes doesn't need confirmation.
                    dlgResult = MessageForm.ShowMessage( _
                                    Me.ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button2, _
                                    False, _
                                    0, _
                                    "Close Window", _
                                    "Are you sure you want to perform this action?", _
                                    "Closing the window without saving will cause all unsaved data to be lost.")
                End If
                If dlgResult = System.Windows.Forms.DialogResult.Yes Then
                    Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    parentForm.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                    parentForm.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter saves and Escape cancels; both are consumed. Other keys go to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter runs ValidatePane first, then the same confirm-and-save chain as Save and Close;
        ' an edit with unchanged text makes ValidateChangesBeforeEdit False, so Enter leaves the
        ' pane open instead of closing it.
        If keyData = Keys.Enter Then 'Default command if user press Return key.
            If Me.ValidatePane(Me.MainErrorTextBoxValidator) Then
                'Perform all the validation tasks
                If ValidateChangesBeforeEdit() AndAlso Me.SaveData() Then
                    Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    parentForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    parentForm.Close()
                End If
            End If
        ElseIf keyData = Keys.Escape Then
            ' Escape closes with Cancel at once, without the unsaved-changes prompt that the Close
            ' command shows.
            Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
            parentForm.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
            parentForm.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function
#End Region

    'Implementation of classes that will be used to stock information about values permitted data input.
#Region "CLASS Value_Type"
    ''' <summary>
    ''' Pairs a PropertyEntity.PropertyType with the display name used for the type combo's items.
    ''' </summary>
    Private Class Value_Type

        Private _TypeName As String
        Private _TypeNo As PropertyEntity.PropertyType

        Public ReadOnly Property TypeName() As String
            Get
                Return _TypeName
            End Get
        End Property
        Public ReadOnly Property TypeNo() As PropertyEntity.PropertyType
            Get
                Return _TypeNo
            End Get
        End Property

        ''' <summary>
        ''' Only the three listed types get a name; any other value leaves TypeName as Nothing.
        ''' </summary>
        Public Sub New(ByVal currPropertyType As PropertyEntity.PropertyType)
            _TypeNo = currPropertyType
            Select Case currPropertyType
                Case PropertyEntity.PropertyType.GeneralValue
                    _TypeName = "General"
                Case PropertyEntity.PropertyType.NumberValue
                    _TypeName = "Number"
                Case PropertyEntity.PropertyType.ColorValue
                    _TypeName = "Color"
            End Select
        End Sub

        ''' <summary>
        ''' Gives the same mapping as the constructor without creating an instance; a type it does
        ''' not list yields an empty string.
        ''' </summary>
        Public Shared Function GetTypeName(ByVal currType As PropertyEntity.PropertyType) As String
            Dim _typeName As String = String.Empty
            Select Case currType
                Case PropertyEntity.PropertyType.GeneralValue
                    _typeName = "General"
                Case PropertyEntity.PropertyType.NumberValue
                    _typeName = "Number"
                Case PropertyEntity.PropertyType.ColorValue
                    _typeName = "Color"
            End Select
            Return _typeName
        End Function
    End Class
#End Region
End Class
End Namespace
