' Passes each constructor's arguments to Exception unchanged; the protected serialization
' constructor lets the error be rebuilt when it is deserialized.
Imports System.Runtime.Serialization

''' <summary>
''' Base type for the errors the project raises itself.
''' </summary>
<Serializable()> _
Public Class GenericException
    Inherits Exception

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
