''' <summary>
''' Base of the managers of every part. It holds no state of its own; Dispose releases nothing here,
''' and a manager that holds resources releases them in its own Dispose. Serializable, since
''' SessionManager travels to the data service in every call.
''' </summary>
<Serializable()> _
Public MustInherit Class GenericManager
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
