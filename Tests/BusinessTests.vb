Imports System.Xml
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Business management against the data service stand-in: the manager's aliases, a warehouse's location tree, the accounts.
<Collection("Data service stand-in")>
Public Class BusinessTests

    Private Shared Sub AsProgram(ByVal steps As Action)
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                steps()
            End Sub)
    End Sub

    Private Shared Function NewAddress(ByVal street As String) As AddressEntity
        Return New AddressEntity With {.Address = street, .City = "Springfield", .ZipCode = "12345",
            .Country = ManagerEntity.CurrentManager.RealIdentity.MailingAddress.Country}
    End Function

    ' As the manager's and the account's panes save a new one: shipping and billing the same as mailing.
    Private Shared Sub GiveAddresses(ByVal identity As IdentityEntity, ByVal street As String)
        identity.MailingAddress = NewAddress(street)
        identity.ShippingAddress = NewAddress(street)
        identity.BillingAddress = NewAddress(street)
        identity.ShippingSameAsMailing = True
        identity.BillingSameAsMailing = True
    End Sub

    ''' <summary>As WarehouseManagerPane.AddAlias adds an AliasPane identity and SaveDataInternal saves the manager.</summary>
    <Fact>
    Public Sub AnAliasAddedToTheManagerIsSavedWithIt()
        AsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                Dim [alias] As New IdentityEntity(manager)
                [alias].Name = "Springfield Storage"
                [alias].MailingAddress = NewAddress("2 Dock Road")
                Assert.True([alias].Update())
                manager.Identities.Add([alias])
                Assert.Contains(CStr([alias].Id), manager.Identities.AddedIds)
                Assert.True(manager.Update())

                ' The link went with the manager's save, and the manager still lists the alias for its pane.
                Assert.Empty(manager.Identities.AddedIds)
                Dim listed As IdentityEntity = manager.Identities.Cast(Of IdentityEntity)().Single(Function(i) i.Id = [alias].Id)
                Assert.Equal("2 Dock Road", listed.Address)
                ' The alias grid reads every column: an address without a region reads an empty one.
                Assert.Equal(String.Empty, listed.RegionDescription)
                ' The manager read again, as the pane reopens it, lists the alias: the save dirtied its cached list.
                Assert.Contains(New ManagerEntity(manager.Id).Identities.Cast(Of IdentityEntity)(), Function(i) i.Id = [alias].Id)
            End Sub)
    End Sub

    ''' <summary>
    ''' The manager's pane as the start page's Manager Maintenance opens it (MainAppForm.LoadModule: the current manager),
    ''' Details, Add Alias: the alias AliasPane saves joins the list with no error, and a second one of its name is refused.
    ''' </summary>
    <Fact>
    Public Sub AnAliasAddedInTheManagersPaneIsListedAndASecondOfItsNameRefused()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    Dim pane As WarehouseManagerPane = CrmTests.Open(Of WarehouseManagerPane)(main, "WarehouseManagerPane", True, ManagerEntity.CurrentManager)
                    CrmTests.ShowTab(pane, "UiTabPageDetails")
                    Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAlias")
                    Dim count As Integer = grid.RowCount
                    For Each street As String In {"5 North Quay", "9 Dock Lane"}
                        CrmTests.Dialogs("AliasPane") = Sub(dialog)
                                                            CrmTests.Box(dialog, "NameEditBox").Text = "Hansa North"
                                                            CrmTests.Box(dialog, "AddressEditBox").Text = street
                                                            CrmTests.Box(dialog, "CityEditBox").Text = "Wels"
                                                            CrmTests.Box(dialog, "ZipEditBox").Text = "4600"
                                                            CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(dialog, "CountryComboBox"), "Austria")
                                                            CrmTests.Press(dialog, "CommandSave")
                                                            If street = "9 Dock Lane" Then CrmTests.Press(dialog, "CommandCancel")
                                                        End Sub
                        CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "AddAliasButton").PerformClick()
                        CrmTests.Shown(Of WarehouseManagerPane)(main) ' the list refreshed
                    Next
                    Assert.Equal(count + 1, grid.RowCount)
                    Assert.Single(CrmTests.Messages, Function(m) m.Contains("A alias with the same paramaters already exists."))
                End Using
            End Sub)
    End Sub

    ' The program started again: the client's cache, which lives as long as the process, begins empty.
    Private Shared Sub Restart()
        GetType(Obtavo.DataAccess.GenericDBManager).GetField("_Entities", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ' A manager of that name stored with two aliases, Hansa North and Hansa South.
    Private Shared Function ManagerWithAliases(ByVal name As String) As ManagerEntity
        CrmTests.UseLicence("Registered")
        Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
        Dim manager As New ManagerEntity()
        manager.Name = name
        GiveAddresses(manager.RealIdentity, "1 Harbour Street")
        Assert.True(manager.Update())
        For Each aliasName As String In {"Hansa North", "Hansa South"}
            Dim [alias] As New IdentityEntity(manager)
            [alias].Name = aliasName
            [alias].MailingAddress = NewAddress("2 Quay")
            Assert.True([alias].Update())
            manager.Identities.Add([alias])
        Next
        Assert.True(manager.Update())
        Return manager
    End Function

    ''' <summary>
    ''' The manager's pane as Manager Maintenance opens it, Details: a click on the second alias's row header makes that alias
    ''' the current row, so Edit Alias opens it.
    ''' </summary>
    <Fact>
    Public Sub EditAliasOpensTheAliasWhoseRowHeaderWasClicked()
        StandIn.RunAsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerWithAliases("Hansa Holding")
                Using main As MainAppForm = CrmTests.Start()
                    Dim pane As WarehouseManagerPane = CrmTests.Open(Of WarehouseManagerPane)(main, "WarehouseManagerPane", True, New ManagerEntity(manager.Id))
                    CrmTests.ShowTab(pane, "UiTabPageDetails")
                    Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAlias")
                    ' The user's click in the grid's left margin beside the second row.
                    Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
                    Dim header As Drawing.Rectangle = view.GetRowDisplayRectangle(1, False)
                    Dim click As New MouseEventArgs(MouseButtons.Left, 1, view.RowHeadersWidth \ 2, header.Y + header.Height \ 2, 0)
                    For Each [step] As String In {"OnMouseDown", "OnMouseUp"}
                        GetType(DataGridView).GetMethod([step], Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(view, {click})
                    Next
                    Dim opened As String = Nothing
                    CrmTests.Dialogs("AliasPane") = Sub(dialog)
                                                        opened = CrmTests.Box(dialog, "NameEditBox").Text
                                                        CrmTests.Press(dialog, "CommandCancel")
                                                    End Sub
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "EditAliasButton").PerformClick()
                    Assert.Equal(CType(grid.GetRow(1).DataRow, IdentityEntity).Name, opened)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A manager's aliases read from the store after a restart, edited through AliasPane as the manager's pane opens it (Edit
    ''' Alias): the edit is saved with no error; the other alias renamed to the first's name is refused by the service's rule.
    ''' </summary>
    <Fact>
    Public Sub AStoredAliasIsEditedAfterARestartAndRefusedTheOtherAliasName()
        StandIn.RunAsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerWithAliases("Hansa Logistics")
                Dim renamed As IdentityEntity = Nothing
                For Each edit As String() In {({"Hansa North", "Hansa North", "Flensburg"}), ({"Hansa South", "Hansa North", "Springfield"})}
                    Restart()
                    Using main As MainAppForm = CrmTests.Start()
                        Dim pane As WarehouseManagerPane = CrmTests.Open(Of WarehouseManagerPane)(main, "WarehouseManagerPane", True, New ManagerEntity(manager.Id))
                        CrmTests.ShowTab(pane, "UiTabPageDetails")
                        Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAlias")
                        Assert.True(grid.Find(grid.RootTable.Columns("Name"), Janus.Windows.GridEX.ConditionOperator.Equal, edit(0), -1, 1))
                        CrmTests.Dialogs("AliasPane") = Sub(dialog)
                                                            CrmTests.Box(dialog, "NameEditBox").Text = edit(1)
                                                            CrmTests.Box(dialog, "CityEditBox").Text = edit(2)
                                                            CrmTests.Press(dialog, "CommandSave")
                                                            renamed = CType(dialog, AliasPane).Identity
                                                            If edit(0) <> edit(1) Then CrmTests.Press(dialog, "CommandCancel")
                                                        End Sub
                        CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "EditAliasButton").PerformClick()
                        pane = CrmTests.Shown(Of WarehouseManagerPane)(main) ' the list refreshed
                        If edit(0) = edit(1) Then
                            Assert.Empty(CrmTests.Messages)
                            CrmTests.Press(pane, "CommandSaveAndClose")
                            CrmTests.Shown(Of ViewManagerPane)(main)
                        End If
                    End Using
                Next
                Assert.Single(CrmTests.Messages, Function(m) m.Contains("A alias with the same paramaters already exists."))
                ' Not the pane's own list alone: the service finds the manager's other alias of that name.
                Assert.True(renamed.CheckUniqueness())
                Restart()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim stored As IdentityEntity = New ManagerEntity(manager.Id).Identities.Cast(Of IdentityEntity)().Single(Function(i) i.Name = "Hansa North")
                Assert.Equal("Flensburg", stored.City)
            End Sub)
    End Sub

    ''' <summary>
    ''' The navigator's Business Management > Manager Maintenance opens the business manager's pane with the module's load
    ''' argument (MainAppForm.NavigationTreeView_EntitySelected), as the start page hands it the current manager; twice.
    ''' </summary>
    <Fact>
    Public Sub TheNavigatorsManagerMaintenanceOpensTheBusinessManager()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    For round As Integer = 1 To 2
                        CrmTests.Pick(CrmTests.Find(Of Obtavo.Windows.Forms.TreeView)(main, "GeneralActivityTreeView"), "Business Management", "Manager Maintenance")
                        Assert.Equal(ManagerEntity.CurrentManager.Id, CrmTests.Shown(Of WarehouseManagerPane)(main).Manager.Id)
                    Next
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' As WarehouseManagerPane saves the manager again in the session: the first save made the cached manager list stale, and
    ''' that list, read again while the second save locks it, leaves the manager's unsaved edit as it is.
    ''' </summary>
    <Fact>
    Public Sub AManagerSavedAgainInTheSessionKeepsItsEdit()
        AsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                Assert.True(manager.Update())
                ' Closing the pane loads the manager again, which drops the shared manager list.
                manager.Load(manager.Id)
                manager.ContactName = "Jane Boss"
                Assert.True(manager.Update())
                Dim stored As New ManagerEntity()
                stored.Load(manager.Id, True)
                Assert.Equal("Jane Boss", stored.ContactName)
            End Sub)
    End Sub

    ''' <summary>
    ''' As AddEditWarehousePane saves a warehouse with locations added under its root and shows the stored tree
    ''' again in its Sublocations tree; Remove Location refuses a location with child locations.
    ''' </summary>
    <Fact>
    Public Sub AWarehouseKeepsItsLocationTreeAndALocationWithChildrenIsNotRemovable()
        AsProgram(
            Sub()
                Dim warehouse As New WarehouseEntity()
                warehouse.MailingAddress = NewAddress("10 North Road")
                warehouse.Name = "North Warehouse"
                Dim parent As LocationEntity = warehouse.RootLocation
                For Each name As String In {"Aisle A", "Shelf 1", "Bin 1"}
                    Dim location As New LocationEntity()
                    location.ParentLocation = parent
                    location.Name = name
                    location.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.NotWarehouseZone)
                    parent.Locations.Add(location)
                    location.MarkAllParentLocationModified(True)
                    parent = location
                Next
                warehouse.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.Zone)
                ManagerEntity.CurrentManager.Warehouses.Add(warehouse)
                Assert.True(warehouse.Update())

                ' Reopened from the manager's stored warehouses, as WarehousesViewPane lists them.
                Dim stored As WarehouseEntity = ManagerEntity.CurrentManager.Warehouses.Cast(Of WarehouseEntity)().Single(Function(w) w.Id = warehouse.Id)
                Dim layout As New XmlDocument()
                layout.LoadXml(UserEntity.CurrentUser.GetControlLayout("TreeViewLocations"))
                Dim tree As New Obtavo.Windows.Forms.TreeView()
                Dim node As New DataBoundNode(stored.RootLocation, layout)
                tree.Nodes.Add(node)
                Dim path As New List(Of String)
                Dim withChildren As LocationEntity = Nothing
                While node.Nodes.Count > 0
                    ' As the tree opens a branch: the placeholder gives way to the stored child locations.
                    node.Nodes.RemoveAt(0)
                    node.LoadNextLevel()
                    If node.Nodes.Count = 0 Then Exit While
                    withChildren = CType(node.Entity, LocationEntity)
                    node = CType(node.Nodes(0), DataBoundNode)
                    path.Add(node.Text)
                End While
                Assert.Equal(New String() {"Aisle A", "Shelf 1", "Bin 1"}, path)
                Assert.Equal("North Warehouse\Aisle A\Shelf 1\Bin 1", CType(node.Entity, LocationEntity).LocationPath)

                ' RemoveLocation_Click refuses a location whose Locations are not empty; a leaf without activity goes.
                Assert.NotEmpty(withChildren.Locations)
                Dim leaf As LocationEntity = CType(node.Entity, LocationEntity)
                Assert.Empty(leaf.Locations)
                Assert.False(leaf.HasActivity)
            End Sub)
    End Sub

    ''' <summary>
    ''' As InventoryOwnerPane saves a new account and adds it to the saving user: the account reopens filled,
    ''' ViewOwnersPane finds it under its manager, and the user's accounts (login, Save and Login) hold it.
    ''' </summary>
    <Fact>
    Public Sub ASavedAccountIsFoundUnderItsManagerAndAmongTheUsersAccounts()
        AsProgram(
            Sub()
                Dim user As UserEntity = UserEntity.CurrentUser
                Dim before As Integer = user.Owners.Count
                Dim account As New OwnerEntity()
                account.Name = "Acme Foods"
                account.RealIdentity.MailingAddress = NewAddress("7 Harbor Way")
                Assert.True(account.Update())
                user.Owners.Add(New OwnerEntity(account.Id))
                user.Owners.Update()
                user.Load(user.Id, DataAwareManager.LoadState.Reload, True)

                Assert.Equal(before + 1, user.Owners.Count)
                Assert.Equal("7 Harbor Way", New OwnerEntity(account.Id).RealIdentity.MailingAddress.Address)
                Assert.Contains(New ManagerEntity(ManagerEntity.CurrentManager.Id).Owners.Cast(Of OwnerEntity)(), Function(o) o.Id = account.Id)
            End Sub)
    End Sub

    ''' <summary>
    ''' Add Store (ExplorerPane) opens AddEditStorePane; Save and Close saves the store and shows StoreViewPane: the manager
    ''' lists it among its stores, not among its warehouses.
    ''' </summary>
    <Fact>
    Public Sub AStoreIsListedUnderStoresOnly()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    Dim pane As AddEditStorePane = CrmTests.Open(Of AddEditStorePane)(main, "AddEditStorePane", True)
                    CrmTests.Box(pane, "NameEditBox").Text = "City Shop"
                    CrmTests.Box(pane, "AddressEditBox").Text = "4 Market Square"
                    CrmTests.Box(pane, "CityEditBox").Text = "Springfield"
                    CrmTests.Box(pane, "ZipEditBox").Text = "12345"
                    pane.IsModified = True ' as typing marks it (GenericPane.ProcessCmdKey)
                    CrmTests.Press(pane, "CommandSaveAndClose")
                    CrmTests.Shown(Of StoreViewPane)(main)
                    Dim manager As New ManagerEntity(ManagerEntity.CurrentManager.Id)
                    Assert.Contains(manager.Stores.Cast(Of WarehouseEntity)(), Function(w) w.Name = "City Shop")
                    Assert.DoesNotContain(manager.Warehouses.Cast(Of WarehouseEntity)(), Function(w) w.Name = "City Shop")
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The account's pane as the Quick Setup Guide's account step opens it (a new account of the current manager), no account
    ''' logged in yet, Details, Add Alias: the alias AliasPane saves is listed with no error. The account saved and logged in
    ''' to, a second account's alias, and then a new contact's, of the first's alias name is not refused: each alias is checked
    ''' against its own holder.
    ''' </summary>
    <Fact>
    Public Sub ANewAliasIsListedWithNoAccountLoggedInAndNotCheckedAgainstTheLoggedInAccount()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    UserEntity.CurrentUser.CurrentOwner = Nothing ' as before the guide's Log In step
                    Dim fill As Action(Of GenericPane) = Sub(dialog)
                                                             CrmTests.Box(dialog, "NameEditBox").Text = "Acme West"
                                                             CrmTests.Box(dialog, "AddressEditBox").Text = "7 West Road"
                                                             CrmTests.Box(dialog, "CityEditBox").Text = "Bristol"
                                                             CrmTests.Box(dialog, "ZipEditBox").Text = "BS1 4DJ"
                                                             CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(dialog, "CountryComboBox"), "Austria")
                                                             CrmTests.Press(dialog, "CommandSave")
                                                             If CrmTests.Messages.Any() Then CrmTests.Press(dialog, "CommandCancel")
                                                         End Sub
                    For Each account As String In {"Acme Grocers", "Baltic Traders"}
                        Dim pane As InventoryOwnerPane = CrmTests.Open(Of InventoryOwnerPane)(main, "InventoryOwnerPane", True, Nothing, ManagerEntity.CurrentManager.Id)
                        CrmTests.Box(pane, "NameEditBox").Text = account
                        CrmTests.Box(pane, "AddressEditBox").Text = "1 Harbour Street"
                        CrmTests.Box(pane, "CityEditBox").Text = "Bristol"
                        CrmTests.Box(pane, "ZipEditBox").Text = "BS1 4DJ"
                        CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "CountryComboBox"), "Austria")
                        CrmTests.ShowTab(pane, "UiTabPageDetails")
                        Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAliase")
                        Dim count As Integer = grid.RowCount
                        CrmTests.Messages.Clear() ' the first account's save asked about its warehouses
                        CrmTests.Dialogs("AliasPane") = fill
                        CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "UiButtonAddAlias").PerformClick()
                        CrmTests.Shown(Of InventoryOwnerPane)(main)
                        Assert.Empty(CrmTests.Messages)
                        Assert.Equal(count + 1, grid.RowCount)
                        CrmTests.Press(pane, "CommandSaveAndClose")
                        CrmTests.Shown(Of ViewOwnersPane)(main)
                        Dim owners As OwnerEntityCollection = UserEntity.CurrentUser.Owners
                        LoginManager.CurrentLogin.SelectOwner(owners(owners.IndexOf(account)))
                    Next
                    ' A contact's new alias (CrmPane, as Add Contact opens it) is checked against the contact too.
                    Dim contact As CrmPane = CrmTests.Open(Of CrmPane)(main, "CrmPane", True)
                    CrmTests.ShowTab(contact, "UiTabPageDetails")
                    CrmTests.Messages.Clear()
                    CrmTests.Dialogs("AliasPane") = fill
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(contact, "AddAliasButton").PerformClick()
                    Assert.Empty(CrmTests.Messages)
                    Assert.Equal(1, CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(contact, "DataGridAliase").RowCount)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Account (ViewOwnersPane) opens InventoryOwnerPane with the account and its manager; the name changed there
    ''' and saved with Save and Close is the account's name when it is read again.
    ''' </summary>
    <Fact>
    Public Sub ARenamedAccountKeepsItsNewName()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    Dim account As New OwnerEntity()
                    account.Name = "Bolt Traders"
                    GiveAddresses(account.RealIdentity, "3 Quay Street")
                    Assert.True(account.Update())
                    ' The pane adds a new account to the user's accounts and reads the user again.
                    Dim user As UserEntity = UserEntity.CurrentUser
                    user.Owners.Add(New OwnerEntity(account.Id))
                    user.Owners.Update()
                    user.Load(user.Id, DataAwareManager.LoadState.Reload, True)
                    Dim listed As OwnerEntity = ManagerEntity.CurrentManager.Owners.Cast(Of OwnerEntity)().Single(Function(o) o.Id = account.Id)
                    Dim pane As InventoryOwnerPane = CrmTests.Open(Of InventoryOwnerPane)(main, "InventoryOwnerPane", True, listed, ManagerEntity.CurrentManager.Id)
                    CrmTests.Box(pane, "NameEditBox").Text = "Bolt Traders Ltd"
                    pane.IsModified = True
                    CrmTests.Press(pane, "CommandSaveAndClose")
                    CrmTests.Shown(Of ViewOwnersPane)(main)
                    Dim stored As New OwnerEntity()
                    stored.Load(account.Id, True)
                    Assert.Equal("Bolt Traders Ltd", stored.Name)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' ViewOwnersPane opened with a manager's id, as InventoryOwnerPane's Save and Close opens it, for a second business
    ''' manager that has no accounts yet: the list holds that manager's accounts (none), not the current manager's.
    ''' </summary>
    <Fact>
    Public Sub TheAccountsListHoldsTheAccountsOfTheManagerItIsOpenedFor()
        StandIn.RunAsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerWithAliases("Hansa Trading")
                Using main As MainAppForm = CrmTests.Start()
                    Assert.NotEmpty(ManagerEntity.CurrentManager.Owners)
                    Dim pane As ViewOwnersPane = CrmTests.Open(Of ViewOwnersPane)(main, "ViewOwnersPane", False, manager.Id)
                    Assert.Equal(0, CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "ViewOwnersDataGrid").RowCount)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The manager edited and saved, as WarehouseManagerPane saves it, while another session holds the lock on its cached
    ''' row: the save is refused and the stored name stays; once that lock is gone, the same save goes through.
    ''' </summary>
    <Fact>
    Public Sub AManagerLockedByAnotherSessionIsSavedOnlyOnceTheLockIsGone()
        AsProgram(
            Sub()
                Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                Dim name As String = manager.Name
                Dim info As System.Data.DataRow = Obtavo.DataAccess.GenericDBManager.Entities.Tables("Info").Rows.Find(manager.Id)
                info("IsLockedForUpdate") = "another session"
                manager.Name = "Locked Holding"
                Assert.False(manager.Update())
                Dim stored As New ManagerEntity(manager.Id)
                stored.Load(manager.Id, True)
                Assert.Equal(name, stored.Name)

                info("IsLockedForUpdate") = String.Empty
                manager.Name = "Locked Holding"
                Assert.True(manager.Update())
                stored.Load(manager.Id, True)
                Assert.Equal("Locked Holding", stored.Name)
            End Sub)
    End Sub

    ''' <summary>
    ''' A description stored as another type's description, read again, renamed and saved: it keeps its stored type, not the
    ''' Item type a description saved without any type gets.
    ''' </summary>
    <Fact>
    Public Sub ADescriptionSavedAgainKeepsItsStoredType()
        ItemsTests.RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim description As New DescriptionEntity(owner)
                description.Name = "Spare part"
                description.DescriptionEntityType = Obtavo.DataAccess.GenericDBManager.EntityType.RatioEntity
                Assert.True(description.Update())

                ' Read again, as the account's description list reads it, renamed and saved.
                Dim loaded As New DescriptionEntity(description.Id, owner)
                loaded.Name = "Spare parts"
                Assert.True(loaded.Update())
                Dim stored As New DescriptionEntity(description.Id, owner)
                stored.Load(description.Id, True)
                Assert.Equal("Spare parts", stored.Name)
                Assert.Equal(Obtavo.DataAccess.GenericDBManager.EntityType.RatioEntity, stored.DescriptionEntityType)
            End Sub)
    End Sub

    ''' <summary>
    ''' The item of an order line loaded with another item, as TransferOrderPane loads the item chosen in its combo: its
    ''' description and loose carton are those of the item chosen, not of the one it held before.
    ''' </summary>
    <Fact>
    Public Sub AnItemLoadedWithAnotherItemGivesThatItemsDescriptionAndLooseCarton()
        ItemsTests.RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim items As New List(Of ItemEntity)
                For Each ratio As Integer In {1, 6}
                    Dim description As New DescriptionEntity(owner)
                    description.Name = "Widget by " & ratio
                    Assert.True(description.Update())
                    Dim item As New ItemEntity(owner)
                    item.Name = "WB-" & ratio
                    item.ItemDescription = description
                    Dim loose As New RatioEntity(owner)
                    loose.Ratio = ratio
                    loose.IsDefault = True
                    item.LooseMasterCartonRatio = loose
                    item.MasterCartonRatios.Add(loose)
                    loose.Update()
                    Assert.True(item.Update())
                    items.Add(item)
                Next

                Dim chosen As New ItemEntity(items(0).Id, owner)
                Assert.Equal("Widget by 1", chosen.ItemDescription.Name)
                Assert.Equal(1, chosen.LooseMasterCartonRatio.Ratio)
                chosen.Load(items(1).Id)
                Assert.Equal("Widget by 6", chosen.ItemDescription.Name)
                Assert.Equal(6, chosen.LooseMasterCartonRatio.Ratio)
            End Sub)
    End Sub

    ''' <summary>
    ''' A warehouse's location with two child locations, read again as the warehouse's pane reads it: its locations, read
    ''' after its list of locations without one child, still hold both children.
    ''' </summary>
    <Fact>
    Public Sub ALocationsOwnLocationsReadAfterItsListWithoutAChildHoldBothChildren()
        AsProgram(
            Sub()
                Dim warehouse As New WarehouseEntity()
                warehouse.MailingAddress = NewAddress("12 North Road")
                warehouse.Name = "East Warehouse"
                Dim root As LocationEntity = warehouse.RootLocation
                Dim children As New List(Of LocationEntity)
                For Each name As String In {"Aisle A", "Aisle B"}
                    ' As AddEditWarehousePane adds a location: the parent's locations are read first.
                    Dim siblings As LocationEntityCollection = root.Locations
                    Dim location As New LocationEntity()
                    location.ParentLocation = root
                    location.Name = name
                    location.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.NotWarehouseZone)
                    siblings.Add(location)
                    location.MarkAllParentLocationModified(True)
                    children.Add(location)
                Next
                warehouse.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.Zone)
                ManagerEntity.CurrentManager.Warehouses.Add(warehouse)
                Assert.True(warehouse.Update())

                Dim stored As WarehouseEntity = ManagerEntity.CurrentManager.Warehouses.Cast(Of WarehouseEntity)().Single(Function(w) w.Id = warehouse.Id)
                Dim parent As LocationEntity = stored.RootLocation
                ' The list without the first child, read first, is no stand-in for the location's own locations.
                Dim withoutFirst As LocationEntityCollection = parent.LocationsWithOutChild(children(0).Id)
                Assert.Equal({"Aisle A", "Aisle B"}, parent.Locations.Cast(Of LocationEntity)().Select(Function(l) l.Name).OrderBy(Function(n) n).ToArray())
            End Sub)
    End Sub

    ''' <summary>
    ''' A collection's cached group row retrieved a minute ago, as GenericCollection.GetCollectionData checks it before reading
    ''' the collection's ids from the cache: it is not dirty yet; one retrieved longer ago than the ten minutes' gap is.
    ''' </summary>
    <Fact>
    Public Sub AGroupRetrievedAMinuteAgoIsNotDirtyAndOneRetrievedElevenMinutesAgoIs()
        Assert.False(GenericEntity.CheckDirty(DateTime.Now.AddMinutes(-1)))
        Assert.True(GenericEntity.CheckDirty(DateTime.Now.AddMinutes(-11)))
    End Sub

End Class
