''' <summary>
''' Writes and checks rows in an action log through stored procedures, signing in as the current
''' user. RegisterAction sends the owner id, user id, action and this machine's name, and returns
''' the procedure's rows. RetrieveAction sends owner, user and host, and reports whether the
''' returned log id is positive. Each method builds its own database manager rather than using DB.
''' </summary>
Public Class LogManager
	Inherits Common.GenericManager

#Region "Enumerations"
	<Flags()> _
	Public Enum LogActions
		LogIn = 1
		LogOut = 2
		OpenAccount = 3
		CloseAccount = 4
	End Enum
#End Region

#Region "Fields"
	''' <summary>
	''' These names are the stored procedure parameter names, so they must match the procedures'
	''' parameters.
	''' </summary>
	Protected Friend Const FIELD_OwnerId As String = "OwnerId"
	Protected Friend Const FIELD_UserId As String = "UserId"
	Protected Friend Const FIELD_ActionId As String = "ActionId"
	Protected Friend Const FIELD_ActionDate As String = "ActionDate"
	Protected Friend Const FIELD_LogId As String = "LogId"
#End Region

#Region "Properties"

	Private _LogActions As LogActions

	Public Overridable ReadOnly Property Action() As LogActions
		Get
			Return Me._LogActions
		End Get
	End Property

	Protected ReadOnly Property DB() As DataAccess.GenericDBManager
		Get
			Return Me._DB
		End Get
	End Property
	Private _DB As DataAccess.GenericDBManager

#End Region

#Region "Constructors and Initializers"
    ''' <summary>
    ''' UserEntity.CurrentUser must already be set, or reading its Name throws.
    ''' </summary>
    Public Sub New()
        Me._DB = DataAccess.GenericDBManager.CreateDBManager(UserEntity.CurrentUser.Name, UserEntity.CurrentUser.Password)
    End Sub
#End Region

#Region "Methods"

	Public Function RegisterAction(ByVal owner As OwnerEntity, ByVal user As UserEntity, ByVal action As LogActions) As DataTable
		Dim newDB As DataAccess.GenericDBManager = DataAccess.GenericDBManager.CreateDBManager(UserEntity.CurrentUser.Name, UserEntity.CurrentUser.Password)
		Dim ownerId As Object
		' A missing owner or user is sent as Nothing instead of failing.
		If owner Is Nothing Then
			ownerId = Nothing
		Else
			ownerId = owner.Id
		End If
		Dim userId As Object
		If user Is Nothing Then
			userId = Nothing
		Else
			userId = user.Id
		End If
		Dim hostName As String = Environment.MachineName

		'create procedure command
		newDB.CreateCommand("stp_Log_RegisterAction")

		'set procedure command parameters
		newDB.AddParameter(FIELD_OwnerId, ownerId)
		newDB.AddParameter(FIELD_UserId, userId)
		' The enum's numeric value is sent, so LogOut is sent as 2.
		newDB.AddParameter(FIELD_ActionId, action)
		newDB.AddParameter("HostName", hostName)

		'execute command
		Return newDB.ExecuteDataTable()
	End Function

	Public Function RetrieveAction(ByVal OwnerId As Integer, ByVal UserId As Integer) As Boolean
		Dim newDB As DataAccess.GenericDBManager = DataAccess.GenericDBManager.CreateDBManager(UserEntity.CurrentUser.Name, UserEntity.CurrentUser.Password)
		Dim hostName As String = Environment.MachineName

		'create procedure command
		newDB.CreateCommand("stp_Log_SelectMaxValues")

		'set procedure command parameters
		newDB.AddParameter(FIELD_OwnerId, OwnerId)
		newDB.AddParameter(FIELD_UserId, UserId)
		newDB.AddParameter("HostName", hostName)
		'execute command
		Dim LogId As Integer = Common.Basic.AsInteger(newDB.ExecuteScalar)
		' A returned id of 0 or less counts as no matching entry.
		Return LogId > 0
	End Function
#End Region

End Class
