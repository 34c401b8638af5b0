' Wraps a MailManager to compose and send mail, and stores or loads files through whichever
' backend the DBProvider registry setting names. SQL Server and Access copy files under the
' FilePath setting folder. The web-service provider serializes the file to a staging file, reads
' that back as a byte payload and uploads it with the current session through the mail service.
' Disk loads return an array of buffer, offset and byte count. The Shared file methods create a
' throwaway MailDataManager whenever they need the service proxy.
Imports Obtavo.Common

Public Class MailDataManager
    Inherits GenericDataManager


    ''' <summary>
    ''' Shared staging path; each save writes its own file in this path's folder. SaveFile moves it to the TEMP folder for
    ''' the web-service provider, and because it is Shared that path stays in effect for later
    ''' calls in the process.
    ''' </summary>
    Private Shared _SerializableDataPath As String = "C:\Temp\data.dat"
    ''' <summary>
    ''' Each instance owns its own MailManager, and the mail properties below read and write its
    ''' members.
    ''' </summary>
    Private _MailManager As New MailManager

    Public Property Subject() As String
        Get
            ' Strings pass through AsString with String.Empty as fallback on both get and set.
            Return AsString(_MailManager.Subject, String.Empty)
        End Get
        Set(ByVal value As String)
            _MailManager.Subject = AsString(value, String.Empty)
        End Set
    End Property

    Public Property From() As System.Net.Mail.MailAddress
        Get
            Return _MailManager.From
        End Get
        Set(ByVal value As System.Net.Mail.MailAddress)
            _MailManager.From = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live collection, so recipients are added to it rather than assigned; CCs and Bcc
    ''' work the same way.
    ''' </summary>
    Public ReadOnly Property [To]() As System.Net.Mail.MailAddressCollection
        Get
            Return _MailManager.To
        End Get
    End Property

    Public Property SmtpHost() As String
        Get
            Return AsString(_MailManager.SmtpHost, String.Empty)
        End Get
        Set(ByVal value As String)
            _MailManager.SmtpHost = AsString(value, String.Empty)
        End Set
    End Property

    Public ReadOnly Property CCs() As System.Net.Mail.MailAddressCollection
        Get
            Return _MailManager.CC
        End Get
    End Property
    Public ReadOnly Property Bcc() As System.Net.Mail.MailAddressCollection
        Get
            Return _MailManager.Bcc
        End Get
    End Property

    Public Property Body() As String
        Get
            Return AsString(_MailManager.Body, String.Empty)
        End Get
        Set(ByVal value As String)
            _MailManager.Body = AsString(value, String.Empty)
        End Set
    End Property
    Public Property IsBodyHtml() As Boolean
        Get
            Return _MailManager.IsBodyHtml
        End Get
        Set(ByVal value As Boolean)
            _MailManager.IsBodyHtml = value
        End Set
    End Property

    Public Property AuthUsername() As String
        Get
            Return AsString(_MailManager.AuthUsername, String.Empty)
        End Get
        Set(ByVal value As String)
            _MailManager.AuthUsername = AsString(value, String.Empty)
        End Set
    End Property
    Public Property AuthPassword() As String
        Get
            Return AsString(_MailManager.AuthPassword, String.Empty)
        End Get
        Set(ByVal value As String)
            _MailManager.AuthPassword = AsString(value, String.Empty)
        End Set
    End Property

    ''' <summary>
    ''' These four override base GenericDataManager members; nothing in this class replaces the
    ''' %%DBMACHINENAME%% token in DefaultUrl.
    ''' </summary>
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
            Return "http://%%DBMACHINENAME%%/Obtavo/MailService.asmx"
        End Get
    End Property

    Protected Overrides ReadOnly Property SettingName() As String
        Get
            Return "MailServiceUrl"
        End Get
    End Property


    ''' <summary>
    ''' SQL Server and Access both go through SaveFileInSqlServer, the web-service provider uploads,
    ''' and any other value does nothing; the helpers' Boolean results are dropped.
    ''' </summary>
    Public Shared Sub SaveFile(ByVal fileToSave As String, ByVal fullPathOnServer As String)
        Dim dbName As String = CStr(RegConfig.Settings("DBProvider"))
        Select Case dbName
            Case SqlServerDBManager.DBManagerName
                SaveFileInSqlServer(fileToSave, fullPathOnServer)
            Case AccessDBManager.DBManagerName
                SaveFileInSqlServer(fileToSave, fullPathOnServer)
            Case WebServiceDBManager.DBManagerName
                ' If TEMP is unset, the concatenation leaves just \data.dat, whose folder is the
                ' root.
                _SerializableDataPath = Environment.GetEnvironmentVariable("TEMP") & "\data.dat"
                SaveFileInNetwork(fileToSave, fullPathOnServer)
        End Select
    End Sub
    ''' <summary>
    ''' Returns Nothing for an unrecognized provider or, on the disk path, a missing file.
    ''' </summary>
    Public Shared Function LoadFile(ByVal fullPathOnServer As String) As Object()
        Dim files As Object() = Nothing
        Dim dbName As String = CStr(RegConfig.Settings("DBProvider"))
        Select Case dbName
            Case SqlServerDBManager.DBManagerName
                files = CType(LoadFileInSqlServer(fullPathOnServer), Object())
            Case AccessDBManager.DBManagerName
                files = CType(LoadFileInSqlServer(fullPathOnServer), Object())
            Case WebServiceDBManager.DBManagerName
                files = LoadFileInNetwork(fullPathOnServer)
        End Select
        Return files
    End Function

    Public Sub Send()
        _MailManager.Send()
    End Sub

    Private Shared Function SaveFileInSqlServer(ByVal fileToSave As String, ByVal fullPathOnServer As String) As Boolean
        ' FilePath plus fullPathOnServer is treated as a folder here and created if missing.
        Dim filePath As String = CStr(RegConfig.Settings("FilePath") + fullPathOnServer)
        If Not System.IO.Directory.Exists(filePath) Then
            System.IO.Directory.CreateDirectory(filePath)
        End If
        ' The name keeps its leading backslash: C:\in\a.txt gives \a.txt, stored as folder\a.txt;
        ' a path with no backslash makes Substring(-1) throw.
        Dim file As String = fileToSave.Substring(fileToSave.LastIndexOf("\"))
        ' File.Copy without overwrite fails on an existing target, so an older copy is deleted
        ' first.
        If System.IO.File.Exists(filePath & file) Then
            System.IO.File.Delete(filePath & file)
        End If
        System.IO.File.Copy(fileToSave, filePath & file)

        Return True
    End Function

    ''' <summary>
    ''' The file is read into a DataFile, binary-serialized to a staging file, read back as an
    ''' object array and sent to StoreFile with an empty request XML and the serialized current
    ''' session. Returns False when either read is empty by IsEmpty, otherwise the service's result.
    ''' </summary>
    Private Shared Function SaveFileInNetwork(ByVal fileToSave As String, ByVal fullPathOnServer As String) As Boolean
        Dim fileData As DataFile = DataFileSerelization(fileToSave)
        If IsEmpty(fileData) Then
            Return False
        End If
        Dim serializer As New GenericSerializer
        ' With TEMP set to C:\T, the staging file is C:\T\ plus 32 hex digits and .dat, since
        ' format N drops the hyphens.
        Dim stagingPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(_SerializableDataPath), System.Guid.NewGuid().ToString("N") & ".dat")
        serializer.SerializeBinary(stagingPath, fileData)

        Dim webfs As Global.Obtavo.DataAccess.Obtavo.DataServices.MailReference.MailServiceWse = CreateMailService()
        ' Only the file name is sent: C:\in\a.txt gives a.txt, and a path with no backslash is
        ' used whole because LastIndexOf returns -1.
        Dim destName As String = fileToSave.Substring(fileToSave.LastIndexOf("\") + 1)
        Dim data As Object() = Nothing
        Try
            data = InternalDataFile(stagingPath)
        Finally
            System.IO.File.Delete(stagingPath)
        End Try
        If IsEmpty(data) Then
            Return False
        End If
        Dim sessionContext As Byte() = WebSerializer.Serialize(SessionManager.CurrentSession)
        Dim requestXml As String = String.Empty
        Return webfs.StoreFile(requestXml, sessionContext, data, destName, fullPathOnServer)
    End Function
    ''' <summary>
    ''' Here fullPathOnServer is appended to FilePath as a file, not a folder. The result is buffer,
    ''' offset 0 and the count Read returned, or Nothing when the file is missing.
    ''' </summary>
    Private Shared Function LoadFileInSqlServer(ByVal fullPathOnServer As String) As Object
        Dim filePath As String = CStr(RegConfig.Settings("FilePath") + fullPathOnServer)
        Dim data As Object() = Nothing
        If System.IO.File.Exists(filePath) Then
            Dim fs As System.IO.FileStream = Nothing
            Try
                Dim fi As New System.IO.FileInfo(filePath)
                fs = fi.OpenRead()
                Dim bytesToRead As Integer = CInt(fi.Length)
                ' Bytes(n) declares indexes 0 to n, so the buffer is one byte longer than the
                ' file; element 2 records how many bytes were actually read.
                Dim bytes(bytesToRead) As Byte
                ReDim Preserve data(0)
                data(0) = bytes
                ReDim Preserve data(1)
                data(1) = 0
                ReDim Preserve data(2)
                data(2) = fs.Read(bytes, 0, bytesToRead)
            Finally
                If Not IsNull(fs) Then
                    fs.Close()
                End If
            End Try
        End If
        Return data
    End Function
    ''' <summary>
    ''' Loading is left entirely to the mail service, which gets an empty request XML and the
    ''' serialized session; its array is returned as is.
    ''' </summary>
    Private Shared Function LoadFileInNetwork(ByVal fullPathOnServer As String) As Object()
        Dim webfs As Global.Obtavo.DataAccess.Obtavo.DataServices.MailReference.MailServiceWse = CreateMailService()
        Dim sessionContext As Byte() = WebSerializer.Serialize(SessionManager.CurrentSession)
        Dim requestXml As String = String.Empty
        Return webfs.LoadFile(requestXml, sessionContext, fullPathOnServer)
    End Function
    ''' <summary>
    ''' Reads the staging file into the three-element form StoreFile receives, keeping the count
    ''' from Read beside the buffer.
    ''' </summary>
    Private Shared Function InternalDataFile(ByVal filePath As String) As Object()
        Dim dataFiles As Object()

        Dim fs As System.IO.FileStream = Nothing
        Try
            Dim fi As New System.IO.FileInfo(filePath)
            Dim bytesToRead As Integer = CInt(fi.Length)
            Dim bytes(bytesToRead) As Byte
            fs = fi.OpenRead()
            ReDim Preserve dataFiles(0)
            dataFiles(0) = bytes
            ReDim Preserve dataFiles(1)
            dataFiles(1) = 0
            ReDim Preserve dataFiles(2)
            dataFiles(2) = fs.Read(bytes, 0, bytesToRead)
            Return dataFiles
        Finally
            If Not IsNull(fs) Then
                fs.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Produces a DataFile of buffer, offset 0 and the count Read returned; the stream is closed in
    ''' Finally even if reading fails.
    ''' </summary>
    Private Shared Function DataFileSerelization(ByVal fileToSave As String) As Common.DataFile
        Dim fs As System.IO.FileStream = Nothing
        Try
            Dim fi As New System.IO.FileInfo(fileToSave)
            fs = fi.OpenRead()
            Dim bytesToRead As Integer = CInt(fi.Length)
            Dim bytes(bytesToRead) As Byte
            Return New Common.DataFile(bytes, 0, fs.Read(bytes, 0, bytesToRead))
        Finally
            If Not IsNull(fs) Then
                fs.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Builds the mail proxy and points it at the URL from the inherited GetSettingUrl.
    ''' </summary>
    Protected Friend Overrides Function CreateService() As System.Web.Services.Protocols.SoapHttpClientProtocol
        Dim service As New Global.Obtavo.DataAccess.Obtavo.DataServices.MailReference.MailServiceWse
        Dim url As String = GetSettingUrl()
        service.Url = url

        Return service
    End Function

    ''' <summary>
    ''' CreateService is an instance member, so these Shared methods make a fresh MailDataManager,
    ''' and with it a new MailManager, just to obtain a proxy.
    ''' </summary>
    Private Shared Function CreateMailService() As Global.Obtavo.DataAccess.Obtavo.DataServices.MailReference.MailServiceWse
        Dim destMailDataManager As New MailDataManager
        Dim wservice As System.Web.Services.Protocols.SoapHttpClientProtocol = destMailDataManager.CreateService()

        Return CType(wservice, Global.Obtavo.DataAccess.Obtavo.DataServices.MailReference.MailServiceWse)
    End Function

End Class
