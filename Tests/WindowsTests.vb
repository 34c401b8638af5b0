Imports Obtavo.Windows.Forms.Panes
Imports Xunit

''' <summary>
''' The program opens its panes by class name (GenericPane.CreatePane), each with its designer's resources; a pane binds
''' its data in the data managers' cache, which the stand-in's settings set up.
''' </summary>
<Collection("Data service stand-in")>
Public Class WindowsTests

    <Fact>
    Public Sub PanesOpenByTheNamesTheProgramUses()
        For Each name As String In New String() {"Obtavo.Windows.Forms.Panes.HelpAbout", "Obtavo.Windows.Forms.Panes.RegistrationPane",
                                                 "Obtavo.Windows.Forms.Panes.LoginPane", "Obtavo.Windows.Forms.Panes.ItemColorPicker",
                                                 "Obtavo.Windows.Forms.Panes.InventoryManagementPane", "Obtavo.Windows.Forms.Panes.WorkOrderAddEditPane"}
            Using pane As GenericPane = GenericPane.CreatePane(name, Nothing)
                Assert.Equal(name, pane.GetType().FullName)
            End Using
        Next
    End Sub

    ' A pane whose data retrieval on the worker fails, as it does when the server cannot be reached.
    Private Class UnreachablePane
        Inherits GenericPane
        Public Bound As Boolean
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            Throw New Net.WebException("Unable to connect to the remote server")
        End Sub
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Bound = True
        End Sub
    End Class

    <Fact>
    Public Sub ARefreshWhoseRetrieveFailsShowsTheErrorAndBindsNothing()
        Dim shown As Exception = Nothing
        Dim handler As New Threading.ThreadExceptionEventHandler(Sub(sender, e) shown = e.Exception)
        StandIn.RunAsProgram(
            Sub()
                AddHandler Application.ThreadException, handler
                Try
                    Using pane As New UnreachablePane()
                        pane.RefreshData()
                        Dim until As Date = Date.Now.AddSeconds(30)
                        While (Not pane.Enabled OrElse pane.ThreadsCount > 0) AndAlso Date.Now < until
                            Application.DoEvents()
                            Threading.Thread.Sleep(10)
                        End While
                        Assert.True(pane.Enabled)
                        Assert.False(pane.Bound)
                    End Using
                Finally
                    RemoveHandler Application.ThreadException, handler
                End Try
            End Sub)
        Assert.IsType(Of Net.WebException)(shown)
    End Sub

End Class
