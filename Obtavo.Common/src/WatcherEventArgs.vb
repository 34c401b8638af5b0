' Carries the stimulus a GenericWatcher raised WatcherEvoked for, so handlers can tell which kind
' of change fired.
Imports System
Public Class WatcherEventArgs
    Inherits EventArgs

#Region " Declarations "

    Private _Stimuli As GenericWatcher.WatcherStimuli
#End Region

#Region " Properties "

    Public Property Stimuli() As GenericWatcher.WatcherStimuli
        Get
            Return _Stimuli
        End Get
        Set(ByVal value As GenericWatcher.WatcherStimuli)
            _Stimuli = value
        End Set
    End Property

#End Region

End Class
