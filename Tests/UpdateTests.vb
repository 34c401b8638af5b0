Imports System.IO
Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Xunit

' Update checks and bug reports through the program's managers, against the version and feedback services of
' the stand-in (Tests/App.config points VersionServicesUrl and FeedbackServiceUrl at its port).
<Collection("Data service stand-in")>
Public Class UpdateTests

    Private ReadOnly service As StandIn

    Public Sub New(ByVal service As StandIn)
        Me.service = service
    End Sub

    <Fact>
    Public Sub CheckForUpdateFindsOnlyAStoredNewerVersion()
        Dim manager As UpdateManager = UpdateManager.CurrentUpdateManager
        Assert.False(manager.CheckForUpdate())

        Dim current As New Version(Application.ProductVersion)
        Dim newer As String = New Version(current.Major + 1, 0, 0, 0).ToString()
        Directory.CreateDirectory(Path.Combine(service.Data, "Versions"))
        File.WriteAllText(Path.Combine(service.Data, "Versions", newer & ".xml"), String.Format(
            "<VersionInfo AppName=""WMSmart"" AppVersion=""{0}"" VersionType=""Release"" AccessMode=""Standalone"" DownloadUrl=""file:///tmp/Setup.exe"" />", newer))
        Assert.True(manager.CheckForUpdate())
        Assert.Equal(newer, manager.AvailableVersion)
        Assert.Equal("file:///tmp/Setup.exe", UpdateManager.DownloadUrl)
    End Sub

    <Fact>
    Public Sub SubmitBugReportIsKeptAndAnsweredAsSent()
        Assert.True(New SupportManager().SubmitBugReport("Object reference not set to an instance of an object."))
        Dim report As String = File.ReadAllText(Directory.GetFiles(Path.Combine(service.Data, "Reports")).Single())
        Assert.Contains("Object reference not set to an instance of an object.", report)
    End Sub

End Class
