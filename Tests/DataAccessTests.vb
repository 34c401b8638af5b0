Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Xunit

<Collection("Data service stand-in")>
Public Class DataAccessTests

    <Fact>
    Public Sub WebSerializerDataSetRoundTripKeepsColumnTypes()
        Dim ds As New CommonDataSet
        Dim table As DataTable = ds.Tables.Add("Info")
        table.Columns.Add("EntityId", GetType(Integer))
        table.Columns.Add("Created", GetType(Date))
        table.Columns.Add("Name", GetType(String))
        ' The angle brackets in the name check that such characters come back unchanged after the
        ' round trip.
        table.Rows.Add(7, New Date(2026, 12, 14, 8, 30, 0), "Dock <A>")

        Dim buffer As Byte() = WebSerializer.DatasetSerialize(ds)
        Dim back As CommonDataSet = WebSerializer.DatasetDeserialize(buffer, Nothing)

        Dim row As DataRow = back.Tables("Info").Rows(0)
        ' Only EntityId's column type is asserted; the other columns are checked through their
        ' values alone.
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
        ' Of the two rows, only the Queued one may match the filter string.
        Assert.Single(messages.Select(AsString(queued)))

        Dim message As New CollectionModifiedMessage(messages.Rows(0))
        Assert.Equal(GenericMessage.Messages.CollectionModified, CType(message.MessageTypeId, GenericMessage.Messages))
        Assert.Equal(New String() {"G1", "4,5", ""}, message.Args.Split(":"c))
        ' A row generated with Nothing for its args reads back with an empty Args string.
        Assert.Equal(String.Empty, New CacheMessage(messages.Rows(1)).Args)
    End Sub

    <Fact>
    Public Sub AFilteredReadGivesOnlyTheEntitiesTheFilterPicks()
        StandIn.RunAsProgram(
            Sub()
                Assert.True(LoginManager.CurrentLogin.LogIn("admin", "admin", False))
                ' The id is looked up by description, so the test does not depend on a fixed id.
                Dim country As Integer = CountryEntity.GetCountries().Cast(Of CountryEntity)().First(Function(c) c.Description = "United States").Id
                Dim filter As New FilterCondition("EntityId", FilterCondition.EqualityCondition.EqualTo, country)
                ' The same read twice: from the service, then from the cache.
                For Each read As Integer In {1, 2}
                    Dim manager As GenericDBManager = GenericDBManager.CreateDBManager()
                    manager.CreateCommand("stp_Addresses_Countries_Load")
                    manager.AddParameter("Id", DBNull.Value)
                    Dim countries As CommonDataSet = manager.ExecuteDataSet(filter)
                    ' Both the Info and the CountryEntity tables must hold exactly the one row the
                    ' filter picks, on the service read and on the cached one.
                    Assert.Equal(country, CInt(countries.Tables("Info").Rows.Cast(Of DataRow)().Single()("EntityId")))
                    Assert.Equal(country, CInt(countries.Tables("CountryEntity").Rows.Cast(Of DataRow)().Single()("EntityId")))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AMessageDataSetHoldsTheMessageRow()
        Dim manager As GenericDBManager = GenericDBManager.CreateDBManager()
        ' Clone copies the schema without the rows, so the generated row fits the messages table
        ' that the manager uses.
        Dim messages As DataTable = GenericDBManager.Entities.Tables(GenericDBManager.ENTITIES_MESSAGES).Clone()
        Dim row As DataRow = GenericMessage.GenerateMessageRow(messages, GenericMessage.Messages.Queued, "queued", Nothing, Nothing)

        Dim messageSet As CommonDataSet = manager.CreateMessageDataset(row)

        Dim message As DataRow = messageSet.Tables(GenericDBManager.ENTITIES_MESSAGES).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("queued", message(GenericDBManager.ENTITIES_MESSAGES_Description))
        Assert.Equal(CInt(GenericMessage.Messages.Queued), CInt(message(GenericDBManager.ENTITIES_MESSAGES_MessageTypeId)))
    End Sub

End Class
