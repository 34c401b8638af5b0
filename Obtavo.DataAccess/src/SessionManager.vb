Imports Obtavo.DataAccess.Obtavo.DataServices
Imports Obtavo.DataAccess.Obtavo
Imports System.Net
Imports System.Web.Services.Protocols
Imports Obtavo.Common

''' <summary>
''' Manages the login details in an application session.
''' </summary>
<Serializable()> _
Public Class SessionManager

  Inherits GenericManager

  Private _SessionId As String
  Private _IsIssuedTime As Boolean = False

  ''' <summary>
  ''' Gets the ID of the current session.
  ''' </summary>
  Public ReadOnly Property SessionId() As String
    Get
      Return _SessionId
    End Get
  End Property

  ''' <summary>
  ''' Returns ClientComputerName from this session's row in the Entities "Sessions" table, or an
  ''' empty string when the table or row is missing. Rows.Find works only if the table has a
  ''' primary key.
  ''' </summary>
  Public ReadOnly Property SessionUri() As String
    Get
      Dim retVal As String = String.Empty

      Dim sessionTable As DataTable = DataAccess.GenericDBManager.Entities.Tables("Sessions")

      If Not sessionTable Is Nothing AndAlso Not sessionTable.Rows Is Nothing Then

        Dim sessionDr As DataRow = sessionTable.Rows.Find(_SessionId)

        If Not sessionDr Is Nothing AndAlso Not sessionDr.IsNull("ClientComputerName") Then
          retVal = sessionDr("ClientComputerName")
        End If

      End If

      Return retVal
    End Get
  End Property

  Public ReadOnly Property SessionIp() As String
    Get
      Dim retVal As String = String.Empty

      Dim sessionTable As DataTable = DataAccess.GenericDBManager.Entities.Tables("Sessions")
      If Not sessionTable Is Nothing AndAlso Not sessionTable.Rows Is Nothing Then
        Dim sessionDr As DataRow = sessionTable.Rows.Find(_SessionId)

        If Not sessionDr Is Nothing AndAlso Not sessionDr.IsNull("MachineIP") Then
          retVal = sessionDr("MachineIP")
        End If

      End If

      Return retVal
    End Get
  End Property

  Private _CurrentTimeStamp As Date


  Public ReadOnly Property RequestTimeStamp() As Date
    Get
      Return _CurrentTimeStamp
    End Get
  End Property

  Protected ReadOnly Property DefaultUrl() As String
    Get
      Return "http://%%DBMACHINENAME%%/Obtavo/SessionService.asmx"
    End Get
  End Property

  Protected ReadOnly Property DefaultMachineName() As String
    Get
      Return "localhost"
    End Get
  End Property
  Protected ReadOnly Property DefaultPort() As String
    Get
      Return "80"
    End Get
  End Property

  ''' <summary>
  ''' Sets the default session based on the current application's session ID
  ''' </summary>
  Public Sub New()
    ' Passing Nothing lets SetSessionId generate a local id in Standalone or Server mode.
    Me.New(Nothing)
  End Sub
  ''' <summary>
  ''' Instantiates itself with the given session ID.
  ''' </summary>
  ''' <param name="sessionId">The session ID to which it is set.</param>
  Public Sub New(ByVal sessionId As String)
    SetSessionId(sessionId)
  End Sub

  ''' <summary>
  ''' Initializes the time stamp by giving the current time. This is useful for purposes of differentiating
  ''' actions on the database based on time.
  ''' </summary>
  Public Sub InitializeTimeStamp()

    ' Only the first call records the time. Later calls keep it, so every action of this
    ' instance shares one timestamp.
    If Not _IsIssuedTime Then
      _CurrentTimeStamp = Date.Now
      _IsIssuedTime = True
    End If

  End Sub

  ''' <summary>
  ''' Gets a new session id from the entities database
  ''' </summary>
  ''' <param name="userName">The user name of the user</param>
  ''' <param name="userId">The User id (primary key) of the user</param>
  ''' <returns>A new session id</returns>
  Public Function IssueSessionId(ByVal userName As String, ByVal userId As Integer) As String

    'Get the current machine name
    Dim machineName As String = System.Environment.MachineName()

    'Get the ip address of the machine in which you are runing
    Dim hostEntry As IPHostEntry = Dns.GetHostEntry(machineName)
    Dim ips() As IPAddress = hostEntry.AddressList
    ' Uses the first address the host resolves to. An empty address list throws here, before the
    ' service is called.
    Dim machineIP As String = ips(0).ToString()


    Dim service As SessionReference.SessionServiceWse = CreateSessionService()

    Dim requestInfo As String = String.Empty

    Dim retVal As String = service.IssueSessionId(requestInfo, userName, userId, machineIP, machineName)

    ' If the service returns an empty id, Standalone and Server modes replace it with a locally
    ' generated one.
    SetSessionId(retVal)

    Return _SessionId
  End Function

  Public Function SetSessionOwner(ByVal ownerId As Integer) As Boolean

    Dim service As SessionReference.SessionServiceWse = CreateSessionService()

    ' Serializes the shared CurrentSession, not this instance.
    Dim ser As Byte() = WebSerializer.Serialize(CurrentSession)
    Dim requestInfo As String = String.Empty

    Return service.SetSessionOwner(requestInfo, ser, ownerId)

  End Function

  ''' <summary>
  ''' An empty id in Standalone or Server mode becomes a new GUID, and a Sessions row with the
  ''' issue time is added to the in-memory Entities dataset. In Client or None mode the empty id
  ''' is stored unchanged.
  ''' </summary>
  Private Sub SetSessionId(ByVal newSessionId As String)

    If Common.Basic.IsEmpty(newSessionId) Then
      Select Case CurrentAccessMode
        Case SessionAccessMode.Standalone, SessionAccessMode.Server
          newSessionId = Common.Basic.CreateGuidString
          'Create session record for local access
          Dim s As Common.CommonDataSet = DataAccess.GenericDBManager.Entities
          Dim sessionDr As DataRow = s.Tables("Sessions").NewRow
          sessionDr("SessionId") = newSessionId
          sessionDr("IssueDateTime") = Date.Now
          s.Tables("Sessions").Rows.Add(sessionDr)
      End Select

    End If

    _SessionId = newSessionId

  End Sub

  Protected Friend Overloads Function CreateService() As Web.Services.Protocols.SoapHttpClientProtocol

    Dim service As New SessionReference.SessionServiceWse
    Dim dbMachineName As String
    Dim dbPort As String

    Dim svcUrl As String = DefaultUrl

    Dim tempUrl As Object = Common.Basic.AppConfig.GetValue(Nothing, "SessionServiceUrl")
    svcUrl = Common.Basic.AsString(tempUrl, svcUrl)

    'Set the DBMachine
    Dim regConfig As Common.RegistrySettingsManager = Common.Basic.RegConfig
    dbMachineName = Basic.AsString(regConfig.Settings("DBMachineName"), DefaultMachineName)
    dbPort = Common.Basic.AsString(regConfig.Settings("DBPort"), DefaultPort)
    ' When the port is empty, no colon is added and the host stands alone.
    If Not Basic.IsEmpty(dbPort) Then
      dbPort = ":" & dbPort
    End If
    ' A configured URL without the placeholder passes through unchanged.
    svcUrl = svcUrl.Replace("%%DBMACHINENAME%%", dbMachineName & dbPort)

    service.Url = svcUrl

    Return service
  End Function

  Public Enum SessionAccessMode
    None
    Server
    Client
    Standalone
    ' Older names of the modes: on line with the server, a client with its own cache, and a
    ' cache with no database behind it, which no AccessMode setting selects.
    InternetOnline = Server
    InternetOffline = Client
    CacheOnly
  End Enum

  Private Shared _CurrentSession As SessionManager

  Public Shared ReadOnly Property CurrentSession() As SessionManager
    Get
      If _CurrentSession Is Nothing Then

        ' Created without an id, so the id follows the SetSessionId rules for the current access
        ' mode.
        _CurrentSession = New SessionManager()
      End If
      Return _CurrentSession
    End Get
  End Property

  ''' <summary>
  '''  Where the application's database is located
  ''' </summary>
  Public Shared ReadOnly Property CurrentAccessMode() As SessionAccessMode
    Get
      Dim sm As Common.GenericSettingsManager = Common.Basic.RegConfig
      ' Reads the registry value as an integer, defaulting to 0 (None). Enum values are None 0,
      ' Server 1, Client 2, Standalone 3. A number outside these passes through unchanged.
      Return Common.Basic.AsInteger(sm.Settings("AccessMode"), 0)
    End Get
  End Property

  ''' <summary>
  '''  Reads  the current access mode
  ''' </summary>
  Public Shared ReadOnly Property CurrentSessionAccessModeName() As String
    Get
      Dim retVal As String = String.Empty

      ' An access mode outside the enum matches no case and yields an empty string.
      Select Case CurrentAccessMode
        Case SessionAccessMode.Client
          retVal = "Client"
        Case SessionAccessMode.None
          retVal = "None"
        Case SessionAccessMode.Server
          retVal = "Server"
        Case SessionAccessMode.Standalone
          retVal = "Standalone"
      End Select

      Return retVal
    End Get
  End Property


  Public Shared Function CreateSessionService() As SessionReference.SessionServiceWse
    ' The cast holds because CreateService always builds a SessionServiceWse.
    Return CType(CurrentSession.CreateService, SessionReference.SessionServiceWse)
  End Function

End Class
