' Backs the inventory owner pane's contact, alias, command-bar and address logic, all working on
' the shared _InventoryOwner entity. Alias editing goes through a modal AliasPane, adjusts the
' owner's DefaultIdentity, then calls RefreshData. GridDefaultIdentity flags the default alias
' before the pane binds. The command-bar handler routes save, login, close, print, refresh and
' delivery-option commands. The country and state handlers copy the main address into the billing
' and shipping combos whenever their "same" checkboxes are ticked. Most handlers set IsModified,
' and the grid MouseDown handler sets _IsRowSelected, which gates double-click editing.
#Region "Imports"

Imports System.ComponentModel

Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Tab

#End Region

Namespace Forms.Panes

    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

#Region " Private Methods "

        ''' <summary>
        ''' Copies the owner's and the manager's details into the account contacts.
        ''' </summary>
        Private Function SaveAccountContacts(ByVal ownerContact As ContactEntity, _
                                             ByVal managerContact As ContactEntity, _
                                             ByVal anonymousContact As ContactEntity) As Boolean

            ' Fills the two contacts in memory only; nothing is saved here. Identities are taken
            ' through Clone, whereas UpdateAccountContacts assigns the owner's and manager's
            ' identity objects directly.
            Dim defaultIdentity As IdentityEntity
            ' _InventoryOwner.Manager is dereferenced at the manager block below, so the owner
            ' must have a manager before this is called.
            Dim manager As ManagerEntity = _InventoryOwner.Manager
            Dim realIdentity As IdentityEntity = CType(_InventoryOwner.RealIdentity.Clone, IdentityEntity)
            defaultIdentity = CType(_InventoryOwner.DefaultIdentity.Clone, IdentityEntity)
            ownerContact.RealIdentity = realIdentity
            ownerContact.DefaultIdentity = defaultIdentity
            ownerContact.Name = _InventoryOwner.Name
            ownerContact.AssistantName = _InventoryOwner.AssistantName
            ownerContact.Department = _InventoryOwner.Department
            ownerContact.ManagerName = _InventoryOwner.ManagerName
            ownerContact.Profession = _InventoryOwner.Profession
            ownerContact.Title = _InventoryOwner.Title
            ownerContact.WebPage = _InventoryOwner.WebPage
            ownerContact.Office = _InventoryOwner.Office
            ownerContact.ContactEmail = _InventoryOwner.ContactEmail
            ownerContact.ContactName = _InventoryOwner.ContactName

            ' The realIdentity and defaultIdentity variables are reused for the manager's clones.
            ' ownerContact keeps the clones assigned to it above, because those assignments
            ' happened before the variables were overwritten.
            realIdentity = CType(manager.RealIdentity.Clone, IdentityEntity)
            defaultIdentity = CType(manager.DefaultIdentity.Clone, IdentityEntity)
            managerContact.RealIdentity = realIdentity
            managerContact.DefaultIdentity = defaultIdentity
            managerContact.Name = manager.Name
            managerContact.AssistantName = manager.AssistantName
            managerContact.Department = manager.Department
            managerContact.ManagerName = manager.ManagerName
            managerContact.Profession = manager.Profession
            managerContact.Title = manager.Title
            managerContact.WebPage = manager.WebPage
            managerContact.Office = manager.Office
            managerContact.ContactName = manager.ContactName

            ' There is no False path, so a missing identity or manager surfaces as an exception
            ' rather than as the return value.
            Return True
        End Function

        ''' <summary>
        ''' Updates the account contacts in the database if account is already created and contacts are changed.
        ''' </summary>
        Private Function UpdateAccountContacts(ByVal ownerContact As ContactEntity, _
                                               ByVal managerContact As ContactEntity, _
                                               ByVal anonymousContact As ContactEntity) As Boolean

            ' Copies the same owner and manager fields as SaveAccountContacts, but then writes all
            ' three contacts to the database through Update.
            Dim identity As IdentityEntity
            Dim manager As ManagerEntity = _InventoryOwner.Manager

            'Set identity for the saved contact to that of the owner identity
            identity = _InventoryOwner.RealIdentity

            ownerContact.RealIdentity = _InventoryOwner.RealIdentity
            ownerContact.DefaultIdentity = _InventoryOwner.DefaultIdentity
            ownerContact.Name = _InventoryOwner.Name
            ownerContact.AssistantName = _InventoryOwner.AssistantName
            ownerContact.Department = _InventoryOwner.Department
            ownerContact.ManagerName = _InventoryOwner.ManagerName
            ownerContact.Profession = _InventoryOwner.Profession
            ownerContact.Title = _InventoryOwner.Title
            ownerContact.WebPage = _InventoryOwner.WebPage
            ownerContact.Office = _InventoryOwner.Office
            ownerContact.ContactName = _InventoryOwner.ContactName

            managerContact.RealIdentity = manager.RealIdentity
            managerContact.DefaultIdentity = manager.DefaultIdentity
            managerContact.Name = manager.Name
            managerContact.AssistantName = manager.AssistantName
            managerContact.Department = manager.Department
            managerContact.ManagerName = manager.ManagerName
            managerContact.Profession = manager.Profession
            managerContact.Title = manager.Title
            managerContact.WebPage = manager.WebPage
            managerContact.Office = manager.Office
            managerContact.ContactName = manager.ContactName

            ' Updates run in sequence: anonymous, then owner, then manager. If one throws, the
            ' later contacts are not updated while the earlier ones may already be saved.
            anonymousContact.Update()
            ownerContact.Update()
            managerContact.Update()

            ' Always returns True once all three updates finish without throwing.
            Return True
        End Function

        ''' <summary>
        ''' Opens a pane to add or edit delivery options of the owner.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            ' Builds the delivery option pane by its full type name under ParentPane and opens it
            ' modally with the JanusReport view status and _DeliveryOptions.
            Dim deliveryOptionPane As DeliveryOptionPane
            Dim paneName As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
            ' The name string must resolve to a DeliveryOptionPane. If CreatePane returns another
            ' type, the CType cast throws.
            deliveryOptionPane = CType(GenericPane.CreatePane(paneName, ParentPane), DeliveryOptionPane)
            Dim dlgResult As DialogResult
            dlgResult = OpenModalPane(deliveryOptionPane, ReportViewStatus.JanusReport, _DeliveryOptions)
            If dlgResult = DialogResult.OK Then

            End If
        End Sub

#End Region


#Region " Protected Methods "

        ''' <summary>
        ''' When the owner was never saved (IsNew), the owner is asked to Unload by its own Id
        ''' before the pane goes away. The method always returns True, so it never blocks closing.
        ''' </summary>
        Protected Overloads Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
            If _InventoryOwner.IsNew Then
                _InventoryOwner.Unload(_InventoryOwner.Id)
            End If

            Return True
        End Function

#End Region

#Region " Private Methods "

        ''' <summary>
        ''' Two guards show an information message and stop: an empty grid, and a current row with
        ''' no data row behind it, such as a group header. Otherwise the selected alias is edited in
        ''' a modal AliasPane.
        ''' </summary>
        Private Sub EditAlias()
            If DataGridAliase.RowCount = 0 Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Info, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, 0, "Edit Alias", "There are no aliases to edit in the list")

            ElseIf DataGridAliase.GetRow.DataRow Is Nothing Then
                MessageForm.ShowMessage(ParentForm, TaskBroadcaster.MessageType.Info, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, 0, "Edit Alias", "Please select an alias to edit")
            Else

                Dim identity As IdentityEntity
                ' The grid's bound row objects must be IdentityEntity instances, because the
                ' DataRow is assigned straight into an IdentityEntity variable.
                Dim selectedAlias As IdentityEntity = DataGridAliase.GetRow.DataRow
                Dim identityCollection As IdentityEntityCollection
                Dim isDefaultIdentity As Boolean
                Dim aliasPane As AliasPane
                Dim paneName As String = "Obtavo.Windows.Forms.Panes.AliasPane"
                aliasPane = CType(GenericPane.CreatePane(paneName, ParentPane), AliasPane)

                identityCollection = _InventoryOwner.Identities
                ' identity.Id is read below, so the owner must already have a DefaultIdentity
                ' here. AddAlias, by contrast, creates one when it is missing.
                identity = _InventoryOwner.DefaultIdentity

                ' Records whether the alias being edited is the current default before the dialog
                ' runs. Example: default Id 7 and selected alias Id 7 gives True; if the user then
                ' clears the default flag, the branch below falls back to RealIdentity.
                isDefaultIdentity = selectedAlias.Id = identity.Id

                Dim dlgResult As DialogResult
                ' The pane receives the alias, the current default Id and the whole identity
                ' collection.
                dlgResult = OpenModalPane(aliasPane, selectedAlias, identity.Id, identityCollection)

                ' On Cancel, nothing changes and no refresh happens.
                If dlgResult = DialogResult.OK Then
                    ' The edited alias becomes the owner's default identity
                    If aliasPane.IsDefault Then
                        _InventoryOwner.DefaultIdentity = aliasPane.Identity
                    ElseIf isDefaultIdentity Then ' The said alias was previously the default identity of the owner
                        _InventoryOwner.DefaultIdentity = _InventoryOwner.RealIdentity
                    End If
                    ' Refreshes after either default-identity change, or after an OK with no
                    ' default change at all.
                    RefreshData()
                End If

            End If
        End Sub

        ''' <summary>
        ''' Adds a new alias to the owner
        ''' </summary>
        Private Sub AddAlias()
            ' Creates a blank IdentityEntity tied to the owner and hands it to the AliasPane
            ' together with the current default identity's Id.
            Dim defaultIdentity As IdentityEntity
            Dim newIdentity As IdentityEntity
            Dim identityCollection As IdentityEntityCollection
            Dim aliasPane As AliasPane
            Dim paneName As String = "Obtavo.Windows.Forms.Panes.AliasPane"
            aliasPane = CType(GenericPane.CreatePane(paneName, ParentPane), AliasPane)
            'Create new identity
            newIdentity = New IdentityEntity(_InventoryOwner)
            identityCollection = _InventoryOwner.Identities
            defaultIdentity = _InventoryOwner.DefaultIdentity
            ' Guarantees a default identity exists, because its Id is passed to the dialog. The
            ' identity is created and set as default before the dialog opens, so it stays in place
            ' even if the user cancels.
            If defaultIdentity Is Nothing Then
                defaultIdentity = IdentityEntity.CreateIdentity(_InventoryOwner)
                _InventoryOwner.DefaultIdentity = defaultIdentity
            End If

            Dim dlgResult As DialogResult
            dlgResult = OpenModalPane(aliasPane, newIdentity, defaultIdentity.Id, identityCollection)
            If dlgResult = DialogResult.OK Then
                ' The identity returned by the pane is persisted with Update before it is made the
                ' default or added to the collection.
                aliasPane.Identity.Update()
                If aliasPane.IsDefault Then
                    _InventoryOwner.DefaultIdentity = aliasPane.Identity
                End If
                ' Adds the identity to the owner's collection, refreshes, then reassigns the
                ' grid's DataSource to that collection so the new row appears.
                identityCollection.Add(aliasPane.Identity)
                RefreshData()
                DataGridAliase.DataSource = identityCollection
            End If
        End Sub

        ''' <summary>
        ''' Flags the default alias before the edit button is evaluated. The Edit button is disabled
        ''' when the alias grid has no rows.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
            GridDefaultIdentity()
            UiButtonEditAlias.Enabled = Not (DataGridAliase.RowCount = 0)
        End Sub

        ''' <summary>
        ''' Sets the DefaultIdentity flag on each identity, True only where its Id equals the
        ''' owner's DefaultIdentity Id. Example: Ids 3, 5 and 9 with default 5 flag only 5. The
        ''' owner's DefaultIdentity is read on every pass, so it must be set whenever Identities is
        ''' not empty; an empty collection skips the loop.
        ''' </summary>
        Private Sub GridDefaultIdentity()
            Dim [alias] As IdentityEntity
            For Each [alias] In _InventoryOwner.Identities
                If [alias].Id = _InventoryOwner.DefaultIdentity.Id Then
                    [alias].DefaultIdentity = True
                Else
                    [alias].DefaultIdentity = False
                End If
            Next
        End Sub

#End Region

#Region " Event Handlers "

        ''' <summary>
        ''' Dispatches on the command key; keys not listed are ignored.
        ''' </summary>
        Private Sub InventoryOwnerBar_CommandClick(ByVal sender As Object, _
                                                   ByVal e As CommandEventArgs) _
        Handles UiCommandBarInventoryOwner.CommandClick

            Dim dr As DialogResult

            Select Case e.Command.Key

                ' Runs only when SaveData succeeds. It clears the owner's warehouses, opens the
                ' owners list for the owner's manager with this owner, then closes this pane. On a
                ' failed save the pane stays open.
                Case COMMAND_Save_and_Close
                    If SaveData() Then
                        _InventoryOwner.ClearWarehouses()
                        OpenPane("Obtavo.Windows.Forms.Panes.ViewOwnersPane", ParentPane, Nothing, False, _InventoryOwner.Manager.Id, _InventoryOwner)
                        ClosePane()
                    End If
                    'INVENTO-1251 Added
                Case COMMAND_Save_and_Login
                    ' Login is attempted only after a successful save, and only when the status
                    ' description is exactly "Active".
                    If SaveData() Then
                        If InventoryOwner.Status.Description = "Active" Then
                            _InventoryOwner.ClearWarehouses()
                            'INVENTO-1393: Modified message
                            If Not Basic.IsEmpty(_InventoryOwner) AndAlso Not Basic.IsEmpty(AppUser.CurrentOwner) AndAlso AppUser.CurrentOwner.Id = _InventoryOwner.Id Then
                                dr = MessageForm.ShowMessage( _
                                    ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button2, _
                                    False, _
                                    0, _
                                    "Switch Account", _
                                    "Are you sure you want to perform this action?", _
                                    New String() {"You are already logged in to this account.", "Click yes to continue anyway."})
                            ElseIf Not Basic.IsEmpty(_InventoryOwner) AndAlso Not Basic.IsEmpty(AppUser.CurrentOwner) AndAlso AppUser.CurrentOwner.Id <> _InventoryOwner.Id Then
                                dr = MessageForm.ShowMessage( _
                                    ParentForm, _
                                    TaskBroadcaster.MessageType.Question, _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button2, _
                                    False, _
                                    0, _
                                    "Switch Account", _
                                    "Are you sure you want to perform this action?", _
                                    New String() {"You will be logged out of the current account.", "Click yes to continue anyway."})
                            ElseIf Basic.IsEmpty(_InventoryOwner) OrElse Basic.IsEmpty(AppUser.CurrentOwner) Then
                                dr = DialogResult.Yes
                            End If

                            ' On Yes, the handler stores the owner name as the last owner, marks
                            ' the login state OwnerChanged and sets AppUser.CurrentOwner. Only
                            ' then does it ask the application context to switch user with that
                            ' login object, so the switch sees the new state and owner.
                            If dr = DialogResult.Yes Then
                                Dim login As LoginManager = LoginManager.CurrentLogin
                                login.SetLastOwner(_InventoryOwner.Name)

                                login.State = LoginManager.LoginState.OwnerChanged
                                AppUser.CurrentOwner = _InventoryOwner
                                Dim appContext As WMSmartApplicationContext = WMSmartApplicationContext.CurrentAppContext
                                appContext.AutomaticSwitchUser(login)
                            End If
                        Else
                            ' An inactive owner has already been saved at this point; the user
                            ' only gets a warning and the pane stays open.
                            MessageForm.ShowMessage( _
                                                ParentForm, _
                                                TaskBroadcaster.MessageType.Warning, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button2, _
                                                False, _
                                                0, _
                                                "Account Login", _
                                                "Unable to login to the selected account.", _
                                                "Only active accounts can be accessed.You can activate this account by changing its status to ""Active"".If you do not need to log in to this account, click ""Save and Close"".")


                        End If
                    End If
                    'End of modificaiton
                Case COMMAND_Close
                    ' Clears the owner's warehouses before closing, as the save-and-close path
                    ' does.
                    _InventoryOwner.ClearWarehouses()
                    ClosePane()

                Case COMMAND_PrintGrid
                    ' Printing depends on the selected tab's name; tabs other than the two listed
                    ' print nothing.
                    Select Case UiTabOwnerData.SelectedTab.Name

                        'INVENTO-1076 - Added
                        Case "PricingTabPage"
                            PrintGrid(DataGridPricesList, "Account Services Prices")

                        'INVENTO-1077 - Added
                        Case "UiTabPageDetails"
                            PrintGrid(DataGridAliase, "Account Aliases")


                    End Select

                ' Refresh and delivery options act the same whichever tab is selected.
                Case COMMAND_Refresh
                    PerformManualRefresh()
                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()

            End Select
        End Sub
        ''' <summary>
        ''' Focuses the tab's first input and enables Group By, Print, Collapse and Expand only for
        ''' tab indexes 1 and 4. Indexes not listed leave the command states as they were.
        ''' </summary>
        Private Sub OwnerDataTab_SelectedTabChanged(ByVal sender As Object, _
                                                    ByVal e As TabEventArgs) Handles UiTabOwnerData.SelectedTabChanged

            Select Case e.Page.Index
                'Org Info
                Case 0
                    NameEditBox.Focus()
                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    'Contact
                Case 1
                    ContactNameEditBox.Focus()
                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.True

                    'W.H.
                Case 2
                    DataBoundListBoxesWarehouses.Focus()
                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    'Pricing
                Case 4
                    UiButtonAddService.Focus()
                    CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandPrintGrid.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandCollapse.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CommandExpand.Enabled = Janus.Windows.UI.InheritableBoolean.True

            End Select
        End Sub

        ''' <summary>
        ''' Each command acts on the grid of the selected tab, chosen by tab name; tabs with other
        ''' names are ignored. Group By toggles the grid's group-by box visibility.
        ''' </summary>
        Private Sub CollapseExpandBar_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Select Case e.Command.Key
                Case COMMAND_GroupBy
                    Select Case UiTabOwnerData.SelectedTab.Name
                        Case "UiTabPageDetails"
                            DataGridAliase.GroupByBoxVisible = Not DataGridAliase.GroupByBoxVisible
                        Case "UiTabPagePricingAndWarehouses"
                            DataGridPricesList.GroupByBoxVisible = Not DataGridPricesList.GroupByBoxVisible
                    End Select

                Case COMMAND_Collapse_All
                    Select Case UiTabOwnerData.SelectedTab.Name
                        Case "UiTabPageDetails"
                            DataGridAliase.CollapseRecords()
                        Case "UiTabPagePricingAndWarehouses"
                            DataGridPricesList.CollapseRecords()
                    End Select

                Case COMMAND_Expand_All
                    Select Case UiTabOwnerData.SelectedTab.Name
                        Case "UiTabPageDetails"
                            DataGridAliase.ExpandRecords()
                        Case "UiTabPagePricingAndWarehouses"
                            DataGridPricesList.ExpandRecords()
                    End Select
            End Select
        End Sub

        ''' <summary>
        ''' Edits only when the MouseDown handler has flagged a double-click on a record row. The
        ''' handler is also wired to CountersDataGrid, so double-clicks there go through the same
        ''' flag check.
        ''' </summary>
        Private Sub DataGridAliase_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) _
        Handles DataGridAliase.RowDoubleClick, _
                CountersDataGrid.RowDoubleClick
            If _IsRowSelected Then EditAlias()
        End Sub

        ''' <summary>
        ''' Left button only. The sender is cast to DataGrid, so only grids of that type may be
        ''' wired here. Group rows and a missing current row exit early. A double-click below the
        ''' first 24 pixels of the grid sets _IsRowSelected.
        ''' </summary>
        Private Sub DataGridPricesList_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) _
         Handles DataGridPricesList.MouseDown, DataGridAliase.MouseDown
            If e.Button = MouseButtons.Left Then
                If CType(sender, DataGrid).GetRow Is Nothing Then Exit Sub
                If CType(sender, DataGrid).GetRow.RowType <> RowType.Record Then Exit Sub
                If e.Clicks = 2 And e.Y > 24 Then _IsRowSelected = True
            End If
        End Sub

        ''' <summary>
        ''' Counter grid double-clicks open the counter editor with no row check.
        ''' </summary>
        Private Sub CountersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles CountersDataGrid.RowDoubleClick
            EditCounter()
        End Sub

#Region "Billing/Shipping"

        ''' <summary>
        ''' When the main country combo has a DisplayMember, copies its value into the billing and
        ''' shipping country combos whose "same" checkboxes are ticked. This handler has no Handles
        ''' clause, so it runs only if attached elsewhere.
        ''' </summary>
        Private Sub UiComboBoxCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not Basic.IsEmpty(CountryComboBox.DisplayMember) Then
                If BillingSameCheckBox.Checked Then
                    BillingCountryComboBox.Value = CountryComboBox.Value
                End If

                If ShippingSameCheckBox.Checked Then
                    ShippingCountryComboBox.Value = CountryComboBox.Value
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirrors the country handler for the state combos, under the same DisplayMember and
        ''' checkbox conditions.
        ''' </summary>
        Private Sub UiComboBoxState_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not Basic.IsEmpty(StateComboBox.DisplayMember) Then
                If BillingSameCheckBox.Checked Then
                    BillingStateComboBox.Value = StateComboBox.Value
                End If

                If ShippingSameCheckBox.Checked Then
                    ShippingStateComboBox.Value = StateComboBox.Value
                End If
            End If
        End Sub
        ''' <summary>
        ''' Marks the pane modified and rebuilds the state list. An empty country, or text not in
        ''' the list, gives an empty collection; otherwise the selected CountryEntity's states are
        ''' loaded. The selection is reset to none.
        ''' </summary>
        Private Sub CountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CountryComboBox.ValueChanged
            IsModified = True

            Dim states As StateEntityCollection
            If Basic.IsEmpty((CountryComboBox.Value)) OrElse CountryComboBox.NotInList Then
                states = New StateEntityCollection()
            Else
                states = StateEntity.GetStates(CType(CountryComboBox.SelectedItem, CountryEntity))
            End If

            StateComboBox.DataSource = states
            StateComboBox.SelectedIndex = -1

            'Billing
            If BillingSameCheckBox.Checked Then
                ' Setting the billing country raises its ValueChanged, but that handler returns
                ' early because the checkbox is ticked and not focused. The state list assigned
                ' just below is therefore not replaced.
                BillingCountryComboBox.Value = CountryComboBox.Value
                ' The billing state combo now shares the main states collection.
                BillingStateComboBox.DataSource = states
                BillingStateComboBox.SelectedIndex = -1
            End If

            'Shipping
            If ShippingSameCheckBox.Checked Then
                ' As with billing, the shipping state combo shares the same states collection
                ' instance as the main state combo.
                ShippingCountryComboBox.Value = CountryComboBox.Value
                ShippingStateComboBox.DataSource = states
                ShippingStateComboBox.SelectedIndex = -1
            End If
        End Sub

        ''' <summary>
        ''' Marks the pane modified and copies the state into billing and shipping only where their
        ''' "same" checkboxes are ticked.
        ''' </summary>
        Private Sub StateComboBox_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StateComboBox.ValueChanged
            IsModified = True

            'Billing
            If BillingSameCheckBox.Checked Then
                BillingStateComboBox.Value = StateComboBox.Value
            End If

            'Shipping
            If ShippingSameCheckBox.Checked Then
                ShippingStateComboBox.Value = StateComboBox.Value
            End If
        End Sub

        ''' <summary>
        ''' Shared by the shipping and billing country combos. A ticked "same" checkbox without
        ''' focus means the value was copied from the main country, so the handler returns without
        ''' reloading. A user edit, or a change while the checkbox has focus, reloads that address's
        ''' states.
        ''' </summary>
        Private Sub ShippingBillingCountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShippingCountryComboBox.ValueChanged, BillingCountryComboBox.ValueChanged
            If sender Is ShippingCountryComboBox Then
                'If Shipping Countries is not changeable, return
                If ShippingSameCheckBox.Checked AndAlso Not ShippingSameCheckBox.Focused Then
                    Return
                End If
                IsModified = True
                ' For an empty or not-in-list country, an empty collection replaces the state list
                ' only when the current DataSource is not already empty. The selection is cleared
                ' in both cases.
                If Basic.IsEmpty((ShippingCountryComboBox.Value)) OrElse ShippingCountryComboBox.NotInList Then
                    If Not Basic.IsEmpty((ShippingStateComboBox.DataSource)) Then
                        ShippingStateComboBox.DataSource = New StateEntityCollection
                    End If
                Else
                    ' SelectedItem is read through the late-bound sender and cast to CountryEntity
                    ' to fetch that country's states.
                    ShippingStateComboBox.DataSource = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))
                End If

                ShippingStateComboBox.SelectedIndex = -1
            End If

            If sender Is BillingCountryComboBox Then
                'If Billing Countries is not changeable, return
                If BillingSameCheckBox.Checked AndAlso Not BillingSameCheckBox.Focused Then
                    Return
                End If
                IsModified = True
                If Basic.IsEmpty((BillingCountryComboBox.Value)) OrElse BillingCountryComboBox.NotInList Then
                    If Not Basic.IsEmpty((BillingStateComboBox.DataSource)) Then
                        BillingStateComboBox.DataSource = New StateEntityCollection
                    End If
                Else
                    ' Same reload as for shipping, applied to the billing state combo.
                    BillingStateComboBox.DataSource = StateEntity.GetStates(CType(sender.SelectedItem, CountryEntity))
                End If

                BillingStateComboBox.SelectedIndex = -1
            End If
        End Sub

        ''' <summary>
        ''' Any billing or shipping state change marks the pane modified, including changes copied
        ''' from the main state combo.
        ''' </summary>
        Private Sub ShippingBillingStateComboBox_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShippingStateComboBox.ValueChanged, BillingStateComboBox.ValueChanged
            IsModified = True
        End Sub
#End Region

        ''' <summary>
        ''' Changes made while _IsPostBack is set, such as loading the stored birthday, do not mark
        ''' the pane modified.
        ''' </summary>
        Private Sub BirthdayCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BirthdayCalendarCombo.ValueChanged
            If Not _IsPostBack Then
                IsModified = True
            End If
        End Sub

        Private Sub StatusComboBox_ValueSelected(ByVal sender As Object, ByVal e As GridEXRow) Handles StatusComboBox.ValueSelected
            IsModified = True
        End Sub

        ''' <summary>
        ''' The pane is marked modified before the dialog opens, so it stays flagged even if the
        ''' user cancels.
        ''' </summary>
        Private Sub AddAlias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonAddAlias.Click
            IsModified = True
            AddAlias()
        End Sub

        ''' <summary>
        ''' As with adding, the pane is flagged modified even when the edit is cancelled or blocked
        ''' by the empty-grid and no-selection checks.
        ''' </summary>
        Private Sub EditAlias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UiButtonEditAlias.Click
            IsModified = True
            EditAlias()
        End Sub


#End Region

    End Class

End Namespace
