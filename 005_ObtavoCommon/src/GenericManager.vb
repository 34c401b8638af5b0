''' <summary>
''' Base of the managers of every part. It holds no state of its own; Dispose releases nothing here,
''' and a manager that holds resources releases them in its own Dispose.
''' </summary>
Public MustInherit Class GenericManager
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
