''' <summary>
''' A message of the Messages table: its type, text, creation time, arguments and request. The
''' derived messages fill the fields from a row of that table.
''' </summary>
Public MustInherit Class GenericMessage

    Public Enum Messages As Integer
        Queued = 1
        ErrorMessage = 2
        [Exception] = 3
        NetworkMessage = 4
        Lock = 5
        Modified = 6
        CollectionModified = 7
    End Enum

    Protected _Description As String
    Protected _Created As Date
    Protected _MessageTypeId As Integer
    Protected _Args As String
    Protected _Request As String

    Public MustOverride ReadOnly Property MessageTypeId() As Integer
    Public MustOverride ReadOnly Property Description() As String
    Public MustOverride ReadOnly Property Created() As Date
    Public MustOverride ReadOnly Property Args() As String
    Public MustOverride ReadOnly Property Request() As String

    ''' <summary>
    ''' Adds a row to the message table and returns it. The arguments are joined with ":", the
    ''' separator the readers of Args split on; missing arguments and request are empty text.
    ''' </summary>
    Public Shared Function GenerateMessageRow(ByVal messageTable As DataTable, ByVal messageType As Messages, ByVal description As String, ByVal args As IList, ByVal request As String) As DataRow
        Dim row As DataRow = messageTable.NewRow
        row("MessageTypeId") = CInt(messageType)
        row("Description") = AsString(description)
        row("Created") = Date.Now
        row("Args") = Basic.ListToString(args, ":")
        row("Request") = AsString(request)
        messageTable.Rows.Add(row)
        Return row
    End Function

End Class
