''' <summary>
''' Contract for a type that reports messages through its Message event.
''' </summary>
Public Interface IInterpreter

#Region " Events "

    Event Message As MessageHandler

#End Region

End Interface

Public Delegate Sub MessageHandler(ByVal sender As Object, ByVal e As MessageEventArgs)
