''' <summary>
''' Keeps two Timers.Timer instances, with intervals of 60,000,000 ms and 30,000 ms;
''' InvokeWorkerThread starts both by enabling them.
''' </summary>
Public Class WorkerThreadManager
    Private Const CACHE_Expired As Double = 60000000
    Private Const CACHE_Modified As Double = 1000 * 30
    Private _ExpiredTimer As New Timers.Timer(CACHE_Expired)
    Private _ModifiedTimer As New Timers.Timer(CACHE_Modified)


    Public Sub InvokeWorkerThread()
        _ExpiredTimer.Enabled = True
        _ModifiedTimer.Enabled = True
    End Sub

End Class
