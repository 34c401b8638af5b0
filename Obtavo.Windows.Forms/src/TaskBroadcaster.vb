' Coordinates the lifetime of task panes. Every open, edit, modal, close and activation request
' goes through Request, which checks it against the edit stack, the modal stack and the
' registration table, raises Broadcast so listeners can react, and returns whether the request was
' allowed. Requests chain into further requests: Open ends in Maximize, Maximize goes on to
' MinimizeAllExcept and Refresh, and Close picks a next task and maximizes it. Registrations are
' keyed by task identifier and carry an activation index that orders tasks by recency, with 0
' being the active task. Questions for the user go out through BroadcastMessage and the answer is
' read back from the event arguments, while interpreter messages are relayed as
' BroadcastCacheMessage until Dispose.
Imports System.Collections
Imports Obtavo.Common
#Region " Task Broadcaster and Event Arguments "

Public Class TaskBroadcaster
	Implements IDisposable

       ''' <summary>
       ''' Column names of _Registrations, which holds one row per registered task, found by its
       ''' TaskIdentifier string rather than by object reference.
       ''' </summary>
       Private Const REGISTRATION_Task As String = "Task"
       Private Const REGISTRATION_TaskId As String = "TaskId"
       Private Const REGISTRATION_ActivationIndex As String = "ActivationIndex"
       Private Const REGISTRATION_Tree As String = "Tree"
       Private Const REGISTRATION_Node As String = "Node"

#Region " State Enumeration "

       Public Enum TaskState
           Open
           OpenEdit
           OpenModal
           Close
           CloseAll
           ShutDown
           Closing
           Maximize
           MinimizeAllExcept
           Refresh
           CustomMessage
           ' Names the panes, forms and the task manager use for the states above: requests
           ' (Run, Edit, Unload, Selected, ManualRefresh) and what each listener does when the
           ' state is broadcast (Loading/Initialize on Open, MakingActive/Activated/Selected on
           ' Maximize, Closed/SelectionChanged on MinimizeAllExcept, ManualRefresh/Changed on
           ' Refresh, Uninitialize on Close, TaskClosing on Closing).
           Run = Open
           Loading = Open
           Initialize = Open
           Edit = OpenEdit
           MakingEditable = OpenEdit
           Uninitialize = Close
           Unload = CloseAll
           TaskClosing = Closing
           Activated = Maximize
           MakingActive = Maximize
           Selected = Maximize
           Closed = MinimizeAllExcept
           SelectionChanged = MinimizeAllExcept
           ManualRefresh = Refresh
           Changed = Refresh
           ' States the broadcaster does not act on.
           None
           Maximized
           MakingInEditable
           MakingInactive
           AutoSaveData
           CultureChange
           DataChanged
           Executing
           Post
           Submit
           Ready
           Invalidate
       End Enum

       Public Enum MessageType
           Information
           Exception
           Confirmation
           Exclamation
           ' Other names the callers use. MessageBoxPane shows the value as an index into its
           ' four images, so each stands for one of the four above.
           Info = Information
           Message = Information
           MessageToUser = Information
           Notification = Information
           WaitNotification = Information
           Success = Information
           Ok = Information
           None = Information
           [Event] = Information
           Code_Message = Information
           [Error] = Exception
           Err = Exception
           Error_ = Exception
           ErrorMessage = Exception
           MessageBoxError = Exception
           SystemError = Exception
           Critical = Exception
           [Stop] = Exception
           Failed = Exception
           Question = Confirmation
           PromptQuestion = Confirmation
           Query = Confirmation
           Code_Task = Confirmation
           Warning = Exclamation
           Exclamatory = Exclamation
           Alert = Exclamation
           Forbidden = Exclamation
           Invalid = Exclamation
           Validation = Exclamation
       End Enum

#End Region

#Region " Constructor "

       ''' <summary>
       ''' The interpreter must really be a GenericInterpreter, because CType throws otherwise;
       ''' Dispose needs the stored reference to unsubscribe the same handler.
       ''' </summary>
       Sub New(ByVal interperter As IInterpreter)
           _interperter = CType(interperter, GenericInterpreter)
           AddHandler interperter.Message, AddressOf Interperter_MessageHandler

           _EditStack = New Stack
           _ModalStack = New Stack

           _Registrations = New DataTable
           With _Registrations
               .Columns.Add(REGISTRATION_TaskId, GetType(String))
               .Columns.Add(REGISTRATION_Task, GetType(ITaskListener))
               .Columns.Add(REGISTRATION_ActivationIndex, GetType(Integer))
               Dim col As DataColumn
               col = New DataColumn(REGISTRATION_Tree, GetType(TreeView))
               col.AllowDBNull = True
               .Columns.Add(col)

               col = New DataColumn(REGISTRATION_Node, GetType(TreeNode))
               col.AllowDBNull = True
               .Columns.Add(REGISTRATION_Node, GetType(TreeNode))
           End With
       End Sub

#End Region

       ''' <summary>
       ''' Only detaches the interpreter handler; the stacks and registrations are left as they are.
       ''' </summary>
       Public Sub Dispose() Implements IDisposable.Dispose
           RemoveHandler _interperter.Message, AddressOf Interperter_MessageHandler
       End Sub


#Region " Event Declarations "

	Public Event Broadcast(ByVal sender As Object, ByVal e As TaskBroadcastEventArgs)

	Public Event BroadcastMessage(ByVal sender As Object, ByVal e As MessageBroadcastEventArgs)

	Public Event BroadcastCacheMessage(ByVal sender As Object, ByVal e As Obtavo.Common.MessageEventArgs)

#End Region

#Region " Private Members "

	''' <summary>
	''' Tasks opened for editing. A new edit is allowed only as a child of the top entry, and only
	''' the top entry can close without being refused.
	''' </summary>
	Private _EditStack As Stack
	Private _Registrations As DataTable
       ''' <summary>
       ''' Next value returned by GetNewTaskIdentifier.
       ''' </summary>
       Private _MaxIdentifier As Integer = 0
	''' <summary>
	''' Tasks opened modally. While this is non-empty, only its top can be maximized or closed, and
	''' only tasks on it or their children can open.
	''' </summary>
	Private _ModalStack As Stack

	Private _interperter As GenericInterpreter
#End Region

#Region " Properties "

	''' <summary>
	''' Returns the live stack, so changes made by a caller also change the checks in Request.
	''' </summary>
	Public ReadOnly Property EditStack() As Stack
		Get
			Return Me._EditStack
		End Get
	End Property

#End Region

#Region " Private Functions "

	Private Function CreateTaskBroadcastEventArgs(ByVal task As ITaskListener, ByVal state As TaskState, ByVal node As TreeNode, ByVal messageName As String, ByVal args As Object()) As TaskBroadcastEventArgs
		Dim e As TaskBroadcastEventArgs = New TaskBroadcastEventArgs
		With e
			.Task = task
			.TaskState = state
			.Arguments = args
			.Node = node
               .MessageName = messageName
		End With
		Return e
	End Function

	Private Function CreateMessageBroadcastEventArgs(ByVal msgType As MessageType, ByVal buttons As MessageBoxButtons, ByVal defaultButton As MessageBoxDefaultButton, ByVal cancelButton As MessageBoxDefaultButton, ByVal allowSubmit As Boolean, ByVal timeout As Integer, ByVal title As String, ByVal subtitle As String, ByVal ParamArray details As String()) As MessageBroadcastEventArgs
		Dim e As MessageBroadcastEventArgs = New MessageBroadcastEventArgs
		With e
			.Title = title
			.Subtitle = subtitle
			.Details.AddRange(details)
			.MsgType = msgType
			.Buttons = buttons
			.DefaultButton = defaultButton
			.CancelButton = cancelButton
               .AllowSubmit = allowSubmit
               .Timeout = timeout
		End With
		Return e
	End Function

#End Region

#Region " Protected Interface "

	''' <summary>
	''' Returns True when the requested state was allowed. States with no Case below return False
	''' without broadcasting.
	''' </summary>
	Public Overridable Function Request(ByVal sender As Object, ByVal node As TreeNode, ByVal messageName As String, ByVal requestedState As TaskState, ByVal ParamArray args() As Object) As Boolean
		Dim e As TaskBroadcastEventArgs
		Dim bAllowed As Boolean = False

		Dim task As ITaskListener = CType(sender, ITaskListener)
		Dim pane As Boolean = False
		If (task IsNot Nothing) Then pane = task.IsPane
		' The lookup goes by identifier, so a second object with the same identifier finds the
		' first object's registration.
		Dim reg As DataRow = Me.FindRegistration(task)

		Try
			If reg IsNot Nothing Then
				' For a registered task, the node stored at registration replaces the node passed
				' in; if reading it fails, the passed node is kept.
				Dim tmp As Object = reg(REGISTRATION_Node)
				If tmp Is DBNull.Value Then tmp = Nothing
				node = CType(tmp, TreeNode)
			End If
		Catch ex As Exception

		End Try


		e = Me.CreateTaskBroadcastEventArgs(task, requestedState, node, messageName, args)


		Select Case requestedState
			Case TaskState.Open
				' While a modal is shown, only the modal task itself or one of its children may
				' open.
				If _ModalStack.Count > 0 Then
					If Me.IsOnModalStack(task) Then
						bAllowed = True
					ElseIf Me.IsOnModalStack(task.ParentTask) Then
						bAllowed = True
					Else
						bAllowed = False
					End If
				Else
					bAllowed = True
				End If

				If bAllowed And pane = True Then
					' A second instance with an already registered identifier is disposed, and the
					' registered instance is used in its place, so each identifier has one live
					' pane.
					Dim reg_task As ITaskListener = Me.GetRegisteredTask(task)
					If reg_task Is Nothing Then
						Me.RegisterTask(task, node)
						RaiseEvent Broadcast(sender, e)
					Else
						If Not task Is reg_task Then
							CType(task, Control).Dispose()
						End If
						task = reg_task
					End If
					' New and already registered tasks both end up activated through Maximize.
					Me.Request(task, node, messageName, TaskState.Maximize, args)
				End If

			Case TaskState.OpenEdit
				If _EditStack.Count = 0 Then
					bAllowed = True
				ElseIf Me.IsOnEditStack(task.ParentTask) And _EditStack.Peek Is task.ParentTask Then
					bAllowed = True
				Else
					Dim msge As MessageBroadcastEventArgs = CreateMessageBroadcastEventArgs(MessageType.Exclamation, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Operation Canceled", "The requested operation cannot be performed", "Only one form may be edited at any given time.", "Another form is currently being worked on.", "The current active form will now be brought into view.", "Please finish working with this form or close it without saving before trying this operation again.")
					RaiseEvent BroadcastMessage(sender, msge)
                       ' Open on the registered edited task skips registration and goes straight
                       ' to Maximize, bringing that form into view.
                       Me.Request(_EditStack.Peek, node, CStr(TaskState.Maximize), TaskState.Open)
				End If

				If bAllowed And pane = True Then
                       ' Pushed only after the nested Open succeeds and registers this very task (not a
                       ' disposed duplicate), so a refused open leaves the edit stack unchanged.
                       If Me.Request(sender, node, messageName, TaskState.Open, args) AndAlso Me.GetRegisteredTask(task) Is task Then
						Me._EditStack.Push(task)
						RaiseEvent Broadcast(sender, e)
					End If
				End If

			Case TaskState.OpenModal
				If _ModalStack.Count = 0 Then
					bAllowed = True
				Else
					bAllowed = (_ModalStack.Peek Is task.ParentTask)
				End If

				If bAllowed And pane = True Then
					' The task is pushed before the nested Open, so that Open's modal check finds
					' it on the stack. If the Open fails or keeps another instance, the push is
					' undone.
					Me._ModalStack.Push(task)
                       If Me.Request(sender, node, messageName, TaskState.Open, args) AndAlso Me.GetRegisteredTask(task) Is task Then
						RaiseEvent Broadcast(sender, e)
					Else
						Me._ModalStack.Pop()
					End If
				End If

			Case TaskState.Close
				Dim bModal As Boolean = False
				' With a modal shown, only the top modal may close. bModal records that its entry
				' must be popped after the close.
				If _ModalStack.Count = 0 Then
					bAllowed = True
				Else
					bAllowed = (_ModalStack.Peek Is task)
					bModal = True
				End If

				If bAllowed Then
					Dim bIsEdited As Boolean = Me.IsOnEditStack(task)
					Dim nextActiveTask As ITaskListener = Nothing
					If bIsEdited Then
						Dim editTask As ITaskListener = CType(Me._EditStack.Peek, ITaskListener)


						Dim msge As MessageBroadcastEventArgs
						Dim result As DialogResult = DialogResult.None

						If (editTask Is task) Then
                               ' Evaluates to False only when the task is both editable and
                               ' modified. For example, editable and unmodified closes without
                               ' asking, and not editable always closes.
                               bAllowed = If(task.IsEditable AndAlso (Not task.IsEditable OrElse task.IsModified), False, True)
							If bAllowed = False Then
                                   msge = Me.CreateMessageBroadcastEventArgs(MessageType.Confirmation, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Close Window", "Are you sure you want to perform this action?", "Closing the window without saving will cause all unsaved data to be lost.")
								RaiseEvent BroadcastMessage(sender, msge)
								' The answer is read after the event returns, so a handler must
								' set Result before returning; anything but Yes keeps the form
								' open.
								result = msge.Result
								bAllowed = (result = DialogResult.Yes)
							End If

							If (bAllowed) Then
								Me._EditStack.Pop()
							End If
						Else
							bAllowed = False
							msge = Me.CreateMessageBroadcastEventArgs(MessageType.Exclamation, MessageBoxButtons.OKCancel, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, "Close Window", "This window cannot be closed at this time", "Data relevant to this window is being edited in another window.", "Please close the other window first.", "Click OK to switch to the other window, or Cancel to return to this window.")

							RaiseEvent BroadcastMessage(sender, msge)

							result = msge.Result

							' Refuses the close, but if the user chose OK, the form being edited
							' is maximized below.
							If result = DialogResult.OK Then nextActiveTask = editTask
						End If
					End If

					If bAllowed And pane = True Then
						' Listeners get Closing first and then Close, both before the registration
						' row is removed.
						Dim e2 As TaskBroadcastEventArgs = Me.CreateTaskBroadcastEventArgs(task, TaskState.Closing, node, messageName, args)

						RaiseEvent Broadcast(sender, e2)
						RaiseEvent Broadcast(sender, e)

						Me.UnregisterTask(CType(sender, ITaskListener))

						If bModal Then
							Me._ModalStack.Pop()
						End If

						' After an edit closes, focus returns to the next form on the edit stack
						' if there is one; otherwise it goes to the task with activation index 0.
						If (bIsEdited) Then
							If Me._EditStack.Count > 0 Then
								nextActiveTask = CType(Me._EditStack.Peek, ITaskListener)
							Else
								nextActiveTask = Me.GetActiveTask()
							End If
						Else
							nextActiveTask = Me.GetActiveTask()
						End If
					End If

					If Not nextActiveTask Is Nothing Then
						Me.Request(nextActiveTask, node, Nothing, TaskState.Maximize, args)
					End If
				End If

			Case TaskState.CloseAll
				bAllowed = True
				Dim tsk As ITaskListener
				' Rows stay in registration order, so tasks are closed newest first. The loop ends
				' when a close is refused or the table is empty.
				While bAllowed And _Registrations.Rows.Count > 0
                       tsk = Me.GetRegisteredTask(_Registrations.Rows.Count - 1)
                       ' The task identified as "START" and every task registered before it remain
                       ' open.
                       If tsk.TaskIdentifier = "START" Then bAllowed = False : Exit While
                       bAllowed = Me.Request(tsk, node, Nothing, TaskState.Close)
				End While

			Case TaskState.ShutDown
				bAllowed = True
				Dim tsk As ITaskListener
				' Same as CloseAll, but without the "START" stop, so it runs until every task is
				' closed or one refuses.
				While bAllowed And _Registrations.Rows.Count > 0
					tsk = Me.GetRegisteredTask(_Registrations.Rows.Count - 1)
                       bAllowed = Me.Request(tsk, node, Nothing, TaskState.Close)
				End While

			Case TaskState.Closing
				bAllowed = True

			Case TaskState.Maximize
				If _ModalStack.Count > 0 Then
					' Under a modal, only the top modal can become active.
					If _ModalStack.Peek Is task Then
						bAllowed = True
					Else
						bAllowed = False
					End If
				Else
					bAllowed = True
				End If

				If Not task Is Nothing Then
					If bAllowed Then
						' Registration is required here, since the task's activation index is read
						' and reset to 0.
						Me.IncrementActivationIndex(task)
						RaiseEvent Broadcast(sender, e)
                           Me.Request(sender, node, Nothing, TaskState.MinimizeAllExcept, args)
					End If

                       ' Refresh is requested even when activation was refused.
                       Me.Request(task, node, Nothing, TaskState.Refresh, args)
				End If

			Case TaskState.Refresh
				bAllowed = True
				If bAllowed Then RaiseEvent Broadcast(sender, e)

			Case TaskState.MinimizeAllExcept
				bAllowed = True
				If bAllowed Then RaiseEvent Broadcast(sender, e)

			Case TaskState.CustomMessage
				bAllowed = True
				RaiseEvent Broadcast(sender, e)

		End Select
		Return bAllowed
	End Function

	''' <summary>
	''' Returns the value before the increment, so the first call returns 0, the next returns 1, and
	''' so on.
	''' </summary>
	Public Function GetNewTaskIdentifier() As Integer
           GetNewTaskIdentifier = _MaxIdentifier
           _MaxIdentifier += 1
	End Function

	Private Function GetActiveTask() As ITaskListener
		' Index 0 is the most recently activated task. If there are no registrations, Nothing is
		' returned.
		Dim search As String = REGISTRATION_ActivationIndex & " = 0"
		Dim rows As DataRow() = Me._Registrations.Select(search)
		Dim task As ITaskListener = Nothing
		If rows.Length > 0 Then
			Dim row As DataRow = rows(0)
               task = CType(row(REGISTRATION_Task), ITaskListener)
		End If
		Return task
	End Function

	Private Function GetRegisteredTask(ByVal task As ITaskListener) As ITaskListener
		Dim row As DataRow = Me.FindRegistration(task)
		GetRegisteredTask = Nothing
		If Not row Is Nothing Then GetRegisteredTask = CType(row(REGISTRATION_Task), ITaskListener)
	End Function

	''' <summary>
	''' Index is a position in registration order, not an activation index.
	''' </summary>
	Private Function GetRegisteredTask(ByVal index As Integer) As ITaskListener
		Dim row As DataRow = Me._Registrations.Rows(index)
		Return CType(row(REGISTRATION_Task), ITaskListener)
	End Function

	''' <summary>
	''' Moves the task to the front of the recency order. For example, with A=0, B=1 and C=2,
	''' activating C gives C=0, A=1, B=2. Rows with a larger index than C's old one are untouched,
	''' and activating the task already at 0 changes nothing.
	''' </summary>
	Private Sub IncrementActivationIndex(ByVal task As ITaskListener)
		Dim row As DataRow = Me.FindRegistration(task)
		Dim taskId As String = task.TaskIdentifier
		Dim index As Integer = CType(row(REGISTRATION_ActivationIndex), Integer)
		row(REGISTRATION_ActivationIndex) = 0
		For Each r As DataRow In Me._Registrations.Rows
			Dim idx As Integer = CType(r(REGISTRATION_ActivationIndex), Integer)
			If idx < index Then
				Dim id As String = CType(r(REGISTRATION_TaskId), String)
				If Not id = taskId Then
					r(REGISTRATION_ActivationIndex) = idx + 1
				End If
			End If
		Next
	End Sub

	Private Function FindRegistration(ByVal task As ITaskListener) As DataRow
           ' Apostrophes are doubled so the identifier is matched literally inside the quoted
           ' Select filter expression.
           Dim search As String = REGISTRATION_TaskId & " = '" & Strings.Replace(task.TaskIdentifier, "'", "''") & "'"
		Dim rows As DataRow() = Me._Registrations.Select(search)
		FindRegistration = Nothing
		If rows.Length > 0 Then
			FindRegistration = rows(0)
		End If
	End Function

	Private Sub RegisterTask(ByVal task As ITaskListener, ByVal node As TreeNode)
		Try
			Dim row As DataRow = Me._Registrations.NewRow
               row(REGISTRATION_TaskId) = task.TaskIdentifier
			row(REGISTRATION_Task) = task
               ' A new task starts last in recency order (index equal to the row count); the
               ' Maximize that follows Open moves it to 0.
               row(REGISTRATION_ActivationIndex) = Me._Registrations.Rows.Count
			Dim o As Object = node
			If o Is Nothing Then o = DBNull.Value
               row(REGISTRATION_Node) = o
			Me._Registrations.Rows.Add(row)
		Catch ex As Exception
			Throw New Exception("Cannot register this module!", ex)
		End Try
	End Sub

	Private Sub UnregisterTask(ByVal task As ITaskListener)
		Try
			Dim row As DataRow = Me.FindRegistration(task)
			If Not row Is Nothing Then
                   ' Closes the gap left by the removed row. For example, with A=0, B=1 and C=2,
                   ' removing B leaves A=0 and C=1, so the indices stay contiguous from 0.
                   Dim sequence1 As Integer = CType(row(REGISTRATION_ActivationIndex), Integer)
				Me._Registrations.Rows.Remove(row)
				For Each r As DataRow In Me._Registrations.Rows
                       Dim sequence2 As Integer = CType(r(REGISTRATION_ActivationIndex), Integer)
					If sequence2 > sequence1 Then
						r(REGISTRATION_ActivationIndex) = sequence2 - 1
					End If
				Next
			End If
		Catch ex As Exception

			Throw New Exception("Cannot unregister this module")
		End Try
	End Sub

	''' <summary>
	''' Contains compares with Equals, so by default only this exact object matches.
	''' </summary>
	Public Function IsOnEditStack(ByVal task As ITaskListener) As Boolean
		Return Me._EditStack.Contains(task)
	End Function

	Private Function IsOnModalStack(ByVal task As ITaskListener) As Boolean
		Return Me._ModalStack.Contains(task)
	End Function

#End Region

#Region " Interperter Message Handler "

       ''' <summary>
       ''' Handles broadcasting of information by the interpreter object
       ''' </summary>
       ''' <param name="sender">Object raising the event</param>
       ''' <param name="e">Argument containing the message information</param>
       ''' <remarks></remarks>
       Public Sub Interperter_MessageHandler(ByVal sender As Object, ByVal e As MessageEventArgs)
           ' Invoking message broadcast event
           RaiseEvent BroadcastCacheMessage(Me, e)
       End Sub

#End Region

   End Class

''' <summary>
''' Payload of the Broadcast event, filled in by CreateTaskBroadcastEventArgs. Task is the sender
''' cast to ITaskListener, and TaskState is the state being broadcast; for the Closing notice that
''' is Closing rather than the requested Close.
''' </summary>
Public Class TaskBroadcastEventArgs
	Inherits EventArgs

	Private _Task As ITaskListener = Nothing
	Private _TaskState As TaskBroadcaster.TaskState = TaskBroadcaster.TaskState.Open
	Private _Tree As TreeView = Nothing
	Private _Node As TreeNode = Nothing
       Private _MessageName As String = String.Empty
	''' <summary>
	''' The ParamArray arguments passed to Request, forwarded unchanged to listeners.
	''' </summary>
	Private _Arguments As Object()

	Public Property Task() As ITaskListener
		Get
			Return _Task
		End Get
		Set(ByVal Value As ITaskListener)
			_Task = Value
		End Set
	End Property

	Public Property TaskState() As TaskBroadcaster.TaskState
		Get
			Return _TaskState
		End Get
		Set(ByVal Value As TaskBroadcaster.TaskState)
			_TaskState = Value
		End Set
	End Property

	Public Property Node() As TreeNode
		Get
			Return Me._Node
		End Get
		Set(ByVal Value As TreeNode)
			Me._Node = Value
		End Set
	End Property

	Public Property Arguments() As Object()
		Get
			Return Me._Arguments
		End Get
		Set(ByVal Value As Object())
			Me._Arguments = Value
		End Set
	End Property

	Public Property MessageName() As String
		Get
               Return _MessageName
		End Get
		Set(ByVal Value As String)
               _MessageName = Value
		End Set
	End Property

End Class

#End Region
