''' <summary>
''' Turns a value into encrypted text and such text back into the value.
''' </summary>
Public MustInherit Class EncryptionManager

    Public MustOverride Function Encrypt(ByVal data As Object) As String

    Public MustOverride Function Decrypt(ByVal data As String) As Object

End Class
