' This partial class holds the event handlers of the warehouse manager pane. They route
' command-bar clicks to save, close, print, refresh and expand or collapse actions, and they gate
' the grid commands by the selected tab. They also track edits through IsModified. When the
' billing or shipping "same" checkbox is checked, the handlers copy the main address, city, zip,
' country and state into that block and keep it in step. Changing a country re-queries its states
' and rebinds the matching state combo. The pane's shared state is _Manager, _IsNewEntity,
' _IsRowSelected and _IsPostBack.
#Region " Imports "

Imports System
Imports System.Windows.Forms

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars

Imports Obtavo.BusinessLogic
Imports Obtavo.Common

#End Region

Namespace Forms.Panes

    Partial Public Class WarehouseManagerPane
        Inherits GenericPane

#Region " Fields "

        'Attributes

#End Region

#Region " Components "

#End Region

#Region " Billing Contact Info "

#End Region

#Region " Shipping Contact Info "

#End Region

#Region " Command Bar Events "

        ''' <summary>
        ''' Dispatches on the clicked command's Key. Keys that match no Case are ignored, so adding
        ''' a command means adding a Case here.
        ''' </summary>
        Private Sub UiCommandBarWarehouseManager_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarWarehouseManager.CommandClick

            Select Case e.Command.Key

                Case COMMAND_Save_and_Close
                    If Me.SaveData Then

                        'Attention: If this pane is a new manager, it needs to refresh user permissions because the there is a new manager type
                        If Me._IsNewEntity Then Me.AppForm.RefreshUserPermisionsToModules()

                        ' The view pane is opened on the same parent and given the saved _Manager
                        ' before this pane closes itself. If SaveData returns False, nothing
                        ' happens and the pane stays open with its edits.
                        Me.OpenPane("Obtavo.Windows.Forms.Panes.ViewManagerPane", Me.ParentPane, Nothing, False, Me._Manager)
                        Me.ClosePane()

                    End If

                Case COMMAND_Close
                    If Me.ClosePane() Then

                        ' Runs only when ClosePane returns True. It reloads _Manager from its own
                        ' Id, so edits this pane made to the entity are replaced by a fresh load.
                        ' A close that ClosePane refuses leaves the manager untouched.
                        Me._Manager.Load(Me._Manager.Id, True)

                    End If

                Case COMMAND_PrintGrid
                    ' Printing is matched by tab name, so the command does nothing unless the
                    ' "UiTabPageDetails" tab is selected. The tab handler below also disables the
                    ' command on page 0.
                    Select Case Me.UiTabManagerDefinition.SelectedTab.Name

                        Case "UiTabPageDetails"
                            Me.PrintGrid(Me.DataGridAlias, "Warehouse Manager Aliases")

                    End Select

                Case COMMAND_Refresh
                    Me.PerformManualRefresh()

                Case COMMAND_DeliverOptions
                    Me.OpenDeliverOptionsPane()

            End Select

        End Sub

#End Region

#Region " Expand-Collapse Command Bar Events "

        ''' <summary>
        ''' Each grid command applies only to DataGridAlias and only while the "UiTabPageDetails"
        ''' tab is selected. GroupBy toggles the group-by box rather than setting it.
        ''' </summary>
        Private Sub ExpandCollapseCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ExpandCollapseCommandBar.CommandClick

            Select Case e.Command.Key

                Case COMMAND_GroupBy
                    Select Case Me.UiTabManagerDefinition.SelectedTab.Name

                        Case "UiTabPageDetails"
                            Me.DataGridAlias.GroupByBoxVisible = Not Me.DataGridAlias.GroupByBoxVisible

                    End Select

                Case COMMAND_Expand_All
                    Select Case Me.UiTabManagerDefinition.SelectedTab.Name

                        Case "UiTabPageDetails"
                            Me.DataGridAlias.ExpandRecords()

                    End Select

                Case COMMAND_Collapse_All
                    Select Case Me.UiTabManagerDefinition.SelectedTab.Name

                        Case "UiTabPageDetails"
                            Me.DataGridAlias.CollapseRecords()

                    End Select

            End Select

        End Sub

#End Region

#Region " Tab Events "

        ''' <summary>
        ''' Matches on the page index, while the command handlers match on the tab name. Both must
        ''' keep pointing at the same Details page. Pages other than 0 and 1 leave the command
        ''' states as they were.
        ''' </summary>
        Private Sub UiTabManagerDefinition_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabManagerDefinition.SelectedTabChanged

            Select Case e.Page.Index

                Case 0   'Definition
                    Me.NameEditBox.Focus()
                    Me.CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    Me.CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    Me.CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    Me.CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False

                ' Enabling these four commands lets the Details-tab cases of the two command
                ' handlers above actually be reached from the UI.
                Case 1   'Details
                    Me.ContactNameEditBox.Focus()
                    Me.CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.True

            End Select

        End Sub

#End Region

#Region " Grid Events "

        ''' <summary>
        ''' Sets _IsRowSelected, which the RowDoubleClick handler reads before opening the alias
        ''' editor. It needs a left double-click over a record row; group or header rows don't
        ''' count.
        ''' </summary>
        Private Sub DataGridAlias_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridAlias.MouseDown
            If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Clicks = 2 AndAlso CType(sender, DataGrid).GetRow IsNot Nothing Then
                If CType(sender, DataGrid).GetRow.RowType = RowType.Record Then
                    ' Clicks with Y at 24 or less, or X at 6 or less, are ignored even on a record
                    ' row, so the flag stays unchanged.
                    If e.Clicks = 2 AndAlso e.Y > 24 AndAlso e.X > 6 Then
                        Me._IsRowSelected = True
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Also wired to the counters grid, so a double-click there marks the pane modified as
        ''' well. EditAlias runs only when the mouse-down check has flagged a record row.
        ''' </summary>
        Private Sub DataGridAlias_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridAlias.RowDoubleClick, ManagerCountersDataGrid.RowDoubleClick
            Me.IsModified = True

            If Me._IsRowSelected Then
                Me.EditAlias()
            End If
        End Sub

        ''' <summary>
        ''' Runs alongside the shared RowDoubleClick handler above for the same counters-grid event.
        ''' </summary>
        Private Sub ManagerCountersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ManagerCountersDataGrid.RowDoubleClick
            Me.EditCounter()
        End Sub

#End Region

#Region " Combo Events "

        ''' <summary>
        ''' Rebuilds the state list for the chosen country and binds that one collection to the main
        ''' state combo. When billing or shipping is marked the same, it also binds it to those
        ''' state combos.
        ''' </summary>
        Private Sub CountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryComboBox.ValueChanged

            Me.IsModified = True

            Dim states As StateEntityCollection

            ' An empty value or typed text that is not in the list yields an empty collection, so
            ' the state combos are cleared instead of querying states.
            If Basic.IsEmpty(Me.CountryComboBox.Value) OrElse Me.CountryComboBox.NotInList Then

                states = New StateEntityCollection

            Else
                states = StateEntity.GetStates(CType(Me.CountryComboBox.SelectedItem, CountryEntity))

            End If

            Me.StateComboBox.DataSource = states
            ' Setting SelectedIndex to -1 clears any state left over from the previous country.
            Me.StateComboBox.SelectedIndex = -1

            'Refresh Billing and Shipping Country and State ComboBoxes inmediately if Billing and Shipping checkbox is already checked and if the Country changes also the billing and shipping country and State must change
            If Me.BillingSameCheckBox.Checked Then
                ' Setting this value raises ShippingBillingCountryComboBox_ValueChanged. Because
                ' the checkbox is checked and normally not focused here, that handler skips its
                ' own rebinding and the shared list bound next is kept.
                Me.BillingCountryComboBox.Value = Me.CountryComboBox.Value

                ' One states collection is bound to up to three combos.
                Me.BillingStateComboBox.DataSource = states
                Me.BillingStateComboBox.SelectedIndex = -1

            End If

            'Refresh ShippingCountry and State inmediately
            If Me.ShippingSameCheckBox.Checked Then
                Me.ShippingCountryComboBox.Value = Me.CountryComboBox.Value

                Me.ShippingStateComboBox.DataSource = states
                Me.ShippingStateComboBox.SelectedIndex = -1

            End If

        End Sub

        ''' <summary>
        ''' Mirrors the state into billing and shipping only while their checkboxes are checked.
        ''' Unchecked blocks keep their own state.
        ''' </summary>
        Private Sub StateComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StateComboBox.ValueChanged

            Me.IsModified = True

            'Refresh BillingState and ShippingState inmediately
            If Me.BillingSameCheckBox.Checked Then Me.BillingStateComboBox.Value = Me.StateComboBox.Value
            If Me.ShippingSameCheckBox.Checked Then Me.ShippingStateComboBox.Value = Me.StateComboBox.Value

        End Sub

        ''' <summary>
        ''' One handler serves both the billing and the shipping country combos, and sender selects
        ''' the block.
        ''' </summary>
        Private Sub ShippingBillingCountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillingCountryComboBox.ValueChanged, ShippingCountryComboBox.ValueChanged

            If sender Is Me.ShippingCountryComboBox Then

                ' The block is processed when it is not mirrored, or when its checkbox has focus
                ' (the user is toggling it). Mirror writes from CountryComboBox_ValueChanged fall
                ' through, so they don't rebind or clear that block's states.
                If Not Me.ShippingSameCheckBox.Checked OrElse Me.ShippingSameCheckBox.Focused Then
                    Me.IsModified = True

                    If Basic.IsEmpty(Me.ShippingCountryComboBox.Value) OrElse Me.ShippingCountryComboBox.NotInList Then

                        If Not Basic.IsEmpty(Me.ShippingStateComboBox.DataSource) Then
                            ' Binds a new empty list, so a list shared with the other state
                            ' combos is left as it is.
                            Me.ShippingStateComboBox.DataSource = New StateEntityCollection
                        End If

                    Else
                        ' sender is typed Object, so SelectedItem here is a late-bound call
                        ' resolved at run time.
                        Me.ShippingStateComboBox.DataSource = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))

                    End If

                    ' Clears the state selection after every rebind. The checkbox handlers
                    ' therefore set the state value only after the country value.
                    Me.ShippingStateComboBox.SelectedIndex = -1

                End If
            End If

            If sender Is Me.BillingCountryComboBox Then

                If Not Me.BillingSameCheckBox.Checked OrElse Me.BillingSameCheckBox.Focused Then

                    Me.IsModified = True

                    If Basic.IsEmpty(Me.BillingCountryComboBox.Value) OrElse Me.BillingCountryComboBox.NotInList Then

                        If Not Basic.IsEmpty(BillingStateComboBox.DataSource) Then
                            Me.BillingStateComboBox.DataSource = New StateEntityCollection
                        End If


                    Else
                        Me.BillingStateComboBox.DataSource = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))

                    End If

                    Me.BillingStateComboBox.SelectedIndex = -1

                End If
            End If
        End Sub

        ''' <summary>
        ''' Any billing or shipping state change marks the pane modified, including changes pushed
        ''' by the mirroring handlers.
        ''' </summary>
        Private Sub ShippingBillingStateComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingStateComboBox.ValueChanged, BillingStateComboBox.ValueChanged
            Me.IsModified = True
        End Sub

#End Region

#Region " CalendarCombo Events "

        ''' <summary>
        ''' While _IsPostBack is set, birthday changes don't mark the pane modified.
        ''' </summary>
        Private Sub BirthdayCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BirthdayCalendarCombo.ValueChanged
            If Not Me._IsPostBack Then
                Me.IsModified = True
            End If
        End Sub

#End Region

#Region " Button Events "

        Private Sub AddAliasUiButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddAliasButton.Click
            Me.IsModified = True

            Me.AddAlias()
        End Sub

        ''' <summary>
        ''' RefreshData runs after EditAlias, so the pane redraws whatever the alias editor changed.
        ''' The add button's handler does not refresh.
        ''' </summary>
        Private Sub EditAliasUiButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditAliasButton.Click
            Me.IsModified = True

            Me.EditAlias()
            Me.RefreshData()
        End Sub

#End Region

#Region " EditBox Events "

        ''' <summary>
        ''' Only copies text into the mirrored boxes. IsModified is not set by this or by the city
        ''' and zip handlers.
        ''' </summary>
        Private Sub EditBoxAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressEditBox.TextChanged

            'Refresh billing and shipping address inmediately if checkbox is already checked
            If Me.BillingSameCheckBox.Checked Then
                Me.BillingAddressEditBox.Text = Me.AddressEditBox.Text
            End If

            If Me.ShippingSameCheckBox.Checked Then
                Me.ShippingAddressEditBox.Text = Me.AddressEditBox.Text
            End If
        End Sub

        Private Sub EditBoxCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CityEditBox.TextChanged

            'Refresh billing and shipping address inmediately if checkbox is already checked
            If Me.BillingSameCheckBox.Checked Then
                Me.BillingCityEditBox.Text = Me.CityEditBox.Text
            End If

            If Me.ShippingSameCheckBox.Checked Then
                Me.ShippingCityEditBox.Text = Me.CityEditBox.Text
            End If
        End Sub

        Private Sub EditBoxZip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZipEditBox.TextChanged

            'Refresh billing and shipping address inmediately if checkbox is already checked
            If Me.BillingSameCheckBox.Checked Then
                Me.BillingZipEditBox.Text = Me.ZipEditBox.Text
            End If

            If Me.ShippingSameCheckBox.Checked Then
                Me.ShippingZipEditBox.Text = Me.ZipEditBox.Text
            End If
        End Sub

#End Region

#Region " CheckBox Events "

        'ShippingSameCheckBox Event
        Private Sub UiCheckBoxShippingIsSame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingSameCheckBox.CheckedChanged

            ' Checked copies every main address field into the shipping block and disables those
            ' controls so they can't diverge. Unchecked re-enables them and starts them blank.
            If Me.ShippingSameCheckBox.Checked Then

                'Set ShippingBox textboxes from the ManagerEntoty when checkbox is already checked
                Me.ShippingAddressEditBox.Text = Me.AddressEditBox.Text
                Me.ShippingCityEditBox.Text = Me.CityEditBox.Text
                Me.ShippingZipEditBox.Text = Me.ZipEditBox.Text
                ' Country must be set before state. If the user is toggling the focused checkbox,
                ' the country change rebinds the shipping states and resets the selection to -1,
                ' and the next line then picks the state in the new list.
                Me.ShippingCountryComboBox.Value = Me.CountryComboBox.Value
                Me.ShippingStateComboBox.Value = Me.StateComboBox.Value

                Me.ShippingAddressEditBox.Enabled = False
                Me.ShippingCityEditBox.Enabled = False
                Me.ShippingZipEditBox.Enabled = False
                Me.ShippingCountryComboBox.Enabled = False
                Me.ShippingStateComboBox.Enabled = False

            ElseIf Not Me.ShippingSameCheckBox.Checked Then
                Me.ShippingAddressEditBox.Enabled = True
                Me.ShippingCityEditBox.Enabled = True
                Me.ShippingZipEditBox.Enabled = True
                Me.ShippingCountryComboBox.Enabled = True
                Me.ShippingStateComboBox.Enabled = True

                ' Makes sure RealIdentity has a ShippingAddress object before the now-editable
                ' fields are used, creating an empty AddressEntity when it is Nothing.
                Dim identityObj As IdentityEntity = Me._Manager.RealIdentity

                'Create ShippingAddressEntity() 
                If (identityObj.ShippingAddress Is Nothing) Then identityObj.ShippingAddress = New AddressEntity()

                'Set ManagerEntity and textboxes

                Me.ShippingAddressEditBox.Text = String.Empty
                Me.ShippingCityEditBox.Text = String.Empty
                Me.ShippingZipEditBox.Text = String.Empty

                ' Country and state are carried over from the main combos unless the main entry is
                ' free text not in the list. In that case the shipping combo is blanked instead.
                If Me.CountryComboBox.NotInList Then Me.ShippingCountryComboBox.Text = String.Empty Else Me.ShippingCountryComboBox.Value = Me.CountryComboBox.Value
                If Me.StateComboBox.NotInList Then Me.ShippingStateComboBox.Text = String.Empty Else Me.ShippingStateComboBox.Value = Me.StateComboBox.Value

            End If

            ' Runs for both checked and unchecked, so error marks reflect the controls just
            ' enabled, disabled or cleared.
            Me.ValidatePane(Me.MainErrorTextBoxValidator)
        End Sub

        'BillingSameCheckBox Event
        Private Sub UiCheckBoxBillingIsSame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillingSameCheckBox.CheckedChanged

            ' Same flow as the shipping handler, applied to the billing controls and
            ' RealIdentity.BillingAddress.
            If Me.BillingSameCheckBox.Checked Then

                'Set text inmediately
                Me.BillingAddressEditBox.Text = Me.AddressEditBox.Text
                Me.BillingCityEditBox.Text = Me.CityEditBox.Text
                Me.BillingZipEditBox.Text = Me.ZipEditBox.Text

                Me.BillingCountryComboBox.Value = Me.CountryComboBox.Value
                Me.BillingStateComboBox.Value = Me.StateComboBox.Value

                'BillingBox disabled
                Me.BillingAddressEditBox.Enabled = False
                Me.BillingCityEditBox.Enabled = False
                Me.BillingZipEditBox.Enabled = False
                Me.BillingCountryComboBox.Enabled = False
                Me.BillingStateComboBox.Enabled = False

            ElseIf Not Me.BillingSameCheckBox.Checked Then

                'BillingBox enabled
                Me.BillingAddressEditBox.Enabled = True
                Me.BillingCityEditBox.Enabled = True
                Me.BillingZipEditBox.Enabled = True
                Me.BillingCountryComboBox.Enabled = True
                Me.BillingStateComboBox.Enabled = True


                ' Creates an empty BillingAddress on RealIdentity when none exists, so the billing
                ' fields the user can now edit have an entity behind them.
                Dim identityObj As IdentityEntity = Me._Manager.RealIdentity

                'Create BillingAddressEntity() 
                If (identityObj.BillingAddress Is Nothing) Then identityObj.BillingAddress = New AddressEntity()

                Me.BillingAddressEditBox.Text = String.Empty
                Me.BillingCityEditBox.Text = String.Empty
                Me.BillingZipEditBox.Text = String.Empty

                If Me.CountryComboBox.NotInList Then Me.BillingCountryComboBox.Text = String.Empty Else Me.BillingCountryComboBox.Value = Me.CountryComboBox.Value
                If Me.StateComboBox.NotInList Then Me.BillingStateComboBox.Text = String.Empty Else Me.BillingStateComboBox.Value = Me.StateComboBox.Value

            End If

            ' Validation runs after the billing fields are set or cleared, so it checks their
            ' final state.
            Me.ValidatePane(Me.MainErrorTextBoxValidator)

        End Sub

#End Region


    End Class

End Namespace
