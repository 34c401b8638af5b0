Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes
Imports Xunit

' Faults under most jobs: a pane closing from its own Close, and entity getters the lists read.
<Collection("Data service stand-in")>
Public Class SharedFaultsTests

    ''' <summary>
    ''' As MainAppForm.OpenPane opens a pane and as its Close button closes it (PerformClosePane); the
    ''' broadcaster's messages are answered here as TaskForm shows them.
    ''' </summary>
    <Fact>
    Public Sub APaneClosesFromItsOwnCloseAskingFirstWhenModified()
        Dim b As New TaskBroadcaster(MessageInterpreter.Interperter)
        Dim asked As New List(Of String)
        Dim answer As DialogResult = DialogResult.No
        AddHandler b.BroadcastMessage, Sub(s, e)
                                           asked.Add(e.Title)
                                           e.Result = answer
                                       End Sub
        Dim closed As New List(Of String)
        AddHandler b.Broadcast, Sub(s, e) If e.TaskState = TaskBroadcaster.TaskState.Closing Then closed.Add(e.Task.TaskIdentifier)

        Dim list As New GenericPane With {.IsAsyncMethod = False}
        list.SetBroadcaster(b)
        Assert.True(b.Request(list, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Dim editor As New GenericPane With {.IsAsyncMethod = False}
        editor.SetBroadcaster(b)
        Assert.True(b.Request(editor, Nothing, Nothing, TaskBroadcaster.TaskState.Edit))

        ' Modified: the close asks, and No keeps the pane open and edited.
        editor.IsModified = True
        Assert.False(editor.PerformClosePane())
        Assert.Equal("Close Window", asked.Single())
        Assert.False(editor.IsDisposed)
        Assert.True(b.IsOnEditStack(editor))
        answer = DialogResult.Yes
        Assert.True(editor.PerformClosePane())
        Assert.True(editor.IsDisposed)
        Assert.Equal(0, b.EditStack.Count)

        ' Unmodified: closes without asking and leaves the broadcaster, so Close all meets only the rest.
        asked.Clear()
        Dim other As New GenericPane With {.IsAsyncMethod = False}
        other.SetBroadcaster(b)
        Assert.True(b.Request(other, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Assert.True(other.PerformClosePane())
        Assert.Empty(asked)
        Assert.True(other.IsDisposed)
        closed.Clear()
        Assert.True(b.Request(list, Nothing, Nothing, TaskBroadcaster.TaskState.Unload))
        Assert.Equal(New String() {list.TaskIdentifier}, closed)
    End Sub

    ''' <summary>
    ''' The pending lists read these getters for every row: a work order without items counts 0, and a cycle
    ''' count or an asset without a warehouse or account gives an empty name.
    ''' </summary>
    <Fact>
    Public Sub ListGettersReadRowsWithoutItemsWarehouseOrAccount()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                Dim owner As OwnerEntity = UserEntity.CurrentUser.Owners(0)
                Assert.Equal(0, New WorkOrderEntity(owner).Quantity)

                Dim count As New CycleCountingEntity
                Assert.Equal(String.Empty, count.LocationName)
                Assert.Equal(String.Empty, count.AccountName)
                count.Warehouse = New WarehouseEntity With {.Name = "North"}
                count.Account = owner
                Assert.Equal("North", count.LocationName)
                Assert.Equal("Main Account", count.AccountName)

                Assert.Equal(String.Empty, New AssetEntity(ManagerEntity.CurrentManager).LocationName)
            End Sub)
    End Sub

End Class
