Imports System.Diagnostics
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Reports, printing and mailing through the program's own classes, against the data service stand-in: a report
' shown from what its pane sends, a grid and a report printed to the CUPS PDF printer of the run (README), a report
' mailed to the SMTP stand-in, and the dates a pane's date range gives a report.
<Collection("Data service stand-in")>
Public Class ReportTests

    ' Logs in and adds an item to the account, as ItemsListPane's Add Item does.
    Private Shared Function AddItem(ByVal name As String) As ItemEntity
        ' Each call logs in again, so a test may call AddItem several times, and it may be the
        ' first step of a test.
        Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
        ' SelectOwner makes the first account the CurrentOwner, which the item's constructor here
        ' and InventoryReport's OwnerId parameter both read.
        LoginManager.CurrentLogin.SelectOwner(UserEntity.CurrentUser.Owners(0))
        Dim item As New ItemEntity(UserEntity.CurrentUser.CurrentOwner)
        item.Name = name
        item.Description = name & " in blue"
        Assert.True(item.Update())
        Return item
    End Function

    ' The inventory report as InventoryReportOptionPane.ReportDataViewer fills it: every item (Balance All), no filter.
    Private Shared Function InventoryReport(ByVal delivery As DeliveryOptions) As ReportViewer
        Dim report As New ReportTypeEntity()
        report.Load("InventoryReport")
        ' The owner is read when the report is built, so AddItem or another SelectOwner must have
        ' run first.
        report.SetParameterValue("OwnerId", UserEntity.CurrentUser.CurrentOwner.Id)
        report.SetParameterValue("OrderBy", "I")
        report.SetParameterValue("Filters", "Date Range: today.   ")
        report.SetParameterValue("Balance", DataAwareManager.BalanceStatus.All)
        report.SetParameterValue("StartDate", Date.Now)
        report.SetParameterValue("EndDate", Date.Now)
        Dim viewer As New ReportViewer()
        ' The viewer's default member takes the report and returns whether it could be loaded.
        ' AReportThatFailsToLoadIsNotReady expects False for a report it cannot load.
        Assert.True(viewer(report))
        viewer.RetrieveReportData(delivery)
        Return viewer
    End Function

    Private Shared Function ShownText(ByVal viewer As ReportViewer) As String
        viewer.SetReportDataSource()
        ' Single fails unless the viewer holds exactly one Crystal viewer. The text compared is
        ' that of the Crystal viewer's first child control, after SetReportDataSource has bound
        ' the data.
        Return viewer.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single().Controls(0).Text
    End Function

    ' A report type whose report this build does not hold: the viewer says it is not ready, so the pane reports the
    ' failure instead of asking for the report's data.
    <Fact>
    Public Sub AReportThatFailsToLoadIsNotReady()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim report As New ReportTypeEntity()
                report.Description = "Stock Report"
                report.ReportDir = "Obtavo.Windows.StockReport"
                Using viewer As New ReportViewer()
                    ' Only the Boolean is checked, and Using disposes the viewer even though it
                    ' never loaded a report.
                    Assert.False(viewer(report))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub InventoryReportShowsTheAccountsItemsInTheViewer()
        StandIn.RunAsProgram(
            Sub()
                AddItem("Widget")
                AddItem("Gadget")
                Using viewer As ReportViewer = InventoryReport(New DeliveryOptions())
                    Assert.Equal("WMSmart Viewer - Inventory Report", viewer.Text)
                    Dim shown As String = ShownText(viewer)
                    ' Ordered by item, with the account and the user who asked for it.
                    Assert.True(shown.IndexOf("Gadget in blue") > 0 AndAlso shown.IndexOf("Gadget in blue") < shown.IndexOf("Widget in blue"), shown)
                    Assert.Contains("Main Account", shown)
                    Assert.Contains("- O r i g i n a l -", shown)
                    Assert.Contains("Administrator", shown)
                End Using
            End Sub)
    End Sub

    ' The PDF files the printer made since the given time, as text (cups-pdf's folder, pdftotext).
    Private Shared Function Printed(ByVal since As Date, ByVal count As Integer) As String
        ' cups-pdf writes to the PDF folder under HOME, and only files written at or after since
        ' are counted.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' If the folder never appears, files stays empty and the count check fails with 0 rather
        ' than throwing.
        Dim files As FileInfo() = {}
        ' This polls up to 300 times at 100 ms apart, about 30 seconds, and stops as soon as count
        ' files exist.
        For i As Integer = 1 To 300
            If Directory.Exists(folder) Then files = New DirectoryInfo(folder).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= since).ToArray()
            If files.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The count must match exactly, so a stray extra PDF from the same window fails the test
        ' too.
        Assert.Equal(count, files.Length)
        ' A further half-second pause comes before pdftotext reads, so a file that has only just
        ' appeared is not read while still growing.
        Threading.Thread.Sleep(500)
        Dim text As String = String.Empty
        For Each file As FileInfo In files
            ' The path is quoted so folders with spaces work. The "-" argument makes pdftotext
            ' write to standard output, which is read to the end before the process is disposed.
            Using pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & file.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                text &= pdftotext.StandardOutput.ReadToEnd()
            End Using
        Next
        ' Texts are joined in the folder's file order, which is not fixed, so callers only use
        ' Contains.
        Return text
    End Function

    <Fact>
    Public Sub AGridAndAReportPrintTheirRowsToThePdfPrinter()
        ' This fails before anything runs if no printer named PDF is installed.
        Assert.Contains("PDF", PrinterSettings.InstalledPrinters.Cast(Of String)())
        ' The one-second margin keeps a file stamped in the same second as the start from being
        ' missed.
        Dim since As Date = Date.Now.AddSeconds(-1)
        StandIn.RunAsProgram(
            Sub()
                Dim item As ItemEntity = AddItem("Sprocket")

                ' A pane's Print: the preview opens, its Print button prints the grid (GenericPane.PrintGrid).
                Using pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.ItemsListPane", Nothing),
                      grid As New Janus.Windows.GridEX.GridEX()
                    Dim rows As New DataTable()
                    rows.Columns.Add("Item")
                    rows.Columns.Add("Description")
                    rows.Rows.Add(item.Name, item.Description)
                    grid.DataSource = rows
                    ' PrintGrid shows its preview modally, so a WinForms timer does the clicking.
                    ' It ticks on this thread while the dialog's message loop runs, every 500 ms
                    ' until the preview is open.
                    Dim press As New System.Windows.Forms.Timer() With {.Interval = 500}
                    AddHandler press.Tick,
                        Sub()
                            Dim preview As System.Windows.Forms.PrintPreviewDialog = System.Windows.Forms.Application.OpenForms.OfType(Of System.Windows.Forms.PrintPreviewDialog)().FirstOrDefault()
                            If preview Is Nothing Then Return
                            ' The timer stops first, so the button is pressed once even if later
                            ' ticks are already queued.
                            press.Stop()
                            Dim bar As System.Windows.Forms.ToolBar = preview.Controls.OfType(Of System.Windows.Forms.ToolBar)().Single()
                            Dim print As System.Windows.Forms.ToolBarButton = bar.Buttons.Cast(Of System.Windows.Forms.ToolBarButton)().Single(Function(b) b.ToolTipText = "Print")
                            ' OnButtonClick is protected, so it is called by reflection with the
                            ' Print button, as a real click would raise it.
                            GetType(System.Windows.Forms.ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New System.Windows.Forms.ToolBarButtonClickEventArgs(print)})
                            ' Closing the preview ends the modal loop and lets PrintGrid return.
                            preview.Close()
                        End Sub
                    press.Start()
                    pane.PrintGrid(grid, "Items")
                End Using

                ' A report printed without preview (ReportViewer.PrintReport) on the printer of the delivery options.
                Dim delivery As New DeliveryOptions()
                delivery.InitDeliveryOptions("Inventory Report")
                ' The delivery options stored for this report name must select the PDF printer, or
                ' the report would print elsewhere.
                Assert.Equal("PDF", delivery.PrinterName)
                Using viewer As ReportViewer = InventoryReport(delivery)
                    viewer.PrintReport(False)
                End Using
            End Sub)
        ' Two files are expected, one from the grid (titled Items) and one from the report.
        Dim text As String = Printed(since, 2)
        Assert.Contains("Items", text)
        Assert.Contains("Sprocket in blue", text)
        Assert.Contains("InventoryReport", text)
        Assert.Contains("Main Account", text)
    End Sub

    <Fact>
    Public Sub AReportMailedArrivesAtTheSmtpStandInAsAPdfAttachment()
        Using smtp As New SmtpStandIn()
            ' The mail settings as MailAdminPane saves them.
            Using settings As RegistryKey = Registry.LocalMachine.CreateSubKey(CStr(Basic.AppConfig.GetValue(Nothing, "RegPath")))
                For Each value As String() In {({"SmtpServer", "localhost"}), ({"SmtpOutPort", CStr(smtp.Port)}), ({"SmtpUserName", "clerk@example.com"}),
                        ({"SmtpPassword", New SimpleEncryptionManager().Encrypt("secret")}), ({"SmtpFromAddress", "clerk@example.com"})}
                    settings.SetValue(value(0), value(1))
                Next
            End Using
            ' This is set on the program's thread and read after RunAsProgram returns, since Join
            ' orders the two.
            Dim exported As String = Nothing
            StandIn.RunAsProgram(
                Sub()
                    AddItem("Gizmo")
                    Dim delivery As New DeliveryOptions()
                    delivery.InitDeliveryOptions("Inventory Report")
                    delivery.IsSendByMail = True
                    Using viewer As ReportViewer = InventoryReport(delivery)
                        viewer.SendReportByEmail("Inventory Report", delivery)
                        ' The export's disk file name is kept so the PDF the mail carried can be
                        ' read after the viewer is disposed.
                        exported = CType(viewer.ReportDocument.ExportOptions.DestinationOptions, CrystalDecisions.Shared.DiskFileDestinationOptions).DiskFileName
                    End Using
                End Sub)
            Dim mail As String() = {}
            ' This is the same roughly 30-second poll as Printed. Single then fails on no mail or
            ' more than one.
            For i As Integer = 1 To 300
                If Directory.Exists(smtp.Folder) Then mail = Directory.GetFiles(smtp.Folder, "*.eml")
                If mail.Length > 0 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Dim kept As String = File.ReadAllText(mail.Single())
            Assert.Contains("Subject: Inventory Report", kept)
            Assert.Contains(Path.GetFileName(exported), kept)
            Dim pdf As Byte() = File.ReadAllBytes(exported)
            ' The description is searched for in the raw PDF bytes decoded as ASCII.
            Assert.Contains("Gizmo in blue", Text.Encoding.ASCII.GetString(pdf))
            ' 57 bytes encode to exactly 76 Base64 characters with no padding, one full MIME line.
            ' So the attachment's first encoded line must appear verbatim in the mail.
            Assert.Contains(Convert.ToBase64String(pdf, 0, 57), kept)
        End Using
    End Sub

    <Fact>
    Public Sub APanesDateRangeGivesTheReportTheDatesItsNameSays()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim ranges As DateRangeEntityCollection = DateRangeEntity.GetDateRanges(UserEntity.CurrentUser.Owners(0))
                ' The panes pass -1 (back from the end date) and the calendars' dates.
                Dim dates = Function(name As String, ByVal start As Date, ByVal [end] As Date)
                                ' SetDatesRange changes start and end in place, so the array
                                ' returned holds the dates after the call, not the lambda's
                                ' arguments.
                                ranges(ranges.IndexOf(name)).SetDatesRange(-1, start, [end])
                                Return {start, [end]}
                            End Function
                ' A fixed date with a time of day shows that ranges keep 10:30. For example,
                ' Yesterday gives 14 March 10:30 for both ends.
                Dim march15 As New Date(2026, 3, 15, 10, 30, 0)
                Assert.Equal({march15.AddDays(-1), march15.AddDays(-1)}, dates("Yesterday", march15, march15))
                Assert.Equal({march15.AddDays(-7), march15}, dates("Last Week", march15, march15))
                Assert.Equal({New Date(2026, 3, 1, 10, 30, 0), march15}, dates("This Month", march15, march15))
                ' Last Month gives the whole previous month: 1 to 28 February, as 2026 is not a
                ' leap year.
                Assert.Equal({New Date(2026, 2, 1, 10, 30, 0), New Date(2026, 2, 28, 10, 30, 0)}, dates("Last Month", march15, march15))
                Assert.Equal({march15.AddMonths(-3), march15}, dates("Last 3 Months", march15, march15))
                Assert.Equal({march15.AddYears(-1), march15}, dates("Last Year", march15, march15))
                ' All Dates ignores the given start, returning 1 January 2000 at midnight and an
                ' end later than the input.
                Dim all As Date() = dates("All Dates", march15, march15)
                Assert.Equal(New Date(2000, 1, 1), all(0))
                Assert.True(all(1) > march15)
                ' Today ignores the given dates and returns the current day for both ends.
                Dim today As Date() = dates("Today", march15, march15)
                Assert.Equal(Date.Today, today(0).Date)
                Assert.Equal(Date.Today, today(1).Date)
            End Sub)
    End Sub

    ''' <summary>The Volume Report's pricing as its pane keeps it (LoadPriceData, SavePricesData): a discount of 2.5 reads back 2.5.</summary>
    <Fact>
    Public Sub AVolumeReportsDiscountKeepsItsFraction()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim ownerId As Integer = UserEntity.CurrentUser.Owners(0).Id
                Dim prices As New MontlyPricesType()
                prices.Load(ownerId)
                prices.Price = 4D
                prices.Discount = 2.5D
                prices.Update()
                ' A second instance is loaded from the service, so the check reads the stored
                ' value rather than the object just set.
                Dim stored As New MontlyPricesType()
                stored.Load(ownerId, True)
                Assert.Equal(2.5D, stored.Discount)
            End Sub)
    End Sub

    ' Item Activity as the program opens it (Common Reports): the items its Item drop-down lists.
    Private Shared Function ItemActivity(ByVal main As MainAppForm) As InventoryItemActivityPane
        Return CrmTests.Open(Of InventoryItemActivityPane)(main, "InventoryItemActivityPane", False)
    End Function

    Private Shared Function Listed(ByVal pane As InventoryItemActivityPane) As String()
        Dim items As Obtavo.Windows.Forms.ComboBox = CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ItemsMultiColumnCombo")
        ' Each drop-down row's DataRow is an ItemEntity, and the names are returned in the list's
        ' order.
        Return items.DropDownList.GetRows().Select(Function(r) CType(r.DataRow, ItemEntity).Name).ToArray()
    End Function

    <Fact>
    Public Sub ItemActivityListsTheItemAPostedWorkOrderGaveStockAndShowsItsEntry()
        StandIn.RunAsProgram(
            Sub()
                ' The licence is set before CrmTests.Start opens the main form.
                CrmTests.UseLicence("Registered")
                Using main As MainAppForm = CrmTests.Start()
                    Dim owner As OwnerEntity = UserEntity.CurrentUser.CurrentOwner
                    Dim location As New LocationEntity()
                    location.Name = "Rack 8"
                    Assert.True(location.Update())
                    Dim bolt As ItemEntity = WorkOrderTests.NewItem(owner, "BOLT-M8")
                    ' Before the post it has no stock: not listed.
                    Dim pane As InventoryItemActivityPane = ItemActivity(main)
                    Assert.DoesNotContain("BOLT-M8", Listed(pane))
                    CrmTests.Press(pane, "CommandClose")

                    ' A work order in of 40, posted as PrintPostWorkOrder posts it.
                    Dim order As WorkOrderEntity = WorkOrderTests.NewOrder(owner, 1)
                    WorkOrderTests.AddEntry(order, bolt, location, 40)
                    owner.UnPostedWorkOrders.Add(order)
                    Assert.True(order.Update())
                    ' PostDash is raised before PostWorkOrder, and the second Update stores the
                    ' posted state.
                    order.PostDash += 1
                    order.PostWorkOrder()
                    Assert.True(order.Update())

                    pane = ItemActivity(main)
                    Assert.Contains("BOLT-M8", Listed(pane))
                    ' Chosen, it shows its posted entry.
                    CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ItemsMultiColumnCombo"), "BOLT-M8")
                    Dim activity As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(pane, "ActivityDataGrid")
                    ' Rows arrive after the choice, so this pumps messages on the program's thread
                    ' for up to 30 seconds. If none arrive, GetRow(0) fails.
                    Dim until As Date = Date.Now.AddSeconds(30)
                    While activity.RowCount = 0 AndAlso Date.Now < until
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    Dim entry As WorkOrderEntryEntity = CType(activity.GetRow(0).DataRow, WorkOrderEntryEntity)
                    Assert.Equal(40, entry.ActualItemQuantity)
                    ' The entry must belong to the order just posted, with its 40 units.
                    Assert.Equal(order.Id, entry.WorkOrderId)
                End Using
            End Sub)
    End Sub

End Class
