' Wraps a FileSystemWatcher and turns each of its events into the matching WatcherStimuli flag
' passed to TryToRaise, so the base class decides whether and when WatcherEvoked fires. Only the
' kind of change is forwarded; the file names in the event arguments are dropped. The watcher
' raises events only while both Path and Filter are non-empty, and each setter checks that again.
Imports System
Imports System.IO

Public Class FileWatcher
    Inherits GenericWatcher

#Region " Properties "

    Private WithEvents _Watcher As FileSystemWatcher

#End Region

#Region " Constructors "

    Public Sub New()
        _Watcher = New FileSystemWatcher
        ' Changes of size, attributes or directory names are not in this filter, so they produce
        ' no Changed events.
        _Watcher.NotifyFilter = (NotifyFilters.LastAccess Or NotifyFilters.LastWrite Or NotifyFilters.FileName)
    End Sub
#End Region

#Region " Properties "

    Public Overrides Property Filter() As String

        Get
            Return _Watcher.Filter
        End Get
        Set(ByVal value As String)
            _Watcher.Filter = value
            ' Setting Filter or Path to empty turns events off again; setting the second of the
            ' two to a non-empty value turns them on.
            EnableFileSystemWatcher()
        End Set
    End Property

    Public Overrides Property Path() As String
        Get
            Return _Watcher.Path
        End Get
        Set(ByVal value As String)
            _Watcher.Path = value
            EnableFileSystemWatcher()
        End Set
    End Property

#End Region

#Region " Methods "

    Public Shadows Sub Dispose()
        If Not _Watcher Is Nothing Then
            ' Events are switched off first; Dispose still raises the component's Disposed event,
            ' which reaches _Watcher_Disposed and TryToRaise.
            _Watcher.EnableRaisingEvents = False
            _Watcher.Dispose()
        End If
    End Sub

    Private Sub EnableFileSystemWatcher()
        _Watcher.EnableRaisingEvents = Not IsEmpty(Path) AndAlso Not IsEmpty(Filter)
    End Sub

#End Region

#Region " FilWatcher Event Handlers "

    Private Sub _Watcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles _Watcher.Changed
        MyBase.TryToRaise(WatcherStimuli.Changed)
    End Sub

    Private Sub _Watcher_Created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles _Watcher.Created
        MyBase.TryToRaise(WatcherStimuli.Created)
    End Sub

    Private Sub _Watcher_Deleted(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles _Watcher.Deleted
        MyBase.TryToRaise(WatcherStimuli.Deleted)
    End Sub

    Private Sub _Watcher_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Watcher.Disposed
        MyBase.TryToRaise(WatcherStimuli.Disposed)
    End Sub

    Private Sub _Watcher_Error(ByVal sender As Object, ByVal e As System.IO.ErrorEventArgs) Handles _Watcher.Error
        MyBase.TryToRaise(WatcherStimuli.Error)
    End Sub

    Private Sub _Watcher_Renamed(ByVal sender As Object, ByVal e As System.IO.RenamedEventArgs) Handles _Watcher.Renamed
        MyBase.TryToRaise(WatcherStimuli.Renamed)
    End Sub

#End Region

End Class
