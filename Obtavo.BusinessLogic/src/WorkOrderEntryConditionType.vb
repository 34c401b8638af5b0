' Represents a condition recorded for a work order entry, with the built-in condition ids given as
' constants. The base class loads and saves a single type through the procedures named here,
' taking Name from the first loaded row. GetWorkOrderEntryConditionTypes reads all types once and
' keeps them in a shared list.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class WorkOrderEntryConditionType
    Inherits DataAwareManager

#Region " Declarations "

    ''' <summary>
    ''' A shared cache filled by the first GetWorkOrderEntryConditionTypes call and kept for the
    ''' life of the process.
    ''' </summary>
    Private Shared _GetWorkOrderEntryConditionTypes As ArrayList
    Private Const FIELD_Id As String = "ConditionTypeId"
    Private Const FIELD_Name As String = "ConditionTypeName"
    Private Const FIELD_Ratio As String = "RatioType"

    ' ConditionTypeId values of the built-in condition types.
    Public Const Intact As Integer = 1
    Public Const Dameged As Integer = 2
    Public Const Loose As Integer = 3

#End Region

#Region " Database methods "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WorkOrderEntry_ConditionTypes_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrderEntry_ConditionTypes_Set"
        End Get
    End Property

    ''' <summary>
    ''' Only UpdateId and Name are sent to the set procedure.
    ''' </summary>
    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        db.AddParameter("Id", Me.UpdateId)
        db.AddParameter("Name", Me.Name)
    End Sub

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer, ByVal name As String)
        MyBase.New(id, name, Nothing)
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

#End Region

#Region " Overrides "

    Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Methods "

    ''' <summary>
    ''' Queries only while the cache is Nothing; later calls return the same list object. Rows added
    ''' to the database afterwards are not seen. Changes a caller makes to the list are seen by
    ''' every other caller.
    ''' </summary>
    Public Shared Function GetWorkOrderEntryConditionTypes() As ArrayList
        If IsNull(_GetWorkOrderEntryConditionTypes) Then

            Dim CurrentUser As UserEntity = UserEntity.CurrentUser
            Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
            db.CreateCommand("stp_WorkOrderEntry_ConditionTypes_Load")
            Dim dataTable As DataTable = db.ExecuteDataTable()
            Dim Id As Integer
            Dim Name As String
            Dim conditionType As WorkOrderEntryConditionType
            Dim conditionTypes As New ArrayList()
            For Each row As DataRow In dataTable.Rows
                Id = AsInteger(row(FIELD_Id), Nothing)
                Name = AsString(row(FIELD_Name))
                conditionType = New WorkOrderEntryConditionType(Id, Name)
                conditionTypes.Add(conditionType)
            Next
            _GetWorkOrderEntryConditionTypes = conditionTypes
        End If

        Return _GetWorkOrderEntryConditionTypes

    End Function

#End Region

    Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
        Dim table As DataTable = newProperties.Tables(0)
        ' Reads only the first row, so an empty table raises an exception here.
        Dim row As DataRow = table.Rows(0)
        Me.Name = AsString(row(FIELD_Name)) 'get ConditionTypeName from Db
    End Sub

End Class
