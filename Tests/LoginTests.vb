Imports Obtavo.BusinessLogic
Imports Xunit

' The login job through the program's own classes, against the data service stand-in this test starts.
<Collection("Data service stand-in")>
Public Class LoginTests

    <Fact>
    Public Sub LogInRefusesAWrongPasswordThenLoadsTheUsersAccountAndModulesAndSavesGetNewIds()
        StandIn.RunAsProgram(
            Sub()
                Dim login As LoginManager = LoginManager.CurrentLogin
                Assert.False(login.LogIn("admin", "wrong", False))
                Assert.True(login.LogIn("admin", "admin", False))
                Dim user As UserEntity = UserEntity.CurrentUser
                Assert.Equal("admin", user.Name)
                Assert.Equal("Main Account", user.Owners(0).Name)
                Assert.True(user.OwnerModules.Contains("Order Management"))
                Assert.True(user.AdminModules.Count > 0)

                ' A new entity's save comes back with the id the service gave it.
                Dim unit As New LengthUnitEntity(user.Owners(0))
                unit.Name = "Yard"
                Assert.True(unit.Update())
                Assert.True(unit.Id > 0)
                ' A filter on the account's length units gives its length units.
                Dim yard = LengthUnitEntity.GetLengthUnits(user.Owners(0)).Select(New Obtavo.Common.FilterCondition("EntityId", Obtavo.Common.FilterCondition.EqualityCondition.Equal, unit.Id))
                Assert.Equal(unit.Id, yard(0).Id)
                Assert.Equal("Yard", yard(0).Name)
            End Sub)
    End Sub

End Class
