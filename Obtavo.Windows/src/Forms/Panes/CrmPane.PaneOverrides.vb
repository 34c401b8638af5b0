' Drives a pane for viewing and editing one contact. LoadPaneInternal picks or creates the
' contact, settles its category and looks up the buy and sell price-list category ids.
' RetrieveDataInternal copies the identity, aliases, countries and default price lists into
' fields, and BindDataInternal pushes those fields and the contact into the controls.
' SaveDataInternal reads the controls back into the contact, its identity and its mailing,
' shipping and billing addresses, and refuses the save when CheckUniqueness reports a clash.
' Retrieve and bind read the Contact set during load, so load must run first; AddAlias and
' OpenDeliverOptionsPane open child panes modally.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class CrmPane
        Inherits GenericPane

#Region "Properties"

        'The contact being shown by the pane
        Protected Property Contact() As ContactEntity
            Get
                Return _Contact
            End Get
            Set(ByVal value As ContactEntity)
                _Contact = value
            End Set
        End Property
#End Region

#Region "GenericPane Methods"

        ''' <summary>
        ''' Chooses the contact from the first load argument: an empty or missing argument gives a
        ''' new Active contact of the current owner in the InConacts builtin category; a
        ''' ContactEntity is used as given; anything else is turned into an id and loaded.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' The Financial licence check is kept in _FinancialEnabled because
            ' RetrieveDataInternal and BindDataInternal skip all price-list work without it.
            _FinancialEnabled = LicenseManager.CurrentLicense.IsLegal("Financial")
            PriceListTabPage.TabVisible = _FinancialEnabled

            _DeliveryOptions.InitDeliveryOptions(String.Empty)
            IsAsyncMethod = True

            'Determine the user, current name, creator and whether it's a new entity or not
            Dim displayName As String = String.Empty
            Dim currentOwner As OwnerEntity = AppUser.CurrentOwner
            Dim currentContact As ContactEntity = Nothing

            ' OrElse short-circuits, so loadArgs(0) is only read once the array is known to be
            ' non-empty.
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse Basic.IsEmpty(loadArgs(0)) Then
                currentContact = New ContactEntity(currentOwner)
                currentContact.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                Dim inCategory = currentContact.Category
                inCategory = currentOwner.ContactCategories.Item(CategoryEntity.BuiltinCategoryType.InConacts)
                currentContact.Category = inCategory
            ElseIf TypeOf loadArgs(0) Is ContactEntity Then
                currentContact = loadArgs(0)
                ' _IsAdd is set only on this branch: loadArgs(1) goes through Basic.AsBoolean,
                ' with the contact's NewLoaded state as the second argument.
                _IsAdd = Basic.AsBoolean(loadArgs(1), currentContact.State = DataAwareManager.LoadState.NewLoaded)
                displayName = currentContact.Name
            Else
                ' For loadArgs = {42} a fresh contact of the current owner is loaded with id 42;
                ' displayName stays empty, so the title gets no suffix on this path.
                Dim id As Integer = Basic.AsInteger(loadArgs(0))
                currentContact = New ContactEntity(currentOwner)
                currentContact.Load(id)
            End If

            ' Only a passed-in ContactEntity sets displayName. For a title "Contact" and a name
            ' "Smith", the title becomes "Contact - Smith".
            If Not Basic.IsEmpty(displayName) Then
                Title = Title & " - " & displayName
            End If

            Dim category As CategoryEntity = currentContact.Category

            ' A contact arriving without a category, whether loaded or passed in, falls back to
            ' the owner's InConacts builtin category.
            If Basic.IsEmpty(category) Then
                category = currentOwner.ContactCategories.Item(CategoryEntity.BuiltinCategoryType.InConacts)
                currentContact.Category = category
            End If

            Me.Contact = currentContact

            ' Remembered so that BindDataInternal can put the same category back on the contact
            ' after retrieval.
            _ContactCategory = category

            ' This list is bound again in BindDataInternal from _Countries, which
            ' RetrieveDataInternal fetches separately.
            CountryComboBox.DataSource = CountryEntity.GetCountries()
            InitMultiColumnCombo(CountryComboBox, 2)

            Dim Categories As CategoryEntityCollection

            ' Only the first price-list category group of the owner is searched; with none, an
            ' empty collection is used.
            If currentOwner.PriceListCategories.Count > 0 Then
                Categories = currentOwner.PriceListCategories.Item(0).Categories
            Else
                Categories = New CategoryEntityCollection(currentOwner)
            End If

            Dim idxBuyCat As Integer = 0

            ' idxBuyCat is reused for the sell lookup. If the collection is empty, _BuyCategoryId
            ' and _SellCategoryId keep whatever values they already held.
            If Not Basic.IsEmpty(Categories) AndAlso Categories.Count > 0 Then
                idxBuyCat = Categories.IndexOf(CATEGORY_BUY)
                _BuyCategoryId = Categories(idxBuyCat).Id
                idxBuyCat = Categories.IndexOf(CATEGORY_SELL)
                _SellCategoryId = Categories(idxBuyCat).Id
            End If
        End Sub

        ''' <summary>
        ''' Calls Load on the contact with its own id and True before handing over to ClosePane,
        ''' whose result is returned.
        ''' </summary>
        Public Overrides Function PerformClosePane() As Boolean
            Contact.Load(Contact.Id, True)

            Return ClosePane()
        End Function

        ''' <summary>
        ''' Copies every control back onto the contact and its identity. It returns False only when
        ''' CheckUniqueness reports a clash, and by then the in-memory contact already holds the
        ''' edited values.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            'Set the values which were retrieved in the Retreive Data function              
            Dim retVal As Boolean = True

            Dim tempcategory As CategoryEntity
            Dim currentContact As ContactEntity = Me.Contact
            Dim identity As IdentityEntity = currentContact.RealIdentity
            Dim address As AddressEntity = identity.MailingAddress

            If Basic.IsNull(address) Then
                address = New AddressEntity
            End If

            address.PhoneNumber = OfficePhoneEditBox.Text
            address.ZipCode = ZipEditBox.Text
            address.FaxNumber = OfficeFaxEditBox.Text
            address.City = CityEditBox.Text
            address.Address = AddressEditBox.Text
            address.MobileNumber = MobilePhoneEditBox.Text

            Dim state As StateEntity = Nothing
            ' An empty combo sets Region, and below Country, to Nothing, so clearing a combo
            ' clears any value stored earlier.
            If Not Basic.IsEmpty(StateComboBox.Value) Then
                state = New StateEntity(StateComboBox.Value)
            End If
            address.Region = state
            Dim Country As CountryEntity = Nothing
            If Not Basic.IsEmpty(CountryComboBox.Value) Then
                Country = New CountryEntity(CountryComboBox.Value)
            End If
            address.Country = Country
            identity.MailingAddress = address

            ' Shipping and billing follow the mailing pattern but keep only street, city, zip,
            ' state and country; phone, fax and mobile live on the mailing address alone.
            address = identity.ShippingAddress
            If Basic.IsNull(address) Then
                address = New AddressEntity
            End If

            address.Address = ShippingAddressEditBox.Text
            address.City = ShippingCityEditBox.Text
            address.ZipCode = ShippingZipEditBox.Text

            state = Nothing
            If Not Basic.IsEmpty(ShippingStateComboBox.Value) Then
                state = New StateEntity(ShippingStateComboBox.Value)
            End If
            address.Region = state

            Country = Nothing
            If Not Basic.IsEmpty(ShippingCountryComboBox.Value) Then
                Country = New CountryEntity(ShippingCountryComboBox.Value)
            End If
            address.Country = Country

            identity.ShippingAddress = address

            address = identity.BillingAddress
            If Basic.IsNull(address) Then
                address = New AddressEntity
            End If

            address.Address = BillingAddressEditBox.Text
            address.City = BillingCityEditBox.Text
            address.ZipCode = BillingZipEditBox.Text

            state = Nothing
            If Not Basic.IsEmpty(BillingStateComboBox.Value) Then
                state = New StateEntity(BillingStateComboBox.Value)
            End If
            address.Region = state

            Country = Nothing
            If Not Basic.IsEmpty(BillingCountryComboBox.Value) Then
                Country = New CountryEntity(BillingCountryComboBox.Value)
            End If
            address.Country = Country

            identity.BillingAddress = address

            ' The "same as mailing" flags are stored as checked, while the separate shipping and
            ' billing fields are still written out.
            identity.BillingSameAsMailing = BillingSameCheckBox.Checked
            identity.ShippingSameAsMailing = ShippingSameCheckBox.Checked

            currentContact.Name = NameEditBox.Text
            ' InitialsName is filled from LastNameEditBox, and RefreshOwnerData writes it back
            ' into the same box, so the two round-trip.
            identity.InitialsName = LastNameEditBox.Text

            currentContact.Department = DepartmentEditBox.Text
            currentContact.Profession = ProfessionEditBox.Text
            currentContact.Title = TitleEditBox.Text
            currentContact.WebPage = WebPageEditBox.Text
            currentContact.Office = OfficeNameEditBox.Text

            ' A null date stores Nothing; BindDataInternal and RefreshOwnerData test Birthday =
            ' Nothing to restore the null date.
            If BirthdayCalendarCombo.IsNullDate Then
                currentContact.Birthday = Nothing
            Else
                currentContact.Birthday = BirthdayCalendarCombo.Value
            End If
            currentContact.ContactName = ContactNameEditBox.Text
            currentContact.ContactEmail = ContactEmailEditBox.Text
            currentContact.AssistantName = AssistansNameEditBox.Text
            currentContact.ManagerName = ManagerNameEditBox.Text

            identity.Name = currentContact.Name

            ' Matches the category box by FullPath, or by Name when FullPath is empty, the same
            ' rule RefreshOwnerData uses to fill the box. "Customers/Retail" matches on FullPath,
            ' and a category with an empty FullPath and Name "Suppliers" matches "Suppliers". The
            ' loop does not stop, so the last match wins; with no match the category is left
            ' unchanged.
            For Each tempcategory In currentContact.Owner.ContactCategories
                If tempcategory.FullPath = EditBoxItemCategory.Text OrElse _
                    (Basic.IsEmpty(tempcategory.FullPath) AndAlso tempcategory.Name = EditBoxItemCategory.Text) Then
                    currentContact.Category = tempcategory
                End If
            Next

            ' A True result from CheckUniqueness is treated as a name clash: the user gets a
            ' warning and the save is refused.
            If currentContact.CheckUniqueness() Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                        False, 0, "Save Contact ", "The contact cannot be saved", _
                                        New String() {"A contact with the same name already exists.", _
                                                      "Please enter a unique name for this contact."})

                retVal = False
            End If

            ' ClearContacts on the current owner runs only after the uniqueness check passes.
            If retVal Then
                AppUser.CurrentOwner.ClearContacts()
            End If

            Return retVal
        End Function

        ''' <summary>
        ''' Only fills fields and touches no controls; BindDataInternal consumes _Identity,
        ''' _ContactIdentities, _Countries and the two default price lists. The price-list defaults
        ''' are fetched only when the Financial licence is present.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            _Identity = Contact.RealIdentity
            _ContactIdentities = Contact.Identities
            _Countries = CountryEntity.GetCountries
            If _FinancialEnabled Then
                _DifBuyPriceList = _Contact.DefaultBuyPriceList
                _DifSellPriceLIst = _Contact.DefaultSellPriceList
            End If
        End Sub

        ''' <summary>
        ''' Binds the retrieved data into the controls. The alias grid, the country combos, the
        ''' status combo and the birthday are set here, RefreshOwnerData fills the text and address
        ''' fields, and the price-list grids are filled last.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Dim currentContact As ContactEntity = Me.Contact
            Dim identity As IdentityEntity = Contact.RealIdentity

            ' A contact without an identity gets a new one attached here, so RefreshOwnerData and
            ' SaveDataInternal can use RealIdentity.
            If identity Is Nothing Then
                identity = New IdentityEntity
                currentContact.RealIdentity = identity
            End If

            ' New contacts start with both "same as mailing" boxes checked; existing ones show the
            ' stored flags.
            If Contact.IsNew Then
                BillingSameCheckBox.Checked = True
                ShippingSameCheckBox.Checked = True
            Else
                BillingSameCheckBox.Checked = identity.BillingSameAsMailing
                ShippingSameCheckBox.Checked = identity.ShippingSameAsMailing
            End If


            UiComboBoxStatus.DataSource = StatusType.VisibleStatuses
            UiComboBoxStatus.DisplayMember = "Description"
            UiComboBoxStatus.ValueMember = "Id"
            UiComboBoxStatus.Value = currentContact.Status.Id

            If Not currentContact Is Nothing Then
                ' Puts the category chosen in LoadPaneInternal back on the contact.
                currentContact.Category = _ContactCategory
            End If

            If currentContact.Birthday = Nothing Then
                BirthdayCalendarCombo.IsNullDate = True
            Else
                BirthdayCalendarCombo.Value = currentContact.Birthday
            End If

            DataGridAliase.DataSource = _ContactIdentities

            CountryComboBox.DataSource = _Countries
            CountryComboBox.DisplayMember = "Description"
            CountryComboBox.ValueMember = "Id"

            ' All three country combos share the one _Countries list, while the state combos only
            ' get their display and value members here.
            ShippingCountryComboBox.DataSource = _Countries
            ShippingCountryComboBox.DisplayMember = "Description"
            ShippingCountryComboBox.ValueMember = "Id"

            BillingCountryComboBox.DataSource = _Countries
            BillingCountryComboBox.DisplayMember = "Description"
            BillingCountryComboBox.ValueMember = "Id"
            StateComboBox.DisplayMember = "Description"
            StateComboBox.ValueMember = "Id"

            ShippingStateComboBox.DisplayMember = "Description"
            ShippingStateComboBox.ValueMember = "Id"

            BillingStateComboBox.DisplayMember = "Description"
            BillingStateComboBox.ValueMember = "Id"

            _IsPostBack = False

            DataGridAliase.Refresh()

            RefreshOwnerData()

            Dim PriceLists As PriceListEntityCollection
            Dim pl As PriceListEntity

            ' Runs only for saved contacts under the Financial licence. Each price list goes into
            ' the sell or buy collection by CategoryId, and DefaultPriceList is true only for the
            ' list whose Id matches the default retrieved earlier. Lists in any other category
            ' join neither collection, and when both ids are equal the Sell case wins.
            If Not _Contact.IsNew AndAlso _FinancialEnabled Then
                PriceLists = _Contact.PriceLists

                ' An empty set of price lists leaves the buy and sell collections and both grids
                ' as they were.
                If PriceLists.Count > 0 Then
                    _PriceListForBuy.Clear()
                    _PriceListForSell.Clear()

                    For Each pl In PriceLists
                        Select Case pl.CategoryId
                            Case _SellCategoryId
                                _PriceListForSell.Add(pl)
                                If Not Basic.IsEmpty(_DifSellPriceLIst) AndAlso (pl.Id = _DifSellPriceLIst.Id) Then
                                    pl.DefaultPriceList = True
                                Else
                                    pl.DefaultPriceList = False
                                End If
                            Case _BuyCategoryId
                                _PriceListForBuy.Add(pl)
                                If Not Basic.IsEmpty(_DifBuyPriceList) AndAlso (pl.Id = _DifBuyPriceList.Id) Then
                                    pl.DefaultPriceList = True
                                Else
                                    pl.DefaultPriceList = False
                                End If
                        End Select
                    Next

                    ' Both grids share the one PriceLists collection, and each is narrowed by a
                    ' CategoryId search to its own category.
                    SellPriceListDataGrid.DataSource = PriceLists
                    SellPriceListDataGrid.PerformSearch("SellPriceLists", "CategoryId", ConditionOperator.Equal, _SellCategoryId)
                    BuyPriceListDataGrid.DataSource = PriceLists
                    BuyPriceListDataGrid.PerformSearch("BuyPriceLists", "CategoryId", ConditionOperator.Equal, _BuyCategoryId)
                End If
            End If
            ' The alias grid's default flags are refreshed, and Edit Alias is enabled only while
            ' the grid has rows.
            Me.GridDefaultIdentity()
            Me.EditAliasButton.Enabled = Not DataGridAliase.RowCount = 0
        End Sub

        ''' <summary>
        ''' Edit binding only refreshes the default-alias flags and the Edit Alias button, leaving
        ''' every other control as it is.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)
            Me.GridDefaultIdentity()
            Me.EditAliasButton.Enabled = Not DataGridAliase.RowCount = 0
        End Sub

        ''' <summary>
        ''' Fills the controls from the contact and its identity, creating the identity when
        ''' missing. An address that is Nothing skips its block and leaves those controls untouched.
        ''' </summary>
        Private Sub RefreshOwnerData()
            Dim address As AddressEntity
            Dim Country As CountryEntity
            Dim state As StateEntity
            Dim currentContact As ContactEntity = Me.Contact
            Dim identity As IdentityEntity = currentContact.RealIdentity

            If identity Is Nothing Then
                identity = New IdentityEntity
                currentContact.RealIdentity = identity
            End If

            address = identity.MailingAddress

            If Not Basic.IsNull(address) Then
                Country = address.Country

                ' A country is selected only when the combo has rows and the country is not new;
                ' otherwise the selection is cleared with SelectedIndex -1.
                If Not Basic.IsNull(Country) AndAlso _
                    CountryComboBox.DropDownList.RowCount > 0 AndAlso _
                    Not Country.IsNew Then

                    CountryComboBox.Value = Country.Id
                Else
                    CountryComboBox.SelectedIndex = -1
                End If

                state = address.Region

                ' State needs only a non-null region and a populated list; unlike country, no
                ' IsNew check is made.
                If Not Basic.IsNull(state) AndAlso _
                    StateComboBox.DropDownList.RowCount > 0 Then

                    StateComboBox.Value = state.Id
                Else
                    StateComboBox.SelectedIndex = -1
                End If

                OfficePhoneEditBox.Text = address.PhoneNumber
                ZipEditBox.Text = address.ZipCode
                OfficeFaxEditBox.Text = address.FaxNumber
                CityEditBox.Text = address.City
                AddressEditBox.Text = address.Address
                MobilePhoneEditBox.Text = address.MobileNumber
            End If

            address = identity.ShippingAddress

            If Not Basic.IsNull(address) Then
                Country = address.Country
                If Not Basic.IsNull(Country) AndAlso _
                    ShippingCountryComboBox.DropDownList.RowCount > 0 AndAlso _
                    Not Country.IsNew Then

                    ShippingCountryComboBox.Value = Country.Id
                Else
                    ShippingCountryComboBox.SelectedIndex = -1
                End If

                state = address.Region

                If Not Basic.IsNull(state) AndAlso _
                    ShippingStateComboBox.DropDownList.RowCount > 0 Then

                    ShippingStateComboBox.Value = state.Id
                Else
                    ShippingStateComboBox.SelectedIndex = -1
                End If

                ShippingAddressEditBox.Text = address.Address
                ShippingCityEditBox.Text = address.City
                ShippingZipEditBox.Text = address.ZipCode
            End If

            address = identity.BillingAddress

            If Not Basic.IsNull(address) Then
                Country = address.Country
                If Not Basic.IsNull(Country) AndAlso _
                    BillingCountryComboBox.DropDownList.RowCount > 0 AndAlso _
                    Not Country.IsNew Then

                    BillingCountryComboBox.Value = Country.Id
                Else
                    BillingCountryComboBox.SelectedIndex = -1
                End If

                state = address.Region

                If Not Basic.IsNull(state) AndAlso _
                    BillingStateComboBox.DropDownList.RowCount > 0 Then

                    BillingStateComboBox.Value = state.Id
                Else
                    BillingStateComboBox.SelectedIndex = -1
                End If

                ' These checkboxes are set only inside the billing block, so a contact without a
                ' billing address keeps the values BindDataInternal gave them.
                BillingSameCheckBox.BindableValue = identity.BillingSameAsMailing
                ShippingSameCheckBox.BindableValue = identity.ShippingSameAsMailing

                BillingAddressEditBox.Text = address.Address
                BillingCityEditBox.Text = address.City
                BillingZipEditBox.Text = address.ZipCode
            End If

            ' Shows FullPath, or Name when FullPath is empty; SaveDataInternal matches the text
            ' back with the same rule.
            Dim category As CategoryEntity = currentContact.Category
            Dim categoryName As String = category.FullPath
            If Basic.IsEmpty(categoryName) Then
                categoryName = category.Name
            End If

            EditBoxItemCategory.Text = categoryName
            NameEditBox.Text = currentContact.Name
            AssistansNameEditBox.Text = currentContact.AssistantName
            ManagerNameEditBox.Text = currentContact.ManagerName
            DepartmentEditBox.Text = currentContact.Department
            ProfessionEditBox.Text = currentContact.Profession
            TitleEditBox.Text = currentContact.Title
            WebPageEditBox.Text = currentContact.WebPage
            OfficeNameEditBox.Text = currentContact.Office

            If currentContact.Birthday = Nothing Then
                BirthdayCalendarCombo.IsNullDate = True
            Else
                BirthdayCalendarCombo.Value = currentContact.Birthday
            End If

            ContactEmailEditBox.Text = currentContact.ContactEmail
            ContactNameEditBox.Text = currentContact.ContactName
            LastNameEditBox.Text = identity.InitialsName
        End Sub

        ''' <summary>
        ''' Sets the DefaultIdentity flag on each identity of the contact, true only where its Id
        ''' equals the contact's DefaultIdentity Id. With identities 3, 5 and 7 and default 5, only
        ''' 5 is flagged.
        ''' </summary>
        Private Sub GridDefaultIdentity()
            Dim idct As IdentityEntity

            For Each idct In Me.Contact.Identities
                If idct.Id = Me.Contact.DefaultIdentity.Id Then
                    idct.DefaultIdentity = True
                Else
                    idct.DefaultIdentity = False
                End If
            Next

        End Sub

        ''' <summary>
        ''' Returns "CONTACTS" whatever load arguments are passed.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "CONTACTS"
        End Function

        ''' <summary>
        ''' Opens DeliveryOptionPane modally with _DeliveryOptions, which LoadPaneInternal set up
        ''' with an empty string; an OK result leads to no further action here.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim pane As DeliveryOptionPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane), DeliveryOptionPane)
            Dim dResult As DialogResult = OpenModalPane(pane, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions)

            If dResult = DialogResult.OK Then
            End If
        End Sub

        ''' <summary>
        ''' Makes sure the contact has a default identity, creating and assigning one if needed,
        ''' then opens AliasPane with a new blank identity, the default identity's id and the
        ''' current identities.
        ''' </summary>
        Private Sub AddAlias()
            Dim pane As AliasPane = CType(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.AliasPane", ParentPane), AliasPane)
            Dim tempIdentity As New IdentityEntity(_Contact)

            Dim newIdentity As IdentityEntity = _Contact.DefaultIdentity
            If newIdentity Is Nothing Then
                newIdentity = IdentityEntity.CreateIdentity(_Contact)
                _Contact.DefaultIdentity = newIdentity
            End If
            Dim identities As IdentityEntityCollection = _Contact.Identities
            Dim dResult As DialogResult = OpenModalPane(pane, tempIdentity, newIdentity.Id, identities)
            ' On OK the identity is updated, made the default if the pane says so, and added to
            ' the contact's identities. The pane data and the alias grid are then refreshed, and
            ' the Edit Alias button is reset.
            If dResult = DialogResult.OK Then
                pane.Identity.Update()
                If pane.IsDefault Then
                    'You can operate with the property
                    _Contact.DefaultIdentity = pane.Identity
                End If
                _Contact.Identities.Add(pane.Identity)
                RefreshData()
                DataGridAliase.Refresh()
                EditAliasButton.Enabled = Not DataGridAliase.RowCount = 0
            End If
        End Sub

#End Region

    End Class

End Namespace
