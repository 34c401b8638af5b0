''' <summary>
''' Turns each DataTable row into a message and raises it through the inherited FireMessage. The
''' private constructor makes the lazily created shared instance from Interperter the only way to
''' get an interpreter.
''' </summary>
Public Class NetworkMessageInterpreter
  Inherits Common.GenericInterpreter


  Private Sub New()
  End Sub

  Public Sub FireMessages(ByVal dt As DataTable)

    For i = 0 To dt.Rows.Count - 1

      Dim dr As DataRow = dt.Rows(i)

      Dim m As Common.GenericMessage = Nothing


      Select Case dr("MessageTypeId")

        Case Common.GenericMessage.Messages.NetworkMessage
          m = New DataAccess.NetworkMessage(dr)
      End Select


      If Not Common.Basic.IsEmpty(m) Then
        Me.FireMessage(m)
      End If

    Next

  End Sub

  Private Shared _NetworkMessageInterpreter As NetworkMessageInterpreter


  Public Shared ReadOnly Property Interperter() As NetworkMessageInterpreter

    Get
      If Common.Basic.IsEmpty(_NetworkMessageInterpreter) Then
        _NetworkMessageInterpreter = New NetworkMessageInterpreter
      End If

      Return _NetworkMessageInterpreter
    End Get

  End Property


End Class
