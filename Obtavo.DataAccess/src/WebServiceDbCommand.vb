' Command object that carries a stored procedure name and its parameters to the remote data access
' service instead of a database. Its execute methods serialize the command itself together with
' the current session, call the service and unpack the reply. ExecuteNonQuery also copies the
' returned output values into the matching parameters. Connection, transaction, timeout and
' command type return fixed values and ignore writes.
Imports System.Data
Imports Obtavo.Common
Imports Obtavo.DataAccess.Obtavo.DataServices.DataAccessReference


<Serializable()> Public Class WebServiceDbCommand
    Implements IDbCommand

#Region "API"

    Dim _CommandText As String
    Public Property CommandText() As String Implements System.Data.IDbCommand.CommandText
        Get
            Return _CommandText
        End Get
        Set(ByVal value As String)
            _CommandText = value
        End Set
    End Property

    Public Property CommandTimeout() As Integer Implements System.Data.IDbCommand.CommandTimeout
        Get
            Return 0
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' Reports StoredProcedure whatever a caller assigns.
    ''' </summary>
    Public Property CommandType() As System.Data.CommandType Implements System.Data.IDbCommand.CommandType
        Get
            Return System.Data.CommandType.StoredProcedure
        End Get
        Set(ByVal value As System.Data.CommandType)

        End Set
    End Property

    Public Property Connection() As System.Data.IDbConnection Implements System.Data.IDbCommand.Connection
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Data.IDbConnection)

        End Set
    End Property

    Public Property Transaction() As System.Data.IDbTransaction Implements System.Data.IDbCommand.Transaction
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Data.IDbTransaction)

        End Set
    End Property

    ''' <summary>
    ''' Serialized along with the command, so the service receives every parameter, output ones
    ''' included.
    ''' </summary>
    Dim _Parameters As New WebServiceDataParameterCollection
    Private Sub SetOutputValue(ByVal outputValues As DataTable)
        For Each parameter As IDataParameter In Parameters
            Dim paramName As String = Basic.Replace(parameter.ParameterName, "@", String.Empty, True)
            Dim statement As String = "ParamName = '" & paramName & "'"
            Dim rows() As DataRow = outputValues.Select(statement)

            If rows.Length > 0 Then
                Dim row As DataRow = rows(0)
                Dim value As Object = row("ParamValue")
                parameter.Value = value
            End If
        Next
    End Sub

    Public Sub Cancel() Implements System.Data.IDbCommand.Cancel

    End Sub

    Public Function CreateParameter() As System.Data.IDbDataParameter Implements System.Data.IDbCommand.CreateParameter
        Return New WebServiceDataParameter
    End Function

    Public ReadOnly Property Parameters() As System.Data.IDataParameterCollection Implements System.Data.IDbCommand.Parameters
        Get
            Return _Parameters
        End Get
    End Property

    Public Sub Prepare() Implements System.Data.IDbCommand.Prepare

    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose

    End Sub

    Public Property UpdatedRowSource() As System.Data.UpdateRowSource Implements System.Data.IDbCommand.UpdatedRowSource
        Get
            Return UpdateRowSource.None
        End Get
        Set(ByVal value As System.Data.UpdateRowSource)

        End Set
    End Property

#Region "Execute"
    ''' <summary>
    ''' Called by WebServiceDBManager.ExecuteNonQuery. The reply must hold ResultTable with
    ''' RowsAffected in its first row, and OutputTable with ParamName and ParamValue columns.
    ''' </summary>
    Public Function ExecuteNonQuery() As Integer Implements System.Data.IDbCommand.ExecuteNonQuery
        Dim svc As DataAccessServiceWse = WebServiceDBManager.CreateDataAccessService()
        Dim serverInfo As String
        Dim cmdbuff, sessionBuffer As Byte()

        Dim results As New DataSet()
        Dim rowsAffected As Object
        Dim outputTable As DataTable

        ' Serializing Me captures CommandText and the parameter collection in their current state,
        ' so parameters must be set before this call.
        cmdbuff = WebSerializer.Serialize(Me)
        Dim session As SessionManager = SessionManager.CurrentSession
        sessionBuffer = WebSerializer.Serialize(session)
        serverInfo = String.Empty
        Dim bytes() As Byte = svc.ExecuteNonQuery(serverInfo, sessionBuffer, cmdbuff)
        ' The reply is decoded without a schema, so column types are inferred from the XML; the
        ' CInt below converts RowsAffected whatever type it arrives as.
        results = WebSerializer.DatasetDeserialize(bytes, Nothing)

        rowsAffected = results.Tables("ResultTable").Rows(0)("RowsAffected")
        outputTable = results.Tables("OutputTable")

        SetOutputValue(outputTable)

        Return CInt(rowsAffected)
    End Function

    ''' <summary>
    ''' Readers are not supported here: both overloads return Nothing.
    ''' </summary>
    Public Function ExecuteReader() As System.Data.IDataReader Implements System.Data.IDbCommand.ExecuteReader
        Return Nothing
    End Function

    Public Function ExecuteReader(ByVal behavior As System.Data.CommandBehavior) As System.Data.IDataReader Implements System.Data.IDbCommand.ExecuteReader
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the service's answer as it comes and, unlike ExecuteNonQuery, does not update output
    ''' parameters.
    ''' </summary>
    Public Function ExecuteScalar() As Object Implements System.Data.IDbCommand.ExecuteScalar
        Dim session As SessionManager = SessionManager.CurrentSession
        Dim buffer As Byte() = WebSerializer.Serialize(session)
        Dim svc As DataAccessServiceWse = WebServiceDBManager.CreateDataAccessService()
        Dim serverInfo As String
        serverInfo = String.Empty
        Return svc.ExecuteScalar(serverInfo, buffer, WebSerializer.Serialize(Me))
    End Function
#End Region

#End Region

End Class
