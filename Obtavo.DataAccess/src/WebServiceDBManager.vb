' Database manager that runs commands through a remote data access web service instead of a local
' connection. It builds WebServiceDbCommand and WebServiceDataParameter objects and creates no
' connection or adapter. For datasets it sends the binary-serialized current session and command
' to ExecuteBinaryDataSet, then rebuilds a CommonDataSet from the returned XML. Scalar and
' non-query calls are passed to the command, which makes its own service round trip; a successful
' non-query also marks the cache dirty for the current session.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports Obtavo.Common
Imports Obtavo.DataAccess.Obtavo.DataServices.DataAccessReference

Public Class WebServiceDBManager
    Inherits GenericDBManager


#Region " Shared Functionality "

    Public Shared ReadOnly Property GetFilePath() As String
        Get
            Return Basic.AsString(Basic.RegConfig.Settings("FilePath"))
        End Get
    End Property

    Public Shared ReadOnly Property DBManagerName() As String
        Get
            Return "WebService"
        End Get
    End Property


#End Region

#Region "Methods"

#Region " Others "
    ''' <summary>
    ''' No adapter or connection is made here; data moves through the service calls below.
    ''' </summary>
    Protected Overrides Function MakeAdapter() As System.Data.IDbDataAdapter
        Return Nothing
    End Function

    Protected Overrides Function MakeCommand() As System.Data.IDbCommand
        Return New WebServiceDbCommand()
    End Function

    Public Overrides Function GetFormattedParameterName(ByVal name As String) As String
        Return "@" & GetUnformattedParameterName(name)
    End Function

    Public Overrides Function GetUnformattedParameterName(ByVal name As String) As String
        Return Basic.Replace(name, "@", String.Empty, True)
    End Function

    Protected Overrides Function MakeConnection() As System.Data.IDbConnection
        Return Nothing
    End Function
    Protected Overrides Function MakeParameter(ByVal name As String, ByVal value As Object, ByVal dbDataType As System.Data.DbType, ByVal direction As System.Data.ParameterDirection) As System.Data.IDbDataParameter
        Dim parameter As New WebServiceDataParameter
        parameter.ParameterName = GetFormattedParameterName(name)
        parameter.Value = value
        ' The parameter's Value setter ignores DBNull, so a Nothing value stays Nothing on the
        ' parameter.
        If value Is Nothing Then parameter.Value = DBNull.Value
        parameter.Direction = direction
        parameter.DbType = dbDataType
        Return parameter
    End Function
#End Region

#Region " Datasets "
    Protected Overrides Function ExecuteDataSetInternal(ByVal timeout As Integer, ByVal state As ExecuteState, ByVal schemaPath As String) As CommonDataSet
        Dim serverInfo As String
        Dim bytes As Byte()

        Dim svc As DataAccessServiceWse = CreateDataAccessService()
        ' Enum.Format with "D" yields the member's number as text, so a state whose underlying
        ' value is 2 becomes "2" and then the integer 2.
        Dim stateValue As Integer = CInt([Enum].Format(state.GetType, state, "D"))
        Dim session As SessionManager = SessionManager.CurrentSession
        serverInfo = String.Empty

        ' Preparing Serialized Data
        Dim sessionBuffer As Byte() = WebSerializer.Serialize(session)
        ' Me.Command must be binary-serializable; MakeCommand supplies a WebServiceDbCommand,
        ' which is.
        Dim commadbuff As Byte() = WebSerializer.Serialize(Me.Command)
        bytes = svc.ExecuteBinaryDataSet(serverInfo, sessionBuffer, commadbuff, timeout, stateValue)

        ' schemaPath is optional; WebSerializer.DatasetDeserialize uses it to fix the column types
        ' before the data is read.
        Return WebSerializer.DatasetDeserialize(bytes, schemaPath)
    End Function
#End Region

#Region " ExecuteScalar & ExecuteNonQuery "
    Public Overrides Function ExecuteScalar() As Object
        Dim scalar As Object = Nothing

        If Command Is Nothing Then Throw New Exception("Command does not yet exist!")
        Dim errMsg As Exception = Nothing


        Try
            scalar = Command.ExecuteScalar
        Catch ex As Exception
            errMsg = ex
        End Try

        If errMsg IsNot Nothing Then Throw errMsg

        Return scalar
    End Function


    Public Overrides Function ExecuteNonQuery() As Integer
        Dim rowsAffected As Integer = 0

        If Command Is Nothing Then Throw New Exception("Command does not yet exist!")
        Dim errMsg As Exception = Nothing

        Try
            rowsAffected = Command.ExecuteNonQuery
            ' This runs only after the remote call returns, so a failed command leaves the cache
            ' untouched.
            CacheAccessManager.CacheManager.MarkDirty(SessionManager.CurrentSession)
        Catch ex As Exception
            ' The original failure is kept as the inner exception.
            errMsg = New Exception("An error occurred while executing the command.", ex)
        End Try

        If errMsg IsNot Nothing Then Throw errMsg

        Return rowsAffected
    End Function

#End Region

#End Region

#Region " WebService Plumbing "

    Protected Friend Shared Function CreateDataAccessService() As DataAccessServiceWse
        Dim service As System.Web.Services.Protocols.SoapHttpClientProtocol
        ' A temporary instance exists only so this shared method can reach the instance method
        ' CreateService.
        Dim wsdl As New WebServiceDBManager()
        service = wsdl.CreateService()
        Return CType(service, DataAccessServiceWse)
    End Function

    Protected Friend Overrides Function CreateService() As System.Web.Services.Protocols.SoapHttpClientProtocol
        Dim service As New DataAccessServiceWse
        Dim url As String = Me.GetSettingUrl()
        service.Url = url
        Return service
    End Function

#End Region

End Class
