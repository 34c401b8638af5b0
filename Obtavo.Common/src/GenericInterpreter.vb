''' <summary>
''' Raises Message for each message handed to FireMessage.
''' </summary>
Public MustInherit Class GenericInterpreter
    Implements IInterpreter

    Public Event Message As MessageHandler Implements IInterpreter.Message

    Public Sub FireMessage(ByVal message As GenericMessage)
        RaiseEvent Message(Me, New MessageEventArgs(message))
    End Sub

End Class
