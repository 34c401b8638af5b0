' Models an asset type, a named entry scoped to a manager, that is loaded, saved and
' delete-checked through the stp_Assets_Types_* procedures. UpdateAddParametersInternal adds the
' manager id to each save, and that id plus the name feed the uniqueness check. Before an update
' the entity locks itself and the whole group of asset types for the current manager, which
' GetAssetTypes fetches. IsDeletable and CanDeleteInternal both return True unconditionally.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class AssetTypeEntity
    Inherits GenericManagedEntity

#Region " Constants "

    Private Const FIELD_Id As String = "AssetTypeId"
    Private Const FIELD_Name As String = "AssetTypeName"
    ''' <summary>
    ''' Used as the parameter name both when saving and in the uniqueness check, so it has to match
    ''' what the procedures expect.
    ''' </summary>
    Private Const FIELDS_ManagerId As String = "ManagerId"

#End Region

#Region " Overriden Properties "

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.AssetTypeEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Assets_Types_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Assets_Types_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Assets_Types_CanDelete"
        End Get
    End Property

#End Region

#Region " Add update parameters "

    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        db.AddParameter(FIELDS_ManagerId, ManagerId)
    End Sub

#End Region

#Region " Constructors "

    Public Sub New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal manager As ManagerEntity)
        MyBase.New(manager)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal manager As ManagerEntity)
        MyBase.New(id, manager)
    End Sub

#End Region

#Region " Edit "

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Check key field uniqueness "

    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case FIELDS_ManagerId
                Return ManagerId
            Case PROPERTIES_COMMON_Name
                Return Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

#End Region

#Region " Edit "

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        ' Locks the group for the current manager rather than this entity's Manager, and reloads
        ' the whole type list on every lock request.
        Dim ait As AssetTypeEntityCollection = AssetTypeEntity.GetAssetTypes(ManagerEntity.CurrentManager)
        AddLockedGroupsDatum(lda, ait)
        Return lda
    End Function

    ''' <summary>
    ''' Returns True if this entity can be deleted.
    ''' </summary>
    Protected Overloads Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Return True
    End Function

#End Region

#Region " Helper Functions "

    ''' <summary>
    ''' Opens a new connection with the current user's credentials. The manager argument is not sent
    ''' to the query and is only handed to the collection, together with the group GUIDs from
    ''' RetrieveGroupGuids(0).
    ''' </summary>
    Public Shared Function GetAssetTypes(ByVal manager As ManagerEntity) As AssetTypeEntityCollection
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
        db.CreateCommand("stp_Assets_Types_Load")
        Dim cds As CommonDataSet = db.ExecuteDataSet()

        ' Obtain all the group Ids
        Dim sGUIDs As String = db.RetrieveGroupGuids(0)

        Return New AssetTypeEntityCollection(Nothing, cds, Nothing, manager, Nothing, Nothing, Nothing, Nothing, sGUIDs)
    End Function

#End Region

End Class
