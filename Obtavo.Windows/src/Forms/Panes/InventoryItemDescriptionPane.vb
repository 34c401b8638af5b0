' Edits one culture-specific description value in a pane. Loading takes the value, a shared
' hashtable of description lists keyed by culture id, and an optional list of cultures to leave
' out, then fills the culture and description combo boxes. The hashtable works as a cache: the
' first time a culture is shown, its list is fetched from the current owner, and later uses of
' that culture reuse it. Saving writes the chosen culture and the typed text back onto the value,
' and the command bar turns Save and Close into the task form's modal result.
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Public Class InventoryItemDescriptionPane
    Inherits GenericPane

    Private _StringValue As StringValueType
    Private _Descriptions As Hashtable
    Private _ExcludeList() As String

    Public ReadOnly Property StringValue() As StringValueType
        Get
            Return _StringValue
        End Get
    End Property

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        ' This is here to allow the pane to work with data-binding retrieval.
        IsAsyncMethod = True

        ' loadArgs must hold the value first and the hashtable second. A third item is read only
        ' when exactly three are passed; otherwise _ExcludeList stays Nothing.
        _StringValue = CType(loadArgs(0), StringValueType)
        _Descriptions = CType(loadArgs(1), Hashtable)
        If loadArgs.Length = 3 Then
            _ExcludeList = CType(loadArgs(2), String())
        End If

        LoadData()
    End Sub

    Protected Sub LoadData()
        ' Determine the language we will display.
        CultureMultiComboBox.DataSource = CultureEntity.GetCultures(_ExcludeList)
        MainDescriptionComboBox.DisplayMember = "Description"
        MainDescriptionComboBox.ValueMember = "Id"
        ' If the entity is null then we should prompt the user for the language code.
        ' that we'll use this pane to add this entity with.
        If Common.Basic.IsEmpty(_StringValue.Description) Then
            ' Prompt the user for the language code.
            Exit Sub
        Else
            ' When a description already exists, the culture is set and the combo box locked, so
            ' only the text can be edited.
            CultureMultiComboBox.Value = StringValue.CultureId
            CultureMultiComboBox.Enabled = False
            If Not _Descriptions.ContainsKey(StringValue.CultureId) Then _
                _Descriptions.Add(StringValue.CultureId, _
                       AppUser.CurrentOwner.GetDescriptionsString(New System.Globalization.CultureInfo(StringValue.CultureId), Nothing, New String() {}))
            MainDescriptionComboBox.DataSource = _Descriptions.Item(StringValue.CultureId)
            MainDescriptionComboBox.Text = _StringValue.Description
        End If
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' Do nothing here as we want to make sure the last selected culture matches the description.
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        ' Do nothing here.
    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean
        ' The culture is stored as a string, the same form that keys the description cache.
        StringValue.CultureId = CStr(CultureMultiComboBox.Value)
        StringValue.Description = MainDescriptionComboBox.Text
        Return True
    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "Description"
    End Function

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                ' Both branches cast ParentForm to TaskForm, so the pane must be hosted in one.
                ' Save sets OK only when SaveData succeeds and does not call Close itself.
                If Me.SaveData Then
                    DirectCast(ParentForm, Obtavo.Windows.TaskForm).SetModalResult(System.Windows.Forms.DialogResult.OK)
                End If
            Case COMMAND_Close
                DirectCast(ParentForm, Obtavo.Windows.TaskForm).SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                ParentForm.Close()
        End Select
    End Sub

    Private Sub CultureMultiComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles CultureMultiComboBox.ValueSelected
        ' Picking a culture marks the pane modified and swaps the description list to that
        ' culture, fetching and caching it on first use.
        IsModified = True
        If Not _Descriptions.Contains(CultureMultiComboBox.Value) Then _
            _Descriptions.Add(CultureMultiComboBox.Value, _
               AppUser.CurrentOwner.GetDescriptionsString(New System.Globalization.CultureInfo(CStr(CultureMultiComboBox.Value)), Nothing, New String() {}))
        MainDescriptionComboBox.DataSource = _Descriptions.Item(CultureMultiComboBox.Value)
    End Sub
End Class
End Namespace
