Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Transfer and repackage orders through the program's own entities, against the data service stand-in: stock is put
' at a location by a posted work order in, then a transfer order (TransferOrderAddEditPane, its items built as
' TransferOrderPane builds them) is saved, listed, posted and moves the stock; a repackage order (TransferOrderPane
' type 4) turns cartons of one ratio into cartons of another on its post.
<Collection("Data service stand-in")>
Public Class TransferTests

    Private Shared Function Active() As StatusType
        Return StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
    End Function

    Friend Shared Function NewRatio(ByVal item As ItemEntity, ByVal ratio As Integer) As RatioEntity
        Dim carton As New RatioEntity(item.Owner)
        carton.Name = "Box of " & ratio
        carton.Ratio = ratio
        carton.IsDefault = (ratio = 1)
        carton.Status = Active()
        carton.Type = New MasterCartonRatioType(1)
        item.MasterCartonRatios.Add(carton)
        Assert.True(carton.Update())
        Return carton
    End Function

    ' An item with its one-unit carton, as InventoryManagementPane saves one.
    Private Shared Function NewItem(ByVal owner As OwnerEntity, ByVal name As String) As ItemEntity
        Dim item As New ItemEntity(owner)
        item.Name = name
        item.Description = name
        item.Status = Active()
        item.ItemCreationDate = Date.Today
        Dim one As RatioEntity = NewRatio(item, 1)
        item.LooseMasterCartonRatio = one
        item.RatioOneId = one.Id
        item.Category = owner.ItemCategories(CategoryEntity.BuiltinCategoryType.Root)
        Assert.True(item.Update())
        Return item
    End Function

    Friend Shared Function NewLocation(ByVal name As String) As LocationEntity
        Dim location As New LocationEntity()
        location.Name = name
        Assert.True(location.Update())
        Return location
    End Function

    ' A new order as the panes start it (TransferOrderAddEditPane.LoadPaneInternal, TransferOrderPane.LoadPaneInternal).
    Private Shared Function NewOrder(ByVal owner As OwnerEntity, ByVal type As Integer) As WorkOrderEntity
        Dim order As New WorkOrderEntity(owner, WorkOrderType.GetWorkOrderType(type))
        order.Status = Active()
        order.Name = "Name"
        order.EnteredBy = UserEntity.CurrentUser.Id
        order.CreationDate = Date.Now
        order.CustomPostDate = Date.Now
        Return order
    End Function

    Private Shared Function NewOrderItem(ByVal order As WorkOrderEntity, ByVal item As ItemEntity) As WorkOrderItemEntity
        Dim orderItem As New WorkOrderItemEntity(order.Owner, order.WOType)
        orderItem.Name = "Name"
        orderItem.Status = Active()
        orderItem.InventoryItem = item
        Return orderItem
    End Function

    ' An entry as TransferOrderPane.CreateEntryFromInventoryQuantity makes one (direction 2 out, 1 in).
    Private Shared Function NewEntry(ByVal orderItem As WorkOrderItemEntity, ByVal direction As Integer, ByVal location As LocationEntity, ByVal ratio As RatioEntity, ByVal cartons As Integer) As WorkOrderEntryEntity
        Dim entry As New WorkOrderEntryEntity(orderItem.Owner)
        entry.Name = "name"
        entry.EntryCreationDate = Date.Now
        entry.Status = Active()
        entry.IsPosted = False
        entry.WOType = orderItem.WOType
        entry.EntryDirection = direction
        entry.PostType = New WorkOrderEntryPostType(1)
        entry.Location = location
        entry.MasterCarton = ratio
        entry.ConditionType = New WorkOrderEntryConditionType(1)
        entry.Configuration = New ConfigurationEntity(orderItem.Owner.EmptyConfiguration.Id)
        entry.ExpectedQuantity = cartons
        entry.ActualQuantity = cartons
        Return entry
    End Function

    ' Stock put at a location by a posted work order in, as WorkOrderAddEditPane posts one.
    Private Shared Sub Receive(ByVal owner As OwnerEntity, ByVal item As ItemEntity, ByVal location As LocationEntity, ByVal cartons As Integer)
        Dim order As WorkOrderEntity = NewOrder(owner, 1)
        Dim orderItem As WorkOrderItemEntity = NewOrderItem(order, item)
        orderItem.UnPostedEntries.Add(NewEntry(orderItem, 1, location, item.DefaultRatio, cartons))
        order.UnPostedWorkOrderItems.Add(orderItem)
        owner.UnPostedWorkOrders.Add(order)
        Assert.True(order.Update())
        order.PostDash += 1
        order.PostWorkOrder()
        Assert.True(order.Update())
    End Sub

    ' Items on hand of one item at one location and ratio (Nothing: any), as On-Hand Inventory and the item panes read them.
    Private Shared Function OnHand(ByVal owner As OwnerEntity, ByVal item As ItemEntity, ByVal location As LocationEntity, Optional ByVal ratio As RatioEntity = Nothing) As Integer
        Dim total As Integer = 0
        For Each quantity As InventoryQuantity In owner.GetInventoryQuantitiesByItem(item)
            If quantity.Location.Id = location.Id AndAlso (ratio Is Nothing OrElse quantity.Ratio.Id = ratio.Id) Then total += quantity.ItemsQuantity
        Next
        Return total
    End Function

    ' The ids of the owner's orders of one type that the service lists as pending or posted, read again (Refresh).
    Private Shared Function Listed(ByVal owner As OwnerEntity, ByVal posted As Boolean, ByVal type As Integer) As Integer()
        Dim db As Obtavo.DataAccess.GenericDBManager = Obtavo.DataAccess.GenericDBManager.CreateDBManager()
        db.CreateCommand(If(posted, "stp_Owners_GetPostedWorkOrders", "stp_Owners_GetUnPostedWorkOrders"))
        db.AddParameter("Id", owner.Id)
        db.AddParameter("WorkOrderTypeIds", CStr(type))
        Return db.ExecuteDataSet(Obtavo.DataAccess.GenericDBManager.ExecuteState.Refresh).Tables("WorkOrderEntity").Rows.Cast(Of DataRow).Select(Function(r) CInt(r("EntityId"))).ToArray()
    End Function

    Private Shared Function LogIn() As OwnerEntity
        Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
        Dim owner As OwnerEntity = UserEntity.CurrentUser.Owners(0)
        LoginManager.CurrentLogin.SelectOwner(owner)
        Return owner
    End Function

    <Fact>
    Public Sub ATransferOrderOfTwoItemsIsSavedListedPostedAndMovesTheStockBetweenLocations()
        StandIn.RunAsProgram(
            Sub()
                Dim owner As OwnerEntity = LogIn()
                Dim dock As LocationEntity = NewLocation("Dock"), shelf As LocationEntity = NewLocation("Shelf")
                Dim bolts As ItemEntity = NewItem(owner, "Transfer Bolts"), nuts As ItemEntity = NewItem(owner, "Transfer Nuts")
                Receive(owner, bolts, dock, 5)
                Receive(owner, nuts, dock, 3)

                Dim order As WorkOrderEntity = NewOrder(owner, 3)
                For Each moved As KeyValuePair(Of ItemEntity, Integer) In {New KeyValuePair(Of ItemEntity, Integer)(bolts, 2), New KeyValuePair(Of ItemEntity, Integer)(nuts, 3)}
                    Dim orderItem As WorkOrderItemEntity = NewOrderItem(order, moved.Key)
                    orderItem.OutTransferOrderEntries.Add(NewEntry(orderItem, 2, dock, moved.Key.DefaultRatio, moved.Value))
                    orderItem.InTransferOrderEntries.Add(NewEntry(orderItem, 1, shelf, moved.Key.DefaultRatio, moved.Value))
                    order.UnPostedTransferOrderItems.Add(orderItem)
                Next
                Assert.Empty(order.TestPostTransferOrder(False))
                owner.UnPostedTransferOrders.Add(order)
                Assert.True(order.Update())
                Assert.Contains(order.Id, Listed(owner, False, 3))

                ' Post, as TransferOrderAddEditPane.PrintPostWorkOrder does it.
                order.PostDash += 1
                order.PostTransferOrder()
                Assert.True(order.Update())
                Assert.Contains(order.Id, Listed(owner, True, 3))
                Assert.DoesNotContain(order.Id, Listed(owner, False, 3))
                ' Its Transfer Order report, as Posted Transfer Orders prints it (TransferOrderViewPostedPane.PrintWorkOrder): both
                ' directions, each item out of the dock and into the shelf.
                Dim report As New ReportTypeEntity()
                Assert.True(report.Load("TransferOrderReport"))
                report.SetParameterValue("WorkOrderId", order.Id)
                report.SetParameterValue("PostType", WorkOrderType.OrderStatus.Posted.ToString("D"))
                report.SetParameterValue("WorkOrderTypeId", order.WorkOrderTypeId)
                report.SetParameterValue("WorkOrderFilter", Nothing)
                report.SetParameterValue("Direction", WorkOrderType.WorkOrderTypeEnum.InBound & "," & WorkOrderType.WorkOrderTypeEnum.OutBound)
                report.SetParameterValue("ItemId", Nothing)
                Assert.Equal({"Transfer Bolts Dock 2", "Transfer Bolts Shelf 2", "Transfer Nuts Dock 3", "Transfer Nuts Shelf 3"},
                             report.RetrieveData().Tables("Table2").Rows.Cast(Of DataRow)().Select(Function(r) r("Item Name") & " " & r("Location") & " " & r("Actual")).OrderBy(Function(t) t))
                Assert.Equal({3, 2, 0, 3}, {OnHand(owner, bolts, dock), OnHand(owner, bolts, shelf), OnHand(owner, nuts, dock), OnHand(owner, nuts, shelf)})
                ' Repair Inventory (On-Hand Inventory > Actions) counts the stock again from the stored orders alone.
                ItemEntity.RepairInventory(owner)
                Assert.Equal({3, 2, 0, 3}, {OnHand(owner, bolts, dock), OnHand(owner, bolts, shelf), OnHand(owner, nuts, dock), OnHand(owner, nuts, shelf)})
            End Sub)
    End Sub

    <Fact>
    Public Sub ARepackageOrderTurnsLooseUnitsIntoCartonsOfTheItemsRatio()
        StandIn.RunAsProgram(
            Sub()
                Dim owner As OwnerEntity = LogIn()
                Dim bay As LocationEntity = NewLocation("Bay")
                Dim screws As ItemEntity = NewItem(owner, "Repackage Screws")
                Dim six As RatioEntity = NewRatio(screws, 6)
                Receive(owner, screws, bay, 12)

                ' Twelve loose screws out, two cartons of six in, posted on save (TransferOrderPane.DoPostRepackageOrder).
                Dim order As WorkOrderEntity = NewOrder(owner, 4)
                Dim orderItem As WorkOrderItemEntity = NewOrderItem(order, screws)
                orderItem.OutPostedRepackageOrderEntries.Add(NewEntry(orderItem, 2, bay, screws.DefaultRatio, 12))
                orderItem.InPostedRepackageOrderEntries.Add(NewEntry(orderItem, 1, bay, six, 2))
                order.UnPostedRepackageOrderItems.Add(orderItem)
                Assert.Empty(order.TestPostRepackageOrder(False))
                order.PostDash += 1
                order.PostRepackageOrder()
                Assert.True(order.Update())
                owner.PostedRepackageOrders.Add(order)

                Assert.Contains(order.Id, Listed(owner, True, 4))
                Assert.Equal({0, 12}, {OnHand(owner, screws, bay, screws.DefaultRatio), OnHand(owner, screws, bay, six)})
                ItemEntity.RepairInventory(owner)
                Assert.Equal({0, 12}, {OnHand(owner, screws, bay, screws.DefaultRatio), OnHand(owner, screws, bay, six)})
            End Sub)
    End Sub

    ' Stock is only moved, never made: a post is refused while the items coming in differ from the items going out.
    <Fact>
    Public Sub TransferAndRepackagePostsAreRefusedWhileTheItemsInDifferFromTheItemsOut()
        StandIn.RunAsProgram(
            Sub()
                Dim owner As OwnerEntity = LogIn()
                Dim bay As LocationEntity = NewLocation("Check bay")
                Dim pins As ItemEntity = NewItem(owner, "Checked Pins")
                Dim six As RatioEntity = NewRatio(pins, 6)

                Dim transfer As WorkOrderEntity = NewOrder(owner, 3)
                Dim moved As WorkOrderItemEntity = NewOrderItem(transfer, pins)
                moved.OutTransferOrderEntries.Add(NewEntry(moved, 2, bay, pins.DefaultRatio, 3))
                moved.InTransferOrderEntries.Add(NewEntry(moved, 1, bay, pins.DefaultRatio, 2))
                transfer.UnPostedTransferOrderItems.Add(moved)
                Assert.NotEmpty(transfer.TestPostTransferOrder(False))
                Assert.True(moved.HasErrors)

                Dim repackage As WorkOrderEntity = NewOrder(owner, 4)
                Dim packed As WorkOrderItemEntity = NewOrderItem(repackage, pins)
                packed.OutPostedRepackageOrderEntries.Add(NewEntry(packed, 2, bay, pins.DefaultRatio, 12))
                packed.InPostedRepackageOrderEntries.Add(NewEntry(packed, 1, bay, six, 1))
                repackage.UnPostedRepackageOrderItems.Add(packed)
                Assert.NotEmpty(repackage.TestPostRepackageOrder(False))
                packed.InPostedRepackageOrderEntries(0).ExpectedQuantity = 2
                packed.InPostedRepackageOrderEntries(0).ActualQuantity = 2
                Assert.Empty(repackage.TestPostRepackageOrder(False))
            End Sub)
    End Sub

    ' On-Hand Inventory > Actions > Repackage (TransferOrderPane, as InventoryViewPane opens it) of 10 of the 50 on hand:
    ' Add Entries, Add Item Ratio 5, the entry's Ratio cell clicked lists the item's ratios, 5 is picked, OK posts the
    ' order: 40 stay at ratio 1, 10 are on hand as cartons of 5.
    <Fact>
    Public Sub ARepackageFromOnHandInventoryPostsItsEntryAtTheRatioPickedForIt()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim shelf As LocationEntity = NewLocation("Repack shelf")
                    Dim widgets As ItemEntity = NewItem(owner, "Repack Widgets")
                    owner.Items.Add(widgets) ' as InventoryManagementPane's save adds it
                    Receive(owner, widgets, shelf, 50)

                    Dim view As GenericPane = CrmTests.Open(Of GenericPane)(main, "InventoryViewPane", False)
                    Dim stock As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(view, "InventoryViewDataGrid")
                    stock.MoveTo(stock.GetRows().First(Function(r) TypeOf r.DataRow Is InventoryQuantity AndAlso CType(r.DataRow, InventoryQuantity).Item.Id = widgets.Id))
                    Dim listed As String = Nothing
                    Dim repackage As GenericPane = Nothing
                    CrmTests.Dialogs("TransferOrderPane") =
                        Sub(pane)
                            repackage = pane
                            Dim inventory As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "ViewInventoryDataGrid")
                            CrmTests.WaitFor(Function() inventory.RowCount > 0)
                            WorkOrderTests.TypeIn(inventory, "Repackage Item Quantity:", "10")
                            CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "AddEntryButton").PerformClick()

                            ' Add Item Ratio, while this one's tick waits on it.
                            WorkOrderTests.AddRatio(5, Sub() CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(pane, "QuickRatioButton").PerformClick())

                            ' The entry's Ratio cell clicked; its list shows under it.
                            listed = WorkOrderTests.PickInCell(CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridWorkOrdEntries"), "Ratio", "5")
                            If listed Is Nothing Then
                                CrmTests.Press(pane, "CommandClose")
                                Return
                            End If
                            CrmTests.Press(pane, "CommandSaveAndClose")
                        End Sub
                    CrmTests.Bars(view).Select(Function(b) JanusBoundTests.Entry(b.Items, "CommandRepackage")).First(Function(e) e IsNot Nothing).PerformClick()
                    repackage.Dispose() ' here, not by its finalizer, which lays out the grid it disposes off the UI thread

                    Assert.Equal("1,5", listed)
                    Dim five As RatioEntity = widgets.MasterCartonRatios.Cast(Of RatioEntity)().Single(Function(r) r.Ratio = 5)
                    Assert.Equal({40, 10}, {OnHand(owner, widgets, shelf, widgets.DefaultRatio), OnHand(owner, widgets, shelf, five)})
                End Using
            End Sub)
    End Sub

    ' On-Hand Inventory > Actions > Add Transfer Order, Add Item: the item list, sorted by Name, shows the item made last
    ' above the one made first; the one clicked is the item taken, and its stock is listed.
    <Fact>
    Public Sub TheItemClickedInTheTransferOrdersSortedItemListIsTheItemTaken()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim dock As LocationEntity = NewLocation("Pick dock")
                    Dim widgets As ItemEntity = NewItem(owner, "Pick WID-100"), bolts As ItemEntity = NewItem(owner, "Pick BOLT-M8")
                    owner.Items.Add(widgets)
                    owner.Items.Add(bolts)
                    Receive(owner, widgets, dock, 5)
                    Receive(owner, bolts, dock, 10)

                    Dim view As GenericPane = CrmTests.Open(Of GenericPane)(main, "InventoryViewPane", False)
                    CrmTests.Bars(view).Select(Function(b) JanusBoundTests.Entry(b.Items, "CommandAddTransaferOrder")).First(Function(e) e IsNot Nothing).PerformClick()
                    CrmTests.Find(Of Janus.Windows.EditControls.UIButton)(CrmTests.Shown(Of TransferOrderAddEditPane)(main), "AddItemButton").PerformClick()
                    Dim pane As TransferOrderPane = CrmTests.Shown(Of TransferOrderPane)(main)
                    Dim combo As Obtavo.Windows.Forms.ComboBox = CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ItemsMultiColumnCombo")

                    ' A click on the row: the list's current row moves to it, the mouse is released, the cell is clicked.
                    combo.DroppedDown = True
                    Dim shown As List(Of Integer) = combo.DropDownList.GetRows().Select(Function(r) CType(r.DataRow, ItemEntity).Id).ToList()
                    Assert.True(shown.IndexOf(bolts.Id) < shown.IndexOf(widgets.Id))
                    combo.DropDownList.MoveTo(shown.IndexOf(bolts.Id))
                    GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo.DropDownList, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                    Dim cells As DataGridView = combo.DropDownList.Controls.OfType(Of DataGridView)().Single()
                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cells, {New DataGridViewCellEventArgs(cells.CurrentCell.ColumnIndex, shown.IndexOf(bolts.Id))})
                    CrmTests.WaitFor(Function() Not combo.DroppedDown)

                    Assert.Equal({"Pick BOLT-M8", "Pick BOLT-M8"}, {combo.Text, CType(combo.SelectedItem, ItemEntity).Name})
                    Dim inventory As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "ViewInventoryDataGrid")
                    Assert.Equal({bolts.Id}, inventory.GetRows().Select(Function(r) CType(r.DataRow, InventoryQuantity).Item.Id).Distinct())
                End Using
            End Sub)
    End Sub

    ' Transfer Orders > Edit on a pending order completed three days ago, Save and Close without touching Completed On:
    ' the order keeps its date (the box was filled with the current time and that was written back).
    <Fact>
    Public Sub AnEditedTransferOrderSavedKeepsItsCompletedDate()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As Obtavo.Windows.MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim order As WorkOrderEntity = NewOrder(owner, 3)
                    order.CustomPostDate = Date.Today.AddDays(-3)
                    owner.UnPostedTransferOrders.Add(order)
                    Assert.True(order.Update())
                    CrmTests.Press(CrmTests.Open(Of TransferOrderAddEditPane)(main, "TransferOrderAddEditPane", True, order.Id), "CommandSaveAndClose")
                    Assert.Equal(Date.Today.AddDays(-3), order.CustomPostDate)
                End Using
            End Sub)
    End Sub

End Class
