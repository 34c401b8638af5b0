' Lets the user pick one of an owner's properties from a grid and copies it, with its values, into
' two DataTables that the caller passes in. LoadPaneInternal stores the owner collection and both
' tables from loadArgs, and BindDataInternal shows the collection in the grid. Saving, whether by
' the Save command or by double-clicking a row, reads the selected grid row and refuses it if the
' Properties table already has a row with that Id. Otherwise it adds one property row and one
' value row per value, then closes the parent TaskForm with OK. The new property row is exposed
' through SelectedRow.
Option Explicit On

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Controls
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
Partial Public Class AddExistingPropertyPane
    Inherits GenericPane

#Region "Constants"


    ''' <summary>
    ''' Table and column names are used both as DataRow item keys and as the column in the
    ''' uniqueness filter; both tables use the column names Id, Description and Edited.
    ''' </summary>
    Private TABLES_Properties As Object = "Properties"
    Private TABLES_PROPERTIES_Id As Object = "Id"
    Private TABLES_PROPERTIES_Description As Object = "Description"
    Private TABLES_PROPERTIES_ValueType As Object = "ValueType"
    Private TABLES_PROPERTIES_Edited As Object = "Edited"

    Private TABLES_PropertiesValues As Object = "PropertiesValues"
    Private TABLES_PROPERTIESVALUES_Id As Object = "Id"
    Private TABLES_PROPERTIESVALUES_PropertyId As Object = "PropertyId"
    Private TABLES_PROPERTIESVALUES_Description As Object = "Description"
    Private TABLES_PROPERTIESVALUES_Edited As Object = "Edited"

#End Region

#Region "Private Member Variables"

    Private _OwnerProperties As PropertyEntityCollection
    Private _SelectedProperty As PropertyEntity

    Private _PropertiesDataTable As DataTable
    Private _PropertiesValuesDataTable As DataTable

    ''' <summary>
    ''' This is set only after a successful insert, so it stays Nothing if the pane is cancelled or
    ''' the Id check fails.
    ''' </summary>
    Private _SelectedRow As DataRow

#End Region

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property SelectedRow() As DataRow
        Get
            Return _SelectedRow
        End Get
    End Property

#End Region

#Region "BaseForm Overrides"

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        'Set this to True so that UpperPane, LowerPane, ITaskPane and BaseForm Async
        'Methods are enabled.
        IsAsyncMethod = True


        ' The expected order is owner collection, then Properties table, then PropertiesValues
        ' table; an argument of any other type makes DirectCast throw InvalidCastException.
        _OwnerProperties = DirectCast(loadArgs(0), PropertyEntityCollection)
        _PropertiesDataTable = DirectCast(loadArgs(1), DataTable)
        _PropertiesValuesDataTable = DirectCast(loadArgs(2), DataTable)
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal result As System.IAsyncResult)

        OwnerPropertiesDataGrid.DataSource = _OwnerProperties

    End Sub

#End Region

#Region "DataGridView Overrides"

    Protected Overrides Function SaveDataInternal() As Boolean

        Dim success As Boolean = True

        ' This must run before GetIsPropertyUnique and InsertDataIntoTables, because both read
        ' _SelectedProperty.
        _SelectedProperty = CType(OwnerPropertiesDataGrid.GetRow.DataRow, PropertyEntity)

        ' Only the Id is compared; a row with the same Description but a different Id still counts
        ' as unique.
        success = GetIsPropertyUnique()

        If success Then
            InsertDataIntoTables()
        Else
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Add property", "Unable to add property", "An entry with the same name already exists.")
        End If

        Return success

    End Function

    Private Function GetIsPropertyUnique() As Boolean

        Dim propertyUnique As Boolean = True

        ' With an empty table no filter runs and the result stays True.
        If _PropertiesDataTable.Rows.Count > 0 Then

            'Check for existing items
            Dim filterCondition As New FilterCondition(TABLES_PROPERTIES_Id, FilterCondition.EqualityCondition.Equal, _SelectedProperty.Id)
            ' The FilterCondition is turned into a string expression for DataTable.Select; for
            ' example, if the selected Id is 7 and the table already holds Id 7, one row matches
            ' and the property is not unique.
            Dim filteredRows() As DataRow = _PropertiesDataTable.Select(Basic.AsString(filterCondition))

            propertyUnique = (filteredRows.Length <= 0)
        End If

        Return propertyUnique

    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "Add Existing Property"
    End Function

#End Region

#Region "Insert Data"

    Private Sub InsertDataIntoTables()

        'Insert the property
        Dim newPropertyDataRow As DataRow = _PropertiesDataTable.NewRow

        With newPropertyDataRow
            .Item(TABLES_PROPERTIES_Id) = _SelectedProperty.Id
            .Item(TABLES_PROPERTIES_Description) = _SelectedProperty.Description
            .Item(TABLES_PROPERTIES_ValueType) = _SelectedProperty.Type
            ' The new property row is flagged Edited = True, while its value rows below are
            ' flagged False.
            .Item(TABLES_PROPERTIES_Edited) = True
        End With

        _PropertiesDataTable.Rows.Add(newPropertyDataRow)

        _SelectedRow = newPropertyDataRow

        'Insert the property values
        Dim newPropertyValueDataRow As DataRow
        Dim propertyValueEntities As PropertyValueEntityCollection = _SelectedProperty.PropertiesValues
        Dim propertyValueEntity As PropertyValueEntity

        ' One row is added per value entity; an empty collection adds only the property row, and
        ' value Ids are not checked against existing rows.
        For Each propertyValueEntity In propertyValueEntities
            newPropertyValueDataRow = _PropertiesValuesDataTable.NewRow

            With newPropertyValueDataRow
                .Item(TABLES_PROPERTIESVALUES_Id) = propertyValueEntity.Id
                ' Each value row carries the selected property's Id, which links it to the
                ' property row added above.
                .Item(TABLES_PROPERTIESVALUES_PropertyId) = _SelectedProperty.Id
                .Item(TABLES_PROPERTIESVALUES_Description) = propertyValueEntity.Description
                .Item(TABLES_PROPERTIESVALUES_Edited) = False
            End With

            _PropertiesValuesDataTable.Rows.Add(newPropertyValueDataRow)
        Next

    End Sub


#End Region

#Region "Event Handlers"

    Private Sub SaveCurrentPane()
        ' The modal result is set to OK only when SaveData reports success; on failure the pane
        ' stays open for another choice.
        If SaveData() Then
            CType(ParentForm, TaskForm).SetModalResult(DialogResult.OK)
        End If
    End Sub

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick

        Dim command As Janus.Windows.UI.CommandBars.UICommand = e.Command
        Dim taskForm As TaskForm

        Select Case command.Key

            Case COMMAND_Save

                SaveCurrentPane()

            Case COMMAND_Close

                ' ParentForm must be a TaskForm, otherwise CType throws; Cancel is set before
                ' Close so the caller sees a cancelled result.
                taskForm = CType(ParentForm, TaskForm)

                taskForm.SetModalResult(DialogResult.Cancel)

                taskForm.Close()

        End Select

    End Sub

    Private Sub OwnerPropertiesDataGrid_RowDoubleClick(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles OwnerPropertiesDataGrid.RowDoubleClick
        ' A double-click follows the same save path as the Save command.
        SaveCurrentPane()
    End Sub

#End Region


End Class
End Namespace
