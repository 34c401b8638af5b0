''' <summary>
''' A file's bytes as sent to the file service: the buffer, the offset of the first byte and the
''' number of bytes read into it.
''' </summary>
<Serializable()> _
Public Class DataFile

    Private _Buffer As Byte()
    Private _Offset As Integer
    Private _Count As Integer

    Public Sub New(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
        _Buffer = buffer
        _Offset = offset
        _Count = count
    End Sub

End Class
