#Region " Imports "

Imports System.ComponentModel
Imports Janus.Windows.GridEX
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms

#End Region

Namespace Forms.Panes

Partial Public Class ItemCategoryPane

    Inherits GenericPane

#Region " Private Variables "

    ' Objects
    Private _LocalCategory As CategoryEntity
    Private _ParentCategory As CategoryEntity
    Private _PropertiesSetsCollection As PropertySetEntityCollection
    Private _LocalPropertiesSets As PropertySetEntityCollection

    ' DataSet
    Private _PropertiesSetsDataSet As CommonDataSet

    ' ArrayList
    Private _RemovedPropertiesSets As ArrayList 'ArrayList - the properties set that are removed from the local copy

    ' Enumerator
    Private _CategoryState As CategoryState = CategoryState.None

    ' Others
    Private _CurrentCatNode As DataBoundNode
    Private _Owner As OwnerEntity
    Private _LocalDefaultPropertySet As PropertySetEntity

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property LocalCategory() As CategoryEntity
        Get
            Return _LocalCategory
        End Get
    End Property

    Public ReadOnly Property LocalPropertySets() As PropertySetEntityCollection
        Get
            Return _LocalPropertiesSets
        End Get
    End Property

#End Region

#Region "PaneBase Overrides"

#Region "Protected Methods"

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        IsAsyncMethod = True

        ' This is reset on every load, so it only becomes true after a save on this pane.
        CategoryEntity.ChangeCategoryCollection = False

        _Owner = AppUser.CurrentOwner

        ' Local Copies of the objects
        If Not IsEmpty(loadArgs(0)) Then
            ' When the first argument is empty, the state stays None, which is loaded and bound
            ' like Edit.
            _CategoryState = CType(loadArgs(0), CategoryState)
        End If

        ' Add expects (state, parent). Other states expect (state, category, parent).
        If _CategoryState = CategoryState.Add Then
            _ParentCategory = CType(loadArgs(1), CategoryEntity)
            _LocalCategory = CategoryEntity.CreateItemCategory(_Owner)
        Else
            _LocalCategory = CType(loadArgs(1), CategoryEntity)
            _ParentCategory = CType(loadArgs(2), CategoryEntity)
            'Save the Default Property Set
            _LocalDefaultPropertySet = _LocalCategory.DefaultPropertySet
        End If

        ' Sets the Title of the Window
        If _CategoryState = CategoryState.Add Then
            Title = "Add Category"
        Else
            Title = "Edit Category - " & _LocalCategory.Description
        End If

        ' Others
        _RemovedPropertiesSets = New ArrayList()

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

        If _CategoryState = CategoryState.Add Then

            ' Adds the generic property set to the category
            Dim propertySet As New PropertySetEntity
            propertySet.Description = "Generic Property Set"
            propertySet.Name = "Generic Property Set"

            ' Get the properties from the business logic
            Dim propCollection As PropertyEntityCollection = _Owner.DefaultProperties

            ' Add the properties to the property set
            For Each prop As PropertyEntity In propCollection
                ' Each entry is a new PropertyEntity built from the owner's property Id.
                propertySet.ConfigurationProperties.Add(New PropertyEntity(prop.Id))
            Next

            propertySet.Update()

            'Set the Property Set as default
            _LocalCategory.DefaultPropertySet = propertySet
            ' Both the category's default and the pending default point to the generic set.
            _LocalDefaultPropertySet = propertySet

            ' Add the property set to the category
            _LocalCategory.PropertySets.Add(propertySet)

        End If

        ' Get the properties sets that are currently associated with the the category
        _PropertiesSetsCollection = _LocalCategory.PropertySets

        ' Create a clone of the category's properties set collection
        _LocalPropertiesSets = _PropertiesSetsCollection.Select(Nothing)

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal ar As IAsyncResult)

        Dim tempCategory As CategoryEntity = LocalCategory

        ' None is bound the same way as Edit.
        If _CategoryState = CategoryState.Edit Or _CategoryState = CategoryState.None Then
            NameEditBox.Text = tempCategory.Description

            ' If the user is editing the Root Category, then it will not be allowed to modify its name
            NameEditBox.ReadOnly = (tempCategory.CategoryType = CategoryEntity.BuiltinCategoryType.RootCategory)
        End If

        PropertySetsDataGrid.DataSource = _LocalPropertiesSets
        SetButtonsEnabled()

    End Sub

    Private Sub SetButtonsEnabled()

        ' Edit needs at least one row.
        If PropertySetsDataGrid.RowCount > 0 Then
            CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandEdit1.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

        ' Remove needs at least two rows, so the last set always stays. For example, with 1 row
        ' Edit is enabled and Remove is disabled. SelectionChanged may disable Remove again for
        ' the default row.
        If PropertySetsDataGrid.RowCount > 1 Then
            CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If

    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean

        ' This is declared as Object because it holds whatever the parent's Update returns in Add
        ' mode.
        Dim result As Object = True

        ' Saves the new category name
        _LocalCategory.Description = NameEditBox.Text
        ' Name and Description both take the edited text.
        _LocalCategory.Name = NameEditBox.Text

        ' Add and None both take this branch. The parent is attached before the uniqueness check
        ' and detached again on both the duplicate and the Add paths.
        If _CategoryState <> CategoryState.Edit Then
            'Set the Parent Category
            _LocalCategory.ParentCategory = _ParentCategory
        End If

        ' CheckUniqueness returning True means a sibling already has this name. Saving then stops,
        ' the parent link set above is cleared again, the category is reloaded from its Id, and
        ' False keeps the pane open.
        If _LocalCategory.CheckUniqueness() Then

            ' Displays a Warning Message indicating that the user needs to modify the Category Name
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, _
                0, "Add/Edit Category", _
                "The category name cannot be saved", _
                New String() {"A category with the same name already exists on the same level on the tree.", _
                "Please enter a unique name for this category or use the existing one."})

            ' Removes the parent category
            _LocalCategory.ParentCategory = Nothing

            ' Reloads the local copy
            LocalCategory.Load(LocalCategory.Id, True)

            Return False

        Else

            ' In Add mode, the parent's local items and categories are cleared so that the
            ' parent's Update carries only this new category.
            If _CategoryState = CategoryState.Add Then

                ' Removes the parent category
                _LocalCategory.ParentCategory = Nothing

                ' Changes the statuses of the child objects to Active
                _LocalCategory.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                ' A category created here is always marked as a custom category.
                _LocalCategory.CategoryType = CategoryEntity.BuiltinCategoryType.CustomCategory

                ' Clears all the items and categories from the local copy of the parent category
                _ParentCategory.ClearItemsAndCategories()

                ' Only the current category is added to the local copy of the parent category
                _ParentCategory.Categories.Add(_LocalCategory)

                ' Removes the Property Set
                RemovePropertiesSetsFromCollection()

                ' Creates a new collection 
                InsertNewAndEditedPropertiesSetsToCollection()

                ' Sets the default property set of the new category
                _LocalCategory.DefaultPropertySet = _LocalDefaultPropertySet

                ' Updates the business entity before resolving the collection since the collection
                ' will only add or remove the items to the collection of the data access layer
                ' and still uses the information in the current local object
                result = _ParentCategory.Update()

                ' Resets the parent categories on the local copy
                _LocalCategory.ClearParentCategories(_ParentCategory)

            Else

                ' Removes the Property Set
                RemovePropertiesSetsFromCollection()

                ' Creates a new collection
                InsertNewAndEditedPropertiesSetsToCollection()

                ' Sets the default property set of the new category
                _LocalCategory.DefaultPropertySet = _LocalDefaultPropertySet

            End If

            ' Updates other collections
            _PropertiesSetsCollection.Update()

            ' Updates the business entity, since resolving the 
            ' collection depends on the current local object
            _LocalCategory.Update()

            ' In Edit or None, result is still the initial True. Only the Add path replaces it,
            ' with the parent's Update result.
            CategoryEntity.ChangeCategoryCollection = result

        End If

        Return result

    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs As Object()) As String
        Return "CATEGORY_" & AsString(CType(loadArgs(1), CategoryEntity).Id)
    End Function

#End Region

#End Region

#Region " Property Sets Functions "

    'Create a new Property Set Pane
    Private Sub AddNewPropertySet()

        ' Creates the Property Sets Pane
        Dim paneName As String = "Obtavo.Windows.Forms.Panes.PropertySetPane"
        Dim frm As PropertySetPane = CType(GenericPane.CreatePane(paneName, ParentPane), PropertySetPane)

        ' Opens the Property Sets Pane
        Dim modalResult As DialogResult = OpenModalPane(frm, _LocalPropertiesSets)

        If modalResult = DialogResult.OK Then

            If frm.IsDefaultPropertySet Then
                ' The new set becomes the default only when the pane reports it as the default.
                _LocalDefaultPropertySet = frm.PropertySet
            End If
            PropertySetsDataGrid.Refresh()

        End If

    End Sub

    Private Sub EditSelectedPropertySet()

        ' If there's no selected row in the datagrid, then return
        If IsEmpty(PropertySetsDataGrid.GetRow()) Then Return

        ' If the row is not a record then return
        If PropertySetsDataGrid.GetRow().RowType <> RowType.Record Then Return

        ' gets the selected row
        Dim selectedPropertySet As PropertySetEntity = CType(PropertySetsDataGrid.GetRow.DataRow, PropertySetEntity)

        ' Creates the Property Set Pane
        Dim paneName As String = "Obtavo.Windows.Forms.Panes.PropertySetPane"
        Dim frm As PropertySetPane = CType(GenericPane.CreatePane(paneName, ParentPane), PropertySetPane)

        ' Opens the Property Sets Pane
        Dim modalResult As DialogResult = OpenModalPane(frm, _LocalPropertiesSets, selectedPropertySet, _
                selectedPropertySet.Id = _LocalDefaultPropertySet.Id)

        If modalResult = DialogResult.OK Then
            ' A set can gain default status here, but unmarking the current default never clears
            ' it.
            If Not _LocalDefaultPropertySet.Id = frm.PropertySet.Id Then
                If frm.IsDefaultPropertySet Then
                    _LocalDefaultPropertySet = selectedPropertySet
                End If
            End If
            PropertySetsDataGrid.Refresh()
        End If

    End Sub

    Private Sub RemoveSelectedPropertySet()

        ' If there's no selected row in the datagrid, then return
        If IsEmpty(PropertySetsDataGrid.GetRow()) Then Return

        ' If the row is not a record then return
        If PropertySetsDataGrid.GetRow().RowType <> RowType.Record Then Return

        ' gets the selected row
        Dim selectedPropertySet As PropertySetEntity = CType(PropertySetsDataGrid.GetRow.DataRow, PropertySetEntity)

        If selectedPropertySet.CanDelete Then

            Dim answer As DialogResult = _
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, _
                MessageBoxDefaultButton.Button2, False, 0, "Remove Property Set", _
                "Are you sure you want to perform this action?", _
                New String() {"This action cannot be undone."})

            If answer = DialogResult.Yes Then
                ' Marks the Property Set for removal and removes it from the local copy
                _RemovedPropertiesSets.Add(selectedPropertySet.Id)
                _LocalPropertiesSets.Remove(selectedPropertySet)
                PropertySetsDataGrid.Refresh()
            End If
        Else
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                MessageBoxDefaultButton.Button1, False, 0, "Remove Property Set", _
                "Unable to remove property set", _
                New String() {"Default property sets and property sets that are in use may not be removed."})
        End If

    End Sub

    Private Sub RemovePropertiesSetsFromCollection()

        Dim tempId As Integer
        Dim tempPropertySet As PropertySetEntity

        If _RemovedPropertiesSets.Count > 0 Then
            For Each tempId In _RemovedPropertiesSets

                ' Ids that are not positive are skipped. Those sets are only removed from the
                ' local copy.
                If tempId > 0 Then
                    ' A new entity is built from the Id, so Contains and Remove must match by Id
                    ' for the removal to take effect.
                    tempPropertySet = New PropertySetEntity(tempId)
                    If _PropertiesSetsCollection.Contains(tempPropertySet) Then
                        _PropertiesSetsCollection.Remove(tempPropertySet)
                    End If
                End If

            Next
        End If

    End Sub

    Private Sub InsertNewAndEditedPropertiesSetsToCollection()

        Dim tempPropertySet, tempPropertySetCopy As PropertySetEntity

        ' Creates a new collection 
        For Each tempPropertySet In _LocalPropertiesSets
            If Not _PropertiesSetsCollection.Contains(tempPropertySet) Then
                ' A new entity carrying only the Id is added, not the local instance.
                tempPropertySetCopy = New PropertySetEntity(tempPropertySet.Id)
                _PropertiesSetsCollection.Add(tempPropertySetCopy)
            End If
        Next

    End Sub

    Private Sub SetDefaultPropertySet()

        ' This does nothing on an empty grid or when there is no current row.
        If PropertySetsDataGrid.RowCount > 0 Then
            If Not IsEmpty(PropertySetsDataGrid.GetRow()) Then
                _LocalDefaultPropertySet = CType(PropertySetsDataGrid.GetRow().DataRow, PropertySetEntity)
                PropertySetsDataGrid.Refresh()
            End If
        End If

    End Sub


#End Region

#Region " Check Changes "

    Private Function AnyChangesCreated() As Boolean

        Dim result As Boolean = True

        If _CategoryState = CategoryState.Add Then

            ' In Add mode, the generic set always exists. An empty name with exactly 1 set counts
            ' as no change, so closing asks nothing.
            result = (NameEditBox.Text <> String.Empty OrElse LocalPropertySets.Count > 1)

        Else

            ' The name is compared ignoring case, so changing only letter case does not prompt on
            ' close.
            result = (_LocalDefaultPropertySet.Id <> _LocalCategory.DefaultPropertySet.Id OrElse _
                        _LocalPropertiesSets.Count <> _PropertiesSetsCollection.Count OrElse _
                        NameEditBox.Text.ToUpper() <> _LocalCategory.Description.ToUpper())

            ' The counts can match even after one set is removed and another added. This
            ' membership scan catches that swap.
            If Not result Then

                Dim counter As Integer = 0

                ' The loop stops at the first local set missing from the saved collection.
                Do While counter < _LocalPropertiesSets.Count And Not result

                    result = Not _PropertiesSetsCollection.Contains(_LocalPropertiesSets(counter))
                    counter = counter + 1

                Loop

            End If

        End If

        Return result

    End Function

#End Region

#Region " Event Handlers "

    Private Sub UiCommandBarLocations_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick

        Select Case e.Command.Key

            Case COMMAND_Save

                ' The modal result is set to OK only when the save succeeds. A duplicate name
                ' leaves the pane open.
                If SaveData() Then

                    Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    ownerForm.SetModalResult(DialogResult.OK)

                End If

            Case COMMAND_Close

                ' Yes is the default, so the window closes without prompting when nothing changed.
                Dim result As DialogResult = DialogResult.Yes

                If AnyChangesCreated() Then
                    result = MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, _
                                        MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button2, False, 0, "Close Window", _
                                        "Are you sure you want to perform this action?", _
                                        New String() {"Closing the window without saving will cause all unsaved data to be lost."})
                End If

                If result = DialogResult.Yes Then
                    Dim ownerForm As TaskForm = CType(Me.ParentForm, TaskForm)
                    ownerForm.SetModalResult(DialogResult.Cancel)
                    ownerForm.Close()
                End If

            Case COMMAND_Add

                AddNewPropertySet()
                SetButtonsEnabled()

            ' Editing does not change the row count, so button states are not recalculated.
            Case COMMAND_Edit

                EditSelectedPropertySet()

            Case COMMAND_Delete

                RemoveSelectedPropertySet()
                SetButtonsEnabled()

            Case "CommandSetDefault"

                SetDefaultPropertySet()

        End Select

    End Sub

    Private Sub PropertySetsDataGrid_LoadingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles PropertySetsDataGrid.LoadingRow

        If e.Row.RowType = RowType.Record Then

            Dim isDefault As Boolean = False
            Dim defaultPropertySet As PropertySetEntity = _LocalDefaultPropertySet
            Dim propertySet As PropertySetEntity = CType(e.Row.DataRow, PropertySetEntity)

            ' With no default set, every row shows as not default.
            If Not IsEmpty(defaultPropertySet) Then
                isDefault = (propertySet.Id = defaultPropertySet.Id)
            End If

            ' IsDefault and Properties are computed for each row as it loads. The grid must be
            ' refreshed after the default changes.
            e.Row.Cells("IsDefault").Value = isDefault
            e.Row.Cells("Properties").Value = propertySet.PropertiesStringsList

        End If

    End Sub

    Private Sub PropertySetsDataGrid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles PropertySetsDataGrid.DoubleClick

        ' A double-click on an empty grid does not open the editor.
        If PropertySetsDataGrid.RowCount > 0 AndAlso Not IsEmpty(PropertySetsDataGrid.GetRow()) Then
            EditSelectedPropertySet()
        End If

    End Sub

    Private Sub PropertySetsDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PropertySetsDataGrid.SelectionChanged

        If Not IsEmpty(PropertySetsDataGrid.GetRow()) AndAlso PropertySetsDataGrid.GetRow.RowType = RowType.Record Then

            Dim propertySet As PropertySetEntity
            propertySet = CType(PropertySetsDataGrid.GetRow().DataRow, PropertySetEntity)

            ' This requires _LocalDefaultPropertySet to be set.
            If _LocalDefaultPropertySet.Id = propertySet.Id Then
                ' If the selected property set is the default one,
                ' users are not allowed to remove it
                CommandSetDefault1.Enabled = Janus.Windows.UI.InheritableBoolean.False
                ' This overrides the row-count rule from SetButtonsEnabled for the default row.
                CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Else
                CommandSetDefault1.Enabled = Janus.Windows.UI.InheritableBoolean.True
                CommandDelete1.Enabled = Janus.Windows.UI.InheritableBoolean.True
            End If

        End If
    End Sub

#End Region

End Class
End Namespace
