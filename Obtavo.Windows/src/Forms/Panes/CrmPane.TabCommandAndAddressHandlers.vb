' Serves the contact editing pane: the alias grid and its edit dialog, the tab and command-bar
' actions, the category picker, and keeping the billing and shipping address fields in step with
' the main address. Most handlers set IsModified as soon as the user acts, before any dialog
' result is known. The billing and shipping "same" checkboxes are the shared state. While one is
' checked, the main address, city, zip, country and state edits are copied into that set's
' controls, which are disabled, and the main country handler hands them the same state list. Save
' and Close saves and updates the contact, reloads its category chain, then opens a CrmViewPane on
' the contact and closes this pane.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Partial Public Class CrmPane
    Inherits GenericPane

#Region " PRIVATE METHODS "

    ''' <summary>
    ''' Opens the alias dialog on the selected grid row and reconciles the contact's default
    ''' identity afterwards. An empty grid and a missing selection each get their own message and
    ''' open nothing.
    ''' </summary>
    Private Sub EditAlias()

        If DataGridAliase.RowCount = 0 Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Alias", "There are no aliases to edit in the list")
        ElseIf DataGridAliase.GetRow().DataRow Is Nothing Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Alias", "Please select an alias to edit")
        ElseIf Not Basic.IsEmpty(DataGridAliase.GetRow()) Then

            Dim oDefaultIdentity As IdentityEntity
            Dim oIdentity As IdentityEntity = CType(DataGridAliase.GetRow().DataRow, IdentityEntity)
            Dim oIdentities As IdentityEntityCollection = _Contact.Identities
            oDefaultIdentity = _Contact.DefaultIdentity
            ' Captured before the dialog so that, if the user clears the default flag on the
            ' identity that was the default, the default can be handed back below.
            Dim bWasDefault As Boolean = oIdentity.Id = oDefaultIdentity.Id

            Dim oAliasPane As AliasPane
            Dim sPaneName As String = "Obtavo.Windows.Forms.Panes.AliasPane"
            oAliasPane = CType(CreatePane(sPaneName, ParentPane), AliasPane)

            Dim oResult As DialogResult
            ' The dialog receives the identity to edit, the current default's Id and the full
            ' identity collection.
            oResult = Me.OpenModalPane(oAliasPane, oIdentity, oDefaultIdentity.Id, oIdentities)

            If oResult = DialogResult.OK Then
                ' On OK the dialog's IsDefault wins. If it was unticked on the former default, the
                ' real identity becomes the default again. If it was never the default and stays
                ' unticked, the default is left alone.
                If oAliasPane.IsDefault Then
                    _Contact.DefaultIdentity = oAliasPane.Identity
                ElseIf bWasDefault Then
                    _Contact.DefaultIdentity = _Contact.RealIdentity
                End If
            End If

            ' Runs whatever the dialog result, so the grid shows the collection as it now stands.
            ' The edit button stays usable only while rows remain.
            DataGridAliase.Refetch()
            EditAliasButton.Enabled = Not (DataGridAliase.RowCount = 0)

        End If

    End Sub

#End Region

#Region " INDEPENDENT CONTACT PANE "

    Private Sub TabManagerDefinition_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTabManagerDefinition.SelectedTabChanged

        ' Only the first tab is handled. Selecting it focuses the name box and disables the
        ' grid-only commands. Other tabs change no command state here, so the commands keep
        ' whatever state they already had.
        Select Case e.Page.Index

            Case 0
                NameEditBox.Focus()
                CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandRefresh.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False
                CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False

        End Select

    End Sub
#End Region

#Region " INDEPENDENT CONTACT COMMAND BAR "

    Private Sub ContactCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles ContactCommandBar.CommandClick

        Dim oCrmParentPane As CrmViewPane = Nothing
        Dim oDetailSelectedNode As DataBoundNode = Nothing

        ' Set only when the parent pane is a CrmViewPane and left Nothing otherwise.
        If TypeOf ParentPane Is CrmViewPane Then
            oCrmParentPane = DirectCast(ParentPane, CrmViewPane)
        End If

        Select Case e.Command.Key

            Case COMMAND_Save_and_Close

                ' If SaveData returns False nothing else happens and the pane stays open. The
                ' category check runs only after SaveData reports success, and on that error the
                ' pane also stays open.
                If SaveData() Then
                    If Basic.IsEmpty(Contact.Category) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Contact", "The contact cannot be saved", "No category was selected for the contact.")
                    Else

                        Dim oBottomCategory As CategoryEntity = Nothing
                        Dim oNextCategory As CategoryEntity = Nothing
                        Dim oTempCategory As CategoryEntity = Nothing

                        oBottomCategory = Contact.Category
                        ' The contact's own category is reloaded by its Id before Contact.Update,
                        ' so it reflects stored values.
                        oBottomCategory.Load(oBottomCategory.Id)

                        Contact.Update()

                        Dim oContacts As ContactEntityCollection = AppUser.CurrentOwner.Contacts
                        ' The membership test is by Id, so a contact that is already in the
                        ' current owner's collection is not added a second time.
                        If Not oContacts.Contains(Contact.Id) Then
                            oContacts.Add(Contact)
                        End If
                        Dim nIndex As Integer = oContacts.IndexOf(Contact)

                        oTempCategory = oBottomCategory

                        ' This walks up from the contact's category, reloading each level. It
                        ' stops at the first Employee or Contact built-in category, or at the root
                        ' (All), above which ParentCategory gives only new placeholders.
                        While Not oTempCategory Is Nothing

                            ' Each level is reloaded with the True flag before its type is tested.
                            ' The loop therefore ends only when it reaches an Employee, Contact or
                            ' All category, or when ParentCategory yields Nothing.
                            oTempCategory.Load(oTempCategory.Id, True)

                            If oTempCategory.CategoryType = CategoryEntity.BuiltinCategoryType.Employee OrElse oTempCategory.CategoryType = CategoryEntity.BuiltinCategoryType.Contact OrElse oTempCategory.CategoryType = CategoryEntity.BuiltinCategoryType.All Then

                                oTempCategory = Nothing

                            Else

                                oNextCategory = oTempCategory.ParentCategory
                                oTempCategory = Nothing
                                oTempCategory = oNextCategory

                            End If

                        End While

                        ' The view pane is opened on the saved contact before this pane closes
                        ' itself, so the user lands on the contact's view.
                        OpenPane("Obtavo.Windows.Forms.Panes.CrmViewPane", ParentPane, Nothing, False, Contact)
                        ClosePane()

                    End If
                End If

            Case COMMAND_Close


                ' A contact with an Id above zero is reloaded before closing, so in-memory edits
                ' made in this pane are replaced by the loaded values. A new contact, with an Id
                ' of zero or less, is skipped because there is nothing to load by Id.
                If Contact.Id > 0 Then
                    Contact.Load(Contact.Id, True)
                End If


                ClosePane()


            Case COMMAND_PrintGrid


                ' Printing only acts on the details tab, where the alias grid lives. On other tabs
                ' the print command does nothing.
                Select Case UiTabManagerDefinition.SelectedTab.Name

                    Case "UiTabPageDetails"
                        Me.PrintGrid(DataGridAliase, "Contact Aliases")


                End Select


            Case COMMAND_Refresh

                Me.PerformManualRefresh()

            Case COMMAND_DeliverOptions

                OpenDeliverOptionsPane()


        End Select

    End Sub

#End Region

#Region " INDEPENDENT COLLAPSE EXPAND COMMAND BAR "

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

        Select Case e.Command.Key

            Case COMMAND_GroupBy

                ' Group-by is toggled only when the details tab is selected. Expand and collapse
                ' below act on the alias grid whatever tab is showing.
                Select Case UiTabManagerDefinition.SelectedTab.Name

                    Case "UiTabPageDetails"

                        DataGridAliase.GroupByBoxVisible = Not DataGridAliase.GroupByBoxVisible

                End Select


            Case COMMAND_Expand_All

                DataGridAliase.ExpandRecords()

            Case COMMAND_Collapse_All

                DataGridAliase.CollapseRecords()

        End Select

    End Sub

#End Region

#Region " INDEPENDENT CONTACT GRID "


    Private Sub DataGridAliase_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles DataGridAliase.RowDoubleClick

        ' The pane is marked modified before the dialog opens, so a cancelled edit still counts as
        ' a change. RefreshData runs after EditAlias, which has already refetched the grid.
        Me.IsModified = True

        EditAlias()

        RefreshData()

    End Sub
#End Region

#Region " INDEPENDENT ADDRESS "

    Private Sub CountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryComboBox.ValueChanged

        ' The state list follows the country. A blank country, or text not in the list, leaves the
        ' state combo with no data source. Otherwise the states of the selected CountryEntity are
        ' loaded.
        Me.IsModified = True

        Dim oStates As StateEntityCollection
        If Basic.IsEmpty(CountryComboBox.Value) OrElse CountryComboBox.NotInList Then
            oStates = Nothing
        Else
            oStates = StateEntity.GetStates(CType(CountryComboBox.SelectedItem, CountryEntity))
        End If
        StateComboBox.DataSource = oStates
        ' Clearing the selection keeps a state from the previous country from staying selected
        ' against the new list.
        StateComboBox.SelectedIndex = -1

        'For Billing and Shipping
        If BillingSameCheckBox.Checked Then

            ' The same collection object is given to each mirrored state combo. With both boxes
            ' checked, all three state combos share one list and none has a selection.
            BillingCountryComboBox.Value = CountryComboBox.Value
            BillingStateComboBox.DataSource = oStates
            BillingStateComboBox.SelectedIndex = -1

        End If
        If ShippingSameCheckBox.Checked Then

            ShippingCountryComboBox.Value = CountryComboBox.Value
            ShippingStateComboBox.DataSource = oStates
            ShippingStateComboBox.SelectedIndex = -1

        End If

    End Sub

    Private Sub ShippingBillingCountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingCountryComboBox.ValueChanged, BillingCountryComboBox.ValueChanged

        Dim oStates As StateEntityCollection

        If sender Is ShippingCountryComboBox Then

            ' When the matching "same" box is checked but does not have focus, the change came
            ' from mirroring the main country, which has already set the state list, so nothing is
            ' done. When the box has focus, as while its CheckedChanged handler copies the
            ' country, the states are loaded here.
            If ShippingSameCheckBox.Checked AndAlso Not ShippingSameCheckBox.Focused Then
            Else
                Me.IsModified = True

                If Basic.IsEmpty(ShippingCountryComboBox.Value) OrElse ShippingCountryComboBox.NotInList Then
                    ' The data source is cleared only if one is set, which avoids resetting a
                    ' combo that is already empty.
                    If Not Basic.IsEmpty(ShippingStateComboBox.DataSource) Then
                        ShippingStateComboBox.DataSource = Nothing
                    End If
                Else
                    ' SelectedItem is read through the Object-typed sender, so it is resolved
                    ' late-bound at run time and must be a CountryEntity.
                    oStates = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))
                    ShippingStateComboBox.DataSource = oStates
                End If
                ShippingStateComboBox.SelectedIndex = -1
            End If

        End If

        If sender Is BillingCountryComboBox Then

            If BillingSameCheckBox.Checked AndAlso Not BillingSameCheckBox.Focused Then
            Else

                Me.IsModified = True

                If Basic.IsEmpty(BillingCountryComboBox.Value) OrElse BillingCountryComboBox.NotInList Then
                    If Not Basic.IsEmpty(BillingStateComboBox.DataSource) Then
                        BillingStateComboBox.DataSource = Nothing
                    End If
                Else
                    oStates = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))
                    BillingStateComboBox.DataSource = oStates
                End If
                BillingStateComboBox.SelectedIndex = -1
            End If

        End If
    End Sub

    Private Sub StateComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StateComboBox.ValueChanged

        Me.IsModified = True

        ' Mirrors the main state value into each checked set. This relies on the mirrored combos
        ' holding the same state list as the main one.
        If BillingSameCheckBox.Checked Then
            BillingStateComboBox.Value = StateComboBox.Value
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingStateComboBox.Value = StateComboBox.Value
        End If

    End Sub

    Private Sub ShippingBillingStateComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingStateComboBox.ValueChanged, BillingStateComboBox.ValueChanged

        Me.IsModified = True

    End Sub
#End Region

#Region " INDEPENDENT ADVANCED PANE "
    Private Sub UiComboBoxStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The combo's Value is cast to the SystemStatus enum, so it must hold one of that enum's
        ' values. The contact's status is replaced by a new system status built from that value.
        Me.Contact.Status = StatusType.CreateSystemStatus(CType(UiComboBoxStatus.Value, StatusType.SystemStatus))

    End Sub
    Private Sub UiComboBoxStatus_ValueChanged1(ByVal sender As Object, ByVal e As EventArgs) Handles UiComboBoxStatus.ValueChanged

        Me.IsModified = True

    End Sub


    Private Sub BirthdayCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Value changes made while _IsPostBack is set do not mark the pane modified.
        If Not _IsPostBack Then
            Me.IsModified = True
        End If

    End Sub

#End Region

#Region " INDEPENDENT ALIASES "

    Private Sub AddAlias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAliasButton.Click

        Me.IsModified = True
        Me.AddAlias()

    End Sub

    Private Sub EditAlias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAliasButton.Click

        Me.IsModified = True

        EditAlias()
        Me.RefreshData()
    End Sub

#End Region

#Region " INDEPENDENT CATEGORY "

    Private Sub EditBoxItemCategory_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBoxItemCategory.ButtonClick

        ' Marked modified before the picker opens, so even a cancelled pick counts as a change.
        Me.IsModified = True

        Dim oContactCategoryPane As ContactCategoryPane = CType(CreatePane("Obtavo.Windows.Forms.Panes.ContactCategoryPane", ParentPane), ContactCategoryPane)
        Dim oResult As DialogResult = OpenModalPane(oContactCategoryPane)

        If oResult = DialogResult.OK Then
            ' The chosen category is kept both in _ContactCategory and on the contact itself. The
            ' edit box shows its FullPath, or just its Name when the path is empty.
            _ContactCategory = oContactCategoryPane.ContactCategory
            Contact.Category = oContactCategoryPane.ContactCategory

            If Basic.IsEmpty(Contact.Category.FullPath) Then
                EditBoxItemCategory.Text = Contact.Category.Name
            Else
                EditBoxItemCategory.Text = Contact.Category.FullPath
            End If

        End If



    End Sub

#End Region

#Region " OTHERS "

#Region " Address "

    Private Sub EditBoxAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Copies the main address text into each set whose "same" box is checked.
        If BillingSameCheckBox.Checked Then
            BillingAddressEditBox.Text = AddressEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingAddressEditBox.Text = AddressEditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' This handler and City_TextChanged are both attached to CityEditBox.TextChanged, and both
    ''' copy the same text. Assigning unchanged text leaves the box as it was.
    ''' </summary>
    Private Sub EditBoxCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityEditBox.TextChanged

        If BillingSameCheckBox.Checked Then
            BillingCityEditBox.Text = CityEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingCityEditBox.Text = CityEditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' Like the city pair, this handler and Zip_TextChanged are both attached to
    ''' ZipEditBox.TextChanged.
    ''' </summary>
    Private Sub EditBoxZip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZipEditBox.TextChanged

        If BillingSameCheckBox.Checked Then
            BillingZipEditBox.Text = ZipEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingZipEditBox.Text = ZipEditBox.Text
        End If

    End Sub

    Private Sub Address_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Writes the main address straight into the real identity's billing or shipping address
        ' entity rather than into the edit box.
        Dim oIdentity As IdentityEntity = Contact.RealIdentity

        If BillingSameCheckBox.Checked Then
            ' Bindings are cleared first and re-added after the entity is written, so the box then
            ' shows the new value through its binding. Without the Clear, a second Text binding
            ' would be rejected as a duplicate.
            BillingAddressEditBox.DataBindings.Clear()
            oIdentity.BillingAddress.Address = AddressEditBox.Text
            BillingAddressEditBox.DataBindings.Add("Text", oIdentity.BillingAddress, "Address")
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingAddressEditBox.DataBindings.Clear()
            oIdentity.ShippingAddress.Address = AddressEditBox.Text
            ShippingAddressEditBox.DataBindings.Add("Text", oIdentity.ShippingAddress, "Address")
        End If

    End Sub

    Private Sub City_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityEditBox.TextChanged

        If BillingSameCheckBox.Checked Then
            BillingCityEditBox.Text = CityEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingCityEditBox.Text = CityEditBox.Text
        End If

    End Sub

    Private Sub Zip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZipEditBox.TextChanged

        If BillingSameCheckBox.Checked Then
            BillingZipEditBox.Text = ZipEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingZipEditBox.Text = ZipEditBox.Text
        End If

    End Sub

    'ADDRESS
    Private Sub AddressEditBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressEditBox.TextChanged

        If BillingSameCheckBox.Checked Then
            BillingAddressEditBox.Text = AddressEditBox.Text
        End If
        If ShippingSameCheckBox.Checked Then
            ShippingAddressEditBox.Text = AddressEditBox.Text
        End If

    End Sub

    ''' <summary>
    ''' Checking the box copies all five main fields and locks the shipping controls. Unchecking
    ''' unlocks them and blanks address, city and zip, but keeps country and state when they are
    ''' valid list entries. For example, with the main country in the list, unchecking leaves that
    ''' same country selected and empties the street fields.
    ''' </summary>
    Private Sub UiCheckBoxShippingIsSame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShippingSameCheckBox.CheckedChanged

        Dim oIdentity As IdentityEntity = Contact.RealIdentity

        If ShippingSameCheckBox.Checked Then

            ShippingAddressEditBox.Text = AddressEditBox.Text
            ShippingCityEditBox.Text = CityEditBox.Text
            ShippingZipEditBox.Text = ZipEditBox.Text
            ' When the box has focus, as when it is clicked, setting the country first fires the
            ' shipping country handler, which loads the state list and clears its selection. The
            ' state value is assigned after that, so it is not wiped.
            ShippingCountryComboBox.Value = CountryComboBox.Value
            ShippingStateComboBox.Value = StateComboBox.Value

            ShippingAddressEditBox.Enabled = False
            ShippingCityEditBox.Enabled = False
            ShippingZipEditBox.Enabled = False
            ShippingCountryComboBox.Enabled = False
            ShippingStateComboBox.Enabled = False


        ElseIf ShippingSameCheckBox.Checked = False Then

            ShippingAddressEditBox.Enabled = True
            ShippingCityEditBox.Enabled = True
            ShippingZipEditBox.Enabled = True
            ShippingCountryComboBox.Enabled = True
            ShippingStateComboBox.Enabled = True

            ' Makes sure a shipping address entity exists once the user is about to type a
            ' separate one.
            If oIdentity.ShippingAddress Is Nothing Then
                oIdentity.ShippingAddress = New AddressEntity
            End If

            ShippingAddressEditBox.Text = ""
            ShippingCityEditBox.Text = ""
            ShippingZipEditBox.Text = ""

            ' Text that is not a list entry cannot be carried over as a Value, so the shipping
            ' combo's text is blanked instead.
            If CountryComboBox.NotInList Then
                ShippingCountryComboBox.Text = String.Empty
            Else
                ShippingCountryComboBox.Value = CountryComboBox.Value
            End If

            If StateComboBox.NotInList Then
                ShippingStateComboBox.Text = String.Empty
            Else
                ShippingStateComboBox.Value = StateComboBox.Value
            End If

        End If

        ' Revalidates the pane because the shipping fields have just been filled, emptied, enabled
        ' or disabled.
        ValidatePane(MainErrorTextBoxValidator)

    End Sub

    ''' <summary>
    ''' Mirrors the shipping checkbox for billing. Checking copies and locks the five fields.
    ''' Unchecking unlocks them, blanks the street fields, keeps valid country and state values and
    ''' revalidates.
    ''' </summary>
    Private Sub UiCheckBoxBillingIsSame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillingSameCheckBox.CheckedChanged

        Dim oIdentity As IdentityEntity = Contact.RealIdentity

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

            ' Makes sure a billing address entity exists once the user is about to type a separate
            ' one.
            If oIdentity.BillingAddress Is Nothing Then
                oIdentity.BillingAddress = New AddressEntity
            End If

            BillingAddressEditBox.Text = ""
            BillingCityEditBox.Text = ""
            BillingZipEditBox.Text = ""

            If CountryComboBox.NotInList Then
                BillingCountryComboBox.Text = String.Empty
            Else
                BillingCountryComboBox.Value = CountryComboBox.Value
            End If

            If StateComboBox.NotInList Then
                BillingStateComboBox.Text = String.Empty
            Else
                BillingStateComboBox.Value = StateComboBox.Value
            End If

        End If

        ValidatePane(MainErrorTextBoxValidator)

    End Sub

#End Region

#End Region

End Class
End Namespace
