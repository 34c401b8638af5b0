Imports Obtavo.BusinessLogic
Imports Xunit

' Addresses against the data service stand-in: the country combos and the identities the panes copy from.
<Collection("Data service stand-in")>
Public Class AddressTests

    <Fact>
    Public Sub CountriesShowTheirDescriptionAndTheManagerAndAccountHaveAMailingAddress()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))

                ' AddEditWarehousePane and AddEditStorePane copy the manager's default mailing address.
                Dim address As AddressEntity = ManagerEntity.CurrentManager.DefaultIdentity.MailingAddress
                Assert.NotNull(address)
                Assert.Equal("United States", address.Country.Description)

                ' WorkOrderAddEditPane and TransferOrderAddEditPane show the account's address.
                Assert.EndsWith("United States", UserEntity.CurrentUser.Owners(0).RealIdentity.MailingAddress.GetCompleteAddress())

                ' The country combos bind the countries by Id and show their Description.
                Dim combo As New Obtavo.Windows.Forms.ComboBox()
                combo.DataSource = CountryEntity.GetCountries()
                combo.DisplayMember = "Description"
                combo.ValueMember = "Id"
                combo.Value = address.Country.Id
                Assert.Equal("United States", combo.Text)
                Assert.All(CountryEntity.GetCountries().Cast(Of CountryEntity)(), Sub(country) Assert.NotEmpty(country.Description))
            End Sub)
    End Sub

End Class
