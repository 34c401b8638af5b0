''' <remarks>
''' incoming message interpreter that fires couple event messages when
''' the network broadcasts information.
''' </remarks>
Public Class MessageInterpreter
	Inherits Common.GenericInterpreter

    ''' <remarks>
    ''' create singlton class of inbound message
	''' from network and do local interpretation for couple messages and fire it
	''' </remarks>
	Private Sub New(ByVal ipNetwork As Common.IInterpreter)
		AddHandler ipNetwork.Message, AddressOf NetworkMessageHandler
	End Sub

    Public Sub FireMessages(ByVal dt As DataTable)
        For i As Object = 0 To dt.Rows.Count - 1
            Dim dr As DataRow = dt.Rows(i)
            Dim message As Common.GenericMessage = Nothing

            Select Case dr("MessageTypeId")
                Case Common.GenericMessage.Messages.Lock
                    message = New DataAccess.LockRequestMessage(dr)

                Case Common.GenericMessage.Messages.Modified
                    message = New DataAccess.ModifiedMessage(dr)

                Case Common.GenericMessage.Messages.CollectionModified
                    message = New DataAccess.CollectionModifiedMessage(dr)

            End Select

            If Not Common.Basic.IsEmpty(message) Then
                Me.FireMessage(message)
            End If

        Next
    End Sub

    Private Shared _MessageInterpreter As MessageInterpreter

    Public Shared ReadOnly Property Interperter() As MessageInterpreter
        Get
            If Common.Basic.IsEmpty(MessageInterpreter._MessageInterpreter) Then
                MessageInterpreter._MessageInterpreter = New MessageInterpreter(DataAccess.NetworkMessageInterpreter.Interperter)
            End If

            Return MessageInterpreter._MessageInterpreter
        End Get
    End Property

    Public Sub NetworkMessageHandler(ByVal sender As Object, ByVal e As Common.MessageEventArgs)
        Me.FireMessage(e.Message)
    End Sub
End Class
