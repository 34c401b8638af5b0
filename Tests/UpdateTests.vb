' Exercises the update and bug-report managers against the services of the StandIn fixture, and
' checks each outcome through the files under that fixture's Data folder. The update test checks
' that no update is found, writes a version record one major version above the running program,
' and checks again with the same manager. The bug-report tests note which files Reports already
' holds and then read the one new file. Two of them delete that file, and two drive real message
' boxes and panes inside StandIn.RunAsProgram.
Imports System.IO
Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Xunit

' Update checks and bug reports through the program's managers, against the version and feedback services of
' the stand-in (Tests/App.config points VersionServicesUrl and FeedbackServiceUrl at its port).
<Collection("Data service stand-in")>
Public Class UpdateTests

    ''' <summary>
    ''' The fixture shared by the collection; its Data folder holds the Versions and Reports
    ''' subfolders these tests write and read.
    ''' </summary>
    Private ReadOnly service As StandIn

    ''' <summary>
    ''' xUnit hands every test in the collection the same fixture instance, so files written by one
    ''' test remain for the others.
    ''' </summary>
    Public Sub New(ByVal service As StandIn)
        Me.service = service
    End Sub

    <Fact>
    Public Sub CheckForUpdateFindsOnlyAStoredNewerVersion()
        Dim manager As UpdateManager = UpdateManager.CurrentUpdateManager
        ' No version file has been written by this test yet, so no update may be reported.
        Assert.False(manager.CheckForUpdate())

        Dim current As New Version(Application.ProductVersion)
        Dim newer As String = New Version(current.Major + 1, 0, 0, 0).ToString()
        Directory.CreateDirectory(Path.Combine(service.Data, "Versions"))
        ' The record is named by its own version number, and its DownloadUrl is what the last
        ' assertion reads back.
        File.WriteAllText(Path.Combine(service.Data, "Versions", newer & ".xml"), String.Format(
            "<VersionInfo AppName=""WMSmart"" AppVersion=""{0}"" VersionType=""Release"" AccessMode=""Standalone"" DownloadUrl=""file:///tmp/Setup.exe"" />", newer))
        ' The same manager is asked again, so a second check must see files stored after the
        ' first.
        Assert.True(manager.CheckForUpdate())
        Assert.Equal(newer, manager.AvailableVersion)
        ' DownloadUrl is read from the type, not the instance, so a successful check is expected
        ' to leave it in shared state.
        Assert.Equal("file:///tmp/Setup.exe", UpdateManager.DownloadUrl)
    End Sub

    <Fact>
    Public Sub SubmitBugReportIsKeptAndAnsweredAsSent()
        Assert.True(New SupportManager().SubmitBugReport("Object reference not set to an instance of an object."))
        ' Single requires Reports to hold exactly one file at this point; it fails if other
        ' reports are already present.
        Dim report As String = File.ReadAllText(Directory.GetFiles(Path.Combine(service.Data, "Reports")).Single())
        Assert.Contains("Object reference not set to an instance of an object.", report)
    End Sub

    ''' <summary>
    ''' Submit Bug Report on an error message (MessageForm) sends that message's details, though another message showed and
    ''' was closed while it was open, as a second error shows over the first.
    ''' </summary>
    <Fact>
    Public Sub SubmitBugReportOnAMessageSendsItsOwnDetails()
        Dim reports As String = Path.Combine(service.Data, "Reports")
        ' If no report has been sent yet the folder may not exist, and an empty snapshot then
        ' makes every later file count as new.
        Dim before As String() = If(Directory.Exists(reports), Directory.GetFiles(reports), New String() {})
        Dim warning As Obtavo.Windows.Forms.TaskBroadcaster.MessageType = Obtavo.Windows.Forms.TaskBroadcaster.MessageType.Warning
        Dim result As DialogResult
        ' The first ShowMessage call below returns a DialogResult only after its message is
        ' closed, so the two timers, started before that call, drive everything that happens while
        ' it is open.
        StandIn.RunAsProgram(
            Sub()
                ' Mono fires no timer again while its tick runs: the second message is answered on a timer of its own.
                Dim answer As New Timer With {.Interval = 100}
                ' Clicks the first button of any visible "Second Error" message; ToList copies the
                ' matches first, so closing forms does not change OpenForms while it is walked.
                AddHandler answer.Tick, Sub()
                                            For Each box As Obtavo.Windows.MessageForm In Application.OpenForms.OfType(Of Obtavo.Windows.MessageForm)().Where(Function(f) f.Visible AndAlso f.Text = "Second Error").ToList()
                                                box.Button1.PerformClick()
                                            Next
                                        End Sub
                Dim report As New Timer With {.Interval = 100}
                AddHandler report.Tick, Sub()
                                            Dim first As Obtavo.Windows.MessageForm = Application.OpenForms.OfType(Of Obtavo.Windows.MessageForm)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "First Error")
                                            ' The tick may come before the first message is
                                            ' visible; it then waits for a later tick.
                                            If first Is Nothing Then Return
                                            ' Stopped before acting, so the second message is
                                            ' shown and the report is clicked only once.
                                            report.Stop()
                                            ' The second message opens over the first and is
                                            ' closed by the answer timer. Only then is the first
                                            ' message's report button clicked, so the report must
                                            ' not take the last shown message's details.
                                            Obtavo.Windows.MessageForm.ShowMessage(Nothing, warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, True, 0, "Second Error", "A second error", "The second error's details")
                                            first.ReportButton.PerformClick()
                                        End Sub
                answer.Start()
                report.Start()
                result = Obtavo.Windows.MessageForm.ShowMessage(Nothing, warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, True, 0, "First Error", "A first error", "The first error's details")
                answer.Dispose()
                report.Dispose()
            End Sub)
        ' Abort is the answer expected from a message closed through its report button.
        Assert.Equal(DialogResult.Abort, result)
        ' Set difference against the snapshot isolates the report sent here; deleting it leaves
        ' Reports as it was before.
        Dim sent As String = Directory.GetFiles(reports).Except(before).Single()
        Dim text As String = File.ReadAllText(sent)
        File.Delete(sent)
        Assert.Contains("The first error's details", text)
        Assert.DoesNotContain("The second error's details", text)
    End Sub

    ''' <summary>BugReportPane loaded with the error to report, as a modal pane is (OpenModalPane), and Yes clicked: that error is sent.</summary>
    <Fact>
    Public Sub ABugReportPaneSendsTheErrorItIsLoadedWith()
        Dim reports As String = Path.Combine(service.Data, "Reports")
        Dim before As String() = If(Directory.Exists(reports), Directory.GetFiles(reports), New String() {})
        StandIn.RunAsProgram(
            Sub()
                ' Created by type name through CreatePane, as modal panes are, and disposed by
                ' Using once the click has run.
                Using pane As Obtavo.Windows.Forms.Panes.BugReportPane = CType(Obtavo.Windows.Forms.Panes.GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.BugReportPane", Nothing), Obtavo.Windows.Forms.Panes.BugReportPane)
                    pane.LoadPane(New InvalidOperationException("The grid lost its current row."))
                    pane.OkButton.PerformClick()
                End Using
            End Sub)
        Dim sent As String = Directory.GetFiles(reports).Except(before).Single()
        Dim text As String = File.ReadAllText(sent)
        File.Delete(sent)
        ' Expects the text that Exception.ToString begins with: the full type name, a colon, then
        ' the message.
        Assert.Contains("System.InvalidOperationException: The grid lost its current row.", text)
    End Sub

End Class
