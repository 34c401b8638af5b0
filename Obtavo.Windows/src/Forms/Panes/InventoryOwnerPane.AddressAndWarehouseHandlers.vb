' Keeps the inventory owner pane's billing and shipping address fields in step with the main
' address, and stops the owner's warehouse list from dropping locations that still hold its
' inventory. Two same-as check boxes decide whether the text-change handlers copy the main
' address, city and zip into the billing and shipping boxes. Toggling a check box copies or clears
' those fields, locks or unlocks them, and revalidates the pane through ValidatePane. The
' warehouse handlers run before the dual list box moves rows and set e.Cancel from the owner's
' WarehouseHasItems, showing a message through MessageForm when they refuse. A status change
' enables or disables the save-and-login command.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX

Namespace Forms.Panes

    Partial Public Class InventoryOwnerPane

        Inherits GenericPane


#Region " Event Handlers "

        ''' <summary>
        ''' Runs on every edit of the main address box; copying only while a same-as box is ticked
        ''' keeps the locked billing and shipping boxes identical to the main one, while an unticked
        ''' section keeps its own text.
        ''' </summary>
        Private Sub EditBoxAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressEditBox.TextChanged

            If BillingSameCheckBox.Checked Then
                BillingAddressEditBox.Text = AddressEditBox.Text
            End If

            If ShippingSameCheckBox.Checked Then
                ShippingAddressEditBox.Text = AddressEditBox.Text
            End If

        End Sub

        ''' <summary>
        ''' Same mirroring as the address handler, applied to the city field.
        ''' </summary>
        Private Sub EditBoxCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CityEditBox.TextChanged

            If BillingSameCheckBox.Checked Then
                BillingCityEditBox.Text = CityEditBox.Text
            End If

            If ShippingSameCheckBox.Checked Then
                ShippingCityEditBox.Text = CityEditBox.Text
            End If

        End Sub

        ''' <summary>
        ''' Same mirroring for the zip field; the country and state combos are not copied here, only
        ''' when a same-as box is toggled.
        ''' </summary>
        Private Sub EditBoxZip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZipEditBox.TextChanged

            If BillingSameCheckBox.Checked Then
                BillingZipEditBox.Text = ZipEditBox.Text
            End If

            If ShippingSameCheckBox.Checked Then
                ShippingZipEditBox.Text = ZipEditBox.Text
            End If

        End Sub

        Private Sub UiCheckBoxShippingIsSame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingSameCheckBox.CheckedChanged

            ' Ticking copies all five fields from the main address and disables the shipping
            ' controls, so from then on they change only through the mirroring handlers above.
            If ShippingSameCheckBox.Checked Then
                ShippingAddressEditBox.Text = AddressEditBox.Text
                ShippingCityEditBox.Text = CityEditBox.Text
                ShippingZipEditBox.Text = ZipEditBox.Text
                ShippingCountryComboBox.Value = CountryComboBox.Value
                ShippingStateComboBox.Value = StateComboBox.Value

                ShippingAddressEditBox.Enabled = False
                ShippingCityEditBox.Enabled = False
                ShippingZipEditBox.Enabled = False
                ShippingCountryComboBox.Enabled = False
                ShippingStateComboBox.Enabled = False

            ElseIf ShippingSameCheckBox.Checked = False Then

                ' Unticking unlocks the shipping controls; the ElseIf test is simply the negation
                ' of the If, so this branch runs on every untick.
                ShippingAddressEditBox.Enabled = True
                ShippingCityEditBox.Enabled = True
                ShippingZipEditBox.Enabled = True
                ShippingCountryComboBox.Enabled = True
                ShippingStateComboBox.Enabled = True

                ' Creates an empty shipping AddressEntity on the owner's identity if there is
                ' none, so RealIdentity.ShippingAddress is not Nothing once the fields become
                ' editable.
                If InventoryOwner.RealIdentity.ShippingAddress Is Nothing Then
                    InventoryOwner.RealIdentity.ShippingAddress = New AddressEntity
                End If

                ' A separate address starts with empty text fields, but country and state are
                ' seeded from the main address rather than cleared.
                ShippingAddressEditBox.Text = ""
                ShippingCityEditBox.Text = ""
                ShippingZipEditBox.Text = ""
                ShippingCountryComboBox.Value = CountryComboBox.Value
                ShippingStateComboBox.Value = StateComboBox.Value

            End If

            ' Revalidates in both branches because the shipping fields' values and enabled state
            ' have just changed.
            ValidatePane(MainErrorTextBoxValidator)

        End Sub

        Private Sub UiCheckBoxBillingIsSame_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillingSameCheckBox.CheckedChanged

            ' Same pattern as the shipping handler for the billing fields: ticking copies and
            ' locks them, unticking unlocks them, creates RealIdentity.BillingAddress if missing,
            ' clears the text and reseeds country and state from the main address.
            If BillingSameCheckBox.Checked Then
                BillingAddressEditBox.Text = AddressEditBox.Text
                BillingCityEditBox.Text = CityEditBox.Text
                BillingZipEditBox.Text = ZipEditBox.Text
                BillingCountryComboBox.Value = CountryComboBox.Value
                BillingStateComboBox.Value = StateComboBox.Value

                BillingAddressEditBox.Enabled = False
                BillingCityEditBox.Enabled = False
                BillingZipEditBox.Enabled = False
                BillingCountryComboBox.Enabled = False
                BillingStateComboBox.Enabled = False

            ElseIf BillingSameCheckBox.Checked = False Then

                BillingAddressEditBox.Enabled = True
                BillingCityEditBox.Enabled = True
                BillingZipEditBox.Enabled = True
                BillingCountryComboBox.Enabled = True
                BillingStateComboBox.Enabled = True

                If InventoryOwner.RealIdentity.BillingAddress Is Nothing Then
                    InventoryOwner.RealIdentity.BillingAddress = New AddressEntity
                End If

                BillingAddressEditBox.Text = ""
                BillingCityEditBox.Text = ""
                BillingZipEditBox.Text = ""
                BillingCountryComboBox.Value = CountryComboBox.Value
                BillingStateComboBox.Value = StateComboBox.Value

            End If

            ValidatePane(MainErrorTextBoxValidator)

        End Sub

        ''' <summary>
        ''' Called before a single warehouse row leaves the owner's list, with e.Data carrying the
        ''' WarehouseEntity; a warehouse that WarehouseHasItems reports as holding this owner's
        ''' inventory is kept by setting e.Cancel and telling the user why.
        ''' </summary>
        Private Sub DataBoundListBoxesWarehouses_ListBoxBeforeRemove(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles DataBoundListBoxesWarehouses.ListBoxBeforeRemove

            Dim selectedWarehouse As WarehouseEntity = e.Data
            Dim warehouseId As Integer = selectedWarehouse.Id

            If _InventoryOwner.WarehouseHasItems(warehouseId, True) = False Then

                ' Do not cancel the event allowing the user to remove the row from the grid.
                e.Cancel = False

            Else

                e.Cancel = True

                MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                "Remove Storage Location", _
                                "The storage location cannot be removed", _
                                "The selected storage location has inventory that belongs to this account.")

            End If


        End Sub

        Private Sub DataBoundListBoxesWarehouses_ListBoxBeforeAddAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles DataBoundListBoxesWarehouses.ListBoxBeforeAddAll

            ' Adding all warehouses is always allowed.
            e.Cancel = False

        End Sub

        Private Sub DataBoundListBoxesWarehouses_ListBoxBeforeRemoveAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles DataBoundListBoxesWarehouses.ListBoxBeforeRemoveAll

            Dim allowRemoveAll As Boolean = True

            ' First check if at least one warehouse does not have inventory
            ' If at least one warehouse is empty then allow removing all warehouses from the Inventory Owner
            ' Otherwise, do not conctinue and show a message

            e.Cancel = False

            Dim row As GridEXRow
            Dim warehouse As WarehouseEntity

            ' Here e.Data is the grid itself, and this first pass checks every row, selected or
            ' not; one warehouse with items cancels the whole remove-all, so removal goes ahead
            ' only when no listed warehouse holds the owner's inventory. Example: rows A (empty)
            ' and B (stocked) give one message at B and Cancel = True.
            For Each row In CType(e.Data, GridEX).GetRows
                warehouse = row.DataRow

                If _InventoryOwner.WarehouseHasItems(warehouse.Id, True) Then

                    'There is at least one warehouse with items
                    allowRemoveAll = False

                    MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                      "Remove Storage Location", _
                                      "The storage location  cannot be removed from the account", _
                                      "Some of the storage locations   contains inventory that belongs to this account.")
                    ' Stops at the first stocked warehouse so the message is shown only once.
                    Exit For

                End If

            Next

            'else remove all warehouses


            If allowRemoveAll = False Then

                e.Cancel = True

            Else
                ' Reached only when the first pass found no stocked warehouse; this pass looks at
                ' selected rows alone and, on a hit, cancels and names that warehouse in the
                ' message.
                For Each row In CType(e.Data, GridEX).GetRows
                    If row.Selected Then

                        warehouse = row.DataRow

                        If _InventoryOwner.WarehouseHasItems(warehouse.Id, True) Then

                            'this warehouse has inventory so we will not remove any warehouse
                            e.Cancel = True
                            MessageForm.ShowMessage(MyBase.ParentForm, TaskBroadcaster.MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                                        "Remove Storage Location", _
                                        "The storage location " & warehouse.Name & " cannot be removed from the account", _
                                        "The storage location " & warehouse.Name & " contains inventory that belongs to this account.")
                            Exit For

                        End If

                    End If
                Next
            End If

        End Sub

        Private Sub DataBoundListBoxesWarehouses_ListBoxBeforeAdd(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs) Handles DataBoundListBoxesWarehouses.ListBoxBeforeAdd

            Dim selectedWarehouse As WarehouseEntity = e.Data
            Dim warehouseId As Integer = selectedWarehouse.Id

        End Sub
#End Region


#Region " Public Methods "

        ''' <summary>
        ''' Save-and-login is enabled for any status except INACTIVE: choosing INACTIVE disables the
        ''' command, any other status re-enables it, and a null selection leaves it as it was.
        ''' </summary>
        Private Sub StatusComboBox_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StatusComboBox.ValueChanged

            Dim statusId As StatusType = StatusComboBox.SelectedItem

            If IsNull(statusId) = False Then
                If statusId.Id <> StatusType.SystemStatus.INACTIVE Then
                    Me.UiCommandBarInventoryOwner.Commands(COMMAND_Save_and_Login).Enabled = Janus.Windows.UI.InheritableBoolean.True
                Else
                    Me.UiCommandBarInventoryOwner.Commands(COMMAND_Save_and_Login).Enabled = Janus.Windows.UI.InheritableBoolean.False
                End If
            End If

        End Sub

#End Region


#Region " Public Properties "

#End Region


    End Class

End Namespace
