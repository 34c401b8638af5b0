' Tracks up to five in-flight database commands in a shared slot array and keeps a shared queue of
' command lists. One AutoResetEvent, used as a lock, guards the slot and queue work inside these
' methods. Callers find a slot with IsCommandChanelFree or IsExecuting, register with AddCommand
' and release with RemoveCommand. Slot indices map to ChanelCells values, and NotFound means no
' slot.
Imports Obtavo.Common

Public Class DBCommandSwitcher
    ''' <summary>
    ''' Values 0 to 4 equal the slot indices the methods return, so index 2 converts to Two;
    ''' NotFound is 5.
    ''' </summary>
    Enum ChanelCells
        Zero
        One
        Two
        three
        Four
        NotFound
    End Enum

    Private Shared _CommandChannels(5) As IDbCommand
    Private Shared _CommandQue As New Queue
    ''' <summary>
    ''' Created signalled, so the first WaitOne passes; each WaitOne closes it and the matching Set
    ''' reopens it, letting one thread at a time touch the slots or queue.
    ''' </summary>
    Private Shared _LockCanExecute As New Threading.AutoResetEvent(True)
    Public Shared ReadOnly Property CommandChannels() As IDbCommand()
        Get
            Return _CommandChannels
        End Get
    End Property
    Public Shared ReadOnly Property CommandQue() As Queue
        Get
            Return _CommandQue
        End Get
    End Property

    Public Shared Sub AddCommand(ByVal cmd As IDbCommand)
        'FIFO Lock
        'ensure desired execution
        _LockCanExecute.WaitOne()
        ' Takes the first empty slot of 0 to 4; if all five are taken, the command is not stored
        ' and nothing reports it.
        For i As Integer = 0 To 4
            If Basic.IsNull(_CommandChannels(i)) Then
                _CommandChannels(i) = cmd
                Exit For
            End If
        Next
        _LockCanExecute.Set()
    End Sub
    Public Shared Sub RemoveCommand(ByVal cmd As IDbCommand)
        _LockCanExecute.WaitOne()
        For i As Integer = 0 To 4
            If (Not Basic.IsNull(_CommandChannels(i))) AndAlso _CommandChannels(i).Equals(cmd) Then
                _CommandChannels(i) = Nothing
                Exit For
            End If
        Next
        _LockCanExecute.Set()
    End Sub
    Public Shared Function IsExecuting(ByVal cmd As IDbCommand) As ChanelCells
        Dim res As ChanelCells = ChanelCells.NotFound
        Dim index As Integer = 0
        _LockCanExecute.WaitOne()   'FIFO Lock to protect the codes from simultanouse manipulation
        While (index < 5)
            ' Matches on CommandText only, so a command with the same text but different
            ' parameters counts as executing.
            If Not Basic.IsNull(_CommandChannels(index)) AndAlso _CommandChannels(index).CommandText = cmd.CommandText Then  'CommandText is equal => commands are equal
                res = index
                Exit While
            End If
            index = index + 1
        End While
        _LockCanExecute.Set()
        Return res
    End Function
    Public Shared Function IsExecutingSameParams(ByVal cmd As IDbCommand, ByVal cell As ChanelCells) As Boolean
        _LockCanExecute.WaitOne(3000, False)
        Dim res As Boolean = False
        Dim runningCmd As IDbCommand = CommandChannels(cell)
        _LockCanExecute.Set()
        Return res
    End Function
    Public Shared Function IsCommandChanelFree() As ChanelCells
        Dim res As ChanelCells = ChanelCells.NotFound
        Dim index As Integer = 0
        _LockCanExecute.WaitOne()
        While (index < 5)
            If Basic.IsNull(_CommandChannels(index)) Then
                res = index
                Exit While
            End If
            index = index + 1
        End While
        _LockCanExecute.Set()
        Return res
    End Function
    Public Shared Sub EnqueueCommand(ByVal list As ArrayList)

        _LockCanExecute.WaitOne()
        _CommandQue.Enqueue(list)
        _LockCanExecute.Set()
    End Sub


End Class
