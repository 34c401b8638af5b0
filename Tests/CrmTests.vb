' Drives the program's own windows end to end in xUnit tests for contacts, price lists, purchase
' orders, invoices and point of sale. Each test runs inside StandIn.RunAsProgram, calls
' UseLicence, and only then calls Start, which logs in, starts two UI timers and shows the main
' form. The shared Messages list and Dialogs map connect the tests and those timers: one timer
' records and answers every visible message box, and the other runs a registered action once on
' the first modal dialog that shows a pane of that class. A Dialogs entry must therefore be set
' before the click that opens its dialog. The other helpers find controls recursively by type and
' name, press bar commands, pick tree nodes and combo rows, and use WaitFor to pump the message
' loop until a pane is enabled and its worker threads are done.
Imports System.IO
Imports System.Xml
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.Windows
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Contacts, and behind the Financial licence gate price lists, purchase orders, invoices and point of sale, through
' the program's own main form and panes against the data service stand-in. Each test writes the licence the program
' reads at its start, as the registration wizard writes one.
<Collection("Data service stand-in")>
Public Class CrmTests

    ''' <summary>
    ''' Prefix joined to a pane's class name to give the full type name that OpenPane and CreatePane
    ''' take, e.g. "CrmPane" becomes "Obtavo.Windows.Forms.Panes.CrmPane".
    ''' </summary>
    Private Const Names As String = "Obtavo.Windows.Forms.Panes."

    ' WMSmart.lic beside the program, encrypted, read again as at the program's start.
    Friend Shared Sub UseLicence(ByVal edition As String, ByVal ParamArray features() As String)
        Dim doc As XmlDocument = BusinessLogicTests.CreateLicense(edition, features)
        ' Each call gets a new folder named with a GUID in "N" form (32 hex digits, no dashes), so
        ' one test never reads another test's licence file.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "obtavo-crm-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The file is written under the name the licence manager reads, and its contents are
        ' encrypted the same way the program encrypts them.
        File.WriteAllText(Path.Combine(folder, GenericLicenseManager.LICENSE_FileName), New SimpleEncryptionManager().Encrypt(doc.OuterXml), Text.Encoding.UTF8)
        ' The licence manager is pointed at the new folder. The next two lines then set its
        ' private static caches to Nothing by reflection, so the next CurrentLicense read loads
        ' this file and not a licence cached by an earlier test.
        GenericLicenseManager.AppStartPath = folder
        GetType(GenericLicenseManager).GetField("_FileInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        GetType(LicenseManager).GetField("_License", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ' The messages the program showed, answered Yes or with their default button as they come.
    Friend Shared ReadOnly Messages As New List(Of String)
    ' What the user does in the next dialog that shows a pane of that class.
    Friend Shared ReadOnly Dialogs As New Dictionary(Of String, Action(Of GenericPane))

    ''' <summary>
    ''' Joins a control's Text with the texts of all its descendants, depth first and separated by
    ''' spaces, so a message box's text and button labels become one searchable string.
    ''' </summary>
    Private Shared Function Texts(ByVal c As Control) As String
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control)().Select(AddressOf Texts))
    End Function

    ' Logs in to the account and shows the main form, as the program does after the login.
    Friend Shared Function Start() As MainAppForm
        ' The login must succeed. The user's first owner is then selected, and the tests later
        ' read it back as UserEntity.CurrentUser.CurrentOwner.
        Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
        LoginManager.CurrentLogin.SelectOwner(UserEntity.CurrentUser.Owners(0))
        ' Messages is static and shared by all tests, so it is emptied here and each test asserts
        ' only on messages from its own run.
        Messages.Clear()
        ' A Windows Forms timer ticks on the UI thread. Its tick therefore runs while a modal
        ' message loop or a WaitFor DoEvents loop is pumping messages.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    ' The ToList snapshot is needed because clicking a button
                                    ' closes the box, which changes OpenForms during the loop.
                                    For Each box As MessageForm In Application.OpenForms.OfType(Of MessageForm)().Where(Function(f) f.Visible).ToList()
                                        Messages.Add(Texts(box))
                                        Dim yes As Button = Find(Of Button)(box, "Button1")
                                        ' When Button1 is the Yes button, a Yes/No question gets
                                        ' Yes. Otherwise the box's AcceptButton is clicked, which
                                        ' is its default answer.
                                        If yes.Text <> "&Yes" Then yes = CType(box.AcceptButton, Button)
                                        yes.PerformClick()
                                    Next
                                End Sub
        ' Dialogs are filled on a timer of their own: Mono fires no timer again while its tick runs, and a message
        ' that a dialog's fill brings up is answered meanwhile.
        Dim fillIn As New Timer With {.Interval = 100}
        AddHandler fillIn.Tick, Sub()
                                    ' Only visible modal forms are searched, which means dialogs
                                    ' shown with ShowDialog whose caller is blocked until they
                                    ' close.
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
                                        ' Dialogs is keyed by the pane's class name without its
                                        ' namespace. The snapshot is taken because the fill may
                                        ' close the dialog.
                                        For Each pane As GenericPane In Panes(dialog).Where(Function(p) Dialogs.ContainsKey(p.GetType().Name)).ToList()
                                            Dim fill As Action(Of GenericPane) = Dialogs(pane.GetType().Name)
                                            ' The entry is removed before the fill runs. A later
                                            ' tick, or a second pane of the same class, therefore
                                            ' never runs it again.
                                            Dialogs.Remove(pane.GetType().Name)
                                            Try
                                                fill(pane)
                                            Catch ex As Exception
                                                ' A failing fill is recorded in Messages, so the
                                                ' test's next WaitFor or assertion shows the
                                                ' exception. Closing the dialog then lets the
                                                ' blocked ShowDialog call return.
                                                Messages.Add(ex.ToString())
                                                dialog.Close()
                                            End Try
                                        Next
                                    Next
                                End Sub
        ' Both timers start before the main form is built, so messages shown while it loads are
        ' answered too.
        answer.Start()
        fillIn.Start()
        Dim main As New MainAppForm()
        ' Disposing the main form, as the tests' Using blocks do, stops both timers so they never
        ' tick into a later test.
        AddHandler main.Disposed, Sub()
                                      answer.Dispose()
                                      fillIn.Dispose()
                                  End Sub
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Polls done about every 10 ms, pumping messages between polls, for up to 30 seconds. It then
    ''' asserts done once more. The failure text is the what() description followed by all recorded
    ''' messages joined with " | ". The final DoEvents handles messages raised by the step that made
    ''' done true.
    ''' </summary>
    Friend Shared Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal what As Func(Of String) = Nothing)
        Dim until As Date = Date.Now.AddSeconds(30)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done(), If(what Is Nothing, "", what()) & " " & String.Join(" | ", Messages))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Depth-first and pre-order: a control is tested before its children, the first match in
    ''' Controls order wins, and Nothing is returned when nothing matches. A name of Nothing matches
    ''' any name.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(ByVal parent As Control, Optional ByVal name As String = Nothing) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso (name Is Nothing OrElse c.Name = name) Then Return CType(c, T)
            Dim found As T = Find(Of T)(c, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Opens a pane as a command of the program does (MainAppForm.OpenPane) and waits until its data is bound.
    Friend Shared Function Open(Of T As GenericPane)(ByVal main As MainAppForm, ByVal name As String, ByVal forEdit As Boolean, ByVal ParamArray args() As Object) As T
        ' OpenPane must return True. The pane is then awaited by class name, with forEdit and args
        ' passed through unchanged.
        Assert.True(main.OpenPane(Names & name, Nothing, Nothing, forEdit, args))
        Return CType(Shown(main, name), T)
    End Function

    ' The pane of that class the main form shows, once its data is bound and its worker done.
    Friend Shared Function Shown(Of T As GenericPane)(ByVal main As MainAppForm) As T
        Return CType(Shown(main, GetType(T).Name), T)
    End Function

    Private Shared Function Shown(ByVal main As MainAppForm, ByVal name As String) As GenericPane
        Dim pane As GenericPane = Nothing
        WaitFor(Function()
                    ' The whole control tree of the main form is searched again on every poll. A
                    ' pane counts as shown once it exists, is enabled and has a ThreadsCount of 0.
                    ' A failure then reads, for example, "CrmPane enabled False, threads 1".
                    pane = Panes(main).FirstOrDefault(Function(p) p.GetType().Name = name)
                    Return pane IsNot Nothing AndAlso pane.Enabled AndAlso pane.ThreadsCount = 0
                End Function, Function() name & If(pane Is Nothing, " not shown", " enabled " & pane.Enabled & ", threads " & pane.ThreadsCount))
        Return pane
    End Function

    Private Shared Function Panes(ByVal parent As Control) As IEnumerable(Of GenericPane)
        ' The search does not descend into a GenericPane, so panes nested inside another pane are
        ' not returned, only the outer one.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is GenericPane, {CType(c, GenericPane)}, Panes(c)))
    End Function

    Friend Shared Sub ShowTab(ByVal pane As Control, ByVal name As String)
        ' The page must exist anywhere in the pane. It is then selected on the first tab control
        ' that Find meets.
        Dim page As Janus.Windows.UI.Tab.UITabPage = Find(Of Janus.Windows.UI.Tab.UITabPage)(pane, name)
        Assert.NotNull(page)
        Find(Of Janus.Windows.UI.Tab.UITab)(pane).SelectedTab = page
        Application.DoEvents()
    End Sub

    ' Clicks a command on one of the pane's bars.
    Friend Shared Sub Press(ByVal pane As Control, ByVal key As String)
        ' Bars are searched in the order Bars returns them, and items in bar order. A command's
        ' key is read from the UICommand held in the item's Tag.
        For Each bar As UICommandBar In Bars(pane)
            For Each item As ToolStripItem In bar.Items
                If TypeOf item.Tag Is UICommand AndAlso CType(item.Tag, UICommand).Key = key Then
                    ' A command with a menu of its own (Post) is clicked on its button part.
                    If TypeOf item Is ToolStripSplitButton Then CType(item, ToolStripSplitButton).PerformButtonClick() Else item.PerformClick()
                    Application.DoEvents()
                    Return
                End If
            Next
        Next
        ' A key that no item carries fails the test at once, with the key as the exception
        ' message.
        Throw New ArgumentException(key)
    End Sub

    ''' <summary>
    ''' Unlike Panes, this search also enters nested panes and collects every bar rather than
    ''' stopping at the first one.
    ''' </summary>
    Friend Shared Function Bars(ByVal parent As Control) As List(Of UICommandBar)
        Dim found As New List(Of UICommandBar)
        For Each c As Control In parent.Controls
            If TypeOf c Is UICommandBar Then found.Add(CType(c, UICommandBar))
            found.AddRange(Bars(c))
        Next
        Return found
    End Function

    ' An item with its one-piece ratio, as the item panes save them.
    Private Shared Function AddItem(ByVal owner As OwnerEntity, ByVal name As String) As RatioEntity
        ' The item is saved on its own first. It is saved again once its one-piece ratio is
        ' attached, and both saves are asserted. The returned ratio's Id is what the item combos
        ' take as their Value.
        Dim item As New ItemEntity(owner)
        item.Name = name
        item.Description = name & " in steel"
        Assert.True(item.Update())
        Dim ratio As New RatioEntity(owner)
        ratio.InventoryItem = item
        ratio.Ratio = 1
        item.MasterCartonRatios.Add(ratio)
        Assert.True(item.Update())
        Return ratio
    End Function

    ' Chooses the row of that name in a combo's list with the mouse.
    Friend Shared Sub Choose(ByVal combo As Obtavo.Windows.Forms.ComboBox, ByVal name As String)
        ' Dropping the combo down fills its list. WaitFor retries Find until a row whose
        ' DisplayMember column equals the name becomes current, which is the same effect GetRow()
        ' relies on after Find in the price-list test.
        combo.DroppedDown = True
        Dim list As Janus.Windows.GridEX.GridEXDropDown = combo.DropDownList
        WaitFor(Function() list.Find(list.RootTable.Columns(combo.DisplayMember), Janus.Windows.GridEX.ConditionOperator.Equal, name, -1, 1))
        ' OnMouseUp is protected, so it is invoked by reflection with a left-button release at
        ' (5,5) on the list. The list handles it as the user's choice of its current row.
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        combo.DroppedDown = False
        Application.DoEvents()
    End Sub

    Friend Shared Function Box(ByVal pane As Control, ByVal name As String) As Janus.Windows.GridEX.EditControls.EditBox
        Return Find(Of Janus.Windows.GridEX.EditControls.EditBox)(pane, name)
    End Function

    ' Chooses a node of the tree as a click does.
    Friend Shared Sub Pick(ByVal tree As Obtavo.Windows.Forms.TreeView, ByVal ParamArray path() As String)
        ' The path is walked from the top-level nodes. Single throws when a level has no node, or
        ' more than one node, with that text. Each node is expanded before its children are read,
        ' as a user would reach them.
        Dim nodes As TreeNodeCollection = tree.Nodes
        Dim node As TreeNode = Nothing
        For Each name As String In path
            node = nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = name)
            node.Expand()
            nodes = node.Nodes
        Next
        tree.SelectedNode = node
        ' The node is selected and then refreshed, so the pane updates its title and grid as it
        ' does after a click.
        tree.RefreshCurrentNode()
        Application.DoEvents()
    End Sub

    ' Add Contact in a category: details, an address, an alias through AliasPane, the category chosen in ContactCategoryPane.
    Private Shared Sub AddContact(ByVal main As MainAppForm, ByVal view As CrmViewPane, ByVal name As String, ByVal street As String, ByVal aliasName As String)
        Press(view, "CommandAdd")
        Dim pane As CrmPane = Shown(Of CrmPane)(main)
        Box(pane, "NameEditBox").Text = name
        Box(pane, "AddressEditBox").Text = street
        Box(pane, "CityEditBox").Text = "Linz"
        Choose(Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "CountryComboBox"), "Austria")
        ShowTab(pane, "UiTabPageDetails")
        Box(pane, "DepartmentEditBox").Text = "Purchasing"
        ' The dialog's actions are registered before the click that opens it. The click blocks in
        ' ShowDialog until the fill timer has saved the dialog.
        Dialogs("AliasPane") = Sub(dialog)
                                   Box(dialog, "NameEditBox").Text = aliasName
                                   Box(dialog, "AddressEditBox").Text = "2 Rail Yard"
                                   Box(dialog, "CityEditBox").Text = "Wels"
                                   Box(dialog, "ZipEditBox").Text = "4600"
                                   Choose(Find(Of Obtavo.Windows.Forms.ComboBox)(dialog, "CountryComboBox"), "Austria")
                                   Press(dialog, "CommandSave")
                               End Sub
        Find(Of Janus.Windows.EditControls.UIButton)(pane, "AddAliasButton").PerformClick()
        ' By this point AddAliasButton's PerformClick has returned, so the alias saved in the
        ' dialog is already listed.
        Assert.Equal(1, Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAliase").RowCount)
        Dialogs("ContactCategoryPane") = Sub(dialog)
                                             Pick(Find(Of Obtavo.Windows.Forms.TreeView)(dialog), "All Contacts", "Suppliers")
                                             Press(dialog, "CommandSave")
                                         End Sub
        ShowTab(pane, "UiTabPage1")
        ' The first Button inside the category edit box opens ContactCategoryPane. The choice made
        ' there is shown as a backslash-separated path.
        Find(Of Button)(Box(pane, "EditBoxItemCategory")).PerformClick()
        Assert.Equal("All Contacts\Suppliers", Box(pane, "EditBoxItemCategory").Text)
        pane.IsModified = True ' as typing marks it (GenericPane.ProcessCmdKey)
        Press(pane, "CommandSaveAndClose")
    End Sub

    ' Types a name in the tree's label editor and enters it.
    Private Shared Sub Type(ByVal tree As Obtavo.Windows.Forms.TreeView, ByVal name As String)
        ' The label editor is a TextBox inside the tree that appears only after an edit has begun,
        ' so the method waits for it to be visible.
        WaitFor(Function() Find(Of TextBox)(tree) IsNot Nothing AndAlso Find(Of TextBox)(tree).Visible)
        Find(Of TextBox)(tree).Text = name
        ' EndEdit(False) commits the text instead of cancelling it. Only children of the first
        ' root node are searched, and exactly one of them must be in edit.
        tree.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.IsEditing).EndEdit(False)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns an address that is not yet saved; it is stored when the contact that holds it is
    ''' updated.
    ''' </summary>
    Private Shared Function Address(ByVal street As String, ByVal city As String) As AddressEntity
        Dim place As New AddressEntity
        place.Address = street
        place.City = city
        Return place
    End Function

    ''' <summary>
    ''' Builds an active contact in the account's General category. It must save, and is then added
    ''' to the owner's Contacts list.
    ''' </summary>
    Private Shared Function AddContact(ByVal owner As OwnerEntity, ByVal name As String) As ContactEntity
        Dim contact As New ContactEntity(owner)
        contact.Name = name
        contact.Category = owner.ContactCategories.Item(CategoryEntity.BuiltinCategoryType.General_Contact)
        contact.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        Assert.True(contact.Update())
        owner.Contacts.Add(contact) ' as CrmPane's Save and Close lists it
        Return contact
    End Function

    <Fact>
    Public Sub PriceListWithCurrencyTypeContactsAndItemsIsSavedAndReadBack()
        StandIn.RunAsProgram(
            Sub()
                UseLicence("Registered", "Financial")
                Assert.True(LicenseManager.CurrentLicense.IsLegal("Financial"))
                Using main As MainAppForm = Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    AddContact(owner, "Price Buyer")
                    Dim ratio As RatioEntity = AddItem(owner, "Hinge")

                    ' Add Price List (ExplorerPane): a new price list of the account.
                    Dim pane As PriceListAddPane = Open(Of PriceListAddPane)(main, "PriceListAddPane", True, New PriceListEntity(owner), True)
                    Dim currency As Obtavo.Windows.Forms.ComboBox = Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "CurrencyComboBox")
                    ' A new price list opens with US Dollar as its currency, which the read-back
                    ' checks again as DefaultCurrency.
                    Assert.Equal("US Dollar", currency.Text)
                    Find(Of Janus.Windows.GridEX.EditControls.EditBox)(pane, "NameEditBox").Text = "Spring Prices"
                    pane.IsModified = True ' as typing marks it (GenericPane.ProcessCmdKey)
                    ' The read-back checks this same value as read.Type.Id.
                    Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "PriceListTypeComboBox").Value = 2
                    ShowTab(pane, "ContactTabPage")
                    Dim contacts As Obtavo.Windows.Forms.DataBoundListBoxes = Find(Of Obtavo.Windows.Forms.DataBoundListBoxes)(pane)
                    Dim source As Obtavo.Windows.Forms.DataGrid = contacts.SourceDataGrid
                    ' Find makes Price Buyer the current row of the source grid, so
                    ' ButtonMoveRight moves exactly that contact to the target grid.
                    Assert.True(source.Find(source.RootTable.Columns("Name"), Janus.Windows.GridEX.ConditionOperator.Equal, "Price Buyer", -1, 1))
                    Find(Of Janus.Windows.EditControls.UIButton)(contacts, "ButtonMoveRight").PerformClick()
                    Assert.Equal(1, contacts.TargetDataGrid.RowCount)

                    ' Items: Add Item opens PriceListItemAddPane, whose item list offers the account's ratios.
                    ShowTab(pane, "ItemsTabPage")
                    Find(Of Janus.Windows.EditControls.UIButton)(pane, "AddItemButton").PerformClick()
                    Dim prices As PriceListItemAddPane = Shown(Of PriceListItemAddPane)(main)
                    Dim items As Obtavo.Windows.Forms.ComboBox = Find(Of Obtavo.Windows.Forms.ComboBox)(prices, "ItemsMultiColumnCombo")
                    ' Choosing the item by its ratio Id yields one price row. That row's
                    ' RatioPrice is then set on the bound PriceEntity directly.
                    items.Value = ratio.Id
                    Dim grid As Obtavo.Windows.Forms.DataGrid = Find(Of Obtavo.Windows.Forms.DataGrid)(prices, "PricesDataGrid")
                    Assert.Equal(1, grid.RowCount)
                    CType(grid.GetRow(0).DataRow, PriceEntity).RatioPrice = 12.5D
                    Press(prices, "CommandSaveAndClose")
                    ' The pane is fetched again so the test waits until it is enabled and idle
                    ' after the item pane closes.
                    pane = Shown(Of PriceListAddPane)(main)
                    Assert.Equal(1, Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "PriceListItemsDataGrid").RowCount)

                    ' Save and Close lists it in PriceListViewPane.
                    Press(pane, "CommandSaveAndClose")
                    Dim view As PriceListViewPane = Shown(Of PriceListViewPane)(main)
                    Dim lists As Obtavo.Windows.Forms.DataGrid = Find(Of Obtavo.Windows.Forms.DataGrid)(view, "PriceListsDataGrid")
                    Assert.True(lists.Find(lists.RootTable.Columns("Name"), Janus.Windows.GridEX.ConditionOperator.Equal, "Spring Prices", -1, 1))
                    ' GetRow() with no index returns the current row, which the Find above moved
                    ' to Spring Prices.
                    Dim saved As PriceListEntity = CType(lists.GetRow().DataRow, PriceListEntity)
                    ' Its category tree: the account's root, and under it the Sell list holds it.
                    Dim tree As Obtavo.Windows.Forms.TreeView = Find(Of Obtavo.Windows.Forms.TreeView)(view)
                    Assert.Equal("All Price Lists", tree.Nodes(0).Text)
                    ' After Sell is picked, the title and a single row show that the saved list
                    ' was filed under Sell.
                    Pick(tree, "All Price Lists", "Sell")
                    Assert.Equal("Price List - Sell", view.Title)
                    Assert.Equal(1, lists.RowCount)
                    ' PriceListCategoryPane offers the same categories to choose from.
                    Using chooser As PriceListCategoryPane = CType(GenericPane.CreatePane(Names & "PriceListCategoryPane", view), PriceListCategoryPane)
                        chooser.LoadPane()
                        Pick(Find(Of Obtavo.Windows.Forms.TreeView)(chooser), "All Price Lists", "Buy")
                        Assert.Equal("Buy", chooser.PriceListCategory.Name)
                    End Using

                    ' Read back.
                    Dim read As New PriceListEntity(saved.Id)
                    Assert.Equal("Spring Prices", read.Name)
                    Assert.Equal(2, read.Type.Id)
                    Assert.Equal("US Dollar", read.DefaultCurrency.Name)
                    Assert.Equal("Sell", read.Category.Name)
                    ' SearchContacts is called with both arguments Nothing, and its first result
                    ' must be the contact moved across earlier.
                    Assert.Equal("Price Buyer", read.SearchContacts(Nothing, Nothing).Item(0).Name)
                    Dim item As PriceListItemEntity = read.PriceListItems(0)
                    Assert.Equal("Hinge", item.InventoryItem.Name)
                    Assert.Equal(12.5D, CType(item.Prices(0), PriceEntity).RatioPrice)
                End Using
            End Sub)
    End Sub

    ' Text dragged from another program over a category of PriceListViewPane's tree: the drop is refused.
    <Fact>
    Public Sub PriceListCategoryTreeRefusesDataThatIsNotAPriceList()
        StandIn.RunAsProgram(
            Sub()
                UseLicence("Registered", "Financial")
                Using main As MainAppForm = Start()
                    Dim view As PriceListViewPane = Open(Of PriceListViewPane)(main, "PriceListViewPane", False)
                    Dim tree As Obtavo.Windows.Forms.TreeView = Find(Of Obtavo.Windows.Forms.TreeView)(view)
                    ' The point (2,2) inside the first node's bounds is converted to screen
                    ' coordinates, because drag events carry screen positions.
                    Dim over As Point = tree.PointToScreen(tree.Nodes(0).Bounds.Location + New Size(2, 2))
                    ' The drag carries a plain string, allows every effect and starts as Move.
                    ' OnDragOver is protected and is invoked by reflection, and the tree must turn
                    ' the effect to None.
                    Dim drag As New DragEventArgs(New DataObject("Spring Prices"), 0, over.X, over.Y, DragDropEffects.All, DragDropEffects.Move)
                    GetType(Control).GetMethod("OnDragOver", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tree, {drag})
                    Assert.Equal(DragDropEffects.None, drag.Effect)
                End Using
            End Sub)
    End Sub

    ' A price list category of PriceListViewPane's tree: its label edited and entered unchanged closes the editor, and
    ' a new name entered then is saved.
    <Fact>
    Public Sub PriceListCategoryLabelEnteredUnchangedClosesItsEditor()
        StandIn.RunAsProgram(
            Sub()
                UseLicence("Registered", "Financial")
                Using main As MainAppForm = Start()
                    ' A category under the account's root, saved as the tree's label edit saves a new one.
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim root As CategoryEntity = owner.PriceListCategories(0)
                    Dim seasonal As CategoryEntity = CategoryEntity.CreatePriceListCategory(owner)
                    seasonal.Name = "Seasonal"
                    ' The new category is added to the root's Categories and saved. The root is
                    ' then saved so that it stores the new child too.
                    root.Categories.Add(seasonal)
                    Assert.True(seasonal.Update())
                    Assert.True(root.Update())

                    Dim view As PriceListViewPane = Open(Of PriceListViewPane)(main, "PriceListViewPane", False)
                    Dim tree As Obtavo.Windows.Forms.TreeView = Find(Of Obtavo.Windows.Forms.TreeView)(view)
                    Pick(tree, "All Price Lists", "Seasonal")
                    tree.LabelEdit = True ' as the pane's AddNewPriceListCategory leaves it
                    tree.SelectedNode.BeginEdit()
                    WaitFor(Function() Find(Of TextBox)(tree) IsNot Nothing AndAlso Find(Of TextBox)(tree).Visible)
                    ' Ending the edit without changing the label must hide the editor. The second
                    ' BeginEdit then opens a new edit in which Type enters Clearance.
                    tree.SelectedNode.EndEdit(False)
                    Application.DoEvents()
                    Assert.False(Find(Of TextBox)(tree).Visible)
                    tree.SelectedNode.BeginEdit()
                    Type(tree, "Clearance")
                    ' The new name is read back from storage by the category's Id.
                    Assert.Equal("Clearance", New CategoryEntity(seasonal.Id).Name)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PurchaseOrderAndInvoicePanesListTheStoredContactsAddressesPriceListsAndItems()
        StandIn.RunAsProgram(
            Sub()
                UseLicence("Registered", "Financial")
                Using main As MainAppForm = Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    ' A contact with its addresses, a price list and an item, as their panes save them.
                    Dim vendor As ContactEntity = AddContact(owner, "Dock Supplies")
                    vendor.RealIdentity.ShippingAddress = Address("9 Dock Road", "Linz")
                    vendor.RealIdentity.BillingAddress = Address("1 Bank Street", "Wels")
                    Assert.True(vendor.Update())
                    Dim list As New PriceListEntity(owner)
                    list.Name = "Autumn Prices"
                    Assert.True(list.Update())
                    owner.PriceLists.Add(list) ' as PriceListViewPane lists a saved one
                    AddItem(owner, "Latch")

                    ' The same checks run on both panes. The combo names differ between them:
                    ' Customer against Vendor, and Billto against BillTo.
                    For Each name As String In {"PurchaseOrderAddPane", "InvoiceAddPane"}
                        Dim pane As GenericPane = Open(Of GenericPane)(main, name, False)
                        Dim combo As Func(Of String, Obtavo.Windows.Forms.ComboBox) = Function(n) Find(Of Obtavo.Windows.Forms.ComboBox)(pane, n)
                        Dim shows As Func(Of String, String) = Function(n) Box(pane, n).Text
                        Choose(combo(If(name = "InvoiceAddPane", "CustomerComboBox", "VendorComboBox")), "Dock Supplies")
                        ' The vendor box and the ship-from box show the shipping street, the
                        ' bill-to box shows the billing street, and the ship-to box shows the
                        ' shipping city.
                        Assert.Contains("9 Dock Road", shows("VendorEditBox"))
                        Choose(combo(If(name = "InvoiceAddPane", "BilltoComboBox", "BillToComboBox")), "Dock Supplies")
                        Assert.Contains("1 Bank Street", shows("BillToEditBox"))
                        Choose(combo("ShipToComboBox"), "Dock Supplies")
                        Assert.Contains("Linz", shows("ShipToEditBox"))
                        Choose(combo("ShipFromComboBox"), "Dock Supplies")
                        Assert.Contains("9 Dock Road", shows("ShipFromEditBox"))
                        Choose(combo("PriceListComboBox"), "Autumn Prices")
                        Assert.Equal("Autumn Prices", combo("PriceListComboBox").Text)
                        ' The item list is searched by item code.
                        Dim items As Obtavo.Windows.Forms.ComboBox = combo("ItemsMultiColumnCombo")
                        Assert.Equal("ItemName", items.DisplayMember)
                        Assert.Contains("Latch", CType(items.DataSource, RatioEntityCollection).Cast(Of RatioEntity)().Select(Function(r) r.ItemName))
                        ' The item pane opens with the order or invoice pane passed to OpenPane.
                        ' The pane is disposed afterwards, so the next iteration's pane is the
                        ' only one open.
                        Assert.True(main.OpenPane(Names & "PurchaseOrderItemAddPane", pane, Nothing, False))
                        pane.Dispose()
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PointOfSaleBarReachesItsHandler()
        StandIn.RunAsProgram(
            Sub()
                UseLicence("Registered", "Financial")
                Using main As MainAppForm = Start()
                    AddItem(UserEntity.CurrentUser.CurrentOwner, "Clasp")
                    ' ExplorerPane's Point of Sale item opens it; its item list is searched by item code.
                    Dim pane As PosTransactionPane = Open(Of PosTransactionPane)(main, "PosTransactionPane", False)
                    Dim items As Obtavo.Windows.Forms.ComboBox = Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ItemsMultiColumnCombo")
                    Assert.Contains("Clasp", CType(items.DataSource, RatioEntityCollection).Cast(Of RatioEntity)().Select(Function(r) r.ItemName))
                    ' After Refresh, the pane is awaited again until it is enabled with no threads
                    ' running.
                    Press(pane, "CommandRefresh")
                    pane = Shown(Of PosTransactionPane)(main)
                    ' Cancel closes it.
                    Press(pane, "CommandClose")
                    ' Close must dispose the pane and also remove it from the main form's
                    ' controls.
                    Assert.True(pane.IsDisposed)
                    Assert.Empty(Panes(main).OfType(Of PosTransactionPane)())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TwoContactsAreFiledUnderANewCategoryFoundAndEdited()
        StandIn.RunAsProgram(
            Sub()
                ' With an unregistered licence the Financial feature is not legal, yet contacts
                ' and their categories still work.
                UseLicence("Unregistered")
                Assert.False(LicenseManager.CurrentLicense.IsLegal("Financial"))
                Using main As MainAppForm = Start()
                    ' The account's contact categories: Add Category under the root, then Rename Category, each name
                    ' typed and entered in the tree.
                    Dim view As CrmViewPane = Open(Of CrmViewPane)(main, "CrmViewPane", False)
                    Dim tree As Obtavo.Windows.Forms.TreeView = Find(Of Obtavo.Windows.Forms.TreeView)(view)
                    ' The tree must have exactly two top-level nodes, in this order.
                    Assert.Equal({"All Contacts", "General"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                    Pick(tree, "All Contacts")
                    ' Add Category runs with the root selected and puts its new node under the
                    ' root. Type then names it, and Rename Category changes that name later.
                    Press(view, "CommandAddContactCategory")
                    Type(tree, "Vendors")
                    Pick(tree, "All Contacts", "Vendors")
                    Press(view, "CommandRenameContactCategory")
                    Type(tree, "Suppliers")
                    ' A label then edited straight in the tree, without Rename Category, keeps its name.
                    Pick(tree, "All Contacts", "Suppliers")
                    tree.SelectedNode.BeginEdit()
                    Type(tree, "Buyers")
                    ' The tree edit was entered with a new name, but the label still reads
                    ' Suppliers.
                    Assert.Equal("Suppliers", tree.SelectedNode.Text)
                    ' Listed under the root when the list is opened again.
                    Press(view, "CommandClose")
                    view = Open(Of CrmViewPane)(main, "CrmViewPane", False)
                    Pick(Find(Of Obtavo.Windows.Forms.TreeView)(view), "All Contacts", "Suppliers")
                    Assert.Equal("Contacts - Suppliers", view.Title)

                    ' A contact without a name is refused with the pane's message.
                    Press(view, "CommandAdd")
                    Dim pane As CrmPane = Shown(Of CrmPane)(main)
                    Press(pane, "CommandSaveAndClose")
                    ' Single requires that exactly one message was shown: the refusal of the save.
                    Assert.Contains("The form cannot be saved", Messages.Single())
                    Press(pane, "CommandClose")
                    Assert.True(pane.IsDisposed, String.Join(" | ", Messages))
                    Messages.Clear()

                    ' Each AddContact returns to the view, which must be awaited again until it is
                    ' idle before the next contact is added.
                    view = Shown(Of CrmViewPane)(main)
                    AddContact(main, view, "Acme Supplies", "1 Main Street", "Acme Dock")
                    view = Shown(Of CrmViewPane)(main)
                    AddContact(main, view, "Bolt Freight", "7 Harbour Lane", "Bolt Depot")
                    view = Shown(Of CrmViewPane)(main)
                    Assert.Empty(Messages)

                    ' Listed under their category.
                    Pick(Find(Of Obtavo.Windows.Forms.TreeView)(view), "All Contacts", "Suppliers")
                    Dim grid As Obtavo.Windows.Forms.DataGrid = Find(Of Obtavo.Windows.Forms.DataGrid)(view, "ContactsDataGrid")
                    ' The names are sorted, so the assertions do not depend on the grid's row
                    ' order.
                    Dim listed As Func(Of IEnumerable(Of String)) = Function() grid.GetRows().Select(Function(r) CType(r.DataRow, ContactEntity).Name).OrderBy(Function(n) n)
                    Assert.Equal({"Acme Supplies", "Bolt Freight"}, listed())

                    ' Found by the search box of its bar.
                    Dim search As ToolStripTextBox = Bars(view).SelectMany(Function(b) b.Items.OfType(Of ToolStripTextBox)()).Single()
                    ' Typing "Bo" into the bar's only search box narrows the list to Bolt Freight.
                    search.Text = "Bo"
                    Application.DoEvents()
                    Assert.Equal({"Bolt Freight"}, listed())

                    ' Reopened with its alias and edited.
                    Press(view, "CommandEdit")
                    pane = Shown(Of CrmPane)(main)
                    Assert.Equal("Bolt Freight", Box(pane, "NameEditBox").Text)
                    Assert.Equal("7 Harbour Lane", Box(pane, "AddressEditBox").Text)
                    ShowTab(pane, "UiTabPageDetails")
                    Assert.Equal("Purchasing", Box(pane, "DepartmentEditBox").Text)
                    ' The alias grid fills after the pane has been shown, so the test waits for
                    ' its one row.
                    WaitFor(Function() Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "DataGridAliase").RowCount = 1, Function() "one alias")
                    Box(pane, "DepartmentEditBox").Text = "Logistics"
                    pane.IsModified = True
                    Press(pane, "CommandSaveAndClose")
                    Shown(Of CrmViewPane)(main)
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    ' The saved contact is found by name in the owner's collection and reloaded
                    ' with Load(Id, True) before its fields are checked.
                    Dim saved As ContactEntity = owner.Contacts(CType(owner.Contacts, GenericCollection).IndexOf("Bolt Freight"))
                    saved.Load(saved.Id, True)
                    Assert.Equal("Logistics", saved.Department)
                    Assert.Equal("Suppliers", saved.Category.Name)
                    ' Linz is the city typed on the contact pane itself, not the alias city Wels,
                    ' so the mailing address is the one from that pane.
                    Assert.Equal("Linz", saved.RealIdentity.MailingAddress.City)
                End Using
            End Sub)
    End Sub

End Class
