' Stores and fetches files in one of two ways, chosen by the DBProvider setting: by copying them
' into a local folder named by the FilePath registry setting, or by sending them to a SOAP data
' file service. For the service route, a file is read into a DataFile, binary-serialised to a
' temporary path, read back as a byte buffer and uploaded with the serialised current session and
' an empty token. Loaded content comes back as a three-element array of buffer, offset zero and
' byte count. The service proxy is built through an instance, so the overridden URL properties
' feed GenericDataManager.GetSettingUrl.
Imports Obtavo.Common
Imports Obtavo.DataAccess.Obtavo.DataServices
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.IO
Imports System.IO.File

Public Class DataFileManager
    Inherits GenericDataManager

    ''' <summary>
    ''' Shared across calls; the web-service branch of SaveFile resets it to data.dat under the TEMP
    ''' variable before each upload.
    ''' </summary>
    Private Shared _SerializableDataPath As String = "C:\Temp\data.dat"
    Protected Overrides ReadOnly Property DefaultMachineName() As String
        Get
            Return "localhost"
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultPort() As String
        Get
            Return "80"
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultUrl() As String
        Get
            Return "http://%%DBMACHINENAME%%/Obtavo/DataFileService.asmx"
        End Get
    End Property

    Protected Overrides ReadOnly Property SettingName() As String
        Get
            Return "DataFileServiceUrl"
        End Get
    End Property

    Public Shared Sub SaveFile(ByVal fileToSave As String, ByVal fullPathOnServer As String)
        ' Both SQL Server and Access go to the local folder copy; a provider matching no case
        ' saves nothing.
        Select Case CStr(RegConfig.Settings("DBProvider"))
            Case SqlServerDBManager.DBManagerName
                SaveFileInSqlServer(fileToSave, fullPathOnServer)
            Case AccessDBManager.DBManagerName
                SaveFileInSqlServer(fileToSave, fullPathOnServer)
            Case WebServiceDBManager.DBManagerName
                _SerializableDataPath = System.Environment.GetEnvironmentVariable("TEMP") & "\data.dat"
                SaveFileInNetwork(fileToSave, fullPathOnServer)
        End Select
    End Sub

    Public Shared Function LoadFile(ByVal fullPathOnServer As String) As Object()
        Dim res As Object = Nothing
        Select Case CStr(RegConfig.Settings("DBProvider"))
            Case SqlServerDBManager.DBManagerName
                res = LoadFileInSqlServer(fullPathOnServer)
            Case AccessDBManager.DBManagerName
                res = LoadFileInSqlServer(fullPathOnServer)
            Case WebServiceDBManager.DBManagerName
                res = LoadFileInNetwork(fullPathOnServer)
        End Select
        Return res
    End Function

    Private Shared Function SaveFileInSqlServer(ByVal fileToSave As String, ByVal fullPathOnServer As String) As Boolean
        Dim filePath As String = RegConfig.Settings("FilePath") + (fullPathOnServer)
        If Not Directory.Exists(filePath) Then
            Directory.CreateDirectory(filePath)
        End If
        ' Keeps the leading backslash, so C:\in\a.txt gives \a.txt, which is appended straight
        ' after filePath; a path with no backslash makes LastIndexOf return -1 and Substring
        ' throw.
        Dim fileName As String = fileToSave.Substring(fileToSave.LastIndexOf("\"))
        ' File.Copy without overwrite throws when the target exists, so any earlier copy is
        ' deleted first.
        If System.IO.File.Exists(filePath & fileName) Then
            System.IO.File.Delete(filePath & fileName)
        End If
        System.IO.File.Copy(fileToSave, filePath & fileName)
        Return True
    End Function

    Private Shared Function SaveFileInNetwork(ByVal fileToSave As String, ByVal fullPathOnServer As String) As Boolean
        Dim ret As Boolean
        Dim DFile As DataFile = DataFileSerelization(fileToSave)

        ' Return Nothing in a Boolean function yields False.
        If IsEmpty(DFile) Then
            Return Nothing
        End If
        Dim serializer As New GenericSerializer
        serializer.SerializeBinary(_SerializableDataPath, DFile)
        Dim svr As DataFileReference.DataFileServiceWse = CreateDataFileService()
        ' Unlike the local copy, the +1 drops the backslash, so C:\in\a.txt sends the name a.txt.
        Dim fName As String = fileToSave.Substring(fileToSave.LastIndexOf("\") + 1)

        ' Reads the serialised DataFile back from the temp file as the buffer, offset and count
        ' triple the service receives.
        Dim data() As Object = InternalDataFile(_SerializableDataPath)
        If IsEmpty(data) Then
            ret = False
        Else
            Dim session As SessionManager = SessionManager.CurrentSession
            Dim sessionData As Byte() = WebSerializer.Serialize(session)
            Dim token As String = String.Empty
            ret = svr.StoreFile(token, sessionData, data, fName, fullPathOnServer)
        End If

        Return ret
    End Function



    Private Shared Function LoadFileInSqlServer(ByVal fullPathOnServer As String) As Object
        Dim fileStream As System.IO.FileStream = Nothing
        Dim items() As Object
        Dim filePath As String = RegConfig.Settings("FilePath") + (fullPathOnServer)
        If Not System.IO.File.Exists(filePath) Then
            Return Nothing
        Else
            items = Nothing
            Try
                ' use file info to get info
                Dim fi As New FileInfo(filePath)
                fileStream = fi.OpenRead()
                Dim len As Integer = CInt(fi.Length)
                Dim buff(len) As Byte
                ' Uses the same buffer, offset 0 and bytes-read layout as InternalDataFile; Read
                ' is called once, and its return value, not the file length, is the count.
                ReDim Preserve items(0)
                items(0) = buff
                ReDim Preserve items(1)
                items(1) = 0
                ReDim Preserve items(2)
                items(2) = fileStream.Read(buff, 0, len)

            Finally
                If Not fileStream Is Nothing Then
                    fileStream.Close()
                End If
            End Try
            Return items

        End If
    End Function

    Private Shared Function LoadFileInNetwork(ByVal fullPathOnServer As String) As Object()
        Dim ser As DataFileReference.DataFileServiceWse = CreateDataFileService()

        Dim session As SessionManager = SessionManager.CurrentSession
        Dim sessionData As Byte() = WebSerializer.Serialize(session)
        Dim token As String = String.Empty

        Return ser.LoadFile(token, sessionData, fullPathOnServer)
    End Function
    Private Shared Function InternalDataFile(ByVal filePath As String) As Object()
        Dim items() As Object
        Dim fileStream As System.IO.FileStream = Nothing
        Dim len As Integer
        Try
            ' use file info to get info
            Dim fi As New FileInfo(filePath)
            ' FileInfo.Length throws FileNotFoundException for a missing file; the stream is then
            ' still Nothing, so Finally skips Close.
            len = CInt(fi.Length)
            Dim buff(len) As Byte
            fileStream = fi.OpenRead()
            ReDim Preserve items(0)
            items(0) = buff
            ReDim Preserve items(1)
            items(1) = 0
            ReDim Preserve items(2)
            items(2) = fileStream.Read(buff, 0, len)
            Return items
        Finally
            If Not fileStream Is Nothing Then
                fileStream.Close()
            End If
        End Try
    End Function

    Private Shared Function DataFileSerelization(ByVal fileToSave As String) As DataFile
        Dim fileStream As System.IO.FileStream = Nothing

        Try
            ' use file info to get info

            Dim fi As New FileInfo(fileToSave)
            Dim len As Integer

            fileStream = fi.OpenRead()
            len = CInt(fi.Length)

            Dim buff(len) As Byte
            ' Passes the byte count Read actually returned, with offset 0, to the DataFile
            ' constructor.
            Return New DataFile(buff, 0, fileStream.Read(buff, 0, len))
        Finally
            If Not fileStream Is Nothing Then
                fileStream.Close()
            End If
        End Try
    End Function

    Protected Friend Overrides Function CreateService() As System.Web.Services.Protocols.SoapHttpClientProtocol
        Dim _datafileservice As New DataFileReference.DataFileServiceWse()
        ' Url comes from the config and registry settings on each call, so a changed setting
        ' applies to the next proxy built.
        _datafileservice.Url = Me.GetSettingUrl
        Return _datafileservice
    End Function

    Private Shared Function CreateDataFileService() As DataFileReference.DataFileServiceWse
        ' Shared callers need an instance to reach the overridden URL properties; the DirectCast
        ' holds because CreateService constructs a DataFileServiceWse.
        Dim manager As New DataFileManager
        Dim service As SoapHttpClientProtocol = manager.CreateService
        Return DirectCast(service, DataFileReference.DataFileServiceWse)
    End Function
End Class
