' A CacheMessage subtype built from the same DataRow columns, adding nothing.
Imports Obtavo.Common
Imports System.Web

Public Class LockRequestMessage
    Inherits CacheMessage

    Public Sub New(ByVal row As DataRow)
        MyBase.New(row)
    End Sub

End Class
