' Base for watchers: a subclass reports each observed change through TryToRaise, which drops
' stimuli not set in WatchStimuli. A matching stimulus starts a one-shot, one-second timer, and
' WatcherEvoked fires when it elapses, carrying that first stimulus. Stimuli arriving while the
' timer runs are dropped, so a burst yields one event. The timer's Elapsed handler runs on a
' thread-pool thread, so WatcherEvoked is raised there.
Imports System
Imports System.Timers

Public MustInherit Class GenericWatcher
    Inherits GenericManager

#Region " Enumerations "

    ''' <summary>
    ''' Values are powers of two, so a combination such as Changed Or Created (3) holds no other
    ''' stimulus.
    ''' </summary>
    <Flags()> _
    Public Enum WatcherStimuli
        None = 0
        Changed = 1
        Created = 2
        Deleted = 4
        Disposed = 8
        [Error] = 16
        Renamed = 32
        Change = Changed
        Create = Created
    End Enum

#End Region

#Region " Declarations "

    Private _WatchStimuli As WatcherStimuli
    Private _CurrentStimuli As WatcherStimuli
    Private WithEvents _DelayTimer As System.Timers.Timer
    ''' <summary>
    ''' Set to True and not changed in this class, so the constructor always creates the timer and
    ''' TryToRaise always takes the delayed path.
    ''' </summary>
    Private _AllowDelay As Boolean = True
#End Region

#Region " Constructors "

    Protected Sub New()

        If _AllowDelay Then
            _DelayTimer = New System.Timers.Timer
            ' With AutoReset False the timer fires once per start.
            _DelayTimer.AutoReset = False
            _DelayTimer.Enabled = False
        End If

    End Sub
#End Region

#Region " Custom Events "
    Public Event WatcherEvoked(ByVal sender As Object, ByVal e As WatcherEventArgs)
#End Region

#Region " Properties "

    Public MustOverride Property Filter() As String
    Public MustOverride Property Path() As String

    Public Property WatchStimuli() As WatcherStimuli
        Get
            Return _WatchStimuli
        End Get
        Set(ByVal value As WatcherStimuli)
            _WatchStimuli = value
        End Set
    End Property

#End Region

#Region " Methods "

    Public Sub AddStimulus(ByVal stimulus As WatcherStimuli)
        ' IsDefined rejects unnamed combinations, so Changed Or Created (3) throws; flags are
        ' added one at a time.
        If Not [Enum].IsDefined(GetType(WatcherStimuli), stimulus) Then
            Throw New ArgumentOutOfRangeException(CStr(stimulus))
        End If
        Me._WatchStimuli = Me._WatchStimuli Or stimulus
    End Sub

    Public Sub RemoveStimulus(ByVal stimulus As WatcherStimuli)
        If Not [Enum].IsDefined(GetType(WatcherStimuli), stimulus) Then
            Throw New ArgumentOutOfRangeException(CStr(stimulus))
        End If
        ' Subtracts only a bit that is set: when watching Changed Or Deleted (5), removing Deleted
        ' gives 1, and removing Created leaves 5.
        If (Me._WatchStimuli And stimulus) > WatcherStimuli.None Then
            Me._WatchStimuli -= stimulus
        End If
    End Sub

    Protected Sub TryToRaise(ByVal stimuli As WatcherStimuli)

        ' While the timer runs, every incoming stimulus is ignored.
        If Not (_AllowDelay AndAlso _DelayTimer.Enabled) Then

            ' Matches only a stimulus that is watched.
            If (Me.WatchStimuli And stimuli) > WatcherStimuli.None Then

                If _AllowDelay Then
                    _CurrentStimuli = stimuli
                    _DelayTimer.Interval = 1000

                    _DelayTimer.Enabled = True
                    _DelayTimer.Start()
                Else
                    Raise(stimuli)
                    _CurrentStimuli = WatcherStimuli.None
                End If

            End If
        End If

    End Sub

    Private Sub Raise(ByVal stimuli As WatcherStimuli)
        Dim e As WatcherEventArgs = CreateEventArgs(stimuli)
        RaiseEvent WatcherEvoked(Me, e)
    End Sub

    Private Function CreateEventArgs(ByVal stimuli As WatcherStimuli) As WatcherEventArgs
        Dim e As New WatcherEventArgs
        e.Stimuli = stimuli
        Return e
    End Function

#End Region

#Region " DelayTimer Event Handlers "
    Private Sub _DelayTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles _DelayTimer.Elapsed
        ' The timer is off before the event is raised, so stimuli are accepted again from then on.
        _DelayTimer.Stop()
        _DelayTimer.Enabled = False
        Raise(_CurrentStimuli)
        _CurrentStimuli = WatcherStimuli.None
    End Sub
#End Region

End Class
