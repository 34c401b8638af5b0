Imports Obtavo.BusinessLogic
Imports Xunit

' Items and inventory through the program's own classes, against the data service stand-in: the account's category
' tree, an item with a master carton ratio, stock after a repair, lookup lists and the manager's services, a category's
' property set with its values and a configuration of it.
<Collection("Data service stand-in")>
Public Class ItemsTests

    Friend Shared Sub RunOnline(ByVal steps As Action)
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                LoginManager.CurrentLogin.SelectOwner(UserEntity.CurrentUser.Owners(UserEntity.CurrentUser.Owners.IndexOf("Main Account")))
                steps()
            End Sub)
    End Sub

    Private Shared Function Names(ByVal entities As IEnumerable) As List(Of String)
        Return entities.Cast(Of GenericEntity)().Select(Function(e) e.Name).ToList()
    End Function

    <Fact>
    Public Sub AnItemIsAddedInANewCategoryWithACartonRatioAndReopened()
        RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim all As CategoryEntity = owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All)

                ' ItemCategoryPane: the category joins its parent's list, the parent is saved, the tree is cleared.
                Dim tools As CategoryEntity = CategoryEntity.CreateItemCategory(owner)
                tools.Name = "Tools"
                tools.Description = "Tools"
                tools.CategoryType = CategoryEntity.BuiltinCategoryType.CustomCategory
                all.Categories.Add(tools)
                Assert.True(all.Update())
                tools.ClearParentCategories(all)
                Dim listed As CategoryEntity = owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All).Categories.Cast(Of CategoryEntity)().Single(Function(c) c.Name = "Tools")

                ' InventoryManagementPane's save walks up the item's categories to the top one (Brand).
                Dim walked As CategoryEntity = listed
                For steps As Integer = 1 To 3
                    If walked.CategoryType = CategoryEntity.BuiltinCategoryType.Brand Then Exit For
                    walked = walked.ParentCategory
                Next
                Assert.Equal(all.Id, walked.Id)

                Dim item As New ItemEntity(owner)
                item.Name = "TL-01"
                item.Category = listed
                ' As InventoryManagementPane does, the loose ratio (one item a carton) is saved first, then a carton of 24.
                Dim loose As New RatioEntity(owner)
                loose.Ratio = 1
                loose.IsDefault = True
                item.LooseMasterCartonRatio = loose
                item.MasterCartonRatios.Add(loose)
                loose.Update()
                Dim carton As New RatioEntity(owner)
                carton.Ratio = 24
                item.MasterCartonRatios.Add(carton)
                ' InventoryManagementPane's save puts the new item in the account's items, which the panes list and reopen.
                owner.Items.Add(item)
                Assert.True(item.Update())

                ' The panes reload a saved item (InventoryManagementPane.PostClosePaneInternal).
                item.Load(item.Id, True)
                Dim reopened As ItemEntity = CType(owner.Items.FindObject(item.Id), ItemEntity)
                Assert.Equal("TL-01", reopened.Name)
                Assert.Equal(listed.Id, reopened.Category.Id)
                Assert.Equal({1, 24}, reopened.MasterCartonRatios.Cast(Of RatioEntity)().Select(Function(r) r.Ratio).OrderBy(Function(r) r).ToArray())
                Assert.Contains("TL-01", Names(listed.Items))
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewAccountHoldsItsOwnCategoryRootsAndCarton()
        RunOnline(
            Sub()
                Dim account As New OwnerEntity()
                account.Name = "Second Account"
                Assert.True(account.Update())
                Dim reread As New OwnerEntity(account.Id)

                For Each roots As CategoryEntityCollection In {reread.ItemCategories, reread.ContactCategories}
                    Assert.Equal(2, roots.Count)
                    Assert.NotNull(roots(CategoryEntity.BuiltinCategoryType.All))
                    Assert.NotNull(roots(CategoryEntity.BuiltinCategoryType.Uncategorized))
                    Assert.All(roots.Cast(Of CategoryEntity)(), Sub(c) Assert.Equal(account.Id, c.Owner.Id))
                Next
                ' An item without its own category or package type takes the account's.
                Dim item As New ItemEntity(reread)
                Assert.Equal(CategoryEntity.BuiltinCategoryType.Uncategorized, item.Category.CategoryType)
                Assert.Equal("Carton", item.PackageType.Name)
            End Sub)
    End Sub

    <Fact>
    Public Sub RepairingTheInventoryCountsThePostedEntriesOnly()
        RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim item As New ItemEntity(owner)
                item.Name = "RP-01"
                Dim carton As New RatioEntity(owner)
                carton.Ratio = 12
                item.MasterCartonRatios.Add(carton)
                Assert.True(item.Update())

                Dim ordered As New WorkOrderItemEntity(owner)
                ordered.InventoryItem = item
                Assert.True(ordered.Update())
                For Each quantity As Integer In {5, 3}
                    Dim entry As New WorkOrderEntryEntity(owner)
                    entry.MasterCarton = carton
                    entry.ActualQuantity = quantity
                    entry.IsPosted = quantity = 5
                    entry.PostTypeId = If(entry.IsPosted, 1, 0)
                    ordered.Entries.Add(entry)
                Next
                Assert.True(ordered.Entries.Update())

                ItemEntity.RepairInventory(owner)
                Dim stock As InventoryQuantity = owner.GetInventoryQuantitiesByItem(item).Cast(Of InventoryQuantity)().Single()
                Assert.Equal(5, stock.CartonQuantity)
                Assert.Equal(60, stock.ItemsQuantity)
            End Sub)
    End Sub

    <Fact>
    Public Sub LookupEntriesAndServicesAddedShowInTheirLists()
        RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                ' ComboListViewPane: new entries join the combo's list, which is saved.
                Dim makers As ManufacturerEntityCollection = owner.Manufacturers
                For Each name As String In {"Acme", "Bolt Works"}
                    Dim maker As New ManufacturerEntity(owner)
                    maker.Name = name
                    maker.Description = name
                    makers.Add(maker)
                Next
                Assert.True(makers.Update())
                Assert.Superset(New HashSet(Of String)({"Acme", "Bolt Works"}), New HashSet(Of String)(Names(New OwnerEntity(owner.Id).Manufacturers)))

                ' ServicesViewPane: a new service joins the manager's services, which are saved.
                Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                Dim service As New ServiceEntity()
                service.Name = "Pallet wrapping"
                service.Value = 12.5D
                manager.Services.Add(service)
                Assert.True(manager.Services.Update())
                Assert.True(service.Id > 0)
                Assert.Contains("Pallet wrapping", Names(manager.Services))
                ' The list read again (another manager instance, as ServicePane makes) holds it too.
                Assert.Contains("Pallet wrapping", Names(New ManagerEntity(manager.Id).Services))
                Assert.Contains("Pallet wrapping", Names(ManagerEntity.CurrentManager.Services))
            End Sub)
    End Sub

    <Fact>
    Public Sub ACategorysPropertySetWithNewValuesAndAConfigurationOfItAreSavedAndReadBack()
        RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim shirts As CategoryEntity = CategoryEntity.CreateItemCategory(owner)
                shirts.Name = "Shirts"
                shirts.Description = "Shirts"
                shirts.CategoryType = CategoryEntity.BuiltinCategoryType.CustomCategory
                owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All).Categories.Add(shirts)
                Assert.True(owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All).Update())

                ' PropertySetPane's save: a new set (no visibility given) with a new property and two new values.
                Dim sizes As New PropertySetEntity
                sizes.Name = "Sizes"
                sizes.Description = "Sizes"
                Dim size As New PropertyEntity
                size.Name = "Size"
                size.Description = "Size"
                size.Type = PropertyEntity.PropertyType.General
                For Each text As String In {"S", "M"}
                    Dim value As New PropertyValueEntity
                    value.Name = text
                    value.Description = text
                    value.ConfigurationProperty = size
                    size.PropertiesValues.Add(value)
                    value.MarkModified(True)
                Next
                sizes.ConfigurationProperties.Add(size)
                size.MarkModified(True)
                Assert.True(sizes.Update())
                ' ItemCategoryPane's save links the set to the category as its default.
                shirts.PropertySets.Add(New PropertySetEntity(sizes.Id))
                shirts.DefaultPropertySet = sizes
                shirts.PropertySets.Update()
                Assert.True(shirts.Update())

                ' The category's sets (visible ones), as the item catalog and ConfigurationPane read them.
                Dim listed As PropertySetEntity = New CategoryEntity(shirts.Id).PropertySets.Cast(Of PropertySetEntity)().Single()
                Assert.Equal(sizes.Id, listed.Id)
                Dim reread As PropertyEntity = listed.ConfigurationProperties.Cast(Of PropertyEntity)().Single()
                Assert.Equal("Size", reread.Name)
                Assert.Equal({"M", "S"}, Names(reread.PropertiesValues).OrderBy(Function(n) n).ToArray())

                ' ConfigurationPane's save: a configuration of an item in the category with the value S, read back
                ' with its value; the same choice again finds it (GetIdenticalConfigurations) instead of a new one.
                Dim shirt As New ItemEntity(owner)
                shirt.Name = "SH-01"
                shirt.Category = shirts
                Assert.True(shirt.Update())
                Dim small As PropertyValueEntity = reread.PropertiesValues.Cast(Of PropertyValueEntity)().Single(Function(v) v.Name = "S")
                Dim chosen As New ConfigurationEntity(shirt)
                chosen.PropertySet = listed
                chosen.PropertiesValues.Add(New PropertyValueEntity(small.Id))
                chosen.Description = "Size: S"
                Assert.Null(ConfigurationEntity.GetIdenticalConfigurations(chosen))
                Assert.True(chosen.Update())
                shirt.Configurations.Add(chosen)
                shirt.Configurations.Update()
                Assert.Equal({"S"}, Names(New ConfigurationEntity(chosen.Id).PropertiesValues).ToArray())
                Dim again As New ConfigurationEntity(shirt)
                again.PropertySet = listed
                again.PropertiesValues.Add(New PropertyValueEntity(small.Id))
                Assert.Equal(chosen.Id, ConfigurationEntity.GetIdenticalConfigurations(again).Id)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALookupEntryIsRemovedWhileUnusedAndRefusedOnceAnItemUsesIt()
        RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim makers As ManufacturerEntityCollection = owner.Manufacturers
                Dim kinds As PackageTypeEntityCollection = PackageTypeEntity.GetPackageTypes(owner)
                Dim entries As New List(Of GenericEntity)
                For Each name As String In {"Spare Co", "Used Co"}
                    Dim maker As New ManufacturerEntity(owner)
                    maker.Name = name
                    maker.Description = name
                    makers.Add(maker)
                    entries.Add(maker)
                Next
                For Each name As String In {"Crate", "Drum"}
                    Dim kind As New PackageTypeEntity(owner)
                    kind.Name = name
                    kind.Description = name
                    kinds.Add(kind)
                    entries.Add(kind)
                Next
                Assert.True(makers.Update())
                Assert.True(kinds.Update())
                Dim item As New ItemEntity(owner)
                item.Name = "LK-01"
                item.Manufacturer = CType(entries(1), ManufacturerEntity)
                item.PackageType = CType(entries(3), PackageTypeEntity)
                Assert.True(item.Update())

                ' ComboListViewPane: Remove asks an entity of the list's type, loaded by id, whether it can be deleted;
                ' Save & Close takes it out of the list, saves the list, then deletes it.
                Dim factory As New EntityFactory
                For Each lists As GenericEntityCollection In {makers, kinds}
                    Dim unused As GenericEntity = entries(If(lists Is makers, 0, 2))
                    Dim used As GenericEntity = factory.CreateEntity(unused.GetType())
                    used.Load(entries(If(lists Is makers, 1, 3)).Id)
                    Assert.False(used.CanDelete())
                    Dim removed As GenericEntity = factory.CreateEntity(unused.GetType())
                    removed.Load(unused.Id)
                    Assert.True(removed.CanDelete())
                    lists.Remove(removed)
                    Assert.True(lists.Update())
                    Assert.True(removed.Delete())
                Next
                Assert.DoesNotContain("Spare Co", Names(New OwnerEntity(owner.Id).Manufacturers))
                Assert.Equal({"Carton", "Drum"}, Names(PackageTypeEntity.GetPackageTypes(owner)).OrderBy(Function(n) n).ToArray())
            End Sub)
    End Sub

    ''' <summary>
    ''' Item Catalog: Add Category under All Items, named and confirmed in ItemCategoryPane: the tree is built again and
    ''' the new category is the node selected in it (the selection was replaced by the node the rebuild had detached).
    ''' </summary>
    <Fact>
    Public Sub ACategoryAddedInTheItemCatalogIsSelectedInTheTree()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim view As Obtavo.Windows.Forms.Panes.ItemsListPane = CrmTests.Open(Of Obtavo.Windows.Forms.Panes.ItemsListPane)(main, "ItemsListPane", False)
                    Dim tree As Obtavo.Windows.Forms.TreeView = CrmTests.Find(Of Obtavo.Windows.Forms.TreeView)(view)
                    CrmTests.Pick(tree, "All Items")
                    CrmTests.Dialogs("ItemCategoryPane") = Sub(pane)
                                                               CrmTests.WaitFor(Function() pane.Enabled AndAlso pane.ThreadsCount = 0)
                                                               CrmTests.Find(Of Obtavo.Windows.Forms.EditBoxControl)(pane, "NameEditBox").Text = "Gauges"
                                                               CrmTests.Press(pane, "CommandSave")
                                                           End Sub
                    CrmTests.Press(view, "CommandAddCategory")
                    CrmTests.WaitFor(Function() Not CrmTests.Dialogs.ContainsKey("ItemCategoryPane"), Function() "category pane")
                    Assert.NotNull(tree.SelectedNode)
                    Assert.Same(tree, tree.SelectedNode.TreeView)
                    Assert.Equal("Gauges", tree.SelectedNode.Text)
                End Using
            End Sub)
    End Sub

End Class
