' Supplies the SQL Server pieces that GenericDBManager builds on: a connection whose string is
' assembled from registry settings, SqlCommand and SqlParameter objects, "@"-prefixed parameter
' names, and an adapter bound to the current Command. ExecuteDataSetInternal ties these together.
' It sets the command timeout, optionally loads a schema, opens Connection only for the fill,
' closes it in every case, and rethrows any failure after reporting it.
Imports System.Data.SqlClient

Public Class SqlServerDBManager
  Inherits GenericDBManager

  Public Shared ReadOnly Property DBManagerName() As String
    Get
      Return "SqlServer"
    End Get
  End Property

  Public Sub New()
    MyBase.New()
  End Sub


  Public Sub New(ByVal commandName As String)
    MyBase.New(commandName)
  End Sub

  Protected Overrides Function MakeConnection() As System.Data.IDbConnection

    Dim dbMachineName As String
    Dim dbInstanceName As String
    Dim dbUsername As String
    Dim dbPassword As String

    Dim regConfig As Common.GenericSettingsManager = Common.Basic.RegConfig

    Dim em As Common.EncryptionManager = New Common.SimpleEncryptionManager

    'MachineName
    dbMachineName = CType(regConfig.Settings("DBMachineName"), String)

    ' When DBMachineName is not set, the server falls back to "(local)", the SqlClient name for
    ' the local machine's server.
    If Common.Basic.IsEmpty(dbMachineName) Then
      dbMachineName = "(local)"
    End If

    'InstanceName
    dbInstanceName = CType(regConfig.Settings("DBInstanceName"), String)

    'Servername
    Dim DBServerName As String = dbMachineName

    'Check if with Instance
    If Not Common.Basic.IsEmpty(dbInstanceName) Then
      ' Example: machine "DB1" with instance "SQLEXPRESS" gives server "DB1\SQLEXPRESS". With no
      ' instance, the machine name is used alone.
      DBServerName = DBServerName & "\" & dbInstanceName
    End If

    ' The username and password are read as stored and only passed through
    ' SimpleEncryptionManager.Decrypt when the connection string is built.
    dbUsername = CType(regConfig.Settings("DBUsername"), String)

    'Database password
    dbPassword = CType(regConfig.Settings("DBPassword"), String)


    'Connecion String
    Dim conString As String = "server=" & DBServerName & ";" & _
                              "Database=" & regConfig.Settings("DBName") & ";" & _
                              "User Id=" & em.Decrypt(dbUsername) & ";" & _
                              "Password=" & em.Decrypt(dbPassword) & ";"


    Return New SqlClient.SqlConnection(conString)
  End Function

  Protected Overrides Function MakeCommand() As System.Data.IDbCommand
    Return New SqlClient.SqlCommand()
  End Function

  Public Overrides Function GetFormattedParameterName(ByVal name As String) As String
    ' Any "@" is stripped first through GetUnformattedParameterName, so "Id" and "@Id" map to the
    ' same name, "@Id".
    Return "@" & Me.GetUnformattedParameterName(name)
  End Function

  Public Overrides Function GetUnformattedParameterName(ByVal name As String) As String
    Return Common.Basic.Replace(name, "@", String.Empty, True)
  End Function
  ''' <summary>
  ''' Creates a new SqlParameter.
  ''' </summary>
  ''' <param name="name">The name of the choosen parameter</param>
  ''' <param name="value">The value of the choosen parameter</param>
  ''' <param name="dbDataType">The data type of the choosen parameter</param>
  ''' <param name="direction">The direction of the choosen parameter</param>
  ''' <returns>SqlParameter</returns>
  Protected Overrides Function MakeParameter(ByVal name As String, ByVal value As Object, ByVal dbDataType As DbType, ByVal direction As System.Data.ParameterDirection) As System.Data.IDbDataParameter
    Dim param As New SqlClient.SqlParameter
    param.ParameterName = Me.GetFormattedParameterName(name)
    param.Value = value

    ' Nothing becomes DBNull.Value, because SqlClient does not send a parameter whose Value is
    ' Nothing as SQL NULL.
    If value Is Nothing Then
      param.Value = DBNull.Value
    End If

    param.Direction = direction

    ' DbType.Object is treated as "not specified", so SqlParameter infers the type from the value.
    If dbDataType <> DbType.Object Then
      param.DbType = dbDataType
    End If

    Return param
  End Function

  ''' <summary>
  ''' Creates a new SqlDataAdapter.
  ''' </summary>
  ''' <returns>SqlDataAdapter</returns>
  Protected Overrides Function MakeAdapter() As System.Data.IDbDataAdapter
    ' The adapter wraps the current Command, so its text and parameters must be set before this is
    ' called.
    Dim da As New SqlClient.SqlDataAdapter(CType(Me.Command, SqlClient.SqlCommand))
    Return da
  End Function


  Protected Overrides Function ExecuteDataSetInternal(ByVal timeout As Integer, ByVal state As GenericDBManager.ExecuteState, ByVal schemaPath As String) As Common.CommonDataSet

    Dim curCmd As IDbCommand = Me.Command

    If curCmd Is Nothing Then
      Throw New Exception("Command does not yet exist!")
    End If

    curCmd.CommandTimeout = timeout

    Dim ds As New Common.CommonDataSet
    Dim da As IDataAdapter = Me.MakeAdapter

    ' With a schema path, the schema is read into the data set before Fill, so its tables and
    ' column types exist when rows arrive.
    If Not Common.Basic.IsEmpty(schemaPath) Then
      ds.ReadXmlSchema(schemaPath)
    End If

    ' Any failure is kept in e and reported through FireNetWorkMessage. It is thrown again only
    ' after Finally has closed the connection.
    Dim e As Exception = Nothing
    Try


      Connection.Open()

      da.Fill(ds)

    Catch ex As Exception
      e = ex
      FireNetWorkMessage("A problem with the server occured please close the wimsmart apllication.", ex)
    Finally
      Connection.Close()
    End Try

    If Not e Is Nothing Then Throw e

    Return ds
  End Function

End Class
