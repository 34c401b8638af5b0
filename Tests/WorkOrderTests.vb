Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Xunit

' Work orders in and out through the program's own entities, against the data service stand-in: an order is
' saved with its items and entries as WorkOrderAddEditPane and its item panes build it, listed as pending,
' posted as PrintPostWorkOrder posts it, then listed as posted, and the stock of its items rises or falls.
<Collection("Data service stand-in")>
Public Class WorkOrderTests

    ' An item as InventoryManagementPane makes one: its one-unit carton is its default and loose ratio.
    Friend Shared Function NewItem(ByVal owner As OwnerEntity, ByVal name As String) As ItemEntity
        Dim item As New ItemEntity(owner)
        item.Name = name
        item.Description = name
        item.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        item.ItemCreationDate = Date.Today
        Dim carton As New RatioEntity(owner)
        carton.Name = "default name"
        carton.IsDefault = True
        carton.Ratio = 1
        carton.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        carton.Type = New MasterCartonRatioType(1)
        item.LooseMasterCartonRatio = carton
        item.MasterCartonRatios.Add(carton)
        carton.Update()
        item.RatioOneId = carton.Id
        item.Category = owner.ItemCategories(CategoryEntity.BuiltinCategoryType.Root)
        Assert.True(item.Update())
        Return item
    End Function

    ' A new order as WorkOrderAddEditPane.LoadPaneInternal starts it.
    Friend Shared Function NewOrder(ByVal owner As OwnerEntity, ByVal type As Integer) As WorkOrderEntity
        Dim order As New WorkOrderEntity(owner)
        order.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        order.Name = "Name"
        order.EnteredBy = UserEntity.CurrentUser.Id
        order.CreationDate = Date.Now
        order.CustomPostDate = Date.Now
        order.WOType = WorkOrderType.GetWorkOrderType(type)
        Return order
    End Function

    ' An entry of an item put at a location, as WorkOrderInItemsAddEditPane.AddSelectedItemToGrid and SetEntry add it.
    Friend Shared Function AddEntry(ByVal order As WorkOrderEntity, ByVal item As ItemEntity, ByVal location As LocationEntity, ByVal cartons As Integer) As WorkOrderEntryEntity
        Dim owner As OwnerEntity = order.Owner
        Dim entry As New WorkOrderEntryEntity(owner, order.WOType)
        Dim orderItem As New WorkOrderItemEntity(owner, order.WOType)
        orderItem.Name = "Name"
        orderItem.InventoryItem = item
        orderItem.UnPostedEntries.Add(entry)
        order.UnPostedWorkOrderItems.Add(orderItem)
        entry.Name = "name"
        entry.EntryDirection = If(order.WOType.Id = 1, WorkOrderEntryEntity.Direction.In, WorkOrderEntryEntity.Direction.Out)
        entry.EntryCreationDate = Date.Now
        entry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        entry.IsPosted = False
        entry.PostType = New WorkOrderEntryPostType(1)
        entry.ConditionType = New WorkOrderEntryConditionType(1)
        entry.MasterCarton = item.DefaultRatio
        entry.Location = location
        entry.Configuration = New ConfigurationEntity(owner.EmptyConfiguration.Id)
        entry.ExpectedQuantity = cartons
        Return entry
    End Function

    ' Stock on hand as a posted work order in leaves it: cartons of the item at the location (of the given ratio, else the default).
    Friend Shared Sub PostReceipt(ByVal owner As OwnerEntity, ByVal item As ItemEntity, ByVal location As LocationEntity, ByVal cartons As Integer, Optional ByVal carton As RatioEntity = Nothing)
        Dim receipt As WorkOrderEntity = NewOrder(owner, 1)
        Dim entry As WorkOrderEntryEntity = AddEntry(receipt, item, location, cartons)
        If carton IsNot Nothing Then entry.MasterCarton = carton
        owner.UnPostedWorkOrders.Add(receipt)
        Assert.True(receipt.Update())
        receipt.PostDash += 1
        receipt.PostWorkOrder()
        Assert.True(receipt.Update())
    End Sub

    ' A warehouse of the account, as the account pane's Storage Locations give it one.
    Friend Shared Sub AddWarehouse(ByVal owner As OwnerEntity, ByVal name As String)
        Dim warehouse As New WarehouseEntity()
        warehouse.Name = name
        warehouse.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.Zone)
        ManagerEntity.CurrentManager.Warehouses.Add(warehouse)
        Assert.True(warehouse.Update())
        owner.Warehouses.Add(CType(New EntityFactory().CreateEntity(warehouse.Id), WarehouseEntity))
        Assert.True(owner.Update())
    End Sub

    Private Shared Function OnHand(ByVal owner As OwnerEntity, ByVal item As ItemEntity) As Integer
        Dim total As Integer = 0
        For Each quantity As InventoryQuantity In owner.GetInventoryQuantitiesByItem(item)
            total += quantity.ItemsQuantity
        Next
        Return total
    End Function

    <Fact>
    Public Sub AWorkOrderInIsSavedListedPostedAndRaisesTheStockThenAnOrderOutLowersIt()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim owner As OwnerEntity = UserEntity.CurrentUser.Owners(0)
                LoginManager.CurrentLogin.SelectOwner(owner)
                Dim location As New LocationEntity()
                location.Name = "Bay 1"
                Assert.True(location.Update())
                Dim bolts As ItemEntity = NewItem(owner, "Bolts")
                Dim nuts As ItemEntity = NewItem(owner, "Nuts")

                Dim order As WorkOrderEntity = NewOrder(owner, 1)
                AddEntry(order, bolts, location, 5)
                AddEntry(order, nuts, location, 3)
                owner.UnPostedWorkOrders.Add(order)
                Assert.True(order.Update())
                Assert.True(order.Id > 0)
                Dim listed As WorkOrderEntity = owner.UnPostedWorkOrders.FindObject(order.Id)
                Assert.Equal(8, listed.Quantity)
                ' Reopened, edited as WorkOrderInItemsAddEditPane edits an entry, and saved again: the listed quantity follows.
                For Each orderItem As WorkOrderItemEntity In order.UnPostedWorkOrderItems
                    If orderItem.InventoryItem.Id = bolts.Id Then orderItem.UnPostedEntries(0).ExpectedQuantity = 6
                    orderItem.MarkModified(True)
                Next
                Assert.True(order.Update())
                Assert.Equal(9, CType(owner.UnPostedWorkOrders.FindObject(order.Id), WorkOrderEntity).Quantity)

                order.PostDash += 1
                order.PostWorkOrder()
                Assert.True(order.Update())
                Assert.Equal(6, OnHand(owner, bolts))
                Assert.Equal(3, OnHand(owner, nuts))

                Dim out As WorkOrderEntity = NewOrder(owner, 2)
                AddEntry(out, bolts, location, 2)
                owner.UnPostedWorkOrders.Add(out)
                Assert.True(out.Update())
                out.PostDash += 1
                out.PostWorkOrder()
                Assert.True(out.Update())
                Assert.Equal(4, OnHand(owner, bolts))
                Assert.Equal(3, OnHand(owner, nuts))
                Assert.NotNull(owner.GetPostedOrders("1,2").FindObject(order.Id))
                Assert.NotNull(owner.GetPostedOrders("1,2").FindObject(out.Id))
            End Sub)
    End Sub

    ''' <summary>
    ''' An entry given no configuration (the account's empty one, as WorkOrderInItemsAddEditPane.AddSelectedItemToGrid gives
    ''' it) has it again when its order is reopened, and no configuration text (the account had no empty configuration: the
    ''' entry was saved with a temporary id, read back with none, and its configuration text threw).
    ''' </summary>
    <Fact>
    Public Sub AnEntryGivenNoConfigurationIsReopenedWithTheAccountsEmptyOne()
        ItemsTests.RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim order As WorkOrderEntity = NewOrder(owner, 1)
                AddEntry(order, NewItem(owner, "Plain Bolts"), TransferTests.NewLocation("Bay 9"), 4)
                owner.UnPostedWorkOrders.Add(order)
                Assert.True(order.Update())
                Dim entry As WorkOrderEntryEntity = New WorkOrderEntity(order.Id).UnPostedWorkOrderItems.Cast(Of WorkOrderItemEntity)().Single().UnPostedEntries(0)
                Assert.Equal(owner.EmptyConfiguration.Id, entry.Configuration.Id)
                Assert.Equal("", entry.MultyLinedConfigurationDescription)
            End Sub)
    End Sub

    ''' <summary>
    ''' Print > Work Order References and Shipping References on the General tab of a work order opened for editing, as
    ''' Add Work Order In opens it (MainAppForm.OpenPane: Edit, -1, type 1), preview the references grid and the carrier
    ''' grid (GenericPane.PrintGrid).
    ''' </summary>
    <Fact>
    Public Sub PrintEntriesOfAnEditedWorkOrderPreviewItsReferenceGrids()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                LoginManager.CurrentLogin.SelectOwner(UserEntity.CurrentUser.Owners(0))
                Using host As New Form(),
                      pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", Nothing)
                    host.Controls.Add(pane)
                    host.Show()
                    Dim b As New TaskBroadcaster(MessageInterpreter.Interperter)
                    pane.SetBroadcaster(b, -1, 1)
                    Assert.True(b.Request(pane, Nothing, Nothing, TaskBroadcaster.TaskState.Edit, -1, 1))
                    Dim until As Date = Date.Now.AddSeconds(30)
                    While pane.ThreadsCount > 0 AndAlso Date.Now < until
                        Application.DoEvents()
                    End While

                    Dim previewed As New List(Of String)
                    Dim look As New Timer() With {.Interval = 200}
                    AddHandler look.Tick,
                        Sub()
                            For Each preview As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()
                                Dim document As Janus.Windows.GridEX.GridEXPrintDocument = CType(preview.Document, Janus.Windows.GridEX.GridEXPrintDocument)
                                previewed.Add(document.GridEX.Name & ": " & document.PageHeaderCenter)
                                preview.Close()
                            Next
                        End Sub
                    look.Start()
                    Dim bar As Janus.Windows.UI.CommandBars.UICommandBar = JanusBoundTests.FindBar(pane, "WorkOrderCommandBar")
                    JanusBoundTests.Entry(bar.Items, "CommandPrintWOReference").PerformClick()
                    JanusBoundTests.Entry(bar.Items, "CommandPrintShipingReference").PerformClick()
                    look.Dispose()
                    Assert.Equal({"DataGridReferences: Work Order References", "DataGridShippingReferences: Shipping References"}, previewed)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Work Order on a pending order, then Close without saving (PerformClosePane restores the pane's snapshot):
    ''' the order keeps its post date (it was restored from a flag wiped before it was read, and the next save wrote
    ''' the calendar's earliest date, 1990-02-01).
    ''' </summary>
    <Fact>
    Public Sub AnEditedWorkOrderClosedWithoutSavingKeepsItsPostDate()
        ItemsTests.RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim order As WorkOrderEntity = NewOrder(owner, 1)
                owner.UnPostedWorkOrders.Add(order)
                Assert.True(order.Update())
                Dim posted As Date = order.CustomPostDate
                Using host As New Form(),
                      pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", Nothing)
                    host.Controls.Add(pane)
                    host.Show()
                    Dim b As New TaskBroadcaster(MessageInterpreter.Interperter)
                    pane.SetBroadcaster(b, order.Id)
                    Assert.True(b.Request(pane, Nothing, Nothing, TaskBroadcaster.TaskState.Edit, order.Id))
                    CrmTests.WaitFor(Function() pane.ThreadsCount = 0)
                    Assert.True(pane.PerformClosePane())
                End Using
                Assert.Equal(posted, order.CustomPostDate)
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Work Order on a pending order with no items, an item added to it (as Add/Edit Items adds one), then Close
    ''' without saving: the order is left without the item (the restore skipped an order that had no items at first).
    ''' </summary>
    <Fact>
    Public Sub AnEditedWorkOrderClosedWithoutSavingDropsTheItemAddedToIt()
        ItemsTests.RunOnline(
            Sub()
                Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                Dim order As WorkOrderEntity = NewOrder(owner, 1)
                owner.UnPostedWorkOrders.Add(order)
                Assert.True(order.Update())
                Using host As New Form(),
                      pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane", Nothing)
                    host.Controls.Add(pane)
                    host.Show()
                    Dim b As New TaskBroadcaster(MessageInterpreter.Interperter)
                    pane.SetBroadcaster(b, order.Id)
                    Assert.True(b.Request(pane, Nothing, Nothing, TaskBroadcaster.TaskState.Edit, order.Id))
                    CrmTests.WaitFor(Function() pane.ThreadsCount = 0)
                    AddEntry(order, NewItem(owner, "Dropped Bolts"), TransferTests.NewLocation("Bay 4"), 2)
                    Assert.True(pane.PerformClosePane())
                End Using
                Assert.Equal(0, order.UnPostedWorkOrderItems.Count)
            End Sub)
    End Sub

    ''' <summary>
    ''' Add Work Order Out > Work Order Items > Add/Edit Items... (WorkOrderOutItemsAddEditPane, as WorkOrderAddEditPane
    ''' opens it): with 50 on hand, 80 typed in the stock grid's amount column is refused with the pane's message and
    ''' adds no entry; 15 is taken as one entry of 15 items.
    ''' </summary>
    <Fact>
    Public Sub AWorkOrderOutRefusesMoreThanIsOnHandAndTakesWhatIs()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.Owners(0)
                    Dim location As LocationEntity = TransferTests.NewLocation("Bay 7")
                    Dim washers As ItemEntity = NewItem(owner, "Out Washers")
                    PostReceipt(owner, washers, location, 50)

                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, -1, 2)
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    Dim items As WorkOrderOutItemsAddEditPane = CrmTests.Shown(Of WorkOrderOutItemsAddEditPane)(main)
                    CrmTests.Choose(CrmTests.Find(Of ComboBox)(items, "ItemsMultiColumnCombo"), "Out Washers")
                    Dim stock As DataGrid = CrmTests.Find(Of DataGrid)(items, "ViewInventoryDataGrid")
                    Dim entries As DataGrid = CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries")
                    Dim add As Janus.Windows.EditControls.UIButton = CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(items, "AddEntryButton")

                    TypeIn(stock, "Quantity", "80")
                    add.PerformClick()
                    Assert.Contains("There are not enough available items", CrmTests.Messages.Single())
                    Assert.Equal(0, entries.RowCount)

                    TypeIn(stock, "Quantity", "15")
                    add.PerformClick()
                    Assert.Single(CrmTests.Messages)
                    Assert.Equal(15D, CType(entries.GetRows().Single().DataRow, WorkOrderEntryEntity).ExpectedItemQuantity)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Add Work Order Out > Add/Edit Items: 5 cartons of 12 on hand, 3 of them held by another pending order out. 2 cartons
    ''' are taken, then the entry's packages typed as 4 (48 items, 24 free) are refused with the pane's message (the held
    ''' cartons were taken from the items as if they were items).
    ''' </summary>
    <Fact>
    Public Sub AWorkOrderOutEntryIsRefusedThePackagesAnotherPendingOrderHolds()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim location As LocationEntity = TransferTests.NewLocation("Bay 12")
                    Dim hinges As ItemEntity = NewItem(owner, "Held Hinges")
                    Dim twelve As RatioEntity = TransferTests.NewRatio(hinges, 12)
                    Assert.True(hinges.Update())
                    owner.Items.Add(hinges)
                    PostReceipt(owner, hinges, location, 5, twelve)
                    Dim held As WorkOrderEntity = NewOrder(owner, 2)
                    Dim heldEntry As WorkOrderEntryEntity = AddEntry(held, hinges, location, 3)
                    heldEntry.MasterCarton = twelve
                    heldEntry.ActualQuantity = 3
                    owner.UnPostedWorkOrders.Add(held)
                    Assert.True(held.Update())

                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, -1, 2)
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    Dim items As WorkOrderOutItemsAddEditPane = CrmTests.Shown(Of WorkOrderOutItemsAddEditPane)(main)
                    CrmTests.Choose(CrmTests.Find(Of ComboBox)(items, "ItemsMultiColumnCombo"), "Held Hinges")
                    Dim entries As DataGrid = CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries")
                    TypeIn(CrmTests.Find(Of DataGrid)(items, "ViewInventoryDataGrid"), "Quantity", "24")
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(items, "AddEntryButton").PerformClick()
                    Assert.Equal(2, CType(entries.GetRows().Single().DataRow, WorkOrderEntryEntity).ExpectedQuantity)
                    Assert.Empty(CrmTests.Messages)

                    TypeIn(entries, "ExpectedQuantity", "4")
                    Assert.Contains("The entered quantity is too large", CrmTests.Messages.Single())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The work order out item pane WorkOrderOutPane, opened on an order out's item with 3 cartons of 12 on hand: the stock
    ''' row clicked and 30 typed in its Quantity (not a multiple of 12) is refused with the pane's ratio message and the cell
    ''' goes back to what it held (the check tested the row's remaining quantity, not the typed one, and took 30); 24 is kept.
    ''' </summary>
    <Fact>
    Public Sub AWorkOrderOutPaneRefusesAQuantityThatIsNoMultipleOfTheRatio()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim location As LocationEntity = TransferTests.NewLocation("Bay 14")
                    Dim hinges As ItemEntity = NewItem(owner, "Boxed Hinges")
                    Dim twelve As RatioEntity = TransferTests.NewRatio(hinges, 12)
                    Assert.True(hinges.Update())
                    owner.Items.Add(hinges)
                    PostReceipt(owner, hinges, location, 3, twelve)
                    Dim out As WorkOrderEntity = NewOrder(owner, 2)
                    Dim orderItem As New WorkOrderItemEntity(owner, out.WOType)
                    orderItem.Name = "Name"
                    orderItem.InventoryItem = hinges

                    Dim pane As WorkOrderOutPane = CrmTests.Open(Of WorkOrderOutPane)(main, "WorkOrderOutPane", True, orderItem, out.UnPostedWorkOrderItems)
                    Dim stock As DataGrid = CrmTests.Find(Of DataGrid)(pane, "ViewInventoryDataGrid")
                    ' The stock row clicked, as the user does before typing (the pane keeps the cell's value to put back).
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stock.Controls.OfType(Of DataGridView)().Single(), {EventArgs.Empty})
                    TypeIn(stock, "Quantity", "30")
                    Assert.Contains("The item quantity must be a multiple of the ratio.", CrmTests.Messages.Single())
                    Assert.Equal(0, CType(stock.GetRow(0).Cells("Quantity").Value, Integer))
                    TypeIn(stock, "Quantity", "24")
                    Assert.Single(CrmTests.Messages)
                    Assert.Equal(24, CType(stock.GetRow(0).Cells("Quantity").Value, Integer))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Work Order on a pending order out > Add/Edit Items (WorkOrderOutItemsAddEditPane): its entry's 10 packages
    ''' typed as 8 and kept with OK, then Add/Edit Items opened again and closed without saving: the entry keeps 8 (the
    ''' close put back the 10 it had before the edit that OK kept).
    ''' </summary>
    <Fact>
    Public Sub AWorkOrderOutEntryKeepsTheQuantityKeptWhenItsItemsAreClosedLater()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim location As LocationEntity = TransferTests.NewLocation("Bay 8")
                    Dim washers As ItemEntity = NewItem(owner, "Kept Washers")
                    PostReceipt(owner, washers, location, 50)
                    Dim out As WorkOrderEntity = NewOrder(owner, 2)
                    AddEntry(out, washers, location, 10)
                    owner.UnPostedWorkOrders.Add(out)
                    Assert.True(out.Update())

                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, out.Id)
                    Dim addItems As Janus.Windows.EditControls.UIButton = CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton")
                    addItems.PerformClick()
                    Dim items As WorkOrderOutItemsAddEditPane = CrmTests.Shown(Of WorkOrderOutItemsAddEditPane)(main)
                    TypeIn(CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries"), "ExpectedQuantity", "8")
                    CrmTests.Press(items, "CommandSaveAndClose")
                    addItems.PerformClick()
                    CrmTests.Press(CrmTests.Shown(Of WorkOrderOutItemsAddEditPane)(main), "CommandClose")
                    Dim edited As WorkOrderEntity = owner.UnPostedWorkOrders.FindObject(out.Id)
                    Assert.Equal(8, CType(edited.UnPostedWorkOrderItems(0), WorkOrderItemEntity).UnPostedEntries(0).ExpectedQuantity)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' View Pending Work Orders (WorkOrderViewPane) opened and closed, opened again and an order in posted from it (Post,
    ''' answered Yes): a pane opened later and its Refresh no longer list the order, View Posted Work Orders lists it.
    ''' </summary>
    <Fact>
    Public Sub APostedOrderLeavesThePendingListOfLaterPanes()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    AddWarehouse(owner, "North Depot")
                    Dim location As LocationEntity = TransferTests.NewLocation("Shelf 1")
                    Dim order As WorkOrderEntity = NewOrder(owner, 1)
                    AddEntry(order, NewItem(owner, "Pending Bolts"), location, 5)
                    owner.UnPostedWorkOrders.Add(order)
                    Assert.True(order.Update())
                    Dim listed As Func(Of GenericPane, IEnumerable(Of Integer)) =
                        Function(pane) CrmTests.Find(Of DataGrid)(pane, "WorkOrdersInDataGrid").GetRows().Select(Function(r) r.DataRow).OfType(Of WorkOrderEntity)().Select(Function(o) o.Id)

                    CrmTests.Press(CrmTests.Open(Of WorkOrderViewPane)(main, "WorkOrderViewPane", False), "CommandClose")
                    Dim view As WorkOrderViewPane = CrmTests.Open(Of WorkOrderViewPane)(main, "WorkOrderViewPane", False)
                    Dim grid As DataGrid = CrmTests.Find(Of DataGrid)(view, "WorkOrdersInDataGrid")
                    grid.Row = grid.GetRows().Single(Function(r) r.DataRow Is order).Position
                    CrmTests.Press(view, "CommandPost")
                    view = CrmTests.Shown(Of WorkOrderViewPane)(main)
                    Assert.Contains("Are you sure", CrmTests.Messages.Single())
                    CrmTests.Press(view, "CommandClose")

                    view = CrmTests.Open(Of WorkOrderViewPane)(main, "WorkOrderViewPane", False)
                    Assert.DoesNotContain(order.Id, listed(view))
                    CrmTests.Press(view, "CommandRefresh")
                    Assert.DoesNotContain(order.Id, listed(CrmTests.Shown(Of WorkOrderViewPane)(main)))
                    CrmTests.Press(view, "CommandClose")
                    Assert.Contains(order.Id, listed(CrmTests.Open(Of WorkOrderViewPostedPane)(main, "WorkOrderViewPostedPane", False)))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' View Posted Work Orders while no order in is posted yet, print preview chosen in Delivery Options: the posted order
    ''' out's Packing List opens in the viewer from the Out tab (the empty In grid's current row was read and threw).
    ''' </summary>
    <Fact>
    Public Sub APostedOrderOutsPackingListOpensFromTheOutTab()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    AddWarehouse(owner, "South Depot")
                    Dim out As WorkOrderEntity = NewOrder(owner, 2)
                    AddEntry(out, NewItem(owner, "Packed Crates"), TransferTests.NewLocation("Dock 2"), 4)
                    owner.UnPostedWorkOrders.Add(out)
                    Assert.True(out.Update())
                    ' Posted from View Pending Work Orders (Post, answered Yes) on its Out tab.
                    Dim pending As WorkOrderViewPane = CrmTests.Open(Of WorkOrderViewPane)(main, "WorkOrderViewPane", False)
                    CrmTests.ShowTab(pending, "WorkOrderOutTabPage")
                    Dim orders As DataGrid = CrmTests.Find(Of DataGrid)(pending, "WorkOrdersOutDataGrid")
                    orders.Row = orders.GetRows().Single(Function(r) r.DataRow Is out).Position
                    CrmTests.Press(pending, "CommandPost")
                    CrmTests.Press(CrmTests.Shown(Of WorkOrderViewPane)(main), "CommandClose")

                    Dim pane As WorkOrderViewPostedPane = CrmTests.Open(Of WorkOrderViewPostedPane)(main, "WorkOrderViewPostedPane", False)
                    CrmTests.Dialogs("DeliveryOptionPane") = Sub(options)
                                                                 CrmTests.Find(Of Janus.Windows.EditControls.UICheckBox)(options, "PreviewPrintCheckBox").Checked = True
                                                                 CrmTests.Press(options, "CommandSave")
                                                             End Sub
                    CrmTests.Press(pane, "CommandDeliveryOptions")
                    CrmTests.ShowTab(pane, "WorkOrderOutTabPage")
                    Dim grid As DataGrid = CrmTests.Find(Of DataGrid)(pane, "WorkOrdersOutDataGrid")
                    grid.Row = grid.GetRows().Single(Function(r) CType(r.DataRow, WorkOrderEntity).Id = out.Id).Position
                    CrmTests.Press(pane, "CommandPackingList")
                    CrmTests.WaitFor(Function() Application.OpenForms.OfType(Of Obtavo.Windows.ReportViewer)().Any(Function(v) v.Visible AndAlso v.Text = "WMSmart Viewer - Packing List"), Function() "no packing list shown")
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Add Work Order In > Add/Edit Items (WorkOrderInItemsAddEditPane, as WorkOrderAddEditPane opens it) of an item with a
    ''' ratio of 12 whose category's property set gives Material: Steel: the entry's Ratio cell clicked lists the item's
    ''' ratios and 12 is picked, its Configuration cell opens ConfigurationPane where Steel is chosen, its Condition cell lists
    ''' the conditions and Damaged is picked (kept when Add/Edit Items opens again); 3 cartons of it, saved and posted, are on
    ''' hand as 36 damaged items at ratio 12 in that configuration.
    ''' </summary>
    <Fact>
    Public Sub AWorkOrderInEntryIsPostedAtTheRatioAndConfigurationPickedInItsCells()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    ' A category whose default set Tool Specs has the property Material with the value Steel (ItemCategoryPane,
                    ' PropertySetPane), and an item of it with a carton of 12.
                    Dim specs As New PropertySetEntity With {.Name = "Tool Specs", .Description = "Tool Specs"}
                    Dim material As New PropertyEntity With {.Name = "Material", .Description = "Material", .Type = PropertyEntity.PropertyType.General}
                    Dim steel As New PropertyValueEntity With {.Name = "Steel", .Description = "Steel", .ConfigurationProperty = material}
                    material.PropertiesValues.Add(steel)
                    steel.MarkModified(True)
                    specs.ConfigurationProperties.Add(material)
                    material.MarkModified(True)
                    Assert.True(specs.Update())
                    Dim tools As CategoryEntity = CategoryEntity.CreateItemCategory(owner)
                    tools.Name = "Hand Tools"
                    tools.Description = "Hand Tools"
                    tools.CategoryType = CategoryEntity.BuiltinCategoryType.CustomCategory
                    owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All).Categories.Add(tools)
                    Assert.True(owner.ItemCategories(CategoryEntity.BuiltinCategoryType.All).Update())
                    tools.PropertySets.Add(New PropertySetEntity(specs.Id))
                    tools.DefaultPropertySet = specs
                    tools.PropertySets.Update()
                    Assert.True(tools.Update())
                    Dim hammers As ItemEntity = NewItem(owner, "HAM-001")
                    hammers.Category = tools
                    Dim twelve As RatioEntity = TransferTests.NewRatio(hammers, 12)
                    Assert.True(hammers.Update())
                    owner.Items.Add(hammers)
                    AddWarehouse(owner, "Tool Depot")
                    Dim location As LocationEntity = TransferTests.NewLocation("Tool shelf")

                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, -1, 1)
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    Dim items As WorkOrderInItemsAddEditPane = CrmTests.Shown(Of WorkOrderInItemsAddEditPane)(main)
                    CrmTests.Choose(CrmTests.Find(Of ComboBox)(items, "ItemMultiColumnComboBox"), "HAM-001")
                    Dim entries As DataGrid = CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries")
                    CrmTests.WaitFor(Function() entries.RowCount = 1)
                    Dim entry As WorkOrderEntryEntity = CType(entries.GetRows().Single().DataRow, WorkOrderEntryEntity)
                    entry.Location = location ' as the Location cell's WorkOrderLocationPane sets it

                    Assert.Equal("1,12", PickInCell(entries, "Ratio", "12"))
                    CrmTests.Dialogs("ConfigurationPane") =
                        Sub(pane)
                            ' Its property set's rows bound (the pane's worker done), one of them current.
                            CrmTests.WaitFor(Function() pane.Enabled AndAlso pane.ThreadsCount = 0 AndAlso CrmTests.Find(Of DataGrid)(pane, "ConfigurationsDataGrid").GetRow() IsNot Nothing)
                            ' Set Value on the Material row: ConfigurationPropertyValuePane, filled on a timer of its own.
                            Dim valueDialog As New Timer With {.Interval = 100}
                            AddHandler valueDialog.Tick,
                                Sub()
                                    Dim valuePane As GenericPane = Application.OpenForms.Cast(Of Form)().Select(Function(f) CrmTests.Find(Of ConfigurationPropertyValuePane)(f)).FirstOrDefault(Function(p) p IsNot Nothing AndAlso p.Enabled AndAlso p.ThreadsCount = 0)
                                    If valuePane Is Nothing Then Return
                                    valueDialog.Stop()
                                    CrmTests.Choose(CrmTests.Find(Of ComboBox)(valuePane, "PropertyValuesComboBox"), "Steel")
                                    CrmTests.Press(valuePane, "CommandSave")
                                End Sub
                            valueDialog.Start()
                            CrmTests.Press(pane, "CommandChooseValue")
                            valueDialog.Dispose()
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    ' F2 on the entry's Configuration cell.
                    Dim configurationCell As DataGridViewCell = FirstRowCell(entries, "Configuration")
                    configurationCell.DataGridView.CurrentCell = configurationCell
                    configurationCell.DataGridView.BeginEdit(True)
                    Application.DoEvents()
                    Assert.Equal("Material: Steel", entry.Configuration.Description)
                    TypeIn(entries, "Expected Packages", "3")
                    Assert.Equal("Intact,Damaged,Loose", PickInCell(entries, "Condition", "Damaged"))
                    CrmTests.Press(items, "CommandSaveAndClose")
                    ' Add/Edit Items again: the entry keeps the condition picked (it went back to Intact).
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    items = CrmTests.Shown(Of WorkOrderInItemsAddEditPane)(main)
                    Assert.Equal("Damaged", CType(CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries").GetRows().Single().DataRow, WorkOrderEntryEntity).ConditionTypeName)
                    CrmTests.Press(items, "CommandSaveAndClose")
                    CrmTests.Press(order, "CommandPost")

                    ' Post, answered Yes: the post runs as a task of its own.
                    CrmTests.WaitFor(Function() owner.GetInventoryQuantitiesByItem(hammers).Count > 0)
                    Dim onHand As InventoryQuantity = owner.GetInventoryQuantitiesByItem(hammers).Cast(Of InventoryQuantity)().Single()
                    Assert.Equal({twelve.Id, 3, 36, 2}, {onHand.Ratio.Id, onHand.CartonQuantity, onHand.ItemsQuantity, onHand.ConditionType.Id})
                    Assert.Equal("Material: Steel", onHand.ConfigurationDescription)
                End Using
            End Sub)
    End Sub

    ' Clicks the first row's cell under that caption as the user does and, where its list shows under it, picks the entry of
    ' that text: returns the list's entries, or Nothing when the click opened no list.
    Friend Shared Function PickInCell(ByVal grid As DataGrid, ByVal caption As String, ByVal text As String) As String
        Dim cell As DataGridViewCell = FirstRowCell(grid, caption)
        cell.DataGridView.CurrentCell = cell
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cell.DataGridView, {New DataGridViewCellEventArgs(cell.ColumnIndex, 0)})
        Application.DoEvents()
        Dim strips As IEnumerable = CType(GetType(ToolStripManager).GetField("toolstrips", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), IEnumerable)
        Dim list As ContextMenuStrip = strips.Cast(Of WeakReference)().Select(Function(w) TryCast(w.Target, ContextMenuStrip)).FirstOrDefault(Function(m) m IsNot Nothing AndAlso m.Visible)
        If list Is Nothing Then Return Nothing
        Dim listed As String = String.Join(",", list.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New ToolStripItemClickedEventArgs(list.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = text))})
        list.Close(ToolStripDropDownCloseReason.ItemClicked)
        Application.DoEvents()
        Return listed
    End Function

    ' The first row's cell under that caption, as the grid shows it.
    Private Shared Function FirstRowCell(ByVal grid As DataGrid, ByVal caption As String) As DataGridViewCell
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().Single()
        Return view.Rows(0).Cells(view.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.Visible AndAlso c.HeaderText = caption).Index)
    End Function

    ' Add Item Ratio: open starts MasterCartonRatioPane, filled on a timer of its own while the caller waits on it.
    Friend Shared Sub AddRatio(ByVal ratio As Integer, ByVal open As Action)
        Dim ratioDialog As New Timer With {.Interval = 100}
        AddHandler ratioDialog.Tick,
            Sub()
                Dim ratioPane As GenericPane = Application.OpenForms.Cast(Of Form)().Select(Function(f) CrmTests.Find(Of MasterCartonRatioPane)(f)).FirstOrDefault(Function(p) p IsNot Nothing AndAlso p.Enabled AndAlso p.ThreadsCount = 0)
                If ratioPane Is Nothing Then Return
                ratioDialog.Stop()
                CrmTests.Find(Of Obtavo.Windows.Forms.NumericBoxControl)(ratioPane, "RatioNumericBox").Value = ratio
                CrmTests.Press(ratioPane, "CommandSave")
            End Sub
        ratioDialog.Start()
        open()
        ratioDialog.Dispose()
    End Sub

    ' Types into the first row's cell under that caption as the user does: the grid must let the user edit it.
    Friend Shared Sub TypeIn(ByVal grid As DataGrid, ByVal caption As String, ByVal text As String)
        Dim cell As DataGridViewCell = FirstRowCell(grid, caption)
        Dim view As DataGridView = cell.DataGridView
        view.CurrentCell = cell
        Assert.True(view.BeginEdit(True))
        view.EditingControl.Text = text
        Assert.True(view.EndEdit())
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' On-Hand Inventory, as Inventory Management opens it: Group By shows its grid's group-by box; grouped by the item
    ''' (the column the user drags into the box), the groups start closed under one header row each, with the package
    ''' totals the pane gives the table; Expand All shows each item's rows under its header, Collapse All closes them,
    ''' and Repackage on a header row opens it and asks for an item instead.
    ''' </summary>
    <Fact>
    Public Sub OnHandInventoryIsGroupedByItemUnderHeaderRowsThatCloseAndOpen()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim bay As LocationEntity = TransferTests.NewLocation("Bay 1")
                    Dim shelf As LocationEntity = TransferTests.NewLocation("Shelf 2")
                    Dim boltsItem As ItemEntity = NewItem(owner, "Grouped Bolts")
                    Dim order As WorkOrderEntity = NewOrder(owner, 1)
                    AddEntry(order, boltsItem, bay, 5)
                    AddEntry(order, boltsItem, shelf, 2)
                    AddEntry(order, NewItem(owner, "Grouped Nuts"), bay, 3)
                    owner.UnPostedWorkOrders.Add(order)
                    Assert.True(order.Update())
                    order.PostDash += 1
                    order.PostWorkOrder()
                    Assert.True(order.Update())

                    Dim view As InventoryViewPane = CrmTests.Open(Of InventoryViewPane)(main, "InventoryViewPane", False)
                    Dim grid As DataGrid = CrmTests.Find(Of DataGrid)(view, "InventoryViewDataGrid")
                    Dim stock As List(Of InventoryQuantity) = grid.GetRows().Select(Function(r) CType(r.DataRow, InventoryQuantity)).ToList()
                    Dim items As Integer = stock.Select(Function(q) q.ItemName).Distinct().Count()
                    Assert.Equal(stock.Select(Function(q) q.PackageName).Distinct().OrderBy(Function(n) n), grid.RootTable.GroupHeaderTotals.Cast(Of GridEXGroupHeaderTotal)().Select(Function(t) t.Key).OrderBy(Function(n) n))
                    Dim bar As UICommandBar = JanusBoundTests.FindBar(view, "CollapseExpandCommandBar")
                    Dim press As Action(Of String) = Sub(key) bar.Items.Cast(Of ToolStripItem)().Single(Function(i) CType(i.Tag, UICommand).Key = key).PerformClick()
                    press("CommandViewGroupBy")
                    Assert.True(grid.GroupByBoxVisible)
                    grid.RootTable.Groups.Add(New GridEXGroup(grid.RootTable.Columns("Name")))
                    Assert.Equal(items, grid.RowCount)
                    Assert.All(grid.GetRows(), Sub(r) Assert.Equal(RowType.GroupHeader, r.RowType))

                    press("CommandExpand")
                    Assert.Equal(stock.Count + items, grid.RowCount)
                    Dim names As List(Of String) = grid.GetRows().Select(Function(r) If(r.RowType = RowType.GroupHeader, "+", CType(r.DataRow, InventoryQuantity).ItemName)).ToList()
                    Dim header As Integer = names.IndexOf("Grouped Bolts") - 1
                    Dim bolts As Integer = stock.Where(Function(q) q.ItemName = "Grouped Bolts").Count()
                    Assert.Equal(RowType.GroupHeader, grid.GetRow(header).RowType)
                    Assert.All(names.Skip(header + 1).Take(bolts), Sub(n) Assert.Equal("Grouped Bolts", n))
                    Assert.Equal(-1, grid.GetRow(header).RowIndex)
                    press("CommandCollapse")
                    Assert.Equal(items, grid.RowCount)

                    grid.MoveTo(names.Take(header).Count(Function(n) n = "+"))
                    CrmTests.Messages.Clear()
                    JanusBoundTests.Entry(JanusBoundTests.FindBar(view, "UiCommandBarSearch").Items, "CommandRepackage").PerformClick()
                    CrmTests.WaitFor(Function() CrmTests.Messages.Count > 0)
                    Assert.Contains("Please select an item to repackge.", CrmTests.Messages(0))
                    Assert.Equal(RowType.GroupHeader, grid.GetRow().RowType)
                    Assert.True(grid.GetRow().Expanded)
                    Assert.Equal(items + bolts, grid.RowCount)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Add Work Order In > Add/Edit Items: an entry of one item and one of another added, the second removed, then Close
    ''' (cancel): the order is left with no item (the removed entry's item went back into the order, empty).
    ''' </summary>
    <Fact>
    Public Sub AddEditItemsClosedAfterTwoEntriesAddedAndOneRemovedLeavesTheOrderWithoutItems()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    owner.Items.Add(NewItem(owner, "Kept Washers"))
                    owner.Items.Add(NewItem(owner, "Removed Washers"))
                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, -1, 1)
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    Dim items As WorkOrderInItemsAddEditPane = CrmTests.Shown(Of WorkOrderInItemsAddEditPane)(main)
                    Dim combo As ComboBox = CrmTests.Find(Of ComboBox)(items, "ItemMultiColumnComboBox")
                    Dim entries As DataGrid = CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries")
                    CrmTests.Choose(combo, "Kept Washers")
                    CrmTests.WaitFor(Function() entries.RowCount = 1)
                    CrmTests.Choose(combo, "Removed Washers")
                    CrmTests.WaitFor(Function() entries.RowCount = 2)
                    ' Remove Entry on the entry added last, answered Yes.
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(items, "UiButtonRemoveEntry").PerformClick()
                    Assert.Equal("Kept Washers", CType(entries.GetRows().Single().DataRow, WorkOrderEntryEntity).ItemName)
                    CrmTests.Press(items, "CommandClose")
                    Dim edited As WorkOrderEntity = CType(GetType(WorkOrderAddEditPane).GetField("_WorkOrder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(order), WorkOrderEntity)
                    Assert.Equal(0, edited.UnPostedWorkOrderItems.Count)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Work Order on a pending order in, Add/Edit Items on its Damaged entry (WorkOrderAddEditPane opens it on that
    ''' entry): the entry keeps the date it was made (every entry's date was set to the time the pane opened), and Add Item
    ''' Ratio with no item chosen in the item box adds the ratio to the entry's item (it read the ratios of no item and threw);
    ''' Close then gives the entry back the post type it had (the post type picked in its cell was kept).
    ''' </summary>
    <Fact>
    Public Sub AddEditItemsOpenedOnAStoredEntryKeepsItsDateAddsARatioToItsItemAndClosesBackToItsPostType()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim clamps As ItemEntity = NewItem(owner, "Stored Clamps")
                    owner.Items.Add(clamps)
                    Dim stored As WorkOrderEntity = NewOrder(owner, 1)
                    Dim made As New Date(2026, 3, 2, 9, 30, 0)
                    Dim entry As WorkOrderEntryEntity = AddEntry(stored, clamps, TransferTests.NewLocation("Clamp shelf"), 4)
                    entry.EntryCreationDate = made
                    entry.ConditionType = New WorkOrderEntryConditionType(2)
                    owner.UnPostedWorkOrders.Add(stored)
                    Assert.True(stored.Update())

                    Dim order As WorkOrderAddEditPane = CrmTests.Open(Of WorkOrderAddEditPane)(main, "WorkOrderAddEditPane", True, stored.Id)
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(order, "AddItemButton").PerformClick()
                    Dim items As WorkOrderInItemsAddEditPane = CrmTests.Shown(Of WorkOrderInItemsAddEditPane)(main)
                    Dim entries As DataGrid = CrmTests.Find(Of DataGrid)(items, "DataGridWorkOrdEntries")
                    Dim opened As WorkOrderEntryEntity = CType(entries.GetRows().Single().DataRow, WorkOrderEntryEntity)
                    Assert.Equal({"Damaged", made.ToString("s")}, {opened.ConditionTypeName, opened.EntryCreationDate.ToString("s")})
                    ' Its Post Type picked Incomplete, which Close below undoes.
                    PickInCell(entries, "Post Type", "Incomplete")
                    Assert.Equal("Incomplete", opened.PostTypeName)

                    ' The item box emptied, as by the user: no item chosen in it.
                    Dim combo As ComboBox = CrmTests.Find(Of ComboBox)(items, "ItemMultiColumnComboBox")
                    combo.Text = ""
                    Assert.Null(combo.SelectedItem)
                    AddRatio(6, Sub() CrmTests.Press(items, "CommandAddRatio"))
                    Assert.Contains(6, opened.InventoryItem.MasterCartonRatios.Cast(Of RatioEntity)().Select(Function(r) r.Ratio))
                    CrmTests.Press(items, "CommandClose")
                    Assert.Equal("Complete", opened.PostTypeName)
                End Using
            End Sub)
    End Sub

End Class
