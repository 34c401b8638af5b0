' Handles the control events of the pane that adds or edits a store and its tree of locations.
' Location removal runs a chain of checks on the selected tree node, then detaches the entity from
' its parent, removes the node and saves the entity. The dimension boxes and the typed total boxes
' both write to _Store through its paired IsUserDefined flags: a dimension change hands the total
' back to calculation, and a typed total takes it over. Country and state changes set IsModified,
' and the country choice drives the state list.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Tab

Namespace Forms.Panes
    Partial Public Class AddEditStorePane
        Inherits GenericPane

#Region "NumericEditControls"
        ''' <summary>
        ''' The guards run in order (selection, top node, child locations, activity), and each
        ''' failure shows a message and exits before anything changes, so removal only reaches a
        ''' leaf location that has no activity and is not the top node.
        ''' </summary>
        Private Sub RemoveLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveLocationButton.Click

            'Check if the root node is selected
            If LocationsTreeView.SelectedNode Is Nothing Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Location", "Please select a location to remove")
                Exit Sub
            End If

            Dim location As LocationEntity
            ' The casts assume every tree node is a DataBoundNode whose Entity is a
            ' LocationEntity.
            Dim locationNode As DataBoundNode = CType(LocationsTreeView.SelectedNode, DataBoundNode)
            location = CType(locationNode.Entity, LocationEntity)

            'If the parent location is nothing then the location is a warehouse and no need to remove
            If locationNode.Parent Is Nothing Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Location", "The base location cannot be removed")
                Exit Sub
            End If

            Dim parentLocation As LocationEntity
            Dim parentNode As DataBoundNode = CType(locationNode.Parent, DataBoundNode)
            parentLocation = CType(parentNode.Entity, LocationEntity)


            'CHECK FOR CHILD LOCATIONS
            If location.Locations.Count > 0 Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Location", "The location cannot be removed ", "the location has child locations ", "Please remove the child locations and try again. ")
                Exit Sub
            End If

            ''CHECK FOR ACTIVITY
            If location.HasActivity = True Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Location", "The  location cannot be removed.", " The location cannot be removed because it has activities")
                Exit Sub
            End If

            ' The entity leaves its parent's collection before the node goes, while SelectedNode
            ' still refers to the node being removed.
            parentLocation.Locations.Remove(location)

            LocationsTreeView.SelectedNode.Remove()

            ''Removes the parent from location
            location.ParentLocation = Nothing

            location.Update()
            LocationsTreeView.Refresh()

        End Sub

        Private Sub EditBoxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEditBox.TextChanged

            ' The top node's text follows the name box on every keystroke.
            LocationsTreeView.Nodes(0).Text = NameEditBox.Text

        End Sub

        ''' <summary>
        ''' A change to any of the three dimensions clears the user-defined flag, so a total typed
        ''' earlier is replaced by the calculated one.
        ''' </summary>
        Private Sub StoreSizeEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StoreSizeDEditBox.ValueChanged, StoreSizeHEditBox.ValueChanged, StoreSizeWEditBox.ValueChanged

            _Store.TotalWarehouseSizeIsUserDefined = False
            CalculcateTotalStoreSize()

        End Sub

        ''' <summary>
        ''' Same rule for aisles: a dimension edit returns the aisle total to calculation.
        ''' </summary>
        Private Sub AisleSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AisleSizeDNumericEditBox.ValueChanged, AisleSizeHNumericEditBox.ValueChanged, AisleSizeWNumericEditBox.ValueChanged

            _Store.TotalAisleSizeIsUserDefined = False
            CalculateTotalAisleSize()

        End Sub

        ''' <summary>
        ''' Same rule for the yard total.
        ''' </summary>
        Private Sub YardSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YardSizeDNumericEditBox.ValueChanged, YardSizeWNumericEditBox.ValueChanged, YardSizeHNumericEditBox.ValueChanged

            _Store.TotalYardSizeIsUserDefined = False
            CalculateTotalYardSize()

        End Sub

        ''' <summary>
        ''' Same rule for the dock total.
        ''' </summary>
        Private Sub DockSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockSizeDNumericEditBox.ValueChanged, DockSizeWNumericEditBox.ValueChanged, DockSizeHNumericEditBox.ValueChanged

            _Store.TotalDockSizeIsUserDefined = False
            CalculateTotalDockSize()

        End Sub

        ''' <summary>
        ''' Same rule for the door total.
        ''' </summary>
        Private Sub DoorSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoorSizeDNumericEditBox.ValueChanged, DoorSizeWNumericEditBox.ValueChanged, DoorSizeHNumericEditBox.ValueChanged

            _Store.TotalDoorSizeIsUserDefined = False
            CalculateTotalDoorSize()

        End Sub

        ''' <summary>
        ''' Only keys that Basic.IsNumericKey accepts trigger this, and the typed value then becomes
        ''' the stored total and is marked user-defined until a dimension changes. The second box
        ''' shows the value divided by 1728, so typing 3456 sets it to 2.
        ''' </summary>
        Private Sub TotalStoreSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalStoreSizeNumEditBox.KeyUp

            If Basic.IsNumericKey(e.KeyCode) Then
                _Store.TotalWarehouseSizeIsUserDefined = True
                _Store.TotalWarehouseSize = CType(TotalStoreSizeNumEditBox.Value, Decimal)
                TotalSizeCFEditBox.Value = TotalStoreSizeNumEditBox.Value / 1728
            End If

        End Sub

        ''' <summary>
        ''' Same override for the door total and its divided-by-1728 box.
        ''' </summary>
        Private Sub TotalDoorSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalDoorSizeNumEditBox.KeyUp

            If Basic.IsNumericKey(e.KeyCode) Then
                _Store.TotalDoorSizeIsUserDefined = True
                _Store.TotalDoorSize = CType(TotalDoorSizeNumEditBox.Value, Decimal)
                TotalDoorSizeCFEditBox.Value = TotalDoorSizeNumEditBox.Value / 1728
            End If

        End Sub

        ''' <summary>
        ''' Same override for the aisle total.
        ''' </summary>
        Private Sub TotalAisleSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalAisleSizeNumEditBox.KeyUp

            If Basic.IsNumericKey(e.KeyCode) Then
                _Store.TotalAisleSizeIsUserDefined = True
                _Store.TotalAisleSize = CType(TotalAisleSizeNumEditBox.Value, Decimal)
                TotalAisleSizeCFEditBox.Value = TotalAisleSizeNumEditBox.Value / 1728
            End If

        End Sub

        ''' <summary>
        ''' Same override for the yard total.
        ''' </summary>
        Private Sub TotalYardSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalYardSizeNumEditBox.KeyUp

            If Basic.IsNumericKey(e.KeyCode) Then
                _Store.TotalYardSizeIsUserDefined = True
                _Store.TotalYardSize = CType(TotalYardSizeNumEditBox.Value, Decimal)
                TotalYardSizeCFEditBox.Value = TotalYardSizeNumEditBox.Value / 1728
            End If

        End Sub

        ''' <summary>
        ''' Same override for the dock total.
        ''' </summary>
        Private Sub TotalDockSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalDockSizeNumEditBox.KeyUp

            If Basic.IsNumericKey(e.KeyCode) Then
                _Store.TotalDockSizeIsUserDefined = True
                _Store.TotalDockSize = CType(TotalDockSizeNumEditBox.Value, Decimal)
                TotalDockSizeCFEditBox.Value = TotalDockSizeNumEditBox.Value / 1728
            End If

        End Sub

#End Region

#Region "Tab"

        Private Sub UiTabAddEditStore_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabAddEditStore.SelectedTabChanged

            ' Pages other than the first two leave focus where it is.
            Select Case e.Page.Index
                Case 0
                    NameEditBox.Focus()
                Case 1
                    AddLocationButton.Focus()
            End Select

        End Sub


        Private Sub CountryComboBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountryComboBox.ValueChanged

            ' Any country change marks the pane modified, even one that clears the state list.
            IsModified = True

            ' An empty value or typed text not in the list leaves no country to look up, so the
            ' state list is emptied; otherwise it is loaded for the selected CountryEntity.
            If Basic.IsEmpty(CountryComboBox.Value) OrElse CountryComboBox.NotInList Then
                StateComboBox.DataSource = Nothing
            Else
                StateComboBox.DataSource = StateEntity.GetStates(CType(CountryComboBox.SelectedItem, CountryEntity))
            End If
            ' Clears the state selection so a state from the previous country is not kept.
            StateComboBox.SelectedIndex = -1
        End Sub


        Private Sub StateComboBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateComboBox.ValueChanged

            ' A state change has no other effect here than flagging the pane as modified.
            IsModified = True

        End Sub


#End Region

#Region "Location tree"

        Private Sub LocationsTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocationsTreeView.DoubleClick

            ' Double-clicking the tree starts the same location edit that EditLocation performs.
            EditLocation()

        End Sub

#End Region

    End Class
End Namespace
