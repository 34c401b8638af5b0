Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Xunit

Public Class DataAccessTests

    <Fact>
    Public Sub WebSerializerDataSetRoundTripKeepsColumnTypes()
        Dim ds As New CommonDataSet
        Dim table As DataTable = ds.Tables.Add("Info")
        table.Columns.Add("EntityId", GetType(Integer))
        table.Columns.Add("Created", GetType(Date))
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add(7, New Date(2026, 12, 14, 8, 30, 0), "Dock <A>")

        Dim buffer As Byte() = WebSerializer.DatasetSerialize(ds)
        Dim back As CommonDataSet = WebSerializer.DatasetDeserialize(buffer, Nothing)

        Dim row As DataRow = back.Tables("Info").Rows(0)
        Assert.Equal(GetType(Integer), back.Tables("Info").Columns("EntityId").DataType)
        Assert.Equal(7, row("EntityId"))
        Assert.Equal(New Date(2026, 12, 14, 8, 30, 0), row("Created"))
        Assert.Equal("Dock <A>", row("Name"))
    End Sub

    <Fact>
    Public Sub MessageRowReadsBackAsCacheMessage()
        Dim messages As New DataTable("Messages")
        messages.Columns.Add("Description", GetType(String))
        messages.Columns.Add("Created", GetType(Date))
        messages.Columns.Add("MessageTypeId", GetType(Integer))
        messages.Columns.Add("Args", GetType(String))
        messages.Columns.Add("Request", GetType(String))

        Dim args As New ArrayList From {"G1", "4,5", ""}
        GenericMessage.GenerateMessageRow(messages, GenericMessage.Messages.CollectionModified, "a collection was modified", args, Nothing)
        GenericMessage.GenerateMessageRow(messages, GenericMessage.Messages.Queued, "queued", Nothing, Nothing)

        ' GenericDBManager finds Queued replies with this filter.
        Dim queued As New FilterCondition("MessageTypeId", FilterCondition.EqualityCondition.EqualTo, GenericMessage.Messages.Queued)
        Assert.Single(messages.Select(AsString(queued)))

        Dim message As New CollectionModifiedMessage(messages.Rows(0))
        Assert.Equal(GenericMessage.Messages.CollectionModified, CType(message.MessageTypeId, GenericMessage.Messages))
        Assert.Equal(New String() {"G1", "4,5", ""}, message.Args.Split(":"c))
        Assert.Equal(String.Empty, New CacheMessage(messages.Rows(1)).Args)
    End Sub

End Class
