#Region "Imports Statements"

Imports System.Windows.Forms

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms.Asset
Imports Obtavo.WinControls

#End Region

Namespace Forms.Panes
Partial Public Class AliasPane
    Inherits GenericPane

    Private _Identity As IdentityEntity
    Private _IsAdd As Boolean
    Private _IsDefault As Boolean
    Private _DefaultIdentityId As Integer = 0
    Private _IdentityColl As IdentityEntityCollection

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region "Pane Initialization Functions"

    Public ReadOnly Property Identity() As IdentityEntity
        Get
            Return _Identity
        End Get
    End Property

    Public ReadOnly Property IsDefault() As Boolean
        Get
            Return _IsDefault
        End Get
    End Property

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Dim identityName As String = String.Empty

        ' Set the IsAsyncMethod, since we will be using the Begin/EndInvoke structure to Retrieve Data
        IsAsyncMethod = True

        ' Set the current Identity Entity.
        _Identity = CType(loadArgs(0), IdentityEntity)
        identityName = _Identity.Name

        ' Check if there is a default identity id
        If loadArgs(1) IsNot Nothing AndAlso Not TypeOf (loadArgs(1)) Is IdentityEntity Then
            ' loadArgs must hold at least two elements; an IdentityEntity in the second slot is
            ' ignored rather than taken as the default id.
            _DefaultIdentityId = CInt(loadArgs(1))
        End If

        ' The third argument is optional and is used only when it is an IdentityEntityCollection.
        If loadArgs.Length = 3 AndAlso loadArgs(2) IsNot Nothing AndAlso TypeOf (loadArgs(2)) Is IdentityEntityCollection Then
            _IdentityColl = CType(loadArgs(2), IdentityEntityCollection)
        End If

        ' Set the Title
        If identityName <> String.Empty Then
            Title = Title & " - " & identityName
        End If

        ' Load the combos with data to save on multiple hits to the db.
        LoadIdentityCombos()

        ' Separate the error box and text validator, misc.
        EnshureValidation()

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' We do not need to do any Data Retrieval, since this method is designed to be called asynchronously
        ' All data retrieval is done in the Load function
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal ar As IAsyncResult)
        ' Update the Identity Entity label caption
        RefreshIdentityData()

    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean
        ' Every form field is copied into this entity before the uniqueness check, so a save that
        ' fails the check still leaves the entity holding the edited values.
        Dim currentIdentity As IdentityEntity = Me.Identity

        ' Check that the address object exists within the identity object.
        If Basic.IsEmpty(currentIdentity.MailingAddress) Then
            ' Creates the address first so the country, region and text assignments below have a
            ' target.
            currentIdentity.MailingAddress = New AddressEntity()
        End If

        ' Set the country object within the address object.
        currentIdentity.MailingAddress.Country = CType(CountryComboBox.SelectedItem, CountryEntity)

        Dim state As StateEntity = Nothing
        If Not Basic.IsEmpty(StateComboBox.Value) Then
            ' With no state selected, Region becomes Nothing, which clears any state the address
            ' held before.
            state = CType(StateComboBox.SelectedItem, StateEntity)
        End If

        ' Set the region object, No need to do state checking for emptiness as it will either be an already existing entity or nothing
        currentIdentity.MailingAddress.Region = state

        ' Set the name object from the NameEditBox.text
        currentIdentity.Name = NameEditBox.Text

        ' Set the initials from the InitialsEditBox.text
        currentIdentity.InitialsName = InitialsEditBox.Text

        ' Set the mainAddress object from the AddressEditBox.text
        currentIdentity.MailingAddress.Address = AddressEditBox.Text

        ' Set the city from the CityEditBox.text
        currentIdentity.MailingAddress.City = CityEditBox.Text

        ' Set the Contact name object from the contactNameEditBox.text
        currentIdentity.ContactName = ContactNameEditBox.Text()

        ' Set the name of the address.
        currentIdentity.MailingAddress.Name = "Address"

        ' Set the cellular phone number object from the MobilePhoneEditBox.text
        currentIdentity.MailingAddress.MobileNumber = MobilePhoneEditBox.Text

        ' Set the office fax number object from the OfficeFaxEditBox.text
        currentIdentity.MailingAddress.FaxNumber = OfficeFaxEditBox.Text

        ' Set the office number object from the OfficePhoneEditBox.text
        currentIdentity.MailingAddress.PhoneNumber = OfficePhoneEditBox.Text

        ' Set the zip code object from the ZipEditBox.text
        currentIdentity.MailingAddress.ZipCode = ZipEditBox.Text

        ' Check uniqueness, by trying to validate against the db.
        ' If an identity entity collection is provided to validate against, validate it shallowly.
        If currentIdentity.CheckUniqueness() Or _
           (Not Basic.IsEmpty(_IdentityColl) AndAlso CheckUniquenessLocal(_IdentityColl, currentIdentity)) Then
            ' Check failed
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Validation, _
                                    MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, _
                                    MessageBoxDefaultButton.Button1, False, 0, "Save Alias", _
                                    "The alias cannot be saved", "A alias with the same paramaters already exists.", _
                                    "Please enter unique paramaters for this alias or use the existing one.")
            ' Returning False means the Save command sets no dialog result.
            Return False
        End If

        ' With no collection supplied, only the database check runs before the save succeeds.
        Return True
    End Function

    Private Sub LoadIdentityCombos()
        ' Country Combobox
        CountryComboBox.DataSource = CountryEntity.GetCountries()
        CountryComboBox.DisplayMember = "Description"
        ' This replaces the designer's ValueMember of "Name"; RefreshIdentityData sets Value to
        ' Country.Id, so this must stay "Id".
        CountryComboBox.ValueMember = "Id"
        CountryComboBox.SelectedIndex = -1

        ' State Combobox
        StateComboBox.DisplayMember = "Description"
        StateComboBox.ValueMember = "Id"
        StateComboBox.SelectedIndex = -1

        ' When no default id is passed, _DefaultIdentityId stays 0, so only an identity whose Id
        ' is 0 counts as default.
        If _DefaultIdentityId = _Identity.Id Then
            _IsDefault = True
        End If

        IsDefaultIdentityCheckBox.Checked = _IsDefault

    End Sub

    Private Sub RefreshIdentityData()
        ' Update all the data in the identity form
        NameEditBox.Text = _Identity.Name
        InitialsEditBox.Text = _Identity.InitialsName
        ContactNameEditBox.Text = _Identity.ContactName

        Dim iaddress As AddressEntity = _Identity.MailingAddress

        ' If the identity entity has records in the identity address.
        If Not Basic.IsEmpty(iaddress) Then
            ' Country MultiColumn combobox
            If Not Basic.IsEmpty(iaddress.Country) Then
                CountryComboBox.Value = iaddress.Country.Id

                ' Read after the country is set, because the country change resets the state
                ' combo.
                Dim state As StateEntity = iaddress.Region
                If Not Basic.IsNull(state) Then
                    StateComboBox.Value = state.Id
                End If
            End If
        End If

        If Not Basic.IsEmpty(_Identity.MailingAddress) Then

            ' Country MultiColumn combobox
            If Not Basic.IsEmpty(_Identity.MailingAddress.Country) Then
                ' Setting the country raises ValueChanged, which reloads the state list, clears
                ' the state selection and sets IsModified.
                CountryComboBox.Value = _Identity.MailingAddress.Country.Id
            Else
                CountryComboBox.SelectedIndex = -1
            End If

            ' State is set only after the country, because the country change empties the
            ' selection and fills this list; with no rows there is nothing to select.
            If StateComboBox.DropDownList.RowCount > 0 Then
                Dim state As StateEntity = _Identity.MailingAddress.Region
                If Not Basic.IsNull(state) Then
                    StateComboBox.Value = state.Id
                End If
            End If

            ' Mailing Address
            AddressEditBox.Text = _Identity.MailingAddress.Address

            ' City
            CityEditBox.Text = _Identity.MailingAddress.City

            ' Cellular Phone Number.
            MobilePhoneEditBox.Text = _Identity.MailingAddress.MobileNumber

            ' Office Fax Number.
            OfficeFaxEditBox.Text = _Identity.MailingAddress.FaxNumber

            ' Office Phone Number.
            OfficePhoneEditBox.Text = _Identity.MailingAddress.PhoneNumber

            ' Zip Code.
            ZipEditBox.Text = _Identity.MailingAddress.ZipCode

        End If

    End Sub

#End Region

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim taskIdentity As IdentityEntity = CType(loadArgs(0), IdentityEntity)
        ' The task key comes from UpdateId, e.g. UpdateId 42 gives "IDENTITY_42".
        Return "IDENTITY_" + taskIdentity.UpdateId.ToString
    End Function

    Private Sub EnshureValidation()
        PaneErrorBox = MainErrorBox
        PaneErrorProvider = MainErrorProvider
        PaneValidator = MainErrorTextBoxValidator

        ' These calls make the fields required at runtime, overriding the designer's SetRequired
        ' False on the text boxes.
        MainErrorTextBoxValidator.SetRequired(NameEditBox, True)
        MainErrorTextBoxValidator.SetRequired(AddressEditBox, True)
        MainErrorTextBoxValidator.SetRequired(CityEditBox, True)
        MainErrorTextBoxValidator.SetRequired(ZipEditBox, True)
        MainErrorTextBoxValidator.SetRequired(CountryComboBox, True)

        MainErrorTextBoxValidator.SetDisplayName(NameEditBox, "Name")
        MainErrorTextBoxValidator.SetDisplayName(AddressEditBox, "Address")
        MainErrorTextBoxValidator.SetDisplayName(CityEditBox, "City")
        MainErrorTextBoxValidator.SetDisplayName(ZipEditBox, "Zip Code")
        MainErrorTextBoxValidator.SetDisplayName(CountryComboBox, "Country")

    End Sub

    Private Function CheckUniquenessLocal(ByVal idnColl As IdentityEntityCollection, ByVal iden As IdentityEntity) As Boolean
        For Each item As IdentityEntity In idnColl
            ' An entry with the same Id is the alias being edited and is skipped; a different Id
            ' with an equal Name counts as a duplicate.
            If item.Id <> iden.Id AndAlso item.Name = iden.Name Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Sub AliasCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Dim key As String = e.Command.Key
        Select Case key
            Case COMMAND_Save
                If Me.SaveData Then
                    ' The OK result is set only when SaveData returns True.
                    CType(Me.ParentForm, TaskForm).SetModalResult(DialogResult.OK)
                End If
            Case COMMAND_Cancel
                CType(Me.ParentForm, TaskForm).SetModalResult(DialogResult.Cancel)
                CType(Me.ParentForm, TaskForm).Close()
        End Select
    End Sub

    Private Sub CountryUiComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        _Identity.MailingAddress.Country = New CountryEntity(Basic.AsInteger(CountryComboBox.Value))
    End Sub

    Private Sub IsDefaultIdentityCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IsDefaultIdentityCheckBox.CheckedChanged
        ' IsDefault follows the check box, and the caller reads it from there.
        _IsDefault = IsDefaultIdentityCheckBox.Checked
    End Sub

    Private Sub CountryComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryComboBox.ValueChanged
        Me.IsModified = True
        If Basic.IsEmpty(CountryComboBox.Value) OrElse CountryComboBox.NotInList Then
            ' The state list is emptied when no country is chosen or the typed country is not in
            ' the list.
            StateComboBox.DataSource = Nothing
        Else
            StateComboBox.DataSource = StateEntity.GetStates(CType(CountryComboBox.SelectedItem, CountryEntity))
        End If
        ' Clears the state on every country change so a state from the previous country is not
        ' kept.
        StateComboBox.SelectedIndex = -1
    End Sub

    Private Sub StateComboBox_ValueChanged(sender As Object, e As EventArgs) Handles StateComboBox.ValueChanged
        Me.IsModified = True
    End Sub

End Class
End Namespace
