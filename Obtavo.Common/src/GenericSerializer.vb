' Writes objects to files and reads them back, with either BinaryFormatter or XmlSerializer. Each
' public method opens a FileStream through a private helper and hands it to the formatter or
' serializer. It closes the stream in a Finally block, so the file is released even when
' serialization throws. XML serializers built with extra types are kept in a shared, lock-guarded
' cache keyed by the type names.
Imports System.IO
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Generic base class for all serializers
''' </summary>
Public Class GenericSerializer : Inherits GenericManager

    ''' <summary>
    ''' Serializes specified object to the specified file.
    ''' </summary>
    ''' <param name="path">File to serialize to</param>
    ''' <param name="obj">Object to serialize</param>
    Public Sub SerializeBinary(ByVal path As String, ByVal obj As Object)
        Dim fs As Stream = Nothing

        Try
            ' FileMode.Create truncates an existing file, so a serialization that throws leaves a
            ' partial or empty file behind.
            fs = GetStreamForSerialization(path)
            Dim fm As IFormatter = New BinaryFormatter()
            FormatterSerialize(fs, obj, fm)
        Finally
            CloseStream(fs)
        End Try
    End Sub

    ''' <summary>
    ''' Deserializes object from a file
    ''' </summary>
    ''' <param name="path">File to deserialize</param>
    ''' <returns>Result object</returns>
    Public Function DeserializeBinary(ByVal path As String) As Object
        Dim fs As Stream = Nothing

        Try
            fs = GetStreamForDeserialization(path)
            Dim fm As IFormatter = New BinaryFormatter()
            Return FormatterDeserialize(fs, fm)
        Finally
            CloseStream(fs)
        End Try
    End Function

    Public Sub SerializeXml(ByVal path As String, ByVal obj As Object, ByVal extraTypes() As Type)
        ' The XML path needs the runtime type of obj to pick a serializer, so Nothing is rejected
        ' here; the binary path has no such check.
        If obj Is Nothing Then Throw New ArgumentNullException("obj")

        Dim fs As Stream = Nothing
        Try
            fs = GetStreamForSerialization(path)
            Dim xs As XmlSerializer = GetXmlSerializer(obj.GetType, extraTypes)
            xs.Serialize(fs, obj)
        Finally
            CloseStream(fs)
        End Try
    End Sub

    Public Function DeserializeXml(ByVal path As String, ByVal type As Type) As Object
        Dim fs As Stream = Nothing
        Try
            fs = GetStreamForDeserialization(path)
            ' This single-type constructor bypasses the cache; the framework itself reuses the
            ' generated assembly for this overload.
            Dim xs As XmlSerializer = New XmlSerializer(type)
            Return xs.Deserialize(fs)
        Finally
            CloseStream(fs)
        End Try
    End Function

    Private Shared ReadOnly xmlSerializerCache As New Dictionary(Of String, XmlSerializer)()

    Private Shared Function GetXmlSerializer(ByVal type As Type, ByVal extraTypes() As Type) As XmlSerializer
        ' Example: type T with extra types {A, Nothing} gives the key "T|A|", where each letter is
        ' the assembly-qualified name. With extraTypes Nothing or empty the key is just T's name,
        ' so both cases share one serializer.
        Dim key As String = type.AssemblyQualifiedName
        If extraTypes IsNot Nothing Then
            For Each t As Type In extraTypes
                key &= "|" & If(t Is Nothing, "", t.AssemblyQualifiedName)
            Next
        End If
        ' Dictionary is not thread-safe, so the lookup and the insert happen under one lock; two
        ' threads asking for the same key still build only one serializer.
        SyncLock xmlSerializerCache
            Dim xs As XmlSerializer = Nothing
            If Not xmlSerializerCache.TryGetValue(key, xs) Then
                ' XmlSerializer constructors that take extra types generate a new assembly on
                ' every call, which is why these instances are kept.
                xs = New XmlSerializer(type, extraTypes)
                xmlSerializerCache.Add(key, xs)
            End If
            Return xs
        End SyncLock
    End Function

    Private Sub FormatterSerialize(ByVal stream As Stream, ByVal o As Object, ByVal formatter As IFormatter)
        formatter.Serialize(stream, o)
    End Sub

    Private Shared Function FormatterDeserialize(ByVal stream As Stream, ByVal formatter As IFormatter) As Object
        Return formatter.Deserialize(stream)
    End Function

    Private Function GetStreamForSerialization(ByVal path As String) As Stream
        Return New FileStream(path, FileMode.Create, FileAccess.ReadWrite, FileShare.Read)
    End Function

    Private Function GetStreamForDeserialization(ByVal path As String) As Stream
        ' FileMode.Open throws FileNotFoundException for a missing file; FileShare.Read lets other
        ' readers open it at the same time.
        Return New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
    End Function

    Private Sub CloseStream(ByVal stream As Stream)
        If stream IsNot Nothing Then
            stream.Close()
        End If
    End Sub
End Class
