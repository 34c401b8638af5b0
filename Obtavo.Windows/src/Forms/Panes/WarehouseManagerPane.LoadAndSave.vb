' Edits a warehouse manager in a pane: it loads the manager, copies its identity's three addresses
' and its contact fields into controls, and writes them back on save. LoadPaneInternal picks or
' loads the manager from the first load argument and prepares the country and state combos.
' RetrieveDataInternal then copies the manager's real identity, aliases and counters into fields,
' which BindDataInternal and LoadManagerData read to fill the controls and grids, so retrieval
' must come before binding. SaveDataInternal reverses the mapping, refuses a duplicate name, and
' then updates the manager and its counters. Alias and counter edits open modal panes and refresh
' the pane afterwards.
Imports System.ComponentModel
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Renderer
Imports Obtavo.Windows.Forms.TreeModules
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Namespace Forms.Panes
    Partial Public Class WarehouseManagerPane
        Inherits GenericPane

        ''' <summary>
        ''' Backed by _Manager, which PerformClosePane and EditAlias also read and write directly,
        ''' so the property and those methods always share the same instance.
        ''' </summary>
        Public Property Manager() As ManagerEntity
            Get
                Return _Manager
            End Get
            Set(ByVal value As ManagerEntity)
                _Manager = value
            End Set
        End Property

        Friend Property Counter() As CounterEntity
            Get
                Return _Counter
            End Get
            Set(ByVal value As CounterEntity)
                _Counter = value
            End Set
        End Property

#Region "LoadPaneInternal"
        'load the pane
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' Prepares _DeliveryOptions before the manager is chosen; OpenDeliverOptionsPane later
            ' hands this same object to the delivery options pane.
            _DeliveryOptions.InitDeliveryOptions(String.Empty)

            'Setting this will stop the pane from loading on constructor load
            Me.IsAsyncMethod = True

            Dim countries As CountryEntityCollection
            Dim warehouseManager As ManagerEntity
            Dim managerName As String = String.Empty

            ' There are three cases. With no arguments a new, unnamed manager is used. If the
            ' first argument is already a ManagerEntity it is used as is. Otherwise the first
            ' argument is turned into an integer id and loaded; for example, loadArgs {"42"} gives
            ' managerId 42 and Load(42).
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 Then
                warehouseManager = New ManagerEntity()
            Else
                If TypeOf loadArgs(0) Is ManagerEntity Then
                    warehouseManager = CType(loadArgs(0), ManagerEntity)
                    managerName = warehouseManager.Name
                Else
                    warehouseManager = New ManagerEntity()
                    Dim managerId As Integer = Convert.ToInt32(AsString(loadArgs(0)))
                    warehouseManager.Load(managerId)
                    managerName = warehouseManager.Name
                End If
            End If

            ' The title is extended only when there is a name, so a new manager keeps the plain
            ' title. For example, a title "Warehouse Manager" and the name "North" become
            ' "Warehouse Manager - North".
            If Not managerName = String.Empty Then
                Me.Title += " - " & managerName
            End If

            Me.Manager = warehouseManager

            ' _IsNewEntity is only ever set to True here; this method never resets it to False for
            ' an existing manager.
            If warehouseManager.IsNew Then
                _IsNewEntity = True
            End If

            ' The status is forced to Active on every load, including for existing managers, so
            ' the next save writes it as Active.
            warehouseManager.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            'load up countries
            countries = CountryEntity.GetCountries()

            ' The selections are cleared before binding, so that LoadManagerData can set them
            ' later. All three country combos share one countries collection instance.
            Me.CountryComboBox.SelectedIndex = -1
            Me.ShippingCountryComboBox.SelectedIndex = -1
            Me.BillingCountryComboBox.SelectedIndex = -1
            Me.CountryComboBox.DataSource = countries
            Me.CountryComboBox.DisplayMember = "Description"
            Me.CountryComboBox.ValueMember = "Id"

            Me.ShippingCountryComboBox.DataSource = countries
            Me.ShippingCountryComboBox.DisplayMember = "Description"
            Me.ShippingCountryComboBox.ValueMember = "Id"

            Me.BillingCountryComboBox.DataSource = countries
            Me.BillingCountryComboBox.DisplayMember = "Description"
            Me.BillingCountryComboBox.ValueMember = "Id"

            ' The state combos get only their display and value members here; this method sets no
            ' DataSource for them.
            Me.StateComboBox.SelectedIndex = -1
            Me.ShippingStateComboBox.SelectedIndex = -1
            Me.BillingStateComboBox.SelectedIndex = -1
            Me.StateComboBox.DisplayMember = "Description"
            Me.StateComboBox.ValueMember = "Id"

            Me.ShippingStateComboBox.DisplayMember = "Description"
            Me.ShippingStateComboBox.ValueMember = "Id"

            Me.BillingStateComboBox.DisplayMember = "Description"
            Me.BillingStateComboBox.ValueMember = "Id"

            ' The post-back flag is cleared only after every combo has been prepared.
            _IsPostBack = False
        End Sub

#End Region



        ''' <summary>
        ''' The pane reloads _Manager by its Id from the database only when ClosePane succeeds. The
        ''' function returns True on every path, whatever ClosePane returned.
        ''' </summary>
        Public Overrides Function PerformClosePane() As Boolean
            'If the validation is successful, then peform the close pane function
            If ClosePane() Then
                'get the selected record again from the DB, in case values where 
                'changed from the Select Criteria Pane
                _Manager.Load(_Manager.Id)
            End If

            Return True 'this setups the return value, will specify if closing should be Canceled or not
        End Function

#Region " EDIT COUNTER "
        ''' <summary>
        ''' IsModified is set before the selection check, so the pane is marked modified even when
        ''' no row is selected and the method exits early.
        ''' </summary>
        Protected Sub EditCounter()

            Me.IsModified = True

            If IsEmpty(ManagerCountersDataGrid.GetRow) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                           MessageBoxDefaultButton.Button1, False, 0, "Edit Shipping Reference", "Please select a work order reference to edit")
                Exit Sub
            End If

            'LOAD THE SELECTED COUNTER
            Dim selectedCounter As CounterEntity = ManagerCountersDataGrid.GetRow.DataRow
            ' The edit pane is created from its full type name and opened modally with the
            ' selected counter.
            Dim pane As GenericPane = Nothing

            pane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.CounterSuffixPrefixEditPane", Me.ParentPane)
            OpenModalPane(pane, selectedCounter)

            ' The counter is reloaded by Id whatever the dialog result was. RefreshData and
            ' Refetch then redraw the pane and the grid from the reloaded data.
            selectedCounter.Load(selectedCounter.Id, True)
            Me.RefreshData()

            Me.Refetch()

        End Sub
#End Region

        'RETRIEVE DATA FOR ALL TAB/CONTROL DATA IN THE PANE 
        'THAT ARE STORED ON THE BUSINESS ENTITY
        'CONTROLS CAN BE LOADED ASYNC
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            ' Only snapshots are taken here. _ManagerRealIdentity feeds LoadManagerData,
            ' _ManagerIdentities feeds the alias grid, and _ManagerCountersCollection becomes the
            ' counters grid source and is the collection that SaveDataInternal updates.
            Dim warehouseManager As ManagerEntity = Me.Manager

            _ManagerRealIdentity = warehouseManager.RealIdentity
            _ManagerIdentities = warehouseManager.Identities
            _ManagerCountersCollection = warehouseManager.Counters

        End Sub

        'BIND DATA TO VARIOUS CONTROLS IN THE MAIN TAB. 
        'CONTROLS CAN BE LOADED ASYNC
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            ' LoadManagerData fills every control and binds the alias grid before the grid is
            ' refreshed and the Edit Alias button is enabled for a non-empty grid.
            LoadManagerData()
            DataGridAlias.Refresh()

            Me.EditAliasButton.Enabled = (Me.DataGridAlias.RowCount <> 0)

            _IsRowSelected = False


            ' Validation runs after the controls hold the loaded values, so required-field errors
            ' reflect the stored data.
            Me.ValidatePane(MainErrorTextBoxValidator)

            'grid with the list of counters
            ManagerCountersDataGrid.DataSource = _ManagerCountersCollection
            ' The default flags are recalculated after the counters grid is bound. This needs
            ' DefaultIdentity to be set whenever Identities is not empty.
            GridDefaultIdentity()

        End Sub

        'BIND DATA TO CONTROLS IN THE EDIT PANE
        'CONTROLS CAN BE LOADED ASYNC
        Protected Overrides Sub BindDataForEditInternal(ByVal i As System.IAsyncResult)
            ' Binding for edit only recalculates which alias carries the default flag.
            GridDefaultIdentity()
        End Sub


        'SAVE ANY NON DATABOUND DATA
        Protected Overrides Function SaveDataInternal() As Boolean
            Dim result As Boolean = True

            Dim warehouseManager As ManagerEntity = Me.Manager
            ' RealIdentity must not be Nothing here. LoadManagerData attaches a new identity when
            ' it is missing, so binding has to run before saving.
            Dim identity As IdentityEntity = warehouseManager.RealIdentity
            Dim address As AddressEntity = identity.MailingAddress
            Dim country As CountryEntity
            Dim state As StateEntity

            ' A missing address is created and attached at the end, so a manager without stored
            ' addresses gets all three on its first save.
            If address Is Nothing Then
                address = New AddressEntity
            End If


            ' Region is reset to Nothing each time, so an empty combo clears the stored state
            ' rather than keeping the old one. A selected value of 7 becomes New StateEntity(7),
            ' carrying only the id.
            state = Nothing
            If Not IsEmpty(Me.StateComboBox.Value) Then
                state = New StateEntity(CInt(Me.StateComboBox.Value))
            End If
            address.Region = state

            country = Nothing
            If Not IsEmpty(Me.CountryComboBox.Value) Then
                country = New CountryEntity(CInt(Me.CountryComboBox.Value))
            End If
            address.Country = country

            ' Only the mailing address gets the phone, fax and mobile numbers; the shipping and
            ' billing addresses take only the street, city and zip.
            address.PhoneNumber = Me.OfficePhoneEditBox.Text
            address.City = Me.CityEditBox.Text
            address.Address = Me.AddressEditBox.Text
            address.ZipCode = Me.ZipEditBox.Text
            address.FaxNumber = Me.OfficeFaxEditBox.Text
            address.MobileNumber = Me.MobilePhoneEditBox.Text

            ' The address is assigned back so that a newly created AddressEntity is attached to
            ' the identity.
            identity.MailingAddress = address
            '
            '--- Shipping address
            '
            address = identity.ShippingAddress
            If address Is Nothing Then
                address = New AddressEntity
            End If

            ' The shipping address follows the same rule as the mailing one: an empty state or
            ' country combo stores Nothing.
            state = Nothing
            If Not IsEmpty(Me.ShippingStateComboBox.Value) Then
                state = New StateEntity(CInt(Me.ShippingStateComboBox.Value))
            End If
            address.Region = state

            country = Nothing
            If Not IsEmpty(Me.ShippingCountryComboBox.Value) Then
                country = New CountryEntity(CInt(Me.ShippingCountryComboBox.Value))
            End If
            address.Country = country

            address.Address = Me.ShippingAddressEditBox.Text
            address.City = Me.ShippingCityEditBox.Text
            address.ZipCode = Me.ShippingZipEditBox.Text

            identity.ShippingAddress = address
            '
            '--- Billing address
            '
            address = identity.BillingAddress
            If address Is Nothing Then
                address = New AddressEntity
            End If

            ' The billing region and country follow the same empty-means-Nothing rule.
            state = Nothing
            If Not IsEmpty(Me.BillingStateComboBox.Value) Then
                state = New StateEntity(CInt(Me.BillingStateComboBox.Value))
            End If
            address.Region = state

            country = Nothing
            If Not IsEmpty(Me.BillingCountryComboBox.Value) Then
                country = New CountryEntity(CInt(Me.BillingCountryComboBox.Value))
            End If
            address.Country = country

            address.Address = Me.BillingAddressEditBox.Text
            address.City = Me.BillingCityEditBox.Text
            address.ZipCode = Me.BillingZipEditBox.Text

            identity.BillingAddress = address
            '
            '--- 
            '
            identity.ShippingSameAsMailing = Me.ShippingSameCheckBox.Checked
            identity.BillingSameAsMailing = Me.BillingSameCheckBox.Checked

            warehouseManager.Name = Me.NameEditBox.Text
            ' The text of LastNameEditBox is stored as the identity's InitialsName, and
            ' LoadManagerData reads it back the same way.
            identity.InitialsName = Me.LastNameEditBox.Text
            warehouseManager.AssistantName = Me.AssistansNameEditBox.Text
            warehouseManager.ManagerName = Me.ManagerNameEditBox.Text
            warehouseManager.Department = Me.DepartmentEditBox.Text
            warehouseManager.Profession = Me.ProfessionEditBox.Text
            warehouseManager.Title = Me.TitleEditBox.Text
            warehouseManager.WebPage = Me.WebPageEditBox.Text
            warehouseManager.Office = Me.OfficeNameEditBox.Text
            ' A null date saves Birthday as Nothing. LoadManagerData shows a Nothing date as a
            ' null date, so an empty birthday survives a save and a reload.
            If Me.BirthdayCalendarCombo.IsNullDate = True Then
                warehouseManager.Birthday = Nothing
            Else
                warehouseManager.Birthday = Me.BirthdayCalendarCombo.Value
            End If
            warehouseManager.ContactName = Me.ContactNameEditBox.Text
            warehouseManager.ContactEmail = Me.ContactEmailEditBox.Text

            'copy name to the identity
            identity.Name = Me.NameEditBox.Text

            ' The check runs after all edited values have been copied into the entity, so it tests
            ' the new name. A duplicate makes the function return False without updating anything,
            ' but the entity still holds the edited values.
            If warehouseManager.CheckUniqueness() Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                           MessageBoxDefaultButton.Button1, False, 0, "Save Warehouse Manager", "The warehouse manager cannot be saved", _
                           "A warehouse manager with the same name already exists.", "Please enter a unique name for this warehouse manager.")

                result = False
            End If

            If result = True Then

                ' The manager is updated first and its counters second, and both happen only after
                ' the uniqueness check passed.
                warehouseManager.Update()

                'update the warehouse manager counters
                _ManagerCountersCollection.Update()

                ' The current owner is captured before the user is reloaded and put back
                ' afterwards, only when it is not empty. This keeps the owner selection across the
                ' reload.
                Dim currentUser As UserEntity = AppUser
                Dim owner As OwnerEntity = currentUser.CurrentOwner
                ' A newly saved manager is added to the shared Managers collection, while one
                ' already in it is not added twice.
                Dim warehouseManagers As ManagerEntityCollection = ManagerEntity.Managers
                'add identity to the local collection
                If Not warehouseManagers.Contains(warehouseManager) Then
                    warehouseManagers.Add(warehouseManager)
                End If

                Me.Manager = warehouseManager
                currentUser.Load(currentUser.Id, True)
                If Not IsEmpty(owner) Then
                    currentUser.CurrentOwner = owner
                End If
                ' The module tree is refreshed only after a successful save.
                Me.AppForm.RefreshModulesOnTree()
            End If

            Return result
        End Function

        Private Sub LoadManagerData()

            ' The real identity comes from the snapshot taken in RetrieveDataInternal. When it is
            ' missing, a new one is attached to the manager, which SaveDataInternal later reads
            ' through RealIdentity.
            Dim identity As IdentityEntity = _ManagerRealIdentity
            Dim warehouseManager As ManagerEntity = Me.Manager

            If identity Is Nothing Then
                identity = New IdentityEntity()
                warehouseManager.RealIdentity = identity
            End If

            ' A new manager starts with both "same as mailing" boxes checked, while an existing
            ' one shows its stored flags.
            If Not warehouseManager.IsNew Then

                'load data for the person
                Me.BillingSameCheckBox.Checked = identity.BillingSameAsMailing
                Me.ShippingSameCheckBox.Checked = identity.ShippingSameAsMailing

            Else
                ' data for new record
                Me.BillingSameCheckBox.Checked = True
                Me.ShippingSameCheckBox.Checked = True

            End If

            Dim address As AddressEntity = identity.MailingAddress
            Dim country As CountryEntity
            Dim state As StateEntity
            Dim date1 As DateTime

            ' Controls are set only when the address exists, and the combos only when the country
            ' or state exists. Otherwise they keep their current values, which after
            ' LoadPaneInternal means no selection.
            If Not address Is Nothing Then
                country = address.Country
                state = address.Region

                If Not country Is Nothing Then
                    Me.CountryComboBox.Value = country.Id
                End If

                If Not state Is Nothing Then
                    Me.StateComboBox.Value = state.Id
                End If


                Me.OfficePhoneEditBox.Text = address.PhoneNumber
                Me.ZipEditBox.Text = address.ZipCode
                Me.OfficeFaxEditBox.Text = address.FaxNumber
                Me.CityEditBox.Text = address.City
                Me.AddressEditBox.Text = address.Address
                Me.MobilePhoneEditBox.Text = address.MobileNumber
            End If

            ' The shipping address fills only the street, city, zip and the two combos, matching
            ' what SaveDataInternal writes back.
            address = identity.ShippingAddress
            If Not address Is Nothing Then
                country = address.Country
                state = address.Region


                If Not country Is Nothing Then
                    Me.ShippingCountryComboBox.Value = country.Id
                End If

                If Not state Is Nothing Then
                    Me.ShippingStateComboBox.Value = state.Id
                End If


                Me.ShippingAddressEditBox.Text = address.Address
                Me.ShippingCityEditBox.Text = address.City
                Me.ShippingZipEditBox.Text = address.ZipCode
            End If

            'Billing address
            address = identity.BillingAddress
            ' The billing address is read under the same presence checks as the shipping one.
            If Not address Is Nothing Then

                country = address.Country
                state = address.Region

                If Not country Is Nothing Then
                    Me.BillingCountryComboBox.Value = country.Id
                End If

                If Not state Is Nothing Then
                    Me.BillingStateComboBox.Value = state.Id
                End If

                Me.BillingAddressEditBox.Text = address.Address
                Me.BillingCityEditBox.Text = address.City
                Me.BillingZipEditBox.Text = address.ZipCode
            End If


            Me.NameEditBox.Text = warehouseManager.Name
            Me.LastNameEditBox.Text = identity.InitialsName
            Me.AssistansNameEditBox.Text = warehouseManager.AssistantName
            Me.DepartmentEditBox.Text = warehouseManager.Department
            Me.ManagerNameEditBox.Text = warehouseManager.ManagerName
            Me.ProfessionEditBox.Text = warehouseManager.Profession
            Me.TitleEditBox.Text = warehouseManager.Title
            Me.WebPageEditBox.Text = warehouseManager.WebPage
            Me.OfficeNameEditBox.Text = warehouseManager.Office

            ' A Birthday equal to Nothing, which for a DateTime is its default value, is shown as
            ' an empty date instead of a real date.
            date1 = warehouseManager.Birthday
            If date1 = Nothing Then
                Me.BirthdayCalendarCombo.IsNullDate = True
            Else
                Me.BirthdayCalendarCombo.Value = warehouseManager.Birthday
            End If

            Me.ContactNameEditBox.Text = warehouseManager.ContactName
            Me.ContactEmailEditBox.Text = warehouseManager.ContactEmail

            ' The alias grid is loaded last, after every field control has been filled.
            LoadAliasesGrid()
        End Sub


        'LOAD ALIASES GRID
        Private Sub LoadAliasesGrid()

            ' The test reads the manager's current Identities, but the grid is bound to the
            ' _ManagerIdentities snapshot. When there are no identities the DataSource is left
            ' unchanged.
            If Not IsEmpty(Me.Manager.Identities) Then
                Me.DataGridAlias.DataSource = _ManagerIdentities
            End If

            Me.EditAliasButton.Enabled = (Me.DataGridAlias.RowCount > 0)

        End Sub


        'GETTER FOR NAVIGATION INSTANCE 
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            ' The same identifier is returned whatever the load arguments are.
            Return "WAREHOUSE_MANAGER"

        End Function

        ''' <summary>
        ''' This makes the main error box, provider and validator the pane-level ones. It then marks
        ''' 13 controls as required and gives the same 13 display names: the name plus the address,
        ''' city, zip and country of each of the three addresses. The state combos and the phone
        ''' fields are not required.
        ''' </summary>
        Private Sub ValidationsBackup()


            PaneErrorBox = MainErrorBox
            PaneErrorProvider = MainErrorProvider
            PaneValidator = MainErrorTextBoxValidator

            MainErrorTextBoxValidator.SetRequired(NameEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(AddressEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(CityEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(ZipEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(CountryComboBox, True)
            'validator for shipping and billing information

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(ShippingAddressEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(ShippingCityEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(ShippingCountryComboBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(ShippingZipEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(BillingAddressEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(BillingCityEditBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(BillingCountryComboBox, True)

            'the field must not be empty
            MainErrorTextBoxValidator.SetRequired(BillingZipEditBox, True)

            'set the display names for the various fields
            MainErrorTextBoxValidator.SetDisplayName(NameEditBox, "Name")
            MainErrorTextBoxValidator.SetDisplayName(AddressEditBox, "Address")
            MainErrorTextBoxValidator.SetDisplayName(CityEditBox, "City")
            MainErrorTextBoxValidator.SetDisplayName(ZipEditBox, "Zip Code")
            MainErrorTextBoxValidator.SetDisplayName(CountryComboBox, "Country")

            'set the display names for the validator for shipping and billing information
            MainErrorTextBoxValidator.SetDisplayName(ShippingAddressEditBox, "Shipping Address")
            MainErrorTextBoxValidator.SetDisplayName(ShippingCityEditBox, "Shipping City")
            MainErrorTextBoxValidator.SetDisplayName(ShippingCountryComboBox, "Shipping Country")
            MainErrorTextBoxValidator.SetDisplayName(ShippingZipEditBox, "Shipping Zip Code")
            MainErrorTextBoxValidator.SetDisplayName(BillingAddressEditBox, "Billing Address")
            MainErrorTextBoxValidator.SetDisplayName(BillingCityEditBox, "Billing City")
            MainErrorTextBoxValidator.SetDisplayName(BillingCountryComboBox, "Billing Country")
            MainErrorTextBoxValidator.SetDisplayName(BillingZipEditBox, "Billing Zip Code")

        End Sub

        ''' <summary>
        ''' Each alias is flagged by comparing its Id with the default identity's Id. For example,
        ''' with a default Id of 5, only the alias with Id 5 gets True. DefaultIdentity must be set
        ''' whenever Identities has any entries.
        ''' </summary>
        Private Sub GridDefaultIdentity()
            Dim identity As IdentityEntity
            For Each identity In Me.Manager.Identities
                If identity.Id = Me.Manager.DefaultIdentity.Id Then
                    identity.DefaultIdentity = True
                Else
                    identity.DefaultIdentity = False
                End If
            Next
        End Sub


        ''' <summary>
        ''' The delivery options pane is opened modally with the JanusReport view status and the
        ''' _DeliveryOptions object prepared in LoadPaneInternal.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()

            'create a document pane
            Dim deliverOptionPane As DeliveryOptionPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane)
            Dim result As DialogResult = Me.OpenModalPane(deliverOptionPane, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions)

            If result = DialogResult.OK Then
            End If
        End Sub

        'ADD ALIAS
        Private Sub AddAlias()

            'show dialog box
            Dim aliasPane As AliasPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.AliasPane", ParentPane)

            ' A fresh identity tied to the manager is built for the dialog. If the manager has no
            ' default identity yet, one is created and stored first, so that a valid default Id
            ' can be passed to the alias pane.
            Dim warehouseManager As ManagerEntity = Me.Manager

            Dim identity As IdentityEntity = New IdentityEntity(warehouseManager)
            Dim identities As IdentityEntityCollection = Me.Manager.Identities
            Dim defaultIdentity As IdentityEntity = warehouseManager.DefaultIdentity
            If defaultIdentity Is Nothing Then
                defaultIdentity = IdentityEntity.CreateIdentity(warehouseManager)
                warehouseManager.DefaultIdentity = defaultIdentity
            End If

            Dim result As DialogResult = Me.OpenModalPane(aliasPane, identity, defaultIdentity.Id, identities)

            If result = DialogResult.OK Then

                ' The uniqueness check runs before the alias is written with Update, so a
                ' duplicate is neither stored, added to Identities nor made the default.
                ' CheckUniqueness returning True means a matching alias already exists.
                If aliasPane.Identity.CheckUniqueness() Then
                    MessageForm.ShowMessage(Me.ParentForm,
                                            TaskBroadcaster.MessageType.Warning,
                                            MessageBoxButtons.OK,
                                            MessageBoxDefaultButton.Button1,
                                            MessageBoxDefaultButton.Button1,
                                            False,
                                            0,
                                            "Save Alias",
                                            "The alias cannot be saved", "A alias with the same paramaters already exists.",
                                            "Please enter unique paramaters for this alias or use the existing one.")
                Else
                    ' The alias is written first. It becomes the default only when the pane's
                    ' default box was checked, and it is then added to the manager's Identities,
                    ' which is the same collection that was passed to the pane.
                    aliasPane.Identity.Update()

                    'set this as the default alias is the check box is checked
                    If aliasPane.IsDefault = True Then
                        warehouseManager.DefaultIdentity = aliasPane.Identity
                    End If

                    warehouseManager.Identities.Add(aliasPane.Identity)
                End If


                ' The pane is refreshed only after an OK result, but the button state below is
                ' updated whatever the result was.
                Me.RefreshData()
            End If

            EditAliasButton.Enabled = (DataGridAlias.RowCount <> 0)

        End Sub


        'EDIT ALIAS
        Private Sub EditAlias()

            'throw an error message if the alias grid is empty
            If Me.DataGridAlias.RowCount = 0 Then
                ' The first guard stops on an empty grid; the second stops when no row is
                ' selected.
                MessageForm.ShowMessage(Me.ParentForm,
                                        TaskBroadcaster.MessageType.Information,
                                        MessageBoxButtons.OK,
                                        MessageBoxDefaultButton.Button1,
                                        MessageBoxDefaultButton.Button1,
                                        False,
                                        0,
                                        "Edit Alias", "There are no aliases to edit in the list")
                Exit Sub
            End If

            If DataGridAlias.GetRow.DataRow Is Nothing Then
                MessageForm.ShowMessage(Me.ParentForm,
                                        TaskBroadcaster.MessageType.Information,
                                        MessageBoxButtons.OK,
                                        MessageBoxDefaultButton.Button1,
                                        MessageBoxDefaultButton.Button1,
                                        False,
                                        0,
                                        "Edit Alias", "Please select an alias to edit")
                Exit Sub
            End If

            Dim defaultIdentity As IdentityEntity
            'load up the selected identity
            Dim currIdentity As IdentityEntity = DataGridAlias.GetRow.DataRow
            Dim identities As IdentityEntityCollection
            Dim isDefaultIdentity As Boolean

            ' DefaultIdentity must not be Nothing here, because its Id is read both for the
            ' comparison and for the dialog.
            Dim warehouseManager As ManagerEntity = _Manager

            defaultIdentity = warehouseManager.DefaultIdentity
            identities = Me.Manager.Identities

            ' The default status is captured before the dialog opens, so the code can tell
            ' afterwards whether the alias being edited was the default.
            isDefaultIdentity = currIdentity.Id = defaultIdentity.Id

            'open the screen for editting an alias
            Dim aliasPane As AliasPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.AliasPane", ParentPane)
            Dim result As DialogResult = Me.OpenModalPane(aliasPane, currIdentity, defaultIdentity.Id, identities)

            If result = DialogResult.OK Then
                'set this as the default alias is the check box is checked
                If aliasPane.IsDefault = True Then
                    ' If the box is checked, the edited alias becomes the default. If the alias
                    ' was the default and the box was cleared, the default falls back to
                    ' RealIdentity; for example, unticking the current default alias makes the
                    ' real identity the default again.
                    warehouseManager.DefaultIdentity = aliasPane.Identity

                    'set the main identity to the previous default identity 
                    'if the previous default identity is changed
                ElseIf isDefaultIdentity Then

                    warehouseManager.DefaultIdentity = warehouseManager.RealIdentity

                End If

            End If
            ' The same manager object is stored back, and the pane is refreshed whatever the
            ' dialog result was.
            _Manager = warehouseManager


            Me.RefreshData()

        End Sub


    End Class
End Namespace
