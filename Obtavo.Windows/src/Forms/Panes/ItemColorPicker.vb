Namespace Forms.Panes
Partial Public Class ItemColorPicker
    Inherits GenericPane

    ''' <summary>
    ''' Builds the OK and Cancel command bar above the colour palette.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private _SelectedTable As DataTable
    Private _SelectedRow As DataRow
    Private _PropertyId As Integer

    ''' <summary>
    ''' The property value row that holds the chosen colour once OK closes the pane.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow
        Get
            Return _SelectedRow
        End Get
    End Property

#Region " Pane Management "

    ''' <summary>
    ''' loadArgs(0) is the property values table; loadArgs(1) is the value row to change or the id
    ''' of the property a new value is added to.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = False
        _SelectedTable = DirectCast(loadArgs(0), DataTable)
        If TypeOf loadArgs(1) Is DataRow Then
            _SelectedRow = DirectCast(loadArgs(1), DataRow)
        Else
            _PropertyId = CInt(loadArgs(1))
        End If
    End Sub

#End Region

    ''' <summary>
    ''' OK writes the colour's name into the value row (a new row gets the next free negative id)
    ''' and closes with OK; Cancel closes without a change.
    ''' </summary>
    Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Dim parentForm As TaskForm = CType(Me.ParentForm, TaskForm)
        If e.Command.Key = COMMAND_Save Then
            If _SelectedRow Is Nothing Then
                _SelectedRow = _SelectedTable.NewRow()
                _SelectedRow("Id") = Math.Min(-1, AsInteger(_SelectedTable.Compute("MIN(Id)", Nothing), 0) - 1)
                _SelectedRow("PropertyId") = _PropertyId
                _SelectedRow("Edited") = False
                _SelectedRow("Description") = ConfigurationUiColorPicker.SelectedColor.Name
                _SelectedTable.Rows.Add(_SelectedRow)
            Else
                _SelectedRow("Description") = ConfigurationUiColorPicker.SelectedColor.Name
                _SelectedRow("Edited") = True
            End If
            parentForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
        End If
        parentForm.Close()
    End Sub


End Class
End Namespace
