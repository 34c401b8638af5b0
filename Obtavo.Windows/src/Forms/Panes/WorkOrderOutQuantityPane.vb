' Edits the expected and actual quantities of one work order entry, counted both as packages and
' as single items, plus remarks, entry date, condition, location and post type. LoadPaneInternal
' stores the entry and the carton ratio, and RefreshDataInternal fills the controls through
' LoadEntryData. While the boxes load, four flags stop their TextChanged handlers from converting.
' After loading, each handler converts packages to items by multiplying by the ratio, and items to
' packages by dividing by it. SaveDataInternal writes the controls back, capping each actual
' quantity at its expected quantity.
Imports System
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class WorkOrderOutQuantityPane

    ''' <summary>
    ''' The entry being edited, taken from the first load argument; every other method reads or
    ''' writes through it.
    ''' </summary>
    Private WithEvents _Entry As WorkOrderEntryEntity

    ''' <summary>
    ''' Each flag belongs to one quantity box. While a flag is True, the next positive change in its
    ''' box only clears the flag, so loaded values are not converted.
    ''' </summary>
    Private _LoadItemComplete As Boolean = True
    Private _LoadPackageComplete As Boolean = True
    Private _LoadActualItemComplete As Boolean = True
    Private _LoadActualPackageComplete As Boolean = True

    Private _ToUpdate As Boolean = False
    ''' <summary>
    ''' The item-to-package conversion factor, taken once from the entry's master carton at load.
    ''' The handlers use this, not the entry's own Ratio that is shown in RatioEditBox.
    ''' </summary>
    Private _Ratio As Integer = 0

    Public ReadOnly Property Entry() As WorkOrderEntryEntity
        Get
            Return _Entry
        End Get
    End Property

    ''' <summary>
    ''' Expects loadArgs(0) to be a WorkOrderEntryEntity; any other value makes the CType fail.
    ''' Binds the post type list by its Id so that LoadEntryData can select the entry's post type.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
        IsAsyncMethod = False

        _Entry = CType(loadArgs(0), WorkOrderEntryEntity)
        _Ratio = _Entry.MasterCarton.Ratio
        Me.IntegerUpDownExpectedPackageQuantity.Focus()
        Me.IntegerUpDownExpectedItemQuantity.Focus()

        PostTypeUiComboBox.DataSource = WorkOrderEntryPostType.GetWorkOrderEntryPostTypes()
        PostTypeUiComboBox.DisplayMember = "name"
        PostTypeUiComboBox.ValueMember = "Id"
    End Sub

    ''' <summary>
    ''' Raises all four flags before any box is filled and lowers them only at the end, so text set
    ''' here does not start a package/item conversion.
    ''' </summary>
    Private Sub LoadEntryData()
        _LoadItemComplete = True
        _LoadPackageComplete = True
        _LoadActualItemComplete = True
        _LoadActualPackageComplete = True
        RatioEditBox.Text = _Entry.Ratio
        IntegerUpDownExpectedItemQuantity.Text = _Entry.ExpectedItemQuantity
        ' Item boxes step by the entry ratio, so one spin moves by a whole package's worth of
        ' items.
        IntegerUpDownExpectedItemQuantity.Increment = _Entry.Ratio

        ' A positive loaded quantity becomes the ceiling, so the user can only lower it. Zero
        ' leaves the box bounded only by Integer.MaxValue.
        If _Entry.ExpectedItemQuantity > 0 Then
            IntegerUpDownExpectedItemQuantity.Maximum = _Entry.ExpectedItemQuantity
        Else
            IntegerUpDownExpectedItemQuantity.Maximum = Integer.MaxValue
        End If
        IntegerUpDownExpectedItemQuantity.Minimum = 0

        IntegerUpDownExpectedItemQuantity.ReadOnly = False

        IntegerUpDownExpectedPackageQuantity.Text = _Entry.ExpectedQuantity
        IntegerUpDownExpectedPackageQuantity.Increment = 1

        If _Entry.ExpectedQuantity > 0 Then
            IntegerUpDownExpectedPackageQuantity.Maximum = _Entry.ExpectedQuantity
        Else
            IntegerUpDownExpectedPackageQuantity.Maximum = Integer.MaxValue
        End If
        IntegerUpDownExpectedPackageQuantity.Minimum = 0

        IntegerUpDownExpectedPackageQuantity.ReadOnly = False

        IntegerUpDownActualItemQuantity.Text = _Entry.ActualItemQuantity
        IntegerUpDownActualItemQuantity.Increment = _Entry.Ratio

        ' CBool is True for any non-zero value, so here a negative quantity also becomes the
        ' maximum, unlike the > 0 test used for the expected boxes.
        If CBool(_Entry.ActualItemQuantity) Then
            IntegerUpDownActualItemQuantity.Maximum = _Entry.ActualItemQuantity
        Else
            IntegerUpDownActualItemQuantity.Maximum = Integer.MaxValue
        End If
        IntegerUpDownActualItemQuantity.Minimum = 0

        IntegerUpDownActualItemQuantity.ReadOnly = False

        IntegerUpDownActualPackageQuantity.Text = _Entry.ActualQuantity
        IntegerUpDownActualPackageQuantity.Increment = 1

        If _Entry.ActualQuantity <> 0 Then
            IntegerUpDownActualPackageQuantity.Maximum = _Entry.ActualQuantity
        Else
            IntegerUpDownActualPackageQuantity.Maximum = Integer.MaxValue
        End If
        IntegerUpDownActualPackageQuantity.Minimum = 0

        IntegerUpDownActualPackageQuantity.ReadOnly = False

        RemarksEditBox.Text = _Entry.Remarks

        If _Entry.PostType IsNot Nothing Then
            PostTypeUiComboBox.Value = _Entry.PostType.Id
        End If
        EntryDateEditBox.Text = _Entry.EntryCreationDate

        ConditionEditBox.Text = _Entry.ConditionType.Name
        If Not Basic.IsEmpty(_Entry.Location) Then
            LocationEditBox.Text = _Entry.Location.LocationPath
        End If
        ' From here on, positive edits in any box convert into its partner box.
        _LoadItemComplete = False
        _LoadPackageComplete = False
        _LoadActualItemComplete = False
        _LoadActualPackageComplete = False
    End Sub

    ''' <summary>
    ''' Refreshing always rebuilds every control from the entry, which discards unsaved edits.
    ''' </summary>
    Protected Overrides Sub RefreshDataInternal(ByVal ParamArray args() As Object)
        LoadEntryData()
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

    End Sub

    ''' <summary>
    ''' Expected values are written before the actual ones, so the caps below compare against the
    ''' edited expected values.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean
        _Entry.ExpectedItemQuantity = CDec(IntegerUpDownExpectedItemQuantity.Value)
        _Entry.ExpectedQuantity = IntegerUpDownExpectedPackageQuantity.Value
        _Entry.ActualItemQuantity = CDec(IntegerUpDownActualItemQuantity.Value)
        _Entry.ActualQuantity = IntegerUpDownActualPackageQuantity.Value

        ' Validation for quantity
        If _Entry.ActualQuantity > _Entry.ExpectedQuantity Then
            ' Caps actual packages at expected, for example expected 10 and actual 12 save as 10.
            _Entry.ActualQuantity = _Entry.ExpectedQuantity
        End If

        ' Items are capped the same way, separately, so actual items and actual packages can end
        ' up no longer matching the ratio.
        If _Entry.ActualItemQuantity > _Entry.ExpectedItemQuantity Then
            _Entry.ActualItemQuantity = _Entry.ExpectedItemQuantity
        End If

        _Entry.Remarks = RemarksEditBox.Text
        _Entry.EntryCreationDate = EntryDateEditBox.Text

        _Entry.ConditionType.Name = ConditionEditBox.Text
        _Entry.Location.Name = LocationEditBox.Text
        'add post type
        If PostTypeUiComboBox.Value > -1 Then
            ' The post type changes only when the combo holds a value above -1; otherwise the
            ' existing post type stays.
            _Entry.PostType = New WorkOrderEntryPostType(CInt(PostTypeUiComboBox.Value))
        End If


        ' Always returns True, so a save started from the command bar closes the form.
        Return True
    End Function

    ''' <summary>
    ''' Builds one identifier per entry from its UpdateId, for example UpdateId 5 gives "ENTRY_5".
    ''' </summary>
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim editingAsset As WorkOrderEntryEntity = CType(loadArgs(0), WorkOrderEntryEntity)
        Return "ENTRY_" & editingAsset.UpdateId.ToString
    End Function

    ''' <summary>
    ''' Save closes the owning TaskForm with OK only when SaveData succeeds. Close always closes it
    ''' with Cancel and keeps the entry unchanged.
    ''' </summary>
    Private Sub UiCommandBarAsset_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarAsset.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                If SaveData() Then
                    Dim owningForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    owningForm.SetModalResult(System.Windows.Forms.DialogResult.OK)
                    owningForm.Close()
                End If

            Case COMMAND_Close
                Dim owningForm As TaskForm = CType(Me.ParentForm, TaskForm)
                owningForm.SetModalResult(System.Windows.Forms.DialogResult.Cancel)
                owningForm.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Packages to items, for example ratio 12 and 3 packages give 36 items. A ratio of 0 gives 0
    ''' items.
    ''' </summary>
    Private Sub IntegerUpDownExpectedPackageQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegerUpDownExpectedPackageQuantity.TextChanged
        If IntegerUpDownExpectedPackageQuantity.Value > 0 Then
            ' The first positive change seen by this box while values load only clears this flag
            ' and is not converted. The actual package box keeps its own flag.
            If _LoadPackageComplete Then
                _LoadPackageComplete = False
            Else
                IntegerUpDownExpectedItemQuantity.Value = _Ratio * IntegerUpDownExpectedPackageQuantity.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Items to packages, rounded by CInt to the nearest whole number with ties to even: with ratio
    ''' 12, 30 items give 2 and 42 give 4. The ratio test prevents division by zero.
    ''' </summary>
    Private Sub IntegerUpDownExpectedItemQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegerUpDownExpectedItemQuantity.TextChanged
        If IntegerUpDownExpectedItemQuantity.Value > 0 Then
            If _LoadItemComplete Then
                _LoadItemComplete = False
            Else
                If _Ratio > 0 Then
                    IntegerUpDownExpectedPackageQuantity.Value = CInt(IntegerUpDownExpectedItemQuantity.Value / _Ratio)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the expected package handler for the actual quantities, using its own flag.
    ''' </summary>
    Private Sub IntegerUpDownActualPackageQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegerUpDownActualPackageQuantity.TextChanged
        If IntegerUpDownActualPackageQuantity.Value > 0 Then
            If _LoadActualPackageComplete Then
                _LoadActualPackageComplete = False
            Else
                IntegerUpDownActualItemQuantity.Value = _Ratio * IntegerUpDownActualPackageQuantity.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the expected item handler; with ratio 12, 18 items give 2 packages, because 1.5
    ''' rounds to the even number.
    ''' </summary>
    Private Sub IntegerUpDownActualItemQuantity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegerUpDownActualItemQuantity.TextChanged
        If IntegerUpDownActualItemQuantity.Value > 0 Then
            If _LoadActualItemComplete Then
                _LoadActualItemComplete = False
            Else
                If _Ratio > 0 Then
                    IntegerUpDownActualPackageQuantity.Value = CInt(IntegerUpDownActualItemQuantity.Value / _Ratio)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the pane as changed when a post type is picked.
    ''' </summary>
    Private Sub PostTypeUiComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PostTypeUiComboBox.ValueSelected
        IsModified = True
    End Sub
End Class
End Namespace
