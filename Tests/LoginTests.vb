Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports Obtavo.BusinessLogic
Imports Xunit

' The login job through the program's own classes, against the data service stand-in this test starts
' (its settings go under the registry key that Tests/App.config names as RegPath).
Public Class LoginTests

    <Fact>
    Public Sub LogInRefusesAWrongPasswordThenLoadsTheUsersAccountAndModulesAndSavesGetNewIds()
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
        Dim data As String = Path.Combine(Path.GetTempPath(), "obtavo-login-" & Guid.NewGuid().ToString("N"))
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim service As Process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" http://localhost:{2}/",
            Path.Combine(root, "stubs", "DataService", "bin", "Release", "Obtavo.DataService.exe"), data, port)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim key As String = CStr(Obtavo.Common.Basic.AppConfig.GetValue(Nothing, "RegPath"))
        Try
            Using settings As RegistryKey = Registry.LocalMachine.CreateSubKey(key)
                For Each value As String() In {({"DBProvider", "WebService"}), ({"DBMachineName", "localhost"}), ({"DBPort", CStr(port)}), ({"FilePath", data & "/"}),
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

            ' The program logs in on its own (non-pool) thread: a pool thread gets a new data manager at every use.
            Dim failure As Exception = Nothing
            Dim ui As New Threading.Thread(
                Sub()
                    Try
                        Dim login As LoginManager = LoginManager.CurrentLogin
                        Assert.False(login.LogIn("admin", "wrong", False))
                        Assert.True(login.LogIn("admin", "admin", False))
                        Dim user As UserEntity = UserEntity.CurrentUser
                        Assert.Equal("admin", user.Name)
                        Assert.Equal("Main Account", user.Owners(0).Name)
                        Assert.True(user.OwnerModules.Contains("Order Management"))
                        Assert.True(user.AdminModules.Count > 0)

                        ' A new entity's save comes back with the id the service gave it.
                        Dim unit As New LengthUnitEntity(user.Owners(0))
                        unit.Name = "Yard"
                        Assert.True(unit.Update())
                        Assert.True(unit.Id > 0)
                    Catch ex As Exception
                        failure = ex
                    End Try
                End Sub)
            ui.Start()
            ui.Join()
            If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Finally
            If Not service.HasExited Then service.Kill()
            Registry.LocalMachine.DeleteSubKeyTree(key, False)
            Registry.Users.DeleteSubKeyTree(key, False)
            If Directory.Exists(data) Then Directory.Delete(data, True)
        End Try
    End Sub

End Class
