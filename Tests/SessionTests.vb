Imports Obtavo.BusinessLogic
Imports Xunit

' File > Switch Owner Account through the program's own classes, against the data service stand-in: the owner
' selection the login form makes (OwnerSelectionPane.SelectOwner) and what the session holds after it.
<Collection("Data service stand-in")>
Public Class SessionTests

    <Fact>
    Public Sub SwitchingTheAccountMakesTheOtherOwnerCurrentRemembersItAndPreLoadsIt()
        StandIn.RunAsProgram(
            Sub()
                Dim login As LoginManager = LoginManager.CurrentLogin
                Assert.True(login.LogIn("admin", "admin", False))
                ' A second account, saved and given to the user as InventoryOwnerPane does.
                Dim other As New OwnerEntity()
                other.Name = "Switched Account"
                Assert.True(other.Update())
                Dim owners As OwnerEntityCollection = UserEntity.CurrentUser.Owners
                owners.Add(New OwnerEntity(other.Id))
                Assert.True(owners.Update())

                ' The session's account is the first one, then the user switches to the other.
                login.SelectOwner(owners(owners.IndexOf("Main Account")))
                Dim loaded As New Threading.ManualResetEvent(False)
                AddHandler login.PreLoadSucceeded, Sub(sender, e) loaded.Set()
                login.SelectOwner(owners(owners.IndexOf("Switched Account")))
                login.PreLoad()

                Assert.True(loaded.WaitOne(60000))
                Assert.Equal(other.Id, OwnerEntity.CurrentOwner.Id)
                Assert.Equal("Switched Account", login.LastOwnerName)
            End Sub)
    End Sub

End Class
