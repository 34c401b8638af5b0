' Tests TaskBroadcaster, TextBoxValidator and several of the library's controls without the main
' application. A fresh broadcaster per test receives Request calls from Listener controls; a
' Recorder logs every broadcast as a state number and task identifier, and answers each question
' with a DialogResult the test chooses. The validator tests reset every rule for each control
' first, then enable the rules under test. The control tests show a real form and call protected
' Control handlers through reflection to replay mouse and key input in a fixed order.
Imports Obtavo.Windows.Forms
Imports Xunit

Public Class WindowsFormsTests

#Region " TaskBroadcaster "

    ''' <summary>A task as panes are: a control that implements ITaskListener.</summary>
    Private Class Listener
        Inherits Control
        Implements ITaskListener

        ''' <summary>
        ''' Backing fields for ITaskListener. Only _Modified and _Broadcaster change after
        ''' construction, _Broadcaster through SetBroadcaster.
        ''' </summary>
        Private _Id As String
        Private _Parent As ITaskListener
        Private _Editable As Boolean
        Private _Modified As Boolean
        Private _Broadcaster As TaskBroadcaster

        ''' <summary>
        ''' A parent makes this a child task: the tests expect a child of the edited task to be
        ''' allowed to edit, and a child of a modal task to be allowed to run.
        ''' </summary>
        Sub New(ByVal id As String, Optional ByVal parent As ITaskListener = Nothing, Optional ByVal editable As Boolean = False)
            _Id = id
            _Parent = parent
            _Editable = editable
        End Sub

        Public ReadOnly Property TaskIdentifier() As String Implements ITaskListener.TaskIdentifier
            Get
                Return _Id
            End Get
        End Property
        Public ReadOnly Property ParentTask() As ITaskListener Implements ITaskListener.ParentTask
            Get
                Return _Parent
            End Get
        End Property
        Public ReadOnly Property IsEditable() As Boolean Implements ITaskListener.IsEditable
            Get
                Return _Editable
            End Get
        End Property
        Public ReadOnly Property IsPane() As Boolean Implements ITaskListener.IsPane
            Get
                ' Every Listener claims to be a pane, as the panes it imitates do.
                Return True
            End Get
        End Property
        Public ReadOnly Property Broadcaster() As TaskBroadcaster Implements ITaskListener.Broadcaster
            Get
                Return _Broadcaster
            End Get
        End Property
        Public Property IsModified() As Boolean Implements ITaskListener.IsModified
            Get
                Return _Modified
            End Get
            Set(ByVal value As Boolean)
                _Modified = value
            End Set
        End Property
        Public Sub SetBroadcaster(ByVal broadcaster As TaskBroadcaster, ByVal ParamArray loadArgs() As Object) Implements ITaskListener.SetBroadcaster
            ' The load arguments are ignored; only the broadcaster handed over is kept.
            _Broadcaster = broadcaster
        End Sub
    End Class

    ''' <summary>Records every broadcast as "State:TaskId" and answers messages with Answer.</summary>
    Private Class Recorder
        ''' <summary>
        ''' Log holds one "number:identifier" entry per Broadcast in arrival order; Messages holds
        ''' the title of each question asked.
        ''' </summary>
        Public ReadOnly Log As New List(Of String)
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>
        ''' Read on every question rather than copied at construction, so a test can change the
        ''' answer between requests.
        ''' </summary>
        Public Answer As DialogResult = DialogResult.None

        Sub New(ByVal b As TaskBroadcaster)
            AddHandler b.Broadcast, Sub(s, e) Log.Add(CInt(e.TaskState) & ":" & e.Task.TaskIdentifier)
            ' Writing e.Result is how the broadcaster receives the answer to its question.
            AddHandler b.BroadcastMessage, Sub(s, e)
                                               Messages.Add(e.Title)
                                               e.Result = Answer
                                           End Sub
        End Sub

        ''' <summary>
        ''' Builds an entry in exactly the form the Broadcast handler logs, so expected arrays
        ''' compare with Log element by element.
        ''' </summary>
        Public Shared Function Entry(ByVal state As TaskBroadcaster.TaskState, ByVal id As String) As String
            Return CInt(state) & ":" & id
        End Function
    End Class

    Private Shared Function NewBroadcaster() As TaskBroadcaster
        ' A new broadcaster per test keeps registered tasks and the edit stack from leaking
        ' between tests.
        Return New TaskBroadcaster(Obtavo.BusinessLogic.MessageInterpreter.Interperter)
    End Function

    <Fact>
    Public Sub OpeningPanesRegistersThemAndClosingBringsTheLastActiveForward()
        Dim b As TaskBroadcaster = NewBroadcaster()
        Dim r As New Recorder(b)
        Dim a As New Listener("A"), c As New Listener("C")

        ' As MainAppForm.OpenPane asks: Run, which the pane sees as Loading, then MakingActive,
        ' the others' Closed (hide) and ManualRefresh.
        Assert.True(b.Request(a, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Assert.Equal(New String() {Recorder.Entry(TaskBroadcaster.TaskState.Loading, "A"), Recorder.Entry(TaskBroadcaster.TaskState.MakingActive, "A"), _
                                   Recorder.Entry(TaskBroadcaster.TaskState.Closed, "A"), Recorder.Entry(TaskBroadcaster.TaskState.ManualRefresh, "A")}, r.Log)

        ' C is opened so that closing it has an earlier active pane, A, to return to.
        Assert.True(b.Request(c, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        ' Cleared so that only the broadcasts caused by closing C are compared.
        r.Log.Clear()
        Assert.True(b.Request(c, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        ' Closing C announces Closing and then Close for C, and then brings A forward with
        ' Maximize, MinimizeAllExcept and Refresh, in that order.
        Assert.Equal(New String() {Recorder.Entry(TaskBroadcaster.TaskState.Closing, "C"), Recorder.Entry(TaskBroadcaster.TaskState.Close, "C"), _
                                   Recorder.Entry(TaskBroadcaster.TaskState.Maximize, "A"), Recorder.Entry(TaskBroadcaster.TaskState.MinimizeAllExcept, "A"), _
                                   Recorder.Entry(TaskBroadcaster.TaskState.Refresh, "A")}, r.Log)

        ' A second pane with a registered identifier is disposed; the registered one comes forward.
        Dim again As New Listener("A")
        r.Log.Clear()
        ' Open still answers True although the duplicate is disposed rather than registered.
        Assert.True(b.Request(again, Nothing, Nothing, TaskBroadcaster.TaskState.Open))
        Assert.True(again.IsDisposed)
        ' Only the first broadcast matters here: the registered A is maximized.
        Assert.Equal(Recorder.Entry(TaskBroadcaster.TaskState.Maximize, "A"), r.Log(0))
        ' Opened for edit, such a duplicate is not left on the edit stack, where it would refuse every later edit.
        Assert.True(b.Request(New Listener("A"), Nothing, Nothing, TaskBroadcaster.TaskState.Edit))
        ' No edit had been granted before, so an empty stack shows the duplicate was not pushed.
        Assert.Equal(0, b.EditStack.Count)
    End Sub

    <Fact>
    Public Sub OnlyTheEditedTaskOrItsChildMayOpenForEditAndAModifiedEditorAsksBeforeClosing()
        Dim b As TaskBroadcaster = NewBroadcaster()
        Dim r As New Recorder(b)
        Dim editor As New Listener("E", editable:=True)
        Dim child As New Listener("CH", editor)
        Dim other As New Listener("O")

        ' With nothing on the edit stack, the editable task is granted the edit.
        Assert.True(b.Request(editor, Nothing, Nothing, TaskBroadcaster.TaskState.Edit))
        ' An unrelated task is refused while E is edited, and a single "Operation Canceled"
        ' message is raised.
        Assert.False(b.Request(other, Nothing, Nothing, TaskBroadcaster.TaskState.Edit))
        Assert.Equal("Operation Canceled", r.Messages.Single())
        ' CH names E as ParentTask, so it may edit and ends up on top of the stack.
        Assert.True(b.Request(child, Nothing, Nothing, TaskBroadcaster.TaskState.Edit))
        Assert.Same(child, b.EditStack.Peek())

        ' The editor cannot close while its child is edited on top of it.
        r.Answer = DialogResult.Cancel
        ' Cancel makes sure any question raised on the way is turned down; the close is refused
        ' while CH sits above E.
        Assert.False(b.Request(editor, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        ' Closing the child takes it off the stack, leaving E on top again.
        Assert.True(b.Request(child, Nothing, Nothing, TaskBroadcaster.TaskState.Close))

        ' Modified: closes only on Yes.
        editor.IsModified = True
        r.Messages.Clear()
        r.Answer = DialogResult.No
        ' Because E is modified, exactly one "Close Window" question is asked, and No keeps E open
        ' and on the stack.
        Assert.False(b.Request(editor, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        Assert.Equal("Close Window", r.Messages.Single())
        Assert.True(b.IsOnEditStack(editor))
        r.Answer = DialogResult.Yes
        ' Answered Yes, E closes and leaves the edit stack empty.
        Assert.True(b.Request(editor, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        Assert.Equal(0, b.EditStack.Count)
    End Sub

    <Fact>
    Public Sub AModalTaskBlocksOthersAndCloseAllStopsAtTheStartTask()
        Dim b As TaskBroadcaster = NewBroadcaster()
        Dim r As New Recorder(b)
        Dim start As New Listener("START"), modal As New Listener("M"), other As New Listener("O")

        ' START is the first task run; the close-all at the end stops at it.
        Assert.True(b.Request(start, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Assert.True(b.Request(modal, Nothing, Nothing, TaskBroadcaster.TaskState.OpenModal))
        ' While M is open, neither an unrelated run nor the close of START is allowed.
        Assert.False(b.Request(other, Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Assert.False(b.Request(start, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        ' MC's parent is M, so the modal task does not block it.
        Assert.True(b.Request(New Listener("MC", modal), Nothing, Nothing, TaskBroadcaster.TaskState.Run))
        Assert.True(b.Request(modal, Nothing, Nothing, TaskBroadcaster.TaskState.Close))
        ' Once M is closed, O runs without being blocked.
        Assert.True(b.Request(other, Nothing, Nothing, TaskBroadcaster.TaskState.Run))

        ' Window > Close all: from the last opened back to START, which stays open.
        r.Log.Clear()
        ' Unload asked of START answers False, since START itself stays open while the tasks after
        ' it are closed.
        Assert.False(b.Request(start, Nothing, Nothing, TaskBroadcaster.TaskState.Unload))
        ' Prefix of a Close entry; for example "n:O" keeps only "O" once the prefix is cut off.
        Dim closed As String = CInt(TaskBroadcaster.TaskState.Close) & ":"
        ' Newest first: O, then MC. M has no Close entry here because it was closed before the log
        ' was cleared.
        Assert.Equal(New String() {"O", "MC"}, r.Log.Where(Function(x) x.StartsWith(closed)).Select(Function(x) x.Substring(closed.Length)).ToArray())
    End Sub

#End Region

#Region " TextBoxValidator "

    ''' <summary>
    ''' Sets every rule each control can carry to off, with custom validation on, so each test
    ''' enables only the rules it checks.
    ''' </summary>
    Private Shared Function NewValidator(ByVal ParamArray controls() As Control) As TextBoxValidator
        Dim v As New TextBoxValidator(New System.ComponentModel.Container)
        For Each c As Control In controls
            v.SetCustomValidationEnabled(c, True)
            v.SetEmptyText(c, "")
            v.SetRequired(c, False)
            v.SetConstrainToList(c, False)
            v.SetMinValue(c, "")
            v.SetMaxValue(c, "")
            v.SetRegularExpression(c, "")
        Next
        Return v
    End Function

    <Theory>
    <InlineData(DataTypeConstants.Integer, "1,200", "4.5")>
    <InlineData(DataTypeConstants.SignedDecimal, "-4.5", "4.5 kg")>
    <InlineData(DataTypeConstants.Money, "$12.50", "twelve")>
    Public Sub DataTypeAcceptsItsValuesAndRefusesOthers(ByVal type As DataTypeConstants, ByVal good As String, ByVal bad As String)
        Dim culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
        ' en-US is forced so that "1,200" reads with a group separator and "$12.50" as a currency
        ' amount; Finally restores the caller's culture even when an assertion fails.
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Dim box As New TextBox
            Dim v As TextBoxValidator = NewValidator(box)
            v.SetDataType(box, type)
            box.Text = good
            ' ValidateAll answers True only if every control registered on the validator passes.
            Assert.True(v.ValidateAll())
            box.Text = bad
            Assert.False(v.ValidateAll())
        Finally
            Globalization.CultureInfo.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub RequiredRangeFormatAndListAreCheckedAndReported()
        Dim name As New TextBox With {.Name = "NameBox"}
        Dim qty As New TextBox, mail As New TextBox
        Dim colorBox As New System.Windows.Forms.ComboBox
        colorBox.Items.AddRange(New Object() {"Red", "Blue"})
        ' The validator's own InvalidBackColor is emptied below, so the yellow expected on a
        ' failed box comes from this summary's setting.
        Dim summary As New MessageSummary With {.InvalidBackColor = Color.Yellow}
        Dim errors As New ErrorProvider
        Dim v As TextBoxValidator = NewValidator(name, qty, mail, colorBox)
        v.DisplayControl = summary
        v.ErrorProvider = errors
        v.InvalidBackColor = Color.Empty

        v.SetRequired(name, True)
        v.SetEmptyText(name, "* Select a value *")
        ' The error text for qty is expected to contain this display name as given.
        v.SetDisplayName(qty, "General==>Quantity")
        v.SetDataType(qty, DataTypeConstants.String)
        v.SetMinValue(qty, "1")
        v.SetMaxValue(qty, "100")
        v.SetRegularExpression(mail, "[^\s]*")
        v.SetConstrainToList(colorBox, True)
        v.SetDisplayName(colorBox, "Color")

        ' Four failures: name holds only its EmptyText, which counts as empty for Required. qty is
        ' below its minimum of 1, the space in "a b" is not allowed by the pattern, and Green is
        ' not on the list.
        name.Text = "* Select a value *"
        qty.Text = "0"
        mail.Text = "a b"
        colorBox.Text = "Green"
        ' Kept to check that the colour is restored once the box passes again.
        Dim before As Color = qty.BackColor
        Assert.False(v.ValidateAll())
        Assert.Equal(4, summary.Messages.Count)
        ' With no display name set, the message uses the control's Name.
        Assert.Equal("NameBox is required.", summary.Messages(0))
        Assert.Contains("General==>Quantity", errors.GetError(qty))
        Assert.Equal(Color.Yellow, qty.BackColor)

        ' Above the maximum, and not a number, break the range too.
        qty.Text = "101"
        Assert.False(v.ValidateAll())
        ' "many" is not a number, so it cannot be placed in the 1 to 100 range and fails as well.
        qty.Text = "many"
        Assert.False(v.ValidateAll())

        ' Without custom validation only Required is left.
        v.SetCustomValidationEnabled(qty, False)
        v.SetCustomValidationEnabled(mail, False)
        name.Text = "Ann"
        ' Selecting index 1 puts "Blue", a listed value, into the box, so the list rule passes.
        colorBox.SelectedIndex = 1
        Assert.True(v.ValidateAll())
        ' A passing run clears the summary, the error text and the back colour it had set.
        Assert.Equal(0, summary.Messages.Count)
        Assert.Equal("", errors.GetError(qty))
        Assert.Equal(before, qty.BackColor)
    End Sub

#End Region

#Region " ComboBox "

    ''' <summary>
    ''' As the registration pane's Country: a value that no row has (the machine's region on a list that lacks it)
    ''' chooses none, and the row then picked with the mouse is reported with no error.
    ''' </summary>
    <Fact>
    Public Sub ARowPickedAfterAValueNoRowHasIsReported()
        Dim countries As New DataTable
        countries.Columns.Add("AlphaCode")
        countries.Columns.Add("Description")
        countries.Rows.Add("CA", "Canada")
        countries.Rows.Add("DE", "Germany")
        ' Sorting by Description fixes the view order as Canada then Germany, so row 1 is "DE".
        countries.DefaultView.Sort = "Description"
        Using form As New Form, combo As New Obtavo.Windows.Forms.ComboBox
            combo.DisplayMember = "Description"
            combo.ValueMember = "AlphaCode"
            form.Controls.Add(combo)
            form.Show()
            Dim picked As Janus.Windows.GridEX.GridEXRow = Nothing
            AddHandler combo.ValueSelected, Sub(sender, row) picked = row
            combo.DataSource = countries
            ' No row has AlphaCode "ZZ", so nothing is chosen and ValueSelected must not fire.
            combo.Value = "ZZ"
            Assert.Null(picked)

            combo.DroppedDown = True
            combo.DropDownList.MoveTo(1)
            ' OnMouseUp is protected on Control, so reflection is used to deliver the click that
            ' picks the row moved to.
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo.DropDownList, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            combo.DroppedDown = False
            ' The handler receives the picked row, and Value follows that row's AlphaCode.
            Assert.Equal("DE", picked.Cells("AlphaCode").Text)
            Assert.Equal("DE", combo.Value)
        End Using
    End Sub

    ''' <summary>
    ''' Text typed into a multi-column combo opens its list on the row it begins; Enter takes that row and leaves the
    ''' list closed.
    ''' </summary>
    <Fact>
    Public Sub ARowTakenAfterTypingLeavesTheListClosed()
        Dim printers As New DataTable
        printers.Columns.Add("Name")
        printers.Rows.Add("Laser")
        ' Only "PDF" begins with P, so typing P can lead to a single row.
        printers.Rows.Add("PDF")
        Using form As New Form, combo As New Obtavo.Windows.Forms.MultiColumnComboBox
            combo.DisplayMember = "Name"
            form.Controls.Add(combo)
            form.Show()
            combo.DataSource = printers
            ' Each key first goes through ProcessCmdKey, as the form passes keys on, and then
            ' reaches the inner text box. P arrives as text, the way typing would leave it; Enter
            ' arrives through OnKeyDown.
            For Each key As Keys In {Keys.P, Keys.Enter}
                ' The key as the form hands it on, then to the box.
                GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, {Message.Create(combo.Handle, &H100, New IntPtr(key), IntPtr.Zero), key})
                If key = Keys.P Then combo.TextBox.Text = "P" Else GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo.TextBox, {New KeyEventArgs(key)})
            Next
            ' The row begun by "P" was taken, and Enter left the drop-down closed.
            Assert.Equal("PDF", combo.Text)
            Assert.False(combo.DroppedDown)
        End Using
    End Sub

#End Region

#Region " EditBoxControl "

    <Fact>
    Public Sub AMultilineSetOffInTheDesignerIsSavedAndLoadedBack()
        ' As the designer saves a form (a property is written when ShouldSerializeValue says so) and loads it (a new box, then what was written).
        Using box As New EditBoxControl With {.Multiline = False}, loaded As New EditBoxControl
            ' Read through TypeDescriptor, the same path the designer uses to decide what to
            ' write.
            Dim multiline As ComponentModel.PropertyDescriptor = ComponentModel.TypeDescriptor.GetProperties(box)("Multiline")
            ' The value is copied only when ShouldSerializeValue reports it must be written;
            ' otherwise the loaded box keeps whatever it was constructed with.
            If multiline.ShouldSerializeValue(box) Then multiline.SetValue(loaded, multiline.GetValue(box))
            Assert.False(loaded.Multiline)
        End Using
    End Sub

#End Region

End Class
