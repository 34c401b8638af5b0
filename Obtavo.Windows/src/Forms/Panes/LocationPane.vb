' Edits one location entity inside a task pane. LoadPaneInternal stores the location and its
' parent from the load arguments. BindDataInternal copies the entity's fields and the
' non-warehouse location types into the controls, and SaveDataInternal validates the type and name
' before writing the controls back to the entity. Editing height, width or depth recomputes the
' total size as their product, while editing the total directly marks it user-defined; that flag
' is carried from bind to save in _TotalLocationSizeIsUserDefined.
Imports Obtavo.BusinessLogic
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX
Imports Obtavo.Windows.Forms.TaskBroadcaster

Namespace Forms.Panes
Public Class LocationPane


#Region "Class Level Variables"

    ''' <summary>
    ''' The entity being edited, set in LoadPaneInternal and read back through TreeLocation by
    ''' binding and saving.
    ''' </summary>
    Private _Location As LocationEntity

    ''' <summary>
    ''' Parent of the edited location, taken from the second load argument.
    ''' </summary>
    Private _ParentLocation As LocationEntity

    ''' <summary>
    ''' True when the total size was typed directly rather than computed from the dimensions. It is
    ''' loaded from the entity, cleared by CalculateTotalLocationSize, set by editing the total box,
    ''' and written back on save.
    ''' </summary>
    Private _TotalLocationSizeIsUserDefined As Boolean

#End Region

#Region "Properties"

    Public ReadOnly Property TreeLocation() As LocationEntity
        Get
            Return _Location
        End Get
    End Property

#End Region

#Region "Constructor"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Overridden Methods"

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        Me.IsAsyncMethod = True

        ' loadArgs must hold the location at index 0 and the parent at index 1. Fewer than two
        ' elements throws, and a value of another type fails the CType cast.
        Dim location As LocationEntity = CType(loadArgs(0), LocationEntity)

        Dim parent As LocationEntity = CType(loadArgs(1), LocationEntity)

        _Location = location
        _ParentLocation = parent

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

        ' Only non-warehouse-zone types are listed, matching the ZoningType that SaveDataInternal
        ' gives to a newly typed type.
        LocationTypeEntityMultiColumnCombo.DataSource = LocationTypeEntity.GetLocationTypes(LocationTypeEntity.LocationZoningType.NotWarehouseZone)
        LocationTypeEntityMultiColumnCombo.Focus()

        Dim location As LocationEntity = TreeLocation
        NameEditBox.Text = location.Name
        DescriptionEditBox.Text = location.Description
        HeightNumericEditBox.Text = location.Height
        DepthNumericEditBox.Text = location.Length
        WidthNumericEditBox.Text = location.Width

        Dim totalsize As Decimal
        totalsize = location.TotalLocationSize
        ' The second box shows the total divided by 1728, so a total of 3456 appears as 2.
        TotalLocationSizeNumEditBox.Text = totalsize
        TotalLocationSizeCFEditBox.Text = totalsize / 1728
        _TotalLocationSizeIsUserDefined = location.TotalLocationSizeIsUserDefined


        LocationTypeEntityMultiColumnCombo.DisplayMember = "Description"
        LocationTypeEntityMultiColumnCombo.ValueMember = "Id"

        ' The selection is cleared first, so a location whose type is new shows the placeholder
        ' text rather than a leftover row.
        LocationTypeEntityMultiColumnCombo.SelectedIndex = -1
        
        If Not location Is Nothing AndAlso Not location.LocationType.IsNew Then
            ' An existing type is selected by its Id, which matches the ValueMember set above.
            LocationTypeEntityMultiColumnCombo.Value = location.LocationType.Id
        Else
            LocationTypeEntityMultiColumnCombo.Text = EMPTYCOMBO_TEXT
        End If


        LocationTypeEntityMultiColumnCombo.Select()

    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "LOCATION"
    End Function

    Protected Overrides Function SaveDataInternal() As Boolean

        Dim location As LocationEntity = TreeLocation


        ''''location type'''''

        Dim locationtype As LocationTypeEntity

        ' An empty combo value means no type was chosen, so the save stops with a warning before
        ' the entity is changed.
        If Basic.IsEmpty(LocationTypeEntityMultiColumnCombo.Value) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Location", "The location cannot be saved", "Please specify the location type for this location")
            Return False
        Else


            ' These fields are assigned before the uniqueness checks, so a failed check returns
            ' False after the entity has already been updated.
            location.Name = NameEditBox.Text
            location.Description = DescriptionEditBox.Text
            location.Height = HeightNumericEditBox.Value
            location.Length = DepthNumericEditBox.Value
            location.Width = WidthNumericEditBox.Value

            location.TotalLocationSize = TotalLocationSizeNumEditBox.Value
            location.TotalLocationSizeIsUserDefined = _TotalLocationSizeIsUserDefined


            ' An Integer value is an Id picked from the list, so the type is referenced by that
            ' Id. Otherwise the typed text becomes the name of a new type.
            If TypeOf LocationTypeEntityMultiColumnCombo.Value Is Integer Then

                Dim id As Integer = Basic.AsInteger(LocationTypeEntityMultiColumnCombo.Value)
                locationtype = New LocationTypeEntity(id)

            Else

                locationtype = New LocationTypeEntity
                locationtype.Name = LocationTypeEntityMultiColumnCombo.Text
                locationtype.ZoningType = LocationTypeEntity.LocationZoningType.NotWarehouseZone

                ' When CheckUniqueness returns True, the save stops with a duplicate-name warning.
                If locationtype.CheckUniqueness Then
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Location Type", "The location type cannot be saved", "A location type with the same name already exists.", "Please enter a unique name for this location type.")
                    Return False
                End If

                ' The entity returned by the combo helper replaces the local one, so the location
                ' receives whatever the helper returns.
                locationtype = UpdateComboData(LocationTypeEntityMultiColumnCombo, locationtype)

            End If

            location.LocationType = locationtype

            ' The same convention applies to the location itself: a True result blocks the save.
            If location.CheckUniqueness Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Location", "The location cannot be saved", "A location with the same name already exists.", "Please enter a unique name for this location.")
                Return False
            End If

            Return True

        End If

    End Function

#End Region

#Region "Methods"

    ''' <summary>
    ''' Does nothing while IsInitializing is True. For example, height 12, width 24 and depth 6 give
    ''' a total of 1728, which the second box shows as 1.
    ''' </summary>
    Private Sub CalculateTotalLocationSize()

        If Not IsInitializing Then
            Dim location As LocationEntity = TreeLocation
            Dim totalsize As Decimal
            totalsize = HeightNumericEditBox.Value * WidthNumericEditBox.Value * DepthNumericEditBox.Value
            ' The flag is cleared after the total box is updated, so it ends False even if that
            ' update raises the total box's change handler.
            TotalLocationSizeNumEditBox.Value = totalsize
            TotalLocationSizeCFEditBox.Value = totalsize / 1728
            _TotalLocationSizeIsUserDefined = False
        End If

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                If SaveData() Then
                    ' The parent form is cast to TaskForm, so the cast throws if the pane is
                    ' hosted in any other form. The form closes with OK only when SaveData
                    ' succeeds.
                    With CType(Me.ParentForm, TaskForm)
                        .SetModalResult(DialogResult.OK)
                        .Close()
                    End With
                End If
            Case COMMAND_Close
                With CType(Me.ParentForm, TaskForm)
                    ' Close always ends the dialog with Cancel, without saving.
                    .SetModalResult(DialogResult.Cancel)
                    .Close()
                End With
        End Select
    End Sub

    Private Sub HeightNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeightNumericEditBox.ValueChanged
        CalculateTotalLocationSize()
    End Sub

    Private Sub WidthNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthNumericEditBox.ValueChanged
        CalculateTotalLocationSize()
    End Sub

    Private Sub DepthNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepthNumericEditBox.ValueChanged
        CalculateTotalLocationSize()
    End Sub

    ''' <summary>
    ''' A direct edit of the total marks it user-defined and updates the second box only, leaving
    ''' the dimensions as they are. For example, typing 5184 shows 3.
    ''' </summary>
    Private Sub TotalLocationSizeNumEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalLocationSizeNumEditBox.ValueChanged

        _TotalLocationSizeIsUserDefined = True

        Dim totalsize As Decimal
        totalsize = TotalLocationSizeNumEditBox.Value
        TotalLocationSizeCFEditBox.Value = totalsize / 1728

    End Sub


    Private Sub LocationTypeEntityMultiColumnCombo_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationTypeEntityMultiColumnCombo.ImageClicked
        ' Clicking the combo's image opens the shared item editor for location types.
        EditComboBoxItems(LocationTypeEntityMultiColumnCombo, GetType(LocationTypeEntity), "Location Type", "Location Types")
    End Sub

    Private Sub LocationTypeEntityMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles LocationTypeEntityMultiColumnCombo.ValueSelected
        ' Picking a type from the list marks the pane as modified.
        IsModified = True
    End Sub

#End Region

End Class
End Namespace
