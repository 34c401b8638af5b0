' Turns objects and datasets into byte arrays and back for the web service calls. Arbitrary
' objects such as the session and commands go through BinaryFormatter, while datasets travel as
' XML. Each method returns Nothing when Basic.IsEmpty reports its input as empty.
Imports Obtavo.Common
Public Class WebSerializer
    Public Shared Function Serialize(ByVal obj As Object) As Byte()
        If Basic.IsEmpty(obj) Then Return Nothing

        Dim binSerializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim bin As Byte()
        Dim memStr As New System.IO.MemoryStream()

        ' BinaryFormatter needs every object in the graph to be marked Serializable, which is why
        ' the command and parameter classes carry that attribute.
        binSerializer.Serialize(memStr, obj)
        memStr.Position = 0
        bin = memStr.ToArray
        memStr.Close()

        Return bin
    End Function
    Public Shared Function Deserialize(ByVal buffer As Byte()) As Object
        If Basic.IsEmpty(buffer) Then Return Nothing

        Dim memStream As New System.IO.MemoryStream()
        Dim binFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        memStream = New System.IO.MemoryStream(buffer)
        memStream.Position = 0

        Dim obj As Object = binFormatter.Deserialize(memStream)
        memStream.Close()

        Return obj
    End Function
    Public Shared Function DatasetSerialize(ByVal cds As DataSet) As Byte()
        If Basic.IsEmpty(cds) Then Return Nothing

        Dim serializer As New System.Xml.Serialization.XmlSerializer(cds.GetType)
        Dim bin As Byte()
        Dim stream As New System.IO.MemoryStream()

        serializer.Serialize(stream, cds)
        stream.Position = 0
        bin = stream.ToArray
        stream.Close()

        Return bin
    End Function
    Public Shared Function DatasetDeserialize(ByVal buffer As Byte(), ByVal schemaPath As String) As CommonDataSet
        If Basic.IsEmpty(buffer) Then Return Nothing

        Dim memStream As New System.IO.MemoryStream()
        memStream = New System.IO.MemoryStream(buffer)
        memStream.Position = 0
        Dim ds As New CommonDataSet
        ' Loading the schema before the data gives the columns their declared types; with no path,
        ' ReadXml infers the structure from the XML alone.
        If Not Basic.IsEmpty(schemaPath) Then
            ds.ReadXmlSchema(schemaPath)
        End If
        ds.ReadXml(memStream)
        memStream.Close()

        Return ds
    End Function
End Class
