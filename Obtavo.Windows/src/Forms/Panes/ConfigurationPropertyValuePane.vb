' Lets the user pick one property value for a configuration row and writes the choice back into
' that row. Loading keeps the row and the list of choices and sets the title. Binding fills the
' combo box and preselects the row's current value. The command bar saves, cancels or clears, and
' reports the outcome to the hosting TaskForm as a modal result.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Dialogs
Imports Obtavo.Windows.Forms.Dialogs.MessageBoxConstants
Imports Obtavo.Windows.Forms.Properties

Namespace Forms.Panes
    Public Class ConfigurationPropertyValuePane
        Inherits GenericPane

        Private TABLES_Configuration = "Configuration"
        Private TABLES_CONFIGURATION_PropertyId = "PropertyId"
        Private TABLES_CONFIGURATION_PropertyDescription = "PropertyDescription"
        ''' <summary>
        ''' A non-empty PropertyValueId marks a row that already has a value, so the pane opens in
        ''' edit mode rather than add mode.
        ''' </summary>
        Private TABLES_CONFIGURATION_PropertyValueId = "PropertyValueId"
        Private TABLES_CONFIGURATION_PropertyValueDescription = "PropertyValueDescription"

        Protected Const COMMAND_KEY_Clear = "CommandClear"

        Private _PropertyValues As PropertyValueEntityCollection
        Private _SelectedRow As DataRow

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' loadArgs(0) must be the DataRow and loadArgs(1) the PropertyValueEntityCollection; a
        ''' shorter array throws before the title is set.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True
            _SelectedRow = loadArgs(0)
            _PropertyValues = loadArgs(1)

            If Not Basic.IsEmpty(_SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueId)) Then
                Me.Title = "Edit Property Value"
            Else
                Me.Title = "Add Property Value"
            End If
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            Me.PropertyValuesComboBox.DataSource = _PropertyValues
            ' Only an existing id is preselected; a new row leaves the combo as binding set it.
            If Not Basic.IsEmpty(_SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueId)) Then
                Me.PropertyValuesComboBox.Value = _SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueId)
            End If
        End Sub

        Protected Overloads Overrides Function SaveDataInternal() As Boolean
            Dim retVal As Boolean = True
            ' Id and description are written as a pair so they stay consistent; with no selection
            ' both become DBNull, and the result is True either way.
            If Not Basic.IsNull(Me.PropertyValuesComboBox.SelectedItem) Then
                Dim propertyValue As PropertyValueEntity = Me.PropertyValuesComboBox.SelectedItem
                _SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueId) = propertyValue.Id
                _SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueDescription) = propertyValue.Description
            Else
                _SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueId) = DBNull.Value
                _SelectedRow.Item(TABLES_CONFIGURATION_PropertyValueDescription) = DBNull.Value
            End If
            Return retVal
        End Function

        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "Property Value"
        End Function

        Private Sub UiCommandBarLocations_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Save
                    ' OK is reported only when the inherited SaveData returns True; otherwise no
                    ' modal result is set.
                    If SaveData() Then
                        CType(Me.ParentForm, Obtavo.Windows.TaskForm).SetModalResult(System.Windows.Forms.DialogResult.OK)
                    End If

                Case COMMAND_Close
                    ' Requires the pane to be hosted in a TaskForm; the Cancel result is set
                    ' before Close.
                    Dim taskFormObj As Obtavo.Windows.TaskForm = CType(Me.ParentForm, Obtavo.Windows.TaskForm)
                    taskFormObj.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                    taskFormObj.Close()

                Case COMMAND_KEY_Clear
                    ' Clearing changes only the combo; the row is updated only if the user then
                    ' saves.
                    Me.PropertyValuesComboBox.Clear()
            End Select
        End Sub
    End Class

End Namespace
