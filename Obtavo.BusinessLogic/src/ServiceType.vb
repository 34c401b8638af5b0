' Represents a service type that belongs to a manager, so each instance carries a ManagerId beside
' the base Id, Name and Description. A save sends all four values to the set procedure. The
' uniqueness check run by the base class takes ManagerId and Name from this instance.
' GetServiceTypes loads the types for one manager and builds one instance per row. The Direction
' enum lists the in and out modes as 1 to 3.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class ServiceType
    Inherits DataAwareManager

#Region " Declarations "

    ''' <summary>
    ''' These are the column names returned by the load procedure; the set procedure's parameters
    ''' use Id and Name instead.
    ''' </summary>
    Private Const FIELD_Id As String = "ServiceTypeId"
    Private Const FIELD_Name As String = "ServiceTypeName"
    Private Const FIELD_Description As String = "Description"

    Private Const FIELDS_ManagerId As String = "ManagerId"

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Creates a new instance of the ServiceType class for the specified manager.
    ''' </summary>
    Public Sub New(ByVal managerId As Integer)
        MyBase.New()
        _ManagerId = managerId
    End Sub

    ''' <summary>
    ''' Creates a new instance of the ServiceType class for the specified manager
    ''' with the specified id.
    ''' </summary>
    Public Sub New(ByVal managerId As Integer, ByVal id As Integer)
        MyBase.New(id)
        _ManagerId = managerId
    End Sub

    ''' <summary>
    ''' GetServiceTypes uses this constructor to rebuild a type with all loaded fields in one step.
    ''' </summary>
    Public Sub New(ByVal managerId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(id, name, description)
        _ManagerId = managerId
    End Sub

#End Region

#Region " Properties "

    Private _ManagerId As Integer
    Public Property ManagerId() As Integer
        Get
            Return _ManagerId
        End Get
        Set(ByVal value As Integer)
            _ManagerId = value
        End Set
    End Property

#End Region

#Region " Database commands "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Services_Types_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Services_Types_Set"
        End Get
    End Property

    ''' <summary>
    ''' Id comes from UpdateId, the key the base class uses for a save. Name, Description and
    ''' ManagerId come from the current properties.
    ''' </summary>
    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        db.AddParameter("Id", Me.UpdateId)
        db.AddParameter("Name", Me.Name)
        db.AddParameter(FIELD_Description, Me.Description)
        db.AddParameter(FIELDS_ManagerId, Me.ManagerId)
    End Sub

#End Region

#Region " Overrides "

    ''' <summary>
    ''' InitializeInternal() always returns True.
    ''' </summary>
    Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' When the base class asks for a uniqueness parameter, ManagerId and Name are answered from
    ''' the in-memory properties rather than from parameterRow. That means unsaved edits are what
    ''' get checked. Any other parameter name falls back to the base lookup.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case FIELDS_ManagerId
                Return Me.ManagerId
            Case "Name"
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

#End Region

#Region " Methods "
    ''' <summary>
    ''' manager must not be Nothing, because its Id is read at once. Each instance gets the loaded
    ''' ManagerId column, not manager.Id. An empty result gives an empty list.
    ''' </summary>
    Public Shared Function GetServiceTypes(ByVal manager As ManagerEntity) As ArrayList

        Dim CurrentUser As UserEntity = UserEntity.CurrentUser
        Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
        db.CreateCommand("stp_Services_Types_Load")
        db.AddParameter(FIELDS_ManagerId, manager.Id)
        Dim dataTable As DataTable = db.ExecuteDataTable()
        Dim Id As Integer
        Dim Name, Description As String
        Dim typeManagerId As Integer
        Dim typeItem As ServiceType
        Dim serviceTypes As New ArrayList()
        For Each row As DataRow In dataTable.Rows
            Id = AsInteger(row(FIELD_Id), Nothing)
            Name = AsString(row(FIELD_Name))
            Description = AsString(row(FIELD_Description))
            typeManagerId = AsInteger(row(FIELDS_ManagerId), Nothing)
            typeItem = New ServiceType(typeManagerId, Id, Name, Description)
            serviceTypes.Add(typeItem)
        Next
        Return serviceTypes
    End Function

#End Region

#Region " Nested types "
    ''' <summary>
    ''' InOnly = 1, OutOnly = 2 and InAndOut = 3; 0 is not a member.
    ''' </summary>
    Public Enum Direction
        InOnly = 1
        OutOnly
        InAndOut
    End Enum

#End Region

End Class
