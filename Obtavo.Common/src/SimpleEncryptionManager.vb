Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' AES over the UTF-8 text of the value, written as Base64. The key and IV are derived in code
''' from a fixed pass phrase, so every instance reads what any other wrote (licence files,
''' registry passwords, service payloads).
''' </summary>
Public Class SimpleEncryptionManager
    Inherits EncryptionManager

    Private Const PASS_PHRASE As String = "Obtavo.Common.SimpleEncryptionManager"
    Private Shared ReadOnly SALT As Byte() = Encoding.UTF8.GetBytes("WMSmart-Obtavo")

    Private Shared Function CreateAlgorithm() As SymmetricAlgorithm
        Dim algorithm As SymmetricAlgorithm = Aes.Create()
        Dim derived As New Rfc2898DeriveBytes(PASS_PHRASE, SALT, 1000)
        algorithm.Key = derived.GetBytes(32)
        algorithm.IV = derived.GetBytes(16)
        Return algorithm
    End Function

    Public Overrides Function Encrypt(ByVal data As Object) As String
        Dim plain As Byte() = Encoding.UTF8.GetBytes(AsString(data))
        Using algorithm As SymmetricAlgorithm = CreateAlgorithm()
            Using transform As ICryptoTransform = algorithm.CreateEncryptor()
                Return Convert.ToBase64String(transform.TransformFinalBlock(plain, 0, plain.Length))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Empty text decrypts to empty text; text that this class did not write throws.
    ''' </summary>
    Public Overrides Function Decrypt(ByVal data As String) As Object
        If IsEmpty(data) Then
            Return String.Empty
        End If
        Dim cipher As Byte() = Convert.FromBase64String(data.Trim)
        Using algorithm As SymmetricAlgorithm = CreateAlgorithm()
            Using transform As ICryptoTransform = algorithm.CreateDecryptor()
                Return Encoding.UTF8.GetString(transform.TransformFinalBlock(cipher, 0, cipher.Length))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Decrypts a whole file; a relative name is taken from the application's start-up folder,
    ''' where the files are written.
    ''' </summary>
    Public Function DecryptFile(ByVal fileName As String) As String
        Dim fullName As String = Path.Combine(Application.StartupPath, fileName)
        Return CStr(Decrypt(File.ReadAllText(fullName, Encoding.UTF8)))
    End Function

End Class
