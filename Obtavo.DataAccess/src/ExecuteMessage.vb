' Builds a message from a row like CacheMessage does, but derives straight from GenericMessage.
' The constructor copies Description, Created, MessageTypeId, Args and Request from a DataRow, and
' the overriding properties return those values unchanged.
Imports System.Web
Imports Obtavo.Common


Public Class ExecuteMessage
    Inherits GenericMessage

    Public Sub New(ByVal row As DataRow)
        ' Each cast throws on a missing column or on DBNull, so every listed column must be
        ' filled.
        _Description = CType(row("Description"), String)
        _Created = CType(row("Created"), Date)
        _MessageTypeId = CType(row("MessageTypeId"), Integer)
        _Args = CType(row("Args"), String)
        _Request = CType(row("Request"), String)

    End Sub

    Public Overrides ReadOnly Property MessageTypeId() As Integer
        Get
            Return _MessageTypeId
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

    Public Overrides ReadOnly Property Created() As Date
        Get
            Return _Created
        End Get
    End Property

    Public Overrides ReadOnly Property Args() As String
        Get
            Return _Args
        End Get
    End Property

    Public Overrides ReadOnly Property Request() As String
        Get
            Return _Request
        End Get
    End Property

End Class
