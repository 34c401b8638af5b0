''' <summary>
''' ThreadManager starts this before a worker and stops it from a pool thread.
''' </summary>
Public Interface IProgrssBarIndicator

#Region " Methods "

    Sub StartProgressBar()
    Sub StopProgressBarCallBack()

#End Region

End Interface
