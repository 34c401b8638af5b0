Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports Xunit

' Test helper: the data service stand-in on its own data folder (a free port unless one is given), with the
' client's settings under the registry key that Tests/App.config names as RegPath, as LoginTests does.
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "obtavo-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Service As Process
    Private ReadOnly Key As String = CStr(Obtavo.Common.Basic.AppConfig.GetValue(Nothing, "RegPath"))

    Public Sub New()
        Me.New(0)
    End Sub

    Public Sub New(ByVal port As Integer)
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
        If port = 0 Then
            Dim free As New TcpListener(IPAddress.Loopback, 0)
            free.Start()
            port = CType(free.LocalEndpoint, IPEndPoint).Port
            free.Stop()
        End If
        Service = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" http://localhost:{2}/",
            Path.Combine(root, "stubs", "DataService", "bin", "Release", "Obtavo.DataService.exe"), Data, port)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Using settings As RegistryKey = Registry.LocalMachine.CreateSubKey(Key)
            For Each value As String() In {({"DBProvider", "WebService"}), ({"DBMachineName", "localhost"}), ({"DBPort", CStr(port)}), ({"FilePath", Data & "/"}),
                    ({"SchemasPath", Path.Combine(root, "004_ObtavoWindows", "Schemas") & "/"}), ({"EntitySchemasPath", Path.Combine(root, "004_ObtavoWindows", "Schemas") & "/"})}
                settings.SetValue(value(0), value(1))
            Next
            settings.SetValue("AccessMode", 0)
        End Using
        For i As Integer = 1 To 100
            Try
                Using client As New TcpClient("localhost", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ' The program logs in and out on its one thread: its user goes from one run to the next.
    Private Shared User As System.Security.Principal.IPrincipal

    ''' <summary>Runs the steps on a thread of their own, as the program does (a pool thread gets a new data manager at every use).</summary>
    Public Shared Sub RunAsProgram(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                If User IsNot Nothing Then Threading.Thread.CurrentPrincipal = User
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                End Try
                User = Threading.Thread.CurrentPrincipal
            End Sub)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Service.HasExited Then Service.Kill()
        Service.WaitForExit()
        Registry.LocalMachine.DeleteSubKeyTree(Key, False)
        Registry.Users.DeleteSubKeyTree(Key, False)
        If Directory.Exists(Data) Then Directory.Delete(Data, True)
    End Sub

End Class

' The stand-in's tests share the registry key, the port and the program's singletons: they run one at a time.
<CollectionDefinition("Data service stand-in", DisableParallelization:=True)>
Public Class StandInCollection
End Class
