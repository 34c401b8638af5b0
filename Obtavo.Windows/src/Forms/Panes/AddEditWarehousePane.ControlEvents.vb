' Event handlers for the warehouse add/edit pane: they remove locations from the tree, keep the
' country, state and name controls in step, and keep size totals either computed or typed.
' Removing a location runs its guards first, then detaches the entity from its parent, keeps it in
' DeletedLocations and drops its tree node. Each area (warehouse, aisle, yard, dock, door) shares
' one flag on _Warehouse. Dimension edits clear that flag and recalculate, while numeric key-ups
' in a total box set it and store the typed total, so whichever kind of edit came last decides the
' value. Most handlers set IsModified so the pane knows there is unsaved work.
Imports Janus.Windows.GridEX
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms
Imports Obtavo.Common
Imports Janus.Windows.GridEX.EditControls

Namespace Forms.Panes

    Partial Public Class AddEditWarehousePane
        Inherits GenericPane

#Region "Sub Controls Events"

#Region "Locations"

        ''' <summary>
        ''' The checks run in a fixed order, and each failure shows one message and stops: no
        ''' selected node, then the root node (it has no parent), then a location with child
        ''' locations, then one with activity. Only a childless leaf with no activity reaches the
        ''' removal branch.
        ''' </summary>
        Private Sub RemoveLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveLocationButton.Click
            If Me.LocationsTreeView.SelectedNode Is Nothing Then
                MessageForm.ShowWarning(MyBase.ParentForm, MessageForm.MessageTypes.RemoveLocation, MessageForm.MessageKeys.NoLocationSelected)
            Else
                Dim CurrentLocationEntity As LocationEntity
                Dim CurrentLocationNode As DataBoundNode

                Dim ParentLocationEntity As LocationEntity
                Dim ParentLocationNode As DataBoundNode

                CurrentLocationNode = LocationsTreeView.SelectedNode
                CurrentLocationEntity = CurrentLocationNode.Entity

                If CurrentLocationNode.Parent Is Nothing Then
                    MessageForm.ShowError(Me.ParentForm, MessageForm.MessageTypes.RemoveLocation, MessageForm.MessageKeys.RemoveBaseLocationError)
                Else
                    ParentLocationNode = CurrentLocationNode.Parent
                    ParentLocationEntity = ParentLocationNode.Entity
                    If CurrentLocationEntity.Locations.Count > 0 Then
                        MessageForm.ShowError(Me.ParentForm, MessageForm.MessageTypes.RemoveLocation _
                                            , MessageForm.MessageKeys.HasChildLocations)

                    ElseIf CurrentLocationEntity.HasActivity = True Then
                        MessageForm.ShowError(Me.ParentForm, MessageForm.MessageTypes.RemoveLocation _
                            , MessageForm.MessageKeys.HasActivities)

                    Else
                        ' MarkAllParentLocationModified is called while the entity still has its
                        ' ParentLocation, which is set to Nothing only after the node leaves the
                        ' tree.
                        Me.IsModified = True
                        CurrentLocationEntity.MarkAllParentLocationModified(True)
                        ParentLocationEntity.Locations.Remove(CurrentLocationEntity)
                        ' The entity is kept in DeletedLocations, so the pane still holds it after
                        ' it leaves the parent's Locations collection.
                        DeletedLocations.Add(CurrentLocationEntity)

                        ' The tree node is removed separately from the entity, so the tree and the
                        ' entity graph are each updated by hand and must stay matched.
                        LocationsTreeView.SelectedNode.Remove()
                        CurrentLocationEntity.ParentLocation = Nothing
                        LocationsTreeView.Refresh()
                    End If
                End If
            End If


        End Sub

#End Region

#Region "UI General Info"

        ''' <summary>
        ''' Has no Handles clause. When DisplayMember is non-empty, it builds a new CountryEntity
        ''' from the combo's value converted to an integer and assigns it to the mailing address.
        ''' </summary>
        Private Sub CountryComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

            If Basic.IsEmpty(CountryComboBox.DisplayMember) = False Then
                _Warehouse.MailingAddress.Country = New CountryEntity(Basic.AsInteger(CountryComboBox.Value))

            End If
        End Sub

        Private Sub StateComboBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateComboBox.ValueChanged
            Me.IsModified = True

        End Sub

        Private Sub CountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryComboBox.ValueChanged
            Me.IsModified = True
            ' An empty value or text typed that is not in the list clears the state choices
            ' instead of loading states for that country.
            If Basic.IsEmpty(CountryComboBox.Value) OrElse CountryComboBox.NotInList Then
                StateComboBox.DataSource = Nothing
            Else
                StateComboBox.DataSource = StateEntity.GetStates(CountryComboBox.SelectedItem)
            End If

            ' The state selection is reset in both branches, so a state picked for the previous
            ' country is never left selected.
            StateComboBox.SelectedIndex = -1

        End Sub

        Private Sub NameEditBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameEditBox.GotFocus
            ' In Visual Basic, comparing a String to Nothing with = is also true for an empty
            ' string, so this matches the empty-string test in TextChanged.
            If NameEditBox.Text = Nothing Then
                UiTabPageWarehouseSetUp.Enabled = False
            Else
                UiTabPageWarehouseSetUp.Enabled = True

            End If

        End Sub

        ''' <summary>
        ''' The setup tab is usable only while the warehouse has a name.
        ''' </summary>
        Private Sub EditBoxName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameEditBox.TextChanged
            If NameEditBox.Text = "" Then
                UiTabPageWarehouseSetUp.Enabled = False
            Else
                UiTabPageWarehouseSetUp.Enabled = True
                ' Node 0 is the root location and mirrors the warehouse name in both its shown
                ' text and its DataBoundNode Name; this expects the tree to already hold a root
                ' node.
                LocationsTreeView.Nodes(0).Text = NameEditBox.Text
                CType(LocationsTreeView.Nodes.Item(0), DataBoundNode).Name = NameEditBox.Text
            End If
        End Sub
#End Region


#Region " WarehouseSetup"
        ''' <summary>
        ''' Any of the three dimensions changing drops a typed total and recomputes it; the aisle,
        ''' yard, dock and door handlers below follow the same pattern.
        ''' </summary>
        Private Sub WarehouseSizeEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WarehouseSizeHEditBox.ValueChanged, WarehouseSizeWEditBox.ValueChanged, WarehouseSizeDEditBox.ValueChanged
            _Warehouse.TotalWarehouseSizeIsUserDefined = False
            CalculateTotalWarehouseSize()

        End Sub
        Private Sub AisleSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AisleSizeHNumericEditBox.ValueChanged, AisleSizeWNumericEditBox.ValueChanged, AisleSizeDNumericEditBox.ValueChanged
            _Warehouse.TotalAisleSizeIsUserDefined = False
            CalculateTotalAisleSize()

        End Sub
        Private Sub YardSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YardSizeHNumericEditBox.ValueChanged, YardSizeWNumericEditBox.ValueChanged, YardSizeDNumericEditBox.ValueChanged
            _Warehouse.TotalYardSizeIsUserDefined = False
            CalculateTotalYardSize()

        End Sub
        Private Sub DockSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DockSizeHNumericEditBox.ValueChanged, DockSizeWNumericEditBox.ValueChanged, DockSizeDNumericEditBox.ValueChanged
            _Warehouse.TotalDockSizeIsUserDefined = False
            CalculateTotalDockSize()

        End Sub
        Private Sub DoorSizeHNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoorSizeHNumericEditBox.ValueChanged, DoorSizeWNumericEditBox.ValueChanged, DoorSizeDNumericEditBox.ValueChanged
            _Warehouse.TotalDoorSizeIsUserDefined = False
            CalculateTotalDoorSize()

        End Sub
        ''' <summary>
        ''' Only numeric keys count as a manual entry, so navigation keys leave a computed total in
        ''' place. The typed total is stored as Decimal, and the CF box shows it divided by 1728;
        ''' for example, 3456 gives 2.
        ''' </summary>
        Private Sub TotalWarehouseSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalWarehouseSizeNumEditBox.KeyUp
            If Basic.IsNumericKey(e.KeyCode) Then
                _Warehouse.TotalWarehouseSizeIsUserDefined = True
                _Warehouse.TotalWarehouseSize = CDec(TotalWarehouseSizeNumEditBox.Value)
                TotalSizeCFEditBox.Value = TotalWarehouseSizeNumEditBox.Value / 1728
            End If

        End Sub
        ''' <summary>
        ''' Same manual-override pattern as the warehouse total, applied to the door total and its
        ''' CF box.
        ''' </summary>
        Private Sub TotalDoorSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalDoorSizeNumEditBox.KeyUp
            If Basic.IsNumericKey(e.KeyCode) Then
                _Warehouse.TotalDoorSizeIsUserDefined = True
                _Warehouse.TotalDoorSize = CDec(TotalDoorSizeNumEditBox.Value)
                TotalDoorSizeCFEditBox.Value = TotalDoorSizeNumEditBox.Value / 1728
            End If
        End Sub
        ''' <summary>
        ''' Same manual-override pattern, applied to the aisle total and its CF box.
        ''' </summary>
        Private Sub TotalAisleSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalAisleSizeNumEditBox.KeyUp
            If Basic.IsNumericKey(e.KeyCode) Then
                _Warehouse.TotalAisleSizeIsUserDefined = True
                _Warehouse.TotalAisleSize = CDec(TotalAisleSizeNumEditBox.Value)
                TotalAisleSizeCFEditBox.Value = TotalAisleSizeNumEditBox.Value / 1728
            End If
        End Sub
        ''' <summary>
        ''' Same manual-override pattern, applied to the yard total and its CF box.
        ''' </summary>
        Private Sub TotalYardSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalYardSizeNumEditBox.KeyUp
            If Basic.IsNumericKey(e.KeyCode) Then
                _Warehouse.TotalYardSizeIsUserDefined = True
                _Warehouse.TotalYardSize = CDec(TotalYardSizeNumEditBox.Value)
                TotalYardSizeCFEditBox.Value = TotalYardSizeNumEditBox.Value / 1728
            End If
        End Sub
        ''' <summary>
        ''' Same manual-override pattern, applied to the dock total and its CF box.
        ''' </summary>
        Private Sub TotalDockSizeNumEditBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TotalDockSizeNumEditBox.KeyUp
            If Basic.IsNumericKey(e.KeyCode) Then
                _Warehouse.TotalDockSizeIsUserDefined = True
                _Warehouse.TotalDockSize = CDec(TotalDockSizeNumEditBox.Value)
                TotalDockSizeCFEditBox.Value = TotalDockSizeNumEditBox.Value / 1728
            End If
        End Sub

#End Region


#End Region
        ''' <summary>
        ''' Double-clicking a node reuses the Edit button's click handler through PerformClick, so
        ''' the editing logic stays in one place.
        ''' </summary>
        Private Sub LocationsTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocationsTreeView.DoubleClick
            If Basic.IsEmpty(LocationsTreeView.SelectedNode) = False Then
                Me.EditLocationButton.PerformClick()
            End If
        End Sub

        Private Sub UiTabAddEditWarehouse_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabAddEditWarehouse.SelectedTabChanged
            ' Switching tabs moves focus to the first useful control of that tab; other tab
            ' indexes do nothing.
            Select Case e.Page.Index
                Case 0
                    NameEditBox.Focus()
                Case 1
                    AddLocationButton.Focus()
            End Select

        End Sub
    End Class


End Namespace
