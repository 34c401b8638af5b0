''' <summary>
''' Names common control characters as constants and turns codes into characters. Chr converts byte
''' codes, using the current code page above 127, and ChrW converts 16-bit Unicode codes.
''' </summary>
Public Class CharManager

#Region " Constants "

    Public Const Cr As Char = Chr(13)

    Public Const Lf As Char = Chr(10)

    Public Const CrLf As String = vbCrLf

    Public Const Tab As Char = Chr(9)

    Public Const VerticalTab As Char = Chr(11)

    Public Const NullChar As Char = Chr(0)

    Public Const Back As Char = Chr(8)

#End Region

    Public Shared Function GetAsciiChar(ByVal charCode As Byte) As Char
        Return Chr(charCode)
    End Function

    ' Unicode = 16 bits code.
    Public Shared Function GetChar(ByVal charCode As Short) As Char
        Return ChrW(charCode)
    End Function

End Class
