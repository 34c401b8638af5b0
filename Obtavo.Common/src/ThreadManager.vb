Imports System
Imports System.Threading

Public Class ThreadManager
#Region " Declarations "

    ''' <summary>
    ''' Slots of the state array handed to BeginInvoke; ThreadCallback reads it back with these same
    ''' indices.
    ''' </summary>
    Public Const RESULT_Callback As Integer = 0
    Public Const RESULT_Progress As Integer = 1
    Public Const RESULT_Validator As Integer = 2
    Public Const RESULT_Arguments As Integer = 3
    Private Shared _WorkerCount As Integer

#End Region

#Region " Methods "

    ''' <summary>
    ''' Runs Worker through the delegate's BeginInvoke. ThreadCallback runs when the worker finishes
    ''' and invokes the caller's callback.
    ''' </summary>
    Public Shared Sub ThreadStart(ByVal validator As IValidatorPane, ByVal progress As IProgrssBarIndicator, ByVal Worker As WorkHandler, ByVal callback As AsyncCallback, ByVal ParamArray args() As Object)

        Try
            If Not IsNull(progress) Then
                ' The worker count is raised only when a progress indicator is given.
                ' DecrementWorkerCount never lets it drop below zero.
                IncrementWorkerCount()
                progress.StartProgressBar()
            End If
            ' Upper bound 3 gives the four slots 0 to 3.
            Dim result(3) As Object
            result(RESULT_Callback) = callback
            result(RESULT_Progress) = progress
            result(RESULT_Validator) = validator
            result(RESULT_Arguments) = args
            ' Start the operation
            Dim cb As AsyncCallback = New AsyncCallback(AddressOf ThreadCallback)
            ' The worker runs as the caller's principal (.NET carries it to the pool thread, Mono does not)
            Dim principal As System.Security.Principal.IPrincipal = Thread.CurrentPrincipal, work As WorkHandler = Worker
            Worker = Sub(a() As Object)
                         Thread.CurrentPrincipal = principal
                         work(a)
                     End Sub
            Worker.BeginInvoke(args, cb, result)
            ' Raised after the work starts; ThreadCallback lowers it after ValidatePane, and only
            ' when a callback was supplied.
            If Not IsEmpty(validator) Then
                validator.ThreadsCount += 1
            End If
        Catch iox As InvalidOperationException
            DecrementWorkerCount()
            Throw iox

        Catch Ex As Exception
            Throw Ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, not the caller's thread. Progress and validator
    ''' implementations are called from there. Exceptions are caught and dropped; one from the
    ''' callback or ValidatePane still lets the counts drop and the progress bar stop.
    ''' </summary>
    Public Shared Sub ThreadCallback(ByVal i As IAsyncResult)
        Try
            ' Cast state and invoke the callback
            Dim result As Object() = CType(i.AsyncState, Object())
            Dim callback As AsyncCallback = CType(result(RESULT_Callback), AsyncCallback)
            Dim progress As IProgrssBarIndicator = CType(result(RESULT_Progress), IProgrssBarIndicator)
            Dim validator As IValidatorPane = CType(result(RESULT_Validator), IValidatorPane)
            ' Invoke the callback
            If Not IsEmpty(callback) Then
                Try
                    callback.Invoke(i)
                    If Not IsEmpty(validator) Then
                        validator.ValidatePane()
                    End If
                Catch Ex As Exception
                End Try
                If Not IsEmpty(validator) Then
                    validator.ThreadsCount -= 1
                End If
            End If
            DecrementWorkerCount()
            If Not IsEmpty(progress) Then
                progress.StopProgressBarCallBack()
            End If

        Catch ioex As InvalidOperationException
            ' Trap cross-thread invocation
            DecrementWorkerCount()
        Catch Ex As Exception

        Finally
            ' A control made on the pool thread (a report's worker makes a grid) installs a
            ' WindowsFormsSynchronizationContext there. .NET drops it with the work item; Mono keeps
            ' it on the pool thread, and a later web call resumed through it and waited for its timeout.
            SynchronizationContext.SetSynchronizationContext(Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' This count is shared by every ThreadStart call in the process.
    ''' </summary>
    Public Shared Sub IncrementWorkerCount()
        _WorkerCount += 1
    End Sub

    Public Shared Sub DecrementWorkerCount()
        If _WorkerCount > 0 Then
            _WorkerCount -= 1
        End If
    End Sub

#End Region

#Region " Properties "

    Public Shared ReadOnly Property WorkerCount() As Integer
        Get
            Return _WorkerCount
        End Get
    End Property

#End Region

#Region " Delegates "
    Public Delegate Sub WorkHandler(ByVal args() As Object)
#End Region

End Class
