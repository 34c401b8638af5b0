Imports System.Diagnostics
Imports System.IO
Imports Microsoft.Win32
Imports Obtavo.BusinessLogic
Imports Xunit

' Collections run one after another: Mono's runtime has crashed (SIGSEGV) loading assemblies for several at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helper: one data service stand-in for the whole run, shared by the collection "Data service stand-in" as one
' program shares one database (the client's cache lives as long as the process), on the port Tests/App.config names
' for the version and feedback services, with the client's settings under the registry key that Tests/App.config
' names as RegPath. Tests count only what they add.
Public Class StandIn
    Implements IDisposable

    Public Const Port As Integer = 31419
    Public ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "obtavo-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Service As Process
    Private ReadOnly Key As String = CStr(Obtavo.Common.Basic.AppConfig.GetValue(Nothing, "RegPath"))

    Public Sub New()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
        Using settings As RegistryKey = Registry.LocalMachine.CreateSubKey(Key)
            For Each value As String() In {({"DBProvider", "WebService"}), ({"DBMachineName", "localhost"}), ({"DBPort", CStr(Port)}), ({"FilePath", Data & "/"}),
                    ({"SchemasPath", Path.Combine(root, "Obtavo.Windows", "Schemas") & "/"}), ({"EntitySchemasPath", Path.Combine(root, "Obtavo.Windows", "Schemas") & "/"})}
                settings.SetValue(value(0), value(1))
            Next
            settings.SetValue("AccessMode", 1)
        End Using
        ' The service says where it listens once it does; while another run holds the port it ends, and is started again.
        For attempt As Integer = 1 To 60
            Service = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" http://localhost:{2}/",
                Path.Combine(root, "stubs", "DataService", "bin", "Release", "Obtavo.DataService.exe"), Data, Port)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            If Service.StandardOutput.ReadLine() IsNot Nothing Then Exit For
            Threading.Thread.Sleep(1000)
        Next
        If Service.HasExited Then Throw New InvalidOperationException("The data service stand-in did not start on port " & Port)
        Service.StandardOutput.BaseStream.CopyToAsync(Stream.Null)
        ' The data managers' shared queue timer stops as the test domain unloads: Mono then aborts the domain's timer
        ' thread, and an abort that lands while it sorts its timers reaches the runner's unhandled-exception handler,
        ' whose exit waits on the unload for good (the run hung after "Finished").
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() CType(GetType(Obtavo.DataAccess.GenericDBManager).GetField("ExecuteQueTimer",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Timers.Timer).Stop()
        ' The first database holds neither a manager nor an account: the tests' own are made as the Quick Setup Guide's
        ' first and third steps make them (WarehouseManagerPane, InventoryOwnerPane saves), the account for its user.
        RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim country As CountryEntity = CountryEntity.GetCountries().Cast(Of CountryEntity)().First(Function(c) c.Description = "United States")
                Dim manager As New ManagerEntity()
                manager.Name = "Main Business"
                manager.RealIdentity.MailingAddress = New AddressEntity With {.Address = "1 Main Street", .City = "Springfield", .ZipCode = "12345", .Country = country}
                Assert.True(manager.Update())
                Dim account As New OwnerEntity()
                account.Name = "Main Account"
                account.RealIdentity.MailingAddress = New AddressEntity With {.Address = "7 Harbor Way", .City = "Springfield", .ZipCode = "12345", .Country = country}
                Assert.True(account.Update())
                UserEntity.CurrentUser.Owners.Add(New OwnerEntity(account.Id))
                UserEntity.CurrentUser.Owners.Update()
            End Sub)
    End Sub

    ' The program logs in and out on its one thread: its user goes from one run to the next.
    Private Shared User As System.Security.Principal.IPrincipal

    ''' <summary>Runs the steps on a thread of their own, as the program does (a pool thread gets a new data manager at every use).</summary>
    Public Shared Sub RunAsProgram(ByVal steps As Action)
        Dim failure As Exception = Nothing, busy As Integer = BusyWorkers()
        Dim ui As New Threading.Thread(
            Sub()
                If User IsNot Nothing Then Threading.Thread.CurrentPrincipal = User
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                End Try
                ' A pane's worker still running binds on this thread (Control.Invoke): it is served before the thread ends, or the
                ' worker waits for ever and the run's unload with it.
                Dim until As Date = Date.Now.AddSeconds(10)
                While BusyWorkers() > busy AndAlso Date.Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                End While
                User = Threading.Thread.CurrentPrincipal
            End Sub)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Function BusyWorkers() As Integer
        Dim most, free, ports As Integer
        Threading.ThreadPool.GetMaxThreads(most, ports)
        Threading.ThreadPool.GetAvailableThreads(free, ports)
        Return most - free
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Service.HasExited Then Service.Kill()
        Service.WaitForExit()
        Registry.LocalMachine.DeleteSubKeyTree(Key, False)
        Registry.Users.DeleteSubKeyTree(Key, False)
        If Directory.Exists(Data) Then Directory.Delete(Data, True)
    End Sub

End Class

' The stand-in's tests share it, the registry key and the program's singletons: they run one at a time.
<CollectionDefinition("Data service stand-in", DisableParallelization:=True)>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandIn)
End Class

' Test helper: the SMTP stand-in (stubs/Smtp) on a free localhost port, keeping its mail in a folder of its own.
Public Class SmtpStandIn
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "obtavo-mail-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer
    Private ReadOnly Smtp As Process

    Public Sub New()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Smtp = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" {2}",
            Path.Combine(root, "stubs", "Smtp", "bin", "Release", "Obtavo.Smtp.exe"), Folder, Port)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Smtp.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Smtp.HasExited Then Smtp.Kill()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

End Class
