Imports System.IO
Imports System.Xml
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.Windows
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Administration jobs through the program's own classes, against the data service stand-in: roles, users
' (behind the AddUser licence gate), mail through the SMTP stand-in, counters, and currencies (behind the
' Financial gate, through the main form and panes). The licences are written by the test, as the licence tests do.
<Collection("Data service stand-in")>
Public Class AdminTests

    Private Shared Function CreateLicense(ByVal edition As String, ByVal ParamArray features() As String) As LicenseManager
        Return New LicenseManager(BusinessLogicTests.CreateLicense(edition, features))
    End Function

    ' Moves an entity between two lists as the panes' list boxes do (DataBoundListBoxes.MoveRight).
    Private Shared Sub Move(ByVal entity As GenericEntity, ByVal source As GenericCollection, ByVal target As GenericCollection)
        source.Remove(entity)
        entity.SetParent(Nothing)
        target.Add(entity)
    End Sub

    <Fact>
    Public Sub AddedRoleIsListedAtOnceOfferedToUsersAndGivenToAdminWhoKeepsStatusAndPassword()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim admin As UserEntity = UserEntity.CurrentUser
                ' The Users & Roles pane lists the roles first (UserManagementPane.RetrieveDataInternal).
                Dim count As Integer = UserEntity.GetRolesForEdit().Count

                ' UserManagementRoleEditPane: modules picked from the available lists, then Save and Close.
                Dim role As New RoleEntity()
                role.Name = "Clerks"
                role.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                Dim available As ModuleEntityCollection = admin.GetFatherModulesByScope(ModuleEntity.ModuleScope.Operational)
                Move(available(available.IndexOf("CRM")), available, role.OwnerModules)
                Assert.False(role.CheckUniqueness())
                Assert.True(role.Update())

                ' Listed at once, and offered in a user's Member Of list (UserManagementUserEditPane).
                Dim roles As RoleEntityCollection = UserEntity.GetRolesForEdit()
                Assert.Equal(count + 1, roles.Count)
                Dim clerks As RoleEntity = roles(roles.IndexOf("Clerks"))
                Assert.Equal("CRM", clerks.OwnerModules(0).Name)

                ' Given to admin; admin keeps status and password.
                Move(clerks, roles, admin.Roles)
                Assert.True(admin.Update())
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim users As UserEntityCollection = UserEntity.CurrentUser.GetUsersForEdit()
                admin = users(users.IndexOf("admin"))
                Assert.Equal(StatusType.SystemStatus.Active, admin.Status.Id)
                Assert.True(admin.Roles.Contains("Clerks") AndAlso admin.Roles.Contains("Administrators"))
            End Sub)
    End Sub

    ''' <summary>As UserManagementRoleEditPane's Save and Close checks the name: a second role of the name is refused, the first under its own name is not.</summary>
    <Fact>
    Public Sub ASecondRoleOfTheSameNameIsRefusedAndTheFirstKeepsItsName()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim role As New RoleEntity()
                role.Name = "Packers"
                role.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                Assert.False(role.CheckUniqueness())
                Assert.True(role.Update())

                ' Save and Close checks the new role before SaveData gives it the name, then again with it.
                Dim second As New RoleEntity()
                Assert.False(second.CheckUniqueness())
                second.Name = "Packers"
                Assert.True(second.CheckUniqueness())
                Dim roles As RoleEntityCollection = UserEntity.GetRolesForEdit()
                Dim stored As RoleEntity = roles(roles.IndexOf("Packers"))
                stored.Description = "Packing line"
                Assert.False(stored.CheckUniqueness())
            End Sub)
    End Sub

    ''' <summary>
    ''' As the Users &amp; Roles pane's worker reads the roles (UserEntity.GetRolesForEdit: stp_Roles_GetAllRoles, then its
    ''' answer's group) while another thread merges an answer into the cache (the navigator's modules, on the UI thread):
    ''' each read finds its group (a read that met the merge failed, and the pane's swallowed retrieve left its grids unbound).
    ''' </summary>
    <Fact>
    Public Sub TheRolesReadWhileAnotherThreadMergesAnAnswerFindTheirGroup()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim read As Func(Of String, String) = Function(command)
                                                          Dim db As GenericDBManager = GenericDBManager.CreateDBManager()
                                                          db.CreateCommand(command)
                                                          db.AddParameter("Status", DBNull.Value)
                                                          db.ExecuteDataSet(GenericDBManager.ExecuteState.Config)
                                                          Return db.RetrieveGroupGuids(0)
                                                      End Function
                Dim done As Boolean = False, failure As Exception = Nothing
                Dim other As New Threading.Thread(Sub()
                                                      Try
                                                          While Not Threading.Volatile.Read(done)
                                                              read("stp_Users_LoadById")
                                                          End While
                                                      Catch ex As Exception
                                                          failure = ex
                                                      End Try
                                                  End Sub)
                other.Start()
                Try
                    For round As Integer = 1 To 300
                        Assert.NotEmpty(read("stp_Roles_GetAllRoles"))
                    Next
                Finally
                    Threading.Volatile.Write(done, True)
                    other.Join()
                End Try
                Assert.Null(failure)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddUserIsRefusedByTheUnregisteredLicenceAndANewUserLogsInWithTheModulesOfHisRoles()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                ' The gate of UserManagementPane.AddUserClick and ExplorerPane's Add User.
                Assert.False(CreateLicense("Unregistered").IsLegal("AddUser"))
                Assert.True(CreateLicense("Registered").IsLegal("AddUser"))

                ' UserManagementUserEditPane (Add): names, a role and an account, Save and Close.
                Dim user As New UserEntity()
                user.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                user.FirstName = "Ann"
                user.LastName = "Lee"
                user.Name = "ann"
                Dim roles As RoleEntityCollection = UserEntity.GetRolesForEdit()
                Move(roles(roles.IndexOf("Users")), roles, user.Roles)
                Dim owners As OwnerEntityCollection = UserEntity.GetOwnersForEdit()
                Move(owners(0), owners, user.Owners)
                Assert.False(user.CheckUniqueness())
                Assert.True(user.Update())
                Assert.True(user.UpdatePassword("secret"))

                ' The Users role is given Order Management, then ann logs in and sees only that.
                Dim usersRole As RoleEntity = UserEntity.GetRolesForEdit()(UserEntity.GetRolesForEdit().IndexOf("Users"))
                Dim available As ModuleEntityCollection = UserEntity.CurrentUser.GetFatherModulesByScope(ModuleEntity.ModuleScope.Operational)
                Move(available(available.IndexOf("Order Management")), available, usersRole.OwnerModules)
                Assert.True(usersRole.Update())

                Assert.False(LoginManager.CurrentLogin.LogIn("ann", "wrong", False))
                Assert.True(LoginManager.CurrentLogin.LogIn("ann", "secret", False))
                Dim ann As UserEntity = UserEntity.CurrentUser
                Assert.Equal("ann", ann.Name)
                Assert.Equal(1, ann.OwnerModules.Count)
                Assert.Equal("Order Management", ann.OwnerModules(0).Name)
                Assert.Equal(0, ann.AdminModules.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub TestMailOfTheMailSettingsLiesInTheSmtpStandInsFolder()
        Using smtp As New SmtpStandIn()
            ' As MailAdminPane.SendMessage sends it: asynchronously, with a login, reporting its state.
            Dim states As New List(Of String)
            Dim done As New Threading.ManualResetEvent(False)
            Dim mail As New MailManager()
            mail.SmtpHost = "localhost"
            mail.SmtpPort = smtp.Port
            mail.AuthUsername = "clerk@example.com"
            mail.AuthPassword = "secret"
            mail.From = MailManager.CreateMailAddress("clerk@example.com")
            mail.To.Add(MailManager.CreateMailAddress("boss@example.com"))
            mail.Subject = "Test"
            mail.Body = "Sending Test"
            AddHandler mail.MailDeliveryStatusChecked,
                Sub(sender As Object, e As MailEventArgs)
                    states.Add(e.MailMessage)
                    If mail.SendState <> MailManager.MessageSendState.Sending Then done.Set()
                End Sub
            mail.Send()
            Assert.True(done.WaitOne(30000))
            Assert.Equal(MailManager.MessageSendState.Sent, mail.SendState)
            Assert.Equal("Message Sent Successfuly", states(states.Count - 1))

            Dim kept As String = File.ReadAllText(Directory.GetFiles(smtp.Folder, "*.eml").Single())
            Assert.Contains("To: boss@example.com", kept)
            Assert.Contains("Subject: Test", kept)
            Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("Sending Test")), kept)
        End Using
    End Sub

    <Fact>
    Public Sub CounterPrefixAndNextNumberSaveAndNumberTheNextAccount()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                ' Tools > Counter Management > General Counters lists the manager's counters.
                Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                Dim counters As CounterEntityCollection = CounterEntity.GetCounters(ModuleEntity.ModuleScope.General, manager)
                Dim counter As CounterEntity = counters(counters.IndexOf("Account"))
                Assert.Equal("Account", counter.CounterType.Description)

                ' CounterSuffixPrefixEditPane saves prefix, separators and the next number.
                counter.Prefix = "AC"
                counter.PrefixSeparator = "-"
                counter.NextNumber = "7"
                Assert.True(counter.Update())
                counter.Load(counter.Id, True)
                Assert.Equal("AC", counter.Prefix)

                ' The next account carries it.
                Dim account As New OwnerEntity(manager)
                account.Name = "Second Account"
                Assert.True(account.Update())
                Assert.Equal("AC-7", account.CounterText)
            End Sub)
    End Sub

    ' The entry of a menu or bar of the form that runs the command of that key.
    Private Shared Function Entry(ByVal items As IEnumerable, ByVal key As String) As ToolStripItem
        For Each item As ToolStripItem In items
            If TypeOf item.Tag Is UICommand AndAlso CType(item.Tag, UICommand).Key = key Then Return item
            Dim found As ToolStripItem = If(TypeOf item Is ToolStripDropDownItem, Entry(CType(item, ToolStripDropDownItem).DropDownItems, key), Nothing)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub CurrenciesAreAddedAndEditedBehindTheFinancialLicence()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered", "Financial")
                Assert.True(LicenseManager.CurrentLicense.IsLegal("Financial"))
                Using main As MainAppForm = CrmTests.Start()
                    ' Tools > Currency Management, which MainAppForm shows only behind the gate, opens CurrencyViewPane.
                    Dim command As ToolStripItem = Entry(CrmTests.Bars(main).SelectMany(Function(b) b.Items.Cast(Of ToolStripItem)()), "CommandCurrencyManagement")
                    Assert.True(command.Available)
                    command.PerformClick()
                    Dim view As CurrencyViewPane = CrmTests.Shown(Of CurrencyViewPane)(main)
                    Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(view, "CurrenciesDataGrid")
                    Dim find As Func(Of String, Boolean) = Function(name) grid.Find(grid.RootTable.Columns("Name"), Janus.Windows.GridEX.ConditionOperator.Equal, name, -1, 1)
                    Assert.True(find("US Dollar"))

                    ' Add opens CurrencyPane with a new currency; OK saves it and lists it.
                    CrmTests.Dialogs("CurrencyPane") =
                        Sub(pane)
                            CrmTests.Box(pane, "NameEditBox").Text = "Euro"
                            CrmTests.Box(pane, "AbbreviationEditBox").Text = "EUR"
                            CrmTests.Box(pane, "SymbolEditBox").Text = "€"
                            CrmTests.Box(pane, "RateEditBox").Text = "0.9"
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandAdd")
                    Assert.True(find("EUR"), String.Join(" | ", CrmTests.Messages))
                    Dim euro As CurrencyEntity = CType(grid.GetRow().DataRow, CurrencyEntity)

                    ' Edit opens it again with its values; the rate is changed.
                    Dim shown As String = Nothing
                    CrmTests.Dialogs("CurrencyPane") =
                        Sub(pane)
                            shown = CrmTests.Box(pane, "NameEditBox").Text & " " & CrmTests.Box(pane, "SymbolEditBox").Text
                            CrmTests.Box(pane, "RateEditBox").Text = "0.95"
                            ' Base ticked and unticked again: the rate typed comes back.
                            Dim isBase As CheckBox = CrmTests.Find(Of CheckBox)(pane, "IsBaseCheckBox")
                            isBase.Checked = True
                            isBase.Checked = False
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandEdit")
                    Assert.Empty(CrmTests.Messages)
                    Assert.Equal("Euro €", shown)

                    ' Read back.
                    Dim saved As New CurrencyEntity(euro.Id)
                    saved.Load(saved.Id, True)
                    Assert.Equal("EUR", saved.Name)
                    Assert.Equal("Euro", saved.Description)
                    Assert.Equal(0.95D, saved.BaseRate)
                    Assert.False(saved.IsBaseCurrency)
                End Using
            End Sub)
    End Sub

End Class
