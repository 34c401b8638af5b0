' Edits an inventory owner (an account) in a pane, covering its contact details, three addresses,
' currency, status, assigned warehouses, identities and counters. LoadPaneInternal decides whether
' the pane works on a new or a supplied OwnerEntity and fills the lookup combos.
' RetrieveDataInternal then fills the fields _OwnerIdentity, _SourceWarehouses and
' _CountersCollection, which BindDataInternal and LoadOwnerData copy into the controls, so
' retrieval has to run before binding. SaveDataInternal copies the controls back into the entity,
' checks warehouses and name uniqueness, updates the owner and its contacts, and links the owner
' to the current user. GetTaskIdentifier builds the key that tells one owner-edit pane from
' another.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.TaskBroadcaster
Imports Janus.Windows.GridEX
Imports System.Drawing.Printing
Imports Obtavo.WinControls
Imports Janus.Windows.GridEX.EditControls

Namespace Forms.Panes
    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

#Region "Properties"

        Public Property InventoryOwner() As OwnerEntity
            Get
                Return Me._InventoryOwner
            End Get
            Set(ByVal Value As OwnerEntity)
                Me._InventoryOwner = Value
            End Set
        End Property

#End Region

#Region "Public Methods"

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me._DeliveryOptions.InitDeliveryOptions(String.Empty)

            Me.IsAsyncMethod = True

            ' Check if any owner id is supplied
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse loadArgs(0) Is Nothing Then

                Me._InventoryOwner = New OwnerEntity
                Me._IsNewEntity = True

            ElseIf loadArgs(0) IsNot Nothing Then

                ' The first argument must be an OwnerEntity; any other type makes CType throw
                ' InvalidCastException.
                Me._InventoryOwner = CType(loadArgs(0), OwnerEntity)

                ' A second, non-empty argument makes the pane keep the owner's Identities, which
                ' LoadAliasesGrid later binds to the aliases grid.
                If loadArgs.Length > 1 AndAlso (Not Basic.IsEmpty(loadArgs(1))) Then

                    Dim OwnerId As Integer = CInt(loadArgs(1))
                    Dim Owner As ManagerEntity = New ManagerEntity(OwnerId)
                    Me._OwnerIdentities = InventoryOwner.Identities

                End If
            End If

            ' Set the pane title
            If Not Basic.IsEmpty(Me._InventoryOwner.Name) Then
                ' The owner name is appended only when it is not empty, so a title "Account" with
                ' name "North" becomes "Account - North", while a new unnamed owner leaves the
                ' title unchanged.
                Me.Title &= " - " & Me._InventoryOwner.Name
            End If

            ' One countries collection is fetched once and used as the data source for the
            ' mailing, shipping and billing country combos.
            Dim Countries As CountryEntityCollection = CountryEntity.GetCountries

            Me.CountryComboBox.DataSource = Countries
            Me.CountryComboBox.DisplayMember = "Description"
            Me.CountryComboBox.ValueMember = "Id"

            Me.ShippingCountryComboBox.DataSource = Countries
            Me.ShippingCountryComboBox.DisplayMember = "Description"
            Me.ShippingCountryComboBox.ValueMember = "Id"

            Me.BillingCountryComboBox.DataSource = Countries
            Me.BillingCountryComboBox.DisplayMember = "Description"
            Me.BillingCountryComboBox.ValueMember = "Id"

            ' The state combos get only their display and value members here and no data source;
            ' LoadOwnerData sets their Value and SaveDataInternal reads their SelectedItem.
            Me.StateComboBox.DisplayMember = "Description"
            Me.StateComboBox.ValueMember = "Id"

            Me.ShippingStateComboBox.DisplayMember = "Description"
            Me.ShippingStateComboBox.ValueMember = "Id"

            Me.BillingStateComboBox.DisplayMember = "Description"
            Me.BillingStateComboBox.ValueMember = "Id"

            Dim Currencies As CurrencyEntityCollection = CurrencyEntity.GetCurrencies

            ' The currency combo is bound only when at least one currency exists. SelectedIndex -1
            ' starts it with nothing selected, and LoadOwnerData picks the default or the saved
            ' currency afterwards.
            If Currencies.Count > 0 Then
                Me.CurrencyComboBox.DataSource = Currencies
                Me.CurrencyComboBox.DisplayMember = "Name"
                Me.CurrencyComboBox.ValueMember = "Id"
                Me.CurrencyComboBox.SelectedIndex = -1
            End If

            Dim ShippingContact As ContactEntity = New ContactEntity(Me._InventoryOwner)
            Dim BillingContact As ContactEntity = New ContactEntity(Me._InventoryOwner)
            ShippingContact.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            BillingContact.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            Me._IsPostBack = False

            ' The Financial tab is shown only when the current license allows "Financial".
            FinancialTabPage.TabVisible = LicenseManager.CurrentLicense.IsLegal("Financial")

            ' a current owner's status can not be changed
            If InventoryOwner.IsCurrentOwner Then
                Me.StatusComboBox.Enabled = False
            End If

        End Sub

        Public Overrides Function PerformClosePane() As Boolean

            ' Before the pane closes, the owner's warehouse list is cleared when the owner is set;
            ' the result of ClosePane is returned unchanged.
            If Not Basic.IsNull(Me._InventoryOwner) Then
                Me._InventoryOwner.ClearWarehouses()
            End If

            Return Me.ClosePane()
        End Function

        ''' <summary>
        ''' Opens the counter edit pane for the selected counter row, then reloads that counter and
        ''' refreshes the pane. IsModified is set even when no row is selected and only the warning
        ''' is shown.
        ''' </summary>
        Protected Sub EditCounter()
            Me.IsModified = True

            If Basic.IsEmpty(Me.CountersDataGrid.GetRow()) Then
                MessageForm.ShowMessage(Me.ParentForm, MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Shipping Reference", "Please select a work order reference to edit")
            Else
                Dim Counter As CounterEntity = CType(Me.CountersDataGrid.GetRow().DataRow, CounterEntity)
                ' The counter is reloaded by its Id and the data refreshed whatever the modal
                ' dialog returns, so changes saved inside the edit pane appear in the grid.
                Dim ResultDialog As DialogResult = Me.OpenModalPane(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.CounterSuffixPrefixEditPane", Me.ParentPane), Counter)
                Counter.Load(Counter.Id)
                Me.RefreshData()
                Me.Refetch()
                Me.UiButtonEditAlias.Enabled = Me.DataGridAliase.RowCount <> 0
            End If
        End Sub

#End Region

#Region "Protected Methods"

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' The current manager's stores and warehouses are cleared before StoresAndWarehouses
            ' is read, and that read supplies the candidates for assignment.
            ManagerEntity.CurrentManager.ClearStoresAndWarehouses()

            Dim SourceWarehouses As WarehouseEntityCollection = ManagerEntity.CurrentManager.StoresAndWarehouses

            ' RealIdentity may be Nothing here; LoadOwnerData then creates an identity and
            ' attaches it to the owner.
            Me._OwnerIdentity = Me.InventoryOwner.RealIdentity

            Me._SourceWarehouses = SourceWarehouses.Select(Nothing)

            Me._InventoryOwner.ClearWarehouses()
            ' Each warehouse already assigned to the owner is removed from _SourceWarehouses, so
            ' the source list offers only unassigned ones. For example, source Ids 1, 3, 5, 7 and
            ' owner Ids 3, 7 leave 1, 5. Exit For stops the inner loop after one match, so
            ' RemoveAt never shifts indexes the loop still uses, and one copy is removed per owner
            ' warehouse.
            For I As Integer = 0 To InventoryOwner.Warehouses.Count - 1
                For J As Integer = 0 To Me._SourceWarehouses.Count - 1
                    If Me._SourceWarehouses.Item(J).Id = Me.InventoryOwner.Warehouses.Item(I).Id Then
                        Me._SourceWarehouses.RemoveAt(J)
                        Exit For
                    End If
                Next
            Next

            ' The counters collection is kept so BindDataInternal can bind it to the grid and
            ' SaveDataInternal can update it after a successful save.
            Me._CountersCollection = Me._InventoryOwner.Counters
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            Me.LoadOwnerData()
            Me.GridDefaultIdentity()

            ' Alias editing is enabled only when the aliases grid has at least one row.
            Me.UiButtonEditAlias.Enabled = Me.DataGridAliase.RowCount <> 0
            Me.DataGridAliase.Refresh()

            Me._IsRowSelected = False

            ' The counters grid is bound last, after the owner data and the default identity are
            ' in place.
            CountersDataGrid.DataSource = Me._CountersCollection
        End Sub

        Private Sub LoadOwnerData()
            ' An owner without an identity gets a new, empty IdentityEntity, so every later read
            ' of OwnerIdentity has an object to use.
            If Me._OwnerIdentity Is Nothing Then
                Me._OwnerIdentity = New IdentityEntity()
                InventoryOwner.RealIdentity = Me._OwnerIdentity
            End If

            Dim OwnerIdentity As IdentityEntity = InventoryOwner.RealIdentity

            Dim Address As AddressEntity
            Dim Country As CountryEntity
            Dim State As StateEntity
            Dim Currency As CurrencyEntity


            ' A new owner starts with shipping and billing marked as the same as mailing; an
            ' existing owner shows the flags stored on its identity.
            If Me._InventoryOwner.IsNew Then
                Me.BillingSameCheckBox.Checked = True
                Me.ShippingSameCheckBox.Checked = True
            Else
                Me.BillingSameCheckBox.Checked = OwnerIdentity.BillingSameAsMailing
                Me.ShippingSameCheckBox.Checked = OwnerIdentity.ShippingSameAsMailing
            End If

            ' Each of the three addresses is copied only when it exists, and its country and state
            ' only when they are set. A missing address or part leaves those controls as they
            ' were.
            Address = OwnerIdentity.MailingAddress

            If Not Address Is Nothing Then
                Country = Address.Country
                State = Address.Region
                If Not Country Is Nothing Then
                    Me.CountryComboBox.Value = Country.Id
                End If

                If Not State Is Nothing Then
                    Me.StateComboBox.Value = State.Id
                End If

                Me.OfficePhoneEditBox.Text = Address.PhoneNumber
                Me.ZipEditBox.Text = Address.ZipCode
                Me.OfficeFaxEditBox.Text = Address.FaxNumber
                Me.CityEditBox.Text = Address.City
                Me.AddressEditBox.Text = Address.Address
                Me.MobilePhoneEditBox.Text = Address.MobileNumber
            End If

            Address = OwnerIdentity.ShippingAddress
            If Not Address Is Nothing Then
                Country = Address.Country
                State = Address.Region
                If Not Country Is Nothing Then
                    Me.ShippingCountryComboBox.Value = Country.Id
                End If

                If Not State Is Nothing Then
                    Me.ShippingStateComboBox.Value = State.Id
                End If

                Me.ShippingAddressEditBox.Text = Address.Address
                Me.ShippingCityEditBox.Text = Address.City
                Me.ShippingZipEditBox.Text = Address.ZipCode
            End If

            Address = OwnerIdentity.BillingAddress
            If Not Address Is Nothing Then
                Country = Address.Country
                State = Address.Region
                If Not Country Is Nothing Then
                    Me.BillingCountryComboBox.Value = Country.Id
                End If

                If Not State Is Nothing Then
                    Me.BillingStateComboBox.Value = State.Id
                End If

                Me.BillingAddressEditBox.Text = Address.Address
                Me.BillingCityEditBox.Text = Address.City
                Me.BillingZipEditBox.Text = Address.ZipCode
            End If


            Me.NameEditBox.Text = Me._InventoryOwner.Name
            ' The name as loaded is stored in the "Name" flag, so SaveDataInternal can restore it
            ' when the uniqueness check rejects an edited name.
            Me._InventoryOwner.SetFlag("Name", Me._InventoryOwner.Name)

            Me.LastNameEditBox.Text = OwnerIdentity.InitialsName

            Me.AssistansNameEditBox.Text = Me._InventoryOwner.AssistantName
            Me.DepartmentEditBox.Text = Me._InventoryOwner.Department
            Me.ManagerNameEditBox.Text = Me._InventoryOwner.ManagerName
            Me.ProfessionEditBox.Text = Me._InventoryOwner.Profession
            Me.TitleEditBox.Text = Me._InventoryOwner.Title
            Me.WebPageEditBox.Text = Me._InventoryOwner.WebPage
            Me.OfficeNameEditBox.Text = Me._InventoryOwner.Office

            ' A Birthday that converts to the default Date value is shown as an empty date; any
            ' other value sets the calendar.
            Dim Birthday As Date = CDate(Me._InventoryOwner.Birthday)

            If Birthday = Nothing Then
                Me.BirthdayCalendarCombo.IsNullDate = True
            Else
                Me.BirthdayCalendarCombo.Value = CDate(Me._InventoryOwner.Birthday)
            End If

            Me.ContactNameEditBox.Text = Me._InventoryOwner.ContactName
            Me.ContactEmailEditBox.Text = Me._InventoryOwner.ContactEmail

            ' A new owner gets the system default currency. An existing owner gets its own
            ' currency only when that currency is neither empty nor new, and otherwise the combo
            ' keeps its earlier value.
            If Me._InventoryOwner.IsNew Then
                Me.CurrencyComboBox.Value = CurrencyEntity.GetDefaultCurrency.Id
            Else
                Currency = Me._InventoryOwner.DefaultCurrency

                If Not Basic.IsEmpty(Currency) AndAlso Not Currency.IsNew Then
                    Me.CurrencyComboBox.Value = Currency.Id
                End If
            End If


            ' The dual list box moves warehouses between the unassigned source list built in
            ' RetrieveDataInternal and the owner's own Warehouses collection, which is what the
            ' save checks.
            Me.DataBoundListBoxesWarehouses.SourceCollection = Me._SourceWarehouses
            Me.DataBoundListBoxesWarehouses.TargetCollection = Me._InventoryOwner.Warehouses

            Me.LoadAliasesGrid()

            Me.InitMultiColumnCombo(Me.StatusComboBox, ViewComboState.CountryView)

            Dim Entity As OwnerEntity = Me.InventoryOwner

            ' The status combo offers the visible statuses and preselects the owner's current
            ' status by Id.
            Me.StatusComboBox.DataSource = StatusType.VisibleStatuses
            Me.StatusComboBox.DisplayMember = "Description"
            Me.StatusComboBox.ValueMember = "Id"
            Me.StatusComboBox.Value = Entity.Status.Id
        End Sub


        ''' <summary>
        ''' Returns True only when the owner was saved. Zero warehouses with a No answer, or a name
        ''' that fails the uniqueness check, returns False with nothing updated. The status bar text
        ''' and ClearDefaultCurrency are handled on every path.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Dim SaveState As Boolean

            Dim Entity As OwnerEntity = Me._InventoryOwner

            Dim SavedStatus As String
            ' The status bar text is saved here and restored at the end, on both success and
            ' failure.
            SavedStatus = AppForm.MainStatusBar.Panels("ReadyPanel").Text
            AppForm.MainStatusBar.Panels("ReadyPanel").Text = "Please Wait..."
            AppForm.Refresh()
            Me.Refresh()

            SaveState = True
            ' An owner with no warehouses can still be saved, but only when the user answers Yes.
            ' No sets SaveState to False, and every later save step is skipped.
            If Entity.Warehouses.Count = 0 Then
                Dim Message As DialogResult = MessageForm.ShowMessage(Me.ParentForm, MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Save Account", "No warehouses were assigned to this account", "You will not be able to create any orders (work orders, transfer orders, etc.) until at least one warehouse is added to this account.", String.Empty, "Click Yes to save without warehouses.", "Click No to continute editing this account. Go to the Warehouses tab and associate at least one warehouse with this account.")
                SaveState = (Message = DialogResult.Yes)
            End If

            If SaveState Then

                Dim Identity As IdentityEntity = Entity.RealIdentity
                Dim Address As AddressEntity = Identity.MailingAddress
                ' A missing mailing address is replaced by a new AddressEntity, which the steps
                ' below fill and attach to the identity. The shipping and billing addresses follow
                ' the same pattern.
                If Address Is Nothing Then
                    Address = New AddressEntity()
                End If

                Dim State As StateEntity = Nothing
                ' The region is taken from the state combo only when it has a value; an empty
                ' combo clears the address region to Nothing.
                If Not Basic.IsEmpty(StateComboBox.Value) Then
                    State = CType(StateComboBox.SelectedItem, StateEntity)
                End If

                Address.Region = State

                Address.Country = CType(Me.CountryComboBox.SelectedItem, CountryEntity)
                Address.PhoneNumber = Me.OfficePhoneEditBox.Text
                Address.City = Me.CityEditBox.Text
                Address.Address = Me.AddressEditBox.Text
                Address.ZipCode = Me.ZipEditBox.Text
                Address.FaxNumber = Me.OfficeFaxEditBox.Text
                Address.MobileNumber = Me.MobilePhoneEditBox.Text

                Identity.MailingAddress = Address

                Address = Identity.ShippingAddress
                If Address Is Nothing Then
                    Address = New AddressEntity()
                End If

                State = Nothing
                If Not Basic.IsEmpty(ShippingStateComboBox.Value) Then
                    State = CType(ShippingStateComboBox.SelectedItem, StateEntity)
                End If

                Address.Region = State

                Address.Country = CType(Me.ShippingCountryComboBox.SelectedItem, CountryEntity)
                Address.Address = Me.ShippingAddressEditBox.Text
                Address.City = Me.ShippingCityEditBox.Text
                Address.ZipCode = Me.ShippingZipEditBox.Text

                Identity.ShippingAddress = Address

                Address = Identity.BillingAddress
                If Address Is Nothing Then
                    Address = New AddressEntity()
                End If

                State = Nothing
                If Not Basic.IsEmpty(BillingStateComboBox.Value) Then
                    State = CType(BillingStateComboBox.SelectedItem, StateEntity)
                End If

                Address.Region = State

                Address.Country = CType(Me.BillingCountryComboBox.SelectedItem, CountryEntity)
                Address.Address = Me.BillingAddressEditBox.Text
                Address.City = Me.BillingCityEditBox.Text
                Address.ZipCode = Me.BillingZipEditBox.Text

                Identity.BillingAddress = Address

                Identity.ShippingSameAsMailing = Me.ShippingSameCheckBox.Checked
                Identity.BillingSameAsMailing = Me.BillingSameCheckBox.Checked
                Entity.Name = Me.NameEditBox.Text
                Entity.AssistantName = Me.AssistansNameEditBox.Text
                Entity.Department = Me.DepartmentEditBox.Text
                Entity.ManagerName = Me.ManagerNameEditBox.Text
                Entity.Profession = Me.ProfessionEditBox.Text
                Entity.Title = Me.TitleEditBox.Text
                Entity.WebPage = Me.WebPageEditBox.Text
                Entity.Office = Me.OfficeNameEditBox.Text
                Entity.ContactName = Me.ContactNameEditBox.Text
                Entity.ContactEmail = Me.ContactEmailEditBox.Text
                ' The status is rebuilt as a system status from the Id selected in the status
                ' combo.
                Entity.Status = StatusType.CreateSystemStatus(CInt(Me.StatusComboBox.Value))

                ' A cleared calendar stores Nothing; otherwise the date is stored as a string.
                If BirthdayCalendarCombo.IsNullDate Then
                    Entity.Birthday = Nothing
                Else
                    Entity.Birthday = CStr(BirthdayCalendarCombo.Value)
                End If

                ' An empty currency combo clears the default currency; otherwise the selected
                ' CurrencyEntity is used.
                If Me.CurrencyComboBox.Value Is Nothing Then
                    Entity.DefaultCurrency = Nothing
                Else
                    Entity.DefaultCurrency = CType(Me.CurrencyComboBox.SelectedItem, CurrencyEntity)
                End If

                ' The identity takes the entity name and reads InitialsName from LastNameEditBox,
                ' the same box LoadOwnerData filled from InitialsName.
                Identity.Name = Entity.Name
                Identity.InitialsName = Me.LastNameEditBox.Text

                ' CheckUniqueness returning True means another account has this name. The save is
                ' cancelled and the entity name goes back to the value stored in the "Name" flag.
                If Entity.CheckUniqueness Then

                    MessageForm.ShowMessage(Me.ParentForm, MessageType.Question, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                      False, 0, "Save Account", "The account cannot be saved", "An account with the same name already exists.", _
                                      "Please enter a unique name for this account or use the existing one.")
                    SaveState = False
                    Entity.Name = CStr(Me._InventoryOwner.GetFlag("Name"))
                End If

            End If

            If SaveState Then
                Dim IsNewOwner As Boolean
                IsNewOwner = False

                ' Whether the owner is new is recorded before Update, and that decides the reload
                ' below and the new-owner contact step.
                If Entity.IsNew Then
                    IsNewOwner = True
                End If

                Entity.Update()

                ' Only an existing owner is reloaded by Id after the update.
                If Not IsNewOwner Then
                    Entity.Load(Entity.Id, True)
                End If


                Dim ManagerContact As ContactEntity = Entity.ManagerContact
                Dim OwnerContact As ContactEntity = Entity.OwnerContact
                Dim AnonymousContact As ContactEntity = Entity.AnonymousContact
                Dim CurrentUser As UserEntity
                Dim CurrentOwner As OwnerEntity
                '****************************************
                'managing contact 
                CurrentUser = AppUser
                ' The current owner is captured before the user is reloaded, so it can be put back
                ' afterwards.
                CurrentOwner = AppUser.CurrentOwner
                ' The contacts block runs only when the entity still reports IsNew after Update
                ' and all three contacts are non-empty. It gives each contact the built-in Contact
                ' category, saves and updates them, attaches them to the owner, and updates the
                ' owner again.
                If Entity.IsNew AndAlso Not Basic.IsEmpty(ManagerContact) AndAlso _
                    Not Basic.IsEmpty(OwnerContact) AndAlso Not Basic.IsEmpty(AnonymousContact) Then

                    Dim Category As CategoryEntity = Entity.ContactCategories(CategoryEntity.BuiltinCategoryType.Contact)

                    OwnerContact.Category = Category
                    ManagerContact.Category = Category
                    AnonymousContact.Category = Category

                    Me.SaveAccountContacts(OwnerContact, ManagerContact, AnonymousContact)

                    OwnerContact.Update()
                    ManagerContact.Update()
                    AnonymousContact.Update()

                    Entity.OwnerContact = OwnerContact
                    Entity.ManagerContact = ManagerContact
                    Entity.AnonymousContact = AnonymousContact

                    Entity.Update()
                End If
                'end managing contact
                '*****************************	

                ' Add the current user as an associated user.
                Dim Owners As OwnerEntityCollection = CurrentUser.Owners

                ' The saved owner is added to the current user's owners only when its Id is not
                ' already there, so a repeated save adds no duplicate.
                If Not Owners.Contains(Entity.Id) Then
                    Owners.Add(New OwnerEntity(Entity.Id))
                    Owners.Update()
                End If
                ' The reload and the line after it put back the current owner captured before the
                ' reload.
                CurrentUser.Load(CurrentUser.Id, DataAwareManager.LoadState.Reload, True) 'Since saving a new account does automatically add it to the list, we need to reload the owner collection
                AppUser.CurrentOwner = CurrentOwner
                ' For an owner that was new before Update, every contact gets the built-in Contact
                ' category, and then UpdateAccountContacts runs on the pane owner's three
                ' contacts.
                If IsNewOwner Then
                    Entity.OwnerContact.Category = Entity.ContactCategories(CategoryEntity.BuiltinCategoryType.Contact)
                    Entity.ManagerContact.Category = Entity.ContactCategories(CategoryEntity.BuiltinCategoryType.Contact)
                    Entity.AnonymousContact.Category = Entity.ContactCategories(CategoryEntity.BuiltinCategoryType.Contact)
                    Me.UpdateAccountContacts(Me._InventoryOwner.OwnerContact, Me._InventoryOwner.ManagerContact, Me._InventoryOwner.AnonymousContact)
                End If
                AppForm.RefreshUserPermisionsToModules()
                ' Counters are saved last and only after the owner itself was updated.
                Me._CountersCollection.Update()

            End If
            ' The default currency is cleared on both the success and the failure path.
            Entity.ClearDefaultCurrency()
            AppForm.MainStatusBar.Panels("ReadyPanel").Text = SavedStatus
            AppForm.Refresh()
            Return SaveState
        End Function

        Private Sub LoadAliasesGrid()
            ' The aliases grid is bound only when identities were kept in LoadPaneInternal;
            ' otherwise its data source is left as it was.
            If Not (Basic.IsEmpty(Me._OwnerIdentities)) Then
                Me.DataGridAliase.DataSource = Me._OwnerIdentities
            End If
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Returns a string as taskid, which could available in the tasmanager static
        ''' function PaneInRegistry
        ''' </summary>
        ''' <param name="loadArgs">The parameters passed to the LoadPaneInternal routine</param>
        ''' <returns>A string identifier to use as key in all collections</returns>
        ''' -----------------------------------------------------------------------------
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' An OwnerEntity argument gives a key built from its UpdateId, so UpdateId 42 gives
            ' "OWNER_EDIT_42". No argument, an empty argument or another type all share the plain
            ' "OWNER_EDIT_" key.
            If Not loadArgs Is Nothing AndAlso loadArgs.Length <> 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then
                If TypeOf (loadArgs(0)) Is OwnerEntity Then
                    Dim Entity As OwnerEntity = CType(loadArgs(0), OwnerEntity)
                    Return "OWNER_EDIT_" & Entity.UpdateId.ToString
                Else
                    Return "OWNER_EDIT_"	' unmanaged entity type
                End If
            Else
                Return "OWNER_EDIT_"
            End If
        End Function

#End Region

    End Class
End Namespace
