' Drives the cycle counting, asset and service screens end to end. Each test runs inside
' StandIn.RunAsProgram, starts the main form under the Unregistered licence and seeds any records
' it needs straight through the business entities. Before pressing the view command that opens a
' dialog, it registers a handler for that dialog by name in CrmTests.Dialogs. The handler waits
' for Loaded, fills the dialog and presses its save. A fresh entity is then loaded by id, so the
' assertions check what was stored, and CrmTests.Messages shows whether a save was refused.
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Cycle counting and services, through the program's own main form, lists and dialogs against the data service
' stand-in (the main form, dialogs and messages are driven by CrmTests' helpers).
<Collection("Data service stand-in")>
Public Class AssetsTests

    ' A dialog's pane once its data is bound: what the user types before that is overwritten.
    Private Shared Sub Loaded(ByVal pane As GenericPane)
        ' Both conditions are polled together: the pane is enabled and none of its worker threads
        ' is still running, so typing starts only after loading has finished.
        CrmTests.WaitFor(Function() pane.Enabled AndAlso pane.ThreadsCount = 0)
    End Sub

    <Fact>
    Public Sub ACycleCountWithNoStatusIsRefusedWithTheFormsMessageAndOneWithAStatusSaves()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As MainAppForm = CrmTests.Start()
                    ' A status, as the status list's editor (ComboListViewPane) adds one to the manager's list.
                    Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                    ' The status is added to the manager's own status list and saved with that
                    ' list rather than on its own.
                    Dim statuses As CycleCountingStatusEntityCollection = CycleCountingStatusEntity.GetCycleCountingStatusTypes(manager)
                    Dim counted As New CycleCountingStatusEntity()
                    counted.Name = "Counted"
                    counted.Description = "Counted"
                    statuses.Add(counted)
                    ' Saving now makes the status exist before the dialog opens, so the dialog's
                    ' status combo can offer it.
                    statuses.Update()

                    ' Add: Performed By and Approved By with the status left unchosen, OK; then the status, OK.
                    Dim view As CycleCountingViewPane = CrmTests.Open(Of CycleCountingViewPane)(main, "CycleCountingViewPane", False)
                    ' The handler copies out the first save's messages before the second save, so
                    ' the test can tell which attempt was refused.
                    Dim refused As New List(Of String)
                    CrmTests.Dialogs("CycleCountingPane") =
                        Sub(pane)
                            Loaded(pane)
                            CrmTests.Box(pane, "PerformedByEditBox").Text = "Jane Doe"
                            CrmTests.Box(pane, "ApprovedByEditBox").Text = "Bob Smith"
                            CrmTests.Press(pane, "CommandSave")
                            refused.AddRange(CrmTests.Messages)
                            ' The refused save must leave the dialog open, so the status is chosen
                            ' in the same dialog and the second save closes it.
                            Assert.False(pane.IsDisposed)
                            CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "StatusComboBox"), "Counted")
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandAdd")
                    ' Single fails unless the refused save produced exactly one message.
                    Assert.Contains("The form cannot be saved", refused.Single())
                    ' Messages are not cleared between the two saves, so a total of one means the
                    ' second save raised none.
                    Assert.Equal(1, CrmTests.Messages.Count)

                    ' Saved with its status, and no status was made of the unchosen one.
                    Dim names As IEnumerable(Of String) = CycleCountingStatusEntity.GetCycleCountingStatusTypes(manager).Cast(Of CycleCountingStatusEntity)().Select(Function(s) s.Name)
                    ' Exactly one status, Counted: the save with nothing chosen added no status to
                    ' the list.
                    Assert.Equal({"Counted"}, names)
                    Dim saved As CycleCountingEntity = manager.CycleCountings.Cast(Of CycleCountingEntity)().Single(Function(c) c.PerformedBy = "Jane Doe")
                    Dim read As New CycleCountingEntity()
                    ' The record is read back by id instead of trusting saved, which is the
                    ' in-memory object from the manager's list.
                    read.Load(saved.Id, True)
                    Assert.Equal("Bob Smith", read.ApprovedBy)
                    Assert.Equal(counted.Id, read.TypeId)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAssetsExpirationDateEmptiedOnEditIsSavedEmpty()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As MainAppForm = CrmTests.Start()
                    ' An asset of a new type that expires, as AssetPane saves one.
                    Dim manager As ManagerEntity = ManagerEntity.CurrentManager
                    Dim types As AssetTypeEntityCollection = AssetTypeEntity.GetAssetTypes(manager)
                    Dim tool As New AssetTypeEntity(manager)
                    tool.Name = "Tool"
                    tool.Description = "Tool"
                    types.Add(tool)
                    ' Saving the type list first gives the new type an id before the asset refers
                    ' to it.
                    types.Update()
                    Dim drill As New AssetEntity(manager)
                    drill.Name = "Drill"
                    drill.AssetTypeEntity = tool
                    drill.ExpirationDate = New Date(2030, 1, 15)
                    ' The asset is stored first, then linked into the manager's asset list, whose
                    ' own Update saves the link.
                    Assert.True(drill.Update())
                    manager.Assets.Add(drill)
                    manager.Assets.Update()

                    ' Edit: the user empties the expiration date, leaves the box and presses OK.
                    Dim view As AssetViewPane = CrmTests.Open(Of AssetViewPane)(main, "AssetViewPane", False)
                    CrmTests.Dialogs("AssetPane") =
                        Sub(pane)
                            Loaded(pane)
                            Dim expires As Janus.Windows.CalendarCombo.CalendarCombo = CrmTests.Find(Of Janus.Windows.CalendarCombo.CalendarCombo)(pane, "ExpirationDateCalendarCombo")
                            ' Clearing the text box alone changes no date; the control takes typed
                            ' text when it loses focus.
                            expires.TextBox.Text = ""
                            ' The test has no real focus, so the protected OnLostFocus is called
                            ' through reflection. It is looked up on Control and invoked on the
                            ' calendar combo, so any override in that control runs.
                            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(expires, {EventArgs.Empty})
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandEdit")
                    Assert.Empty(CrmTests.Messages)

                    Dim read As New AssetEntity()
                    read.Load(drill.Id, True)
                    ' An emptied expiration date is stored and read back as Date.MinValue.
                    Assert.Equal(Date.MinValue, read.ExpirationDate)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEditedServiceShowsAndKeepsItsType()
        StandIn.RunAsProgram(
            Sub()
                CrmTests.UseLicence("Unregistered")
                Using main As MainAppForm = CrmTests.Start()
                    ' Add: a storage service.
                    Dim view As ServicesViewPane = CrmTests.Open(Of ServicesViewPane)(main, "ServicesViewPane", False)
                    CrmTests.Dialogs("ServicePane") =
                        Sub(pane)
                            Loaded(pane)
                            CrmTests.Box(pane, "ServiceNameEditBox").Text = "Monthly storage"
                            CrmTests.Choose(CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ServiceTypeComboBox"), "Storage")
                            CrmTests.Find(Of Janus.Windows.GridEX.EditControls.NumericEditBox)(pane, "PriceNumericEditBox").Value = 40D
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandAdd")

                    ' Edit: the form shows its type; only the price is changed.
                    Dim grid As Obtavo.Windows.Forms.DataGrid = CrmTests.Find(Of Obtavo.Windows.Forms.DataGrid)(view, "DataGridServices")
                    ' Find selects the row whose Name equals the new service's name, so
                    ' CommandEdit opens that service. If no row matched, the edit would act on
                    ' another row.
                    Assert.True(grid.Find(grid.RootTable.Columns("Name"), Janus.Windows.GridEX.ConditionOperator.Equal, "Monthly storage", -1, 1))
                    Dim shown As String = Nothing
                    CrmTests.Dialogs("ServicePane") =
                        Sub(pane)
                            Loaded(pane)
                            ' The combo's text is captured before anything changes, so it shows
                            ' the type the form loaded.
                            shown = CrmTests.Find(Of Obtavo.Windows.Forms.ComboBox)(pane, "ServiceTypeComboBox").Text
                            CrmTests.Find(Of Janus.Windows.GridEX.EditControls.NumericEditBox)(pane, "PriceNumericEditBox").Value = 45D
                            CrmTests.Press(pane, "CommandSave")
                        End Sub
                    CrmTests.Press(view, "CommandEdit")
                    Assert.Empty(CrmTests.Messages)
                    Assert.Equal("Storage", shown)

                    Dim read As New ServiceEntity()
                    ' The grid's current row, selected by Find, carries the ServiceEntity whose id
                    ' is reloaded.
                    read.Load(CType(grid.GetRow().DataRow, ServiceEntity).Id, True)
                    Assert.Equal("Monthly storage", read.Name)
                    Assert.Equal(45D, read.Value)
                    ' The type survives a save in which only the price was changed.
                    Assert.Equal("Storage", read.ServiceTypeName)
                End Using
            End Sub)
    End Sub

End Class
