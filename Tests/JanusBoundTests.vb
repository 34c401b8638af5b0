Imports Janus.Windows.UI.CommandBars
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

''' <summary>
''' Jobs whose rules sit in the program's panes and controls, reached through the bars and grids they are shown on.
''' They run beside WindowsTests, not at the same time: panes read the installed printers when they are made, and
''' Mono's printer list is not safe to fill from two threads at once.
''' </summary>
<Collection("Test collection for Obtavo.Tests.WindowsTests")>
Public Class JanusBoundTests

    Friend Shared Function FindBar(ByVal parent As Control, ByVal name As String) As UICommandBar
        For Each c As Control In parent.Controls
            If TypeOf c Is UICommandBar AndAlso c.Name = name Then Return CType(c, UICommandBar)
            Dim found As UICommandBar = FindBar(c, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Friend Shared Function Entry(ByVal items As ToolStripItemCollection, ByVal key As String) As ToolStripMenuItem
        For Each item As ToolStripItem In items
            If TypeOf item.Tag Is UICommand AndAlso CType(item.Tag, UICommand).Key = key AndAlso TypeOf item Is ToolStripMenuItem Then Return CType(item, ToolStripMenuItem)
            If TypeOf item Is ToolStripDropDownItem Then
                Dim found As ToolStripMenuItem = Entry(CType(item, ToolStripDropDownItem).DropDownItems, key)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Post's entries on the pending work orders' bar switch the post mode; choosing the mode already chosen keeps it.</summary>
    <Fact>
    Public Sub PostEntriesOfTheWorkOrderBarSwitchThePostMode()
        Using pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.WorkOrderViewPane", Nothing)
            ' The broadcaster the program hands a pane it opens; Dispose unhooks it.
            pane.SetBroadcaster(New Obtavo.Windows.Forms.TaskBroadcaster(Obtavo.BusinessLogic.MessageInterpreter.Interperter))
            Dim bar As UICommandBar = FindBar(pane, "WorkOrderCommandBar")
            Dim withPrint As ToolStripMenuItem = Entry(bar.Items, "CommandPostWithPrint")
            Dim noPrint As ToolStripMenuItem = Entry(bar.Items, "CommandPostNoPrint")
            Assert.True(noPrint.Checked)
            Assert.False(withPrint.Checked)

            withPrint.PerformClick()
            Assert.True(Entry(bar.Items, "CommandPostWithPrint").Checked)
            Assert.False(Entry(bar.Items, "CommandPostNoPrint").Checked)

            Entry(bar.Items, "CommandPostWithPrint").PerformClick()
            Assert.True(Entry(bar.Items, "CommandPostWithPrint").Checked)

            Entry(bar.Items, "CommandPostNoPrint").PerformClick()
            Assert.True(Entry(bar.Items, "CommandPostNoPrint").Checked)
            Assert.False(Entry(bar.Items, "CommandPostWithPrint").Checked)
        End Using
    End Sub

    Public Class Person
        Public Property Name As String
        Public Property Status As Version
    End Class

    ''' <summary>
    ''' The grid shows "No entries available" only while it has no rows, also when its LoadingRow writes display
    ''' text into a cell named like a typed member, as the users and roles lists do with their status.
    ''' </summary>
    <Fact>
    Public Sub GridShowsItsEmptyMessageOnlyWithoutRows()
        Using grid As New Obtavo.Windows.Forms.DataGrid()
            grid.EmptyMessage = "No entries available"
            AddHandler grid.LoadingRow, Sub(sender, e) e.Row.Cells("status").Value = "Active"
            grid.DataSource = New List(Of Person) From {New Person With {.Name = "admin"}, New Person With {.Name = "clerk"}}
            Assert.Equal(2, grid.RowCount)
            Assert.False(grid.ShowEmptyMessage)

            grid.DataSource = New List(Of Person)()
            Assert.True(grid.ShowEmptyMessage)
        End Using
    End Sub

End Class
