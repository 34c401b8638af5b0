Option Strict On
Imports Obtavo.Common

Public Class AccessDBManager
    Inherits GenericDBManager

#Region " Properties "

    Public Shared ReadOnly Property DBManagerName() As String
        Get
            Return "Access"
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal commandName As String)
        MyBase.New(commandName)
    End Sub

#End Region

#Region " Methods "

    Protected Overrides Function MakeConnection() As System.Data.IDbConnection
        Dim manager As GenericSettingsManager = Basic.RegConfig

        ' Share Deny None lets other processes open the same database file at the same time.
        Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
            "Data Source=" + CStr(manager.Settings("DBName")) + ";" + _
            "Persist Security Info=True;" + _
            "Mode=Share Deny None;" + _
            "User Id=" + CStr(manager.Settings("DBUsername")) + ";" + _
            "Password=" + CStr(manager.Settings("DBPassword")) + ";"

        Return New System.Data.OleDb.OleDbConnection(connectionString)
    End Function

    Protected Overrides Function MakeCommand() As System.Data.IDbCommand
        Return New System.Data.OleDb.OleDbCommand()
    End Function

    Protected Overrides Function MakeParameter(ByVal name As String, ByVal value As Object, _
        ByVal dbDataType As System.Data.DbType, ByVal direction As System.Data.ParameterDirection) _
        As System.Data.IDbDataParameter
        Dim parameter As New System.Data.OleDb.OleDbParameter
        parameter.ParameterName = GetFormattedParameterName(name)
        parameter.Value = value
        parameter.Direction = direction

        ' DbType.Object means "no type given"; the DbType is then left unset so the provider
        ' infers it from the value.
        If (Not dbDataType = DbType.Object) Then
            parameter.DbType = dbDataType
        End If

        Return parameter
    End Function

    Protected Overrides Function MakeAdapter() As System.Data.IDbDataAdapter
        ' The cast fails unless Command is an OleDbCommand.
        Dim adaptor As New System.Data.OleDb.OleDbDataAdapter(DirectCast(Command, System.Data.OleDb.OleDbCommand))
        Return adaptor
    End Function

    Protected Overrides Function ExecuteDataSetInternal(ByVal timeout As Integer, _
            ByVal state As ExecuteState, ByVal schemaPath As String) As CommonDataSet
        'Check if the command exists. If not, throw an exception.
        Dim command As System.Data.IDbCommand = Me.Command
        If (command Is Nothing) Then
            Throw New Exception("Command does not yet exist!")
        End If
        ' The timeout is in seconds; zero means wait without limit.
        command.CommandTimeout = timeout

        Dim ds As New CommonDataSet()

        'Attach the adapter to the command.
        Dim adapter As System.Data.IDataAdapter = Me.MakeAdapter

        'Check if a schema path was passed. There IS a schema path if 
        'it is NOT empty.
        If (Not Basic.IsEmpty(schemaPath)) Then
            'Apply the schema to the dataset.
            ds.ReadXmlSchema(schemaPath)
        End If

        'Fill the DS with the data coming from the adapter, which in turn will be 
        'filled with data via the command.
        Dim ex As Exception = Nothing
        Try
            'Use the adapter to get data from the command into the dataset.
            MyBase.ToggleConnectionState(ConnectionState.Open)
            ' When a schema was read first, Fill loads rows into its tables and columns instead of
            ' inferring them from the query results.
            adapter.Fill(ds)
        Catch e As Exception
            ex = e
        Finally
            'Close the connection.
            MyBase.ToggleConnectionState(ConnectionState.Closed)
        End Try

        If (Not ex Is Nothing) Then
            ' Rethrown only after the Finally block has closed the connection, so a failed Fill
            ' never leaves it open.
            Throw ex
        End If

        Return ds
    End Function

#End Region

End Class
