''' <summary>
''' Carries a message to the handlers of message events.
''' </summary>
Public Class MessageEventArgs

    Private _Message As GenericMessage
    Public ReadOnly Property Message() As GenericMessage
        Get
            Return _Message
        End Get
    End Property

    Public Sub New(ByVal message As GenericMessage)
        _Message = message
    End Sub

End Class
