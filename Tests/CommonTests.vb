' Exercises the common library through xUnit facts: filter conditions are turned into text and run
' through DataTable.Select, an encrypted licence file is written and then read back, a cache and a
' worker manager are driven from other threads, and a file watcher is checked for the events it
' raises. Each fact builds its own data, temporary folder or fake pane, so no fact depends on
' another. The only shared state is the static state of the license manager and of
' ThreadManager.WorkerCount, which the facts reset or compare against before and after.
Imports System.IO
Imports Obtavo.Common
Imports Xunit

Public Class CommonTests

    ''' <summary>
    ''' Holds three rows with ids 1 to 3, so that each filter's expected id set is easy to work out.
    ''' </summary>
    Private Shared Function CreateTable() As DataTable
        Dim table As New DataTable("Info")
        table.Columns.Add("EntityId", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Created", GetType(Date))
        table.Rows.Add(1, "O'Brien", New Date(2026, 1, 10))
        table.Rows.Add(2, "Smith", New Date(2026, 3, 5))
        ' The third row has no name, so an "Is NULL" test can match only id 3.
        table.Rows.Add(3, DBNull.Value, New Date(2026, 6, 1))
        Return table
    End Function

    Private Shared Function Ids(ByVal rows() As DataRow) As String
        ' Turns the selected rows into sorted, comma-joined ids, so a result does not depend on
        ' row order. For example, rows 3 and 1 both give "1,3".
        Return String.Join(",", rows.Select(Function(r) CStr(r("EntityId"))).OrderBy(Function(s) s))
    End Function

    <Fact>
    Public Sub FilterConditionSelectsRowsOfDataTable()
        Dim table As DataTable = CreateTable()

        ' Or-chain built from an empty filter, as GenericDBManager gathers ids.
        Dim anyOf As New FilterCondition()
        anyOf.Append(FilterCondition.LogicalCondition.Or, New FilterCondition("EntityId", FilterCondition.EqualityCondition.EqualTo, 1))
        anyOf.Append(FilterCondition.LogicalCondition.Or, New FilterCondition("EntityId", FilterCondition.EqualityCondition.eq, 3))
        ' The two Or terms pick ids 1 and 3; the second term uses a different member name for the
        ' same equality.
        Assert.Equal("1,3", Ids(table.Select(anyOf.ToString)))

        ' And binds the whole or-chain, not only its last term.
        Dim both As New FilterCondition(anyOf, FilterCondition.LogicalCondition.And, _
            New FilterCondition("Name", FilterCondition.EqualityCondition.[Is], "NULL"))
        ' With correct grouping the filter is (1 or 3) and the name is null, which gives "3". If
        ' And bound only the last term, the filter would be 1 or (3 and null), which gives "1,3".
        Assert.Equal("3", Ids(table.Select(AsString(both))))

        ' A quote inside a string argument.
        Dim quoted As New FilterCondition("Name", FilterCondition.EqualityCondition.Equals, FilterCondition.CreateStringArgument("O'Brien"))
        ' The apostrophe must come out escaped in the filter text, or DataTable.Select fails to
        ' parse it.
        Assert.Equal("1", Ids(table.Select(quoted.AsString)))
        ' The String() form the collections pass, and a missing condition that changes nothing.
        Dim listed As New FilterCondition("Name", FilterCondition.EqualityCondition.In, FilterCondition.CreateStringArgument(New String() {"O'Brien", "Smith"}))
        ' Appending Nothing must return a condition whose text still selects ids 1 and 2.
        Assert.Equal("1,2", Ids(table.Select(listed.Append(Nothing).ToString)))

        ' Dates: a Date value, and the ISO text WorkOrderEntity passes.
        Dim after As New FilterCondition("Created", FilterCondition.EqualityCondition.GreaterThan, New Date(2026, 3, 5))
        ' The comparison is strictly greater than the second row's date, so only id 3 passes.
        Assert.Equal("3", Ids(table.Select(after.ToString)))
        Dim since As New FilterCondition("Created", FilterCondition.EqualityCondition.EqualOrGreaterThan, _
            FilterCondition.CreateDateTimeArgument(New String() {"2026-03-05T00:00:00.000"}))
        ' The ISO text marks the same day as the second row, and the comparison includes equality,
        ' so ids 2 and 3 both pass.
        Assert.Equal("2,3", Ids(table.Select(since.ToString)))

        ' In-lists with and without their parentheses.
        Assert.Equal("1,2", Ids(table.Select(New FilterCondition("EntityId", FilterCondition.EqualityCondition.IsIn, "1,2").ToString)))
        ' "(1,2)" already has its parentheses and must not be wrapped again; excluding 1 and 2
        ' leaves 3.
        Assert.Equal("3", Ids(table.Select(New FilterCondition("EntityId", FilterCondition.EqualityCondition.IsNotIn, "(1,2)").ToString)))
    End Sub

    <Fact>
    Public Sub LicenceFileWrittenEncryptedIsReadBack()
        ' A new GUID folder keeps the licence file apart from any real one and from runs in
        ' parallel.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "obtavo-lic-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            ' Written as RegistrationPane writes it: encrypted UTF-8 text.
            Dim xml As String = "<License><Customer CustomerId=""42"" Name=""Ärger &amp; Co""/></License>"
            Dim enc As EncryptionManager = New SimpleEncryptionManager
            Dim cipher As String = enc.Encrypt(xml)
            ' The text must not appear as plain text, which shows that the output really is
            ' ciphered.
            Assert.DoesNotContain("Customer", cipher)
            ' UTF-8 is given because the customer name has a non-ASCII letter, and that letter has
            ' to survive the round trip.
            File.WriteAllText(Path.Combine(folder, GenericLicenseManager.LICENSE_FileName), cipher, System.Text.Encoding.UTF8)

            GenericLicenseManager.AppStartPath = folder
            ' The manager keeps the file it found first (the program sets its path once, at start); other tests may have read one.
            GetType(GenericLicenseManager).GetField("_FileInfo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
            ' Reading CustomerId makes the manager find, decrypt and parse the file in the folder;
            ' "42" is the attribute written above.
            Assert.Equal("42", GenericLicenseManager.CustomerId)
            ' Decrypting the cipher must give back the exact XML that was written.
            Assert.Equal(xml, New SimpleEncryptionManager().Decrypt(cipher))
        Finally
            ' Deletes the folder recursively, even when an assertion fails.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AValueCachedAgainOnAnotherThreadIsReadBack()
        ' As the permissions cache is filled: the roles of an entity type are stored by whichever thread loads it.
        Dim cache As New Cache()
        cache.Add("7", New String() {"Admin"})
        Dim read As Object = Nothing
        ' The second Add with the same key runs on another thread; the test expects it to replace
        ' the value, not to block or throw.
        Dim other As New Threading.Thread(Sub()
                                              cache.Add("7", New String() {"Admin", "Clerk"})
                                              read = cache.GetItem("7")
                                          End Sub)
        other.IsBackground = True
        other.Start()
        ' The timeout turns a deadlock into a failed assertion, and IsBackground keeps a stuck
        ' thread from holding the process open.
        Assert.True(other.Join(5000), "the other thread still waits for the cached item")
        Assert.Equal(New String() {"Admin", "Clerk"}, CType(read, String()))
    End Sub

    ''' <summary>
    ''' Stands in for a progress bar control that refuses a call from a thread that does not own it.
    ''' </summary>
    Private Class CrossThreadProgress
        Implements IProgrssBarIndicator
        Public Sub StartProgressBar() Implements IProgrssBarIndicator.StartProgressBar
            Throw New InvalidOperationException("Cross-thread operation not valid")
        End Sub
        Public Sub StopProgressBarCallBack() Implements IProgrssBarIndicator.StopProgressBarCallBack
        End Sub
    End Class

    <Fact>
    Public Sub AWorkerThatCannotStartReportsItAndLeavesTheCountAsItWas()
        ' As a pane starts its load with a progress bar that refuses a call from another thread.
        Dim before As Integer = ThreadManager.WorkerCount
        Dim caught As Exception = Nothing
        Dim caller As New Threading.Thread(Sub()
                                               Try
                                                   ' Passes no pane; the progress bar's exception must
                                                   ' reach the caller and leave WorkerCount unchanged.
                                                   ThreadManager.ThreadStart(Nothing, New CrossThreadProgress, Sub(a() As Object)
                                                                                                              End Sub, Nothing)
                                               Catch ex As Exception
                                                   caught = ex
                                                   ' A ThreadAbortException is raised again at the end
                                                   ' of the catch unless it is reset, so resetting it
                                                   ' lets the thread end normally for Join.
                                                   If TypeOf ex Is Threading.ThreadAbortException Then Threading.Thread.ResetAbort()
                                               End Try
                                           End Sub)
        caller.IsBackground = True
        caller.Start()
        Assert.True(caller.Join(5000))
        Assert.IsType(Of InvalidOperationException)(caught)
        Assert.Equal(before, ThreadManager.WorkerCount)
    End Sub

    ''' <summary>A pane as ThreadStart meets it: its validator and the main window's progress bar.</summary>
    Private Class LoadingPane
        Implements IValidatorPane, IProgrssBarIndicator
        ''' <summary>
        ''' Count backs ThreadsCount. Stopped counts the calls to StopProgressBarCallBack, which
        ''' arrive on another thread and so use Interlocked.
        ''' </summary>
        Public Count As Integer, Stopped As Integer
        Public Function ValidatePane() As Boolean Implements IValidatorPane.ValidatePane
            Return True
        End Function
        Public Property ThreadsCount() As Integer Implements IValidatorPane.ThreadsCount
            Get
                Return Count
            End Get
            Set(ByVal value As Integer)
                Count = value
            End Set
        End Property
        Public Sub StartProgressBar() Implements IProgrssBarIndicator.StartProgressBar
        End Sub
        Public Sub StopProgressBarCallBack() Implements IProgrssBarIndicator.StopProgressBarCallBack
            Threading.Interlocked.Increment(Stopped)
        End Sub
    End Class

    <Fact>
    Public Sub AFailedBindStillEndsTheLoadsCountsAndProgressBar()
        ' A pane's bind that fails on the pool thread: its window is gone (invalid operation), or the data did not come.
        For Each failure As Exception In New Exception() {New InvalidOperationException("Invoke or BeginInvoke cannot be called on a control until the window handle has been created."), New NullReferenceException()}
            Dim before As Integer = ThreadManager.WorkerCount
            Dim pane As New LoadingPane
            ThreadManager.ThreadStart(pane, pane, Sub(a() As Object)
                                                  End Sub, Sub(i)
                                                               ' This is the bind delegate. It throws on the
                                                               ' worker, after the load delegate has already
                                                               ' finished.
                                                               Throw failure
                                                           End Sub, Nothing)
            Dim until As Date = Date.Now.AddSeconds(5)
            ' Polls for up to five seconds until the stop callback runs, rather than waiting on a
            ' signal.
            While pane.Stopped = 0 AndAlso Date.Now < until
                Threading.Thread.Sleep(10)
            End While
            Assert.Equal(1, pane.Stopped)
            ' The pane's thread count must come back to zero, and the stop callback must run once
            ' even though the bind failed.
            Assert.Equal(0, pane.ThreadsCount)
            Assert.Equal(before, ThreadManager.WorkerCount)
        Next
    End Sub

    <Fact>
    Public Sub AFileWatcherRaisesOnlyTheStimuliItWatches()
        ' As the program watches its message file; the file is there before the watch starts.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "obtavo-watch-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, "WMSmart.msg")
        IO.File.WriteAllText(file, "")
        ' The handler runs on the watcher's thread, so the list is locked both when it is filled
        ' and when it is read.
        Dim raised As New List(Of GenericWatcher.WatcherStimuli)
        Dim watcher As New FileWatcher()
        Try
            AddHandler watcher.WatcherEvoked, Sub(sender As Object, e As WatcherEventArgs)
                                                  SyncLock raised
                                                      raised.Add(e.Stimuli)
                                                  End SyncLock
                                              End Sub
            watcher.Filter = "WMSmart.msg"
            watcher.Path = folder
            ' Removing a stimulus that is not watched leaves the watch as it was.
            watcher.AddStimulus(GenericWatcher.WatcherStimuli.Created)
            watcher.RemoveStimulus(GenericWatcher.WatcherStimuli.Deleted)
            ' The stimuli behave as flags: removing Deleted, which was never added, leaves only
            ' Created.
            Assert.Equal(GenericWatcher.WatcherStimuli.Created, watcher.WatchStimuli)
            watcher.RemoveStimulus(GenericWatcher.WatcherStimuli.Created)
            watcher.AddStimulus(GenericWatcher.WatcherStimuli.Changed)

            ' Watching only Changed: a write is reported once, the file's deletion is not.
            IO.File.AppendAllText(file, "ACTIVATE" & Environment.NewLine)
            Dim until As Date = Date.Now.AddSeconds(5)
            ' Waits for up to five seconds for the first Changed event after the append.
            While raised.Count = 0 AndAlso Date.Now < until
                Threading.Thread.Sleep(50)
            End While
            ' The pause lets any duplicate Changed events arrive, so the assertion can see them.
            ' The pause after the delete does the same for a Deleted event that should not be
            ' raised.
            Threading.Thread.Sleep(1500)
            IO.File.Delete(file)
            Threading.Thread.Sleep(2500)
            SyncLock raised
                Assert.Equal(New GenericWatcher.WatcherStimuli() {GenericWatcher.WatcherStimuli.Changed}, raised.ToArray())
            End SyncLock
        Finally
            ' The watcher is disposed before the folder is deleted, so the watch on the folder
            ' ends first.
            watcher.Dispose()
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
