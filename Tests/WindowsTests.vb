Imports Obtavo.Windows.Forms.Panes
Imports Xunit

''' <summary>
''' The program opens its panes by class name (GenericPane.CreatePane), each with its designer's resources.
''' </summary>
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

End Class
