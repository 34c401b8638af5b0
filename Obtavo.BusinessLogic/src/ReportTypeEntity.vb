' Describes a stored report: its command, schema path and parameters come from the report-type
' record, and RetrieveData runs that command and fills the result. Load by name resolves the
' record id, reloads by that id and stores the logged-in user in the shared CurrentUser, which
' RetrieveData later writes into the UserData table, so a load must come before retrieval.
' Parameters are read once per instance and cached, so values given through SetParameterValue stay
' in that table and are bound on the next RetrieveData. After the query runs, fixed rows go into
' the StatusPrintPage and UserData tables, and counter numbers in the tables named by
' DataSetTableIndex are replaced with their display text.
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Public Class ReportTypeEntity
    Inherits GenericEntity

#Region "Declarations"
    Public Const PROPERTIES_Parameters As String = "Parameters"
    Private Const PROPERTIES_INDEX_Parameters As Integer = 1

    Public Const PROPERTIES_ENTITY_Command As String = "Command"
    Public Const PROPERTIES_ENTITY_ReportDir As String = "ReportDir"

    Public Const PROPERTIES_ENTITY_ReportSchemaPath As String = "SchemaPath"
    Public Const PROPERTIES_ENTITY_PrinterTableIndex As String = "PrinterCopyTableIndex"

    Private Const PROPERTIES_ENTITIES_ReportType As String = "ReportTypeEntity"
    ''' <summary>
    ''' Timeout handed to ExecuteDataSet by RetrieveData.
    ''' </summary>
    Private Const DEFAULT_TIME_OUT As Integer = 120
    ''' <summary>
    ''' Cached result of the parameter query, filled on the first read of Parameters and not
    ''' reloaded afterwards, so it also carries the values set by SetParameterValue.
    ''' </summary>
    Private _Parameters As DataTable
    Private _ReportTemplate As ReportTemplateEntity
    Private _ConsolidatedWorkOrderDS As CommonDataSet
    Private Const COLUMN_DATASET_Index As String = "DataSetTableIndex"
    Private Const COLUMN_COUNTER_Id As String = "CounterId"
    Private Const COLUMN_COUNTER_Number As String = "CounterNumber"
    ''' <summary>
    ''' Shared by every ReportTypeEntity, so the last Load by name decides whose names the next
    ''' RetrieveData writes, whichever instance runs it.
    ''' </summary>
    Private Shared _CurrentUser As UserEntity
    Private _ReportName As String
    Private _Mail As New MailDataManager
    Private _DeliveryOptions As DeliveryOptions
#End Region
#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    ''' <summary>
    ''' Loads at once by report name; Load(String) does the id lookup and user capture.
    ''' </summary>
    Public Sub New(ByVal reportName As String)
        Me.New()
        Me.Load(reportName)
    End Sub
#End Region
#Region "Properties"
    Public Property ReportName() As String
        Get
            Return _ReportName
        End Get
        Set(ByVal value As String)
            _ReportName = value
        End Set
    End Property
#End Region
#Region "GriDBMan Methods"
    ''' <summary>
    ''' After the base load by name succeeds, the load command is run again with the name to read
    ''' EntityId, the id is set and the entity is loaded by that id, whose result becomes the return
    ''' value. If the base load fails nothing else runs and CurrentUser keeps its previous value.
    ''' </summary>
    Public Overrides Function Load(ByVal name As String) As Boolean
        Dim isLoaded As Boolean

        isLoaded = MyBase.Load(name)
        If isLoaded Then
            Dim entityId As Integer
            ReportName = name


            Dim db As GenericDBManager
            Dim ds As CommonDataSet
            ' Load the entity id by the name
            db = Database
            db.CreateCommand(CommonLoadCommandName)
            db.AddParameter(PROPERTIES_COMMON_Name, name)

            ds = db.ExecuteDataSet

            ' The first row of the first result table must exist; there is no fallback when the
            ' name matches nothing.
            entityId = ds.Tables(0).Rows(0).Item("EntityId")

            MyBase.SetId(entityId)

            ' The id load result replaces the name load result, so a failure here makes the method
            ' return False.
            isLoaded = Load(MyBase.Id)

            ' Load the current user which will be used in checking the uniqueness
            'Do not remove this line since the report generated also use the user entity currently logged
            CurrentUser = UserEntity.CurrentUser

        End If
        Return isLoaded
    End Function
#End Region
#Region "Public Methods"
    ''' <summary>
    ''' Binds every cached parameter row, runs Command with the report schema so the result tables
    ''' take the schema's shape, then adds the print-status and user rows and rewrites counters.
    ''' CurrentUser must be set first, since UserDataTable reads its names.
    ''' </summary>
    Public Function RetrieveData() As CommonDataSet
        Dim reportOut As New CommonDataSet
        Dim command As String
        Dim paramName As String
        Dim paramValue As Object
        Dim paramType As DbType
        Dim XMLschemaPath As String
        Dim db As GenericDBManager

        XMLschemaPath = DataAwareManager.RegConfig.Settings("SchemasPath").ToString + "Reports\" + ReportSchemaPath
        db = Database
        db.CreateCommand(Me.Command)
        For Each param As DataRow In Parameters.Rows
            paramName = Basic.AsString(param(PROPERTIES_COMMON_Name))
            paramValue = param("Value")
            ' DataType holds a DbType member name, e.g. Int32 becomes DbType.Int32; a text that
            ' names no member makes Enum.Parse throw.
            paramType = [Enum].Parse(GetType(DbType), Basic.AsString(param("DataType")))
            db.AddParameter(paramName, paramValue, paramType)
        Next

        ' The StatusPrintPage and UserData tables must be defined by the schema, since the two
        ' helpers below fetch them by name.
        reportOut = db.ExecuteDataSet(DEFAULT_TIME_OUT, GenericDBManager.ExecuteState.KEEP_OPEN, XMLschemaPath)
        ' Load StatusPrintPageTable
        StatusPrintPageTable(reportOut.Tables("StatusPrintPage"))
        ' Load userDataTable
        UserDataTable(reportOut.Tables("UserData"))

        'To set the actual counter text
        SetCounterEntity(reportOut)

        Return reportOut
    End Function

    ''' <summary>
    ''' Returns a data set with only the report schema's tables and no rows; unlike RetrieveData,
    ''' the folder comes from the EntitySchemasPath setting.
    ''' </summary>
    Public Function GetConsolidateDataSet() As CommonDataSet
        Dim reportOut As New CommonDataSet
        Dim XMLschemaPath As String
        XMLschemaPath = DataAwareManager.RegConfig.Settings("EntitySchemasPath").ToString + "Reports\" + ReportSchemaPath
        reportOut.ReadXmlSchema(XMLschemaPath)
        Return reportOut
    End Function

    ''' <summary>
    ''' Changes the Value of the first cached parameter row whose Name matches; at least one row
    ''' must match. Call it before RetrieveData, which binds these values.
    ''' </summary>
    Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
        Dim foundRows() As DataRow
        foundRows = Parameters.Select("Name = '" + name + "'")
        foundRows(0).Item("Value") = value
    End Sub
#End Region
#Region "Artificial Properties"

    ''' <summary>
    ''' Lazily resolves the template id with stp_Reports_GetType; an id of 0 leaves a new unloaded
    ''' template, and either result is cached, so the query runs once per instance.
    ''' </summary>
    Public Property Template() As ReportTemplateEntity
        Get
            If IsEmpty(_ReportTemplate) Then
                Dim db As GenericDBManager
                Dim templateId As Integer
                db = Database
                db.CreateCommand("stp_Reports_GetType")
                db.AddParameter("Id", MyBase.Id)
                templateId = db.ExecuteScalar
                _ReportTemplate = New ReportTemplateEntity
                If templateId <> 0 Then
                    _ReportTemplate.Load(templateId)
                End If
            End If
            Return _ReportTemplate
        End Get
        Set(ByVal Value As ReportTemplateEntity)
            _ReportTemplate = Value
        End Set
    End Property

    Public Property Command() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Command))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Command, Value)
        End Set
    End Property

    Public Property ReportDir() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ReportDir))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ReportDir, Value)
        End Set
    End Property

    Public Property ReportSchemaPath() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ReportSchemaPath))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ReportSchemaPath, Value)
        End Set
    End Property

    Public Property PrinterCopyTableIndex() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PrinterTableIndex))
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_PrinterTableIndex, Value)
        End Set
    End Property

    Public Property ConsolidatedWorkOrderDS() As CommonDataSet
        Get
            Return _ConsolidatedWorkOrderDS
        End Get
        Set(ByVal value As CommonDataSet)
            _ConsolidatedWorkOrderDS = value
        End Set
    End Property

    Public Shared Property CurrentUser() As UserEntity
        Get
            Return _CurrentUser
        End Get
        Set(ByVal Value As UserEntity)
            _CurrentUser = Value
        End Set
    End Property

    Public Property DeliveryOptions() As DeliveryOptions
        Get
            Return _DeliveryOptions
        End Get
        Set(ByVal Value As DeliveryOptions)
            _DeliveryOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' Comma-separated list of result table indexes, such as 2,5, read by SetCounterEntity.
    ''' </summary>
    Public ReadOnly Property DataSetTableIndex() As String
        Get
            Return AsString(GetPropertyValue(COLUMN_DATASET_Index))
        End Get
    End Property
#End Region
#Region "Protected Properties"
    ''' <summary>
    ''' Read on first use through a manager opened with the current user's own name and password
    ''' rather than Database, then kept for the life of the instance.
    ''' </summary>
    Protected ReadOnly Property Parameters() As DataTable
        Get
            If IsEmpty(_Parameters) Then
                Dim db As GenericDBManager
                Dim user As UserEntity
                user = UserEntity.CurrentUser
                db = GenericDBManager.CreateDBManager(user.Name, user.Password)
                db.CreateCommand("stp_Reports_GetParameters")
                db.AddParameter("Id", MyBase.Id)
                _Parameters = db.ExecuteDataTable
            End If
            Return _Parameters
        End Get
    End Property

    ''' <summary>
    ''' Also run by Load(String) with a Name parameter to find EntityId.
    ''' </summary>
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ReportsTypes_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ReportsTypes_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.ReportTypeEntity
        End Get
    End Property

#End Region

#Region "Private Functions"
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only this entity is locked for an update; its parameters and template are not.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Return lda
    End Function

    ''' <summary>
    ''' Column types are set while the table is still empty, since DataColumn.DataType cannot change
    ''' once rows exist. Then row 1 is added for the original and row 2 for the copy.
    ''' </summary>
    Private Sub StatusPrintPageTable(ByVal printerTable As DataTable)
        ' Set the schema by data Type
        printerTable.Columns("Id").DataType = System.Type.GetType("System.Int32")
        printerTable.Columns("PageStatus").DataType = System.Type.GetType("System.String")

        Dim row As DataRow

        row = printerTable.NewRow
        row.Item("Id") = 1
        row.Item("PageStatus") = "- O r i g i n a l -"
        printerTable.Rows.Add(row)

        row = printerTable.NewRow
        row.Item("Id") = 2
        row.Item("PageStatus") = "- C o p y -"
        printerTable.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Adds one row with CurrentUser's first and last name; CurrentUser is set by Load(String) or
    ''' the shared setter.
    ''' </summary>
    Private Sub UserDataTable(ByVal printerTable As DataTable)
        ' Set the schema by data Type
        printerTable.Columns("FirstName").DataType = System.Type.GetType("System.String")
        printerTable.Columns("LastName").DataType = System.Type.GetType("System.String")

        Dim row As DataRow

        row = printerTable.NewRow
        row.Item("FirstName") = CurrentUser.FirstName
        row.Item("LastName") = CurrentUser.LastName
        printerTable.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Walks the comma list in DataSetTableIndex. For 2,5: len is 1, table 2 is taken and the rest
    ''' becomes 5; len is then -1, so table 5 is taken and the text is emptied, ending the loop. In
    ''' each named table every CounterNumber is replaced by the text GetCounterText builds from that
    ''' row's CounterId and CounterNumber.
    ''' </summary>
    Protected Sub SetCounterEntity(ByVal data As CommonDataSet)
        Dim tableIndex As String
        Dim index As String
        Dim len As Integer
        Dim value As Integer
        Dim counterText As String

        If Not IsEmpty(DataSetTableIndex) Then
            tableIndex = DataSetTableIndex
            len = tableIndex.IndexOf(",")
            While tableIndex <> String.Empty
                If len > -1 Then
                    value = CType(tableIndex.Substring(0, len), Integer)
                    tableIndex = tableIndex.Substring(len + 1)
                    len = tableIndex.IndexOf(",")
                Else
                    value = CType(tableIndex, Integer)
                    tableIndex = String.Empty
                End If

                ' The indexes are positions in the data set, so they follow the table order of the
                ' report schema; CounterNumber must accept text.
                For Each row As DataRow In data.Tables(value).Rows
                    counterText = CounterEntity.GetCounterText(row(COLUMN_COUNTER_Id), row(COLUMN_COUNTER_Number))
                    row(COLUMN_COUNTER_Number) = counterText
                Next
            End While
        End If
    End Sub
#End Region
End Class
