' Represents a cycle-counting status that belongs to a manager entity and is loaded, saved and
' checked for deletion through the stored procedures named by the overridden command properties.
' The manager link runs through every step. Its id is passed to both the uniqueness check and the
' update. The shared loader fetches all statuses of one manager. The update locks that whole group
' together with the status itself.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager


Public Class CycleCountingStatusEntity
    Inherits GenericManagedEntity


    '-- Properties

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.CycleCountingStatusEntity
        End Get
    End Property


    '-- Constructors

    Public Sub New()
        MyBase.New()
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

    '-- Overridables

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            ' The shared GetCycleCountingStatusTypes runs this same procedure with a manager id,
            ' so a single status and a manager's whole group are read the same way.
            Return "stp_CycleCounting_Statuses_Load"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_CycleCounting_Statuses_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_CycleCounting_Statuses_CanDelete"
        End Get
    End Property

    '-- Methods

    '-- Initialization Methods

    '- Initialize Entity

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Adds no initialization of its own beyond the base class and reports True.
        Return True
    End Function


    '-- Both Check Uniqueness and Update Methods

    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Dim value As Object = Nothing

        ' Parameters are matched by name: the manager id comes from the owning manager and Name
        ' from this status. Every other parameter is resolved by the base class, so a new
        ' parameter the procedure needs from this entity must get its own case here.
        Select Case parameterName
            Case PROPERTIES_ENTITY_ManagerId
                value = Manager.Id
            Case PROPERTIES_COMMON_Name
                value = Name
            Case Else
                value = MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select

        Return value
    End Function

    '-- Update Methods

    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        ' The manager id is the only extra update parameter this class adds, so Manager must be
        ' set before an update.
        db.AddParameter(PROPERTIES_ENTITY_ManagerId, Manager.Id)
    End Sub
    ''' <summary>
    ''' Besides this status, the whole status group loaded for this status's own manager is
    ''' locked, because a new name has to be unique among all of that manager's statuses.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        ' The group is read fresh from the database for the lock, using this status's own manager.
        Dim resources As GenericEntityCollection = GetCycleCountingStatusTypes(Manager)

        AddLockedGroupsDatum(lda, resources)

        Return lda
    End Function

    '-- Delete Methods

    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        ' Adds no condition of its own and returns True whatever arguments are passed.
        Return True
    End Function

    '-- Shared and/or Static Entity Methods

    Public Shared Function GetCycleCountingStatusTypes(ByVal manager As ManagerEntity) As CycleCountingStatusEntityCollection
        ' Connects with the current user's name and password, so a current user must exist before
        ' this is called.
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)

        db.CreateCommand("stp_CycleCounting_Statuses_Load")
        db.AddParameter(PROPERTIES_ENTITY_ManagerId, manager.Id)

        Dim data As CommonDataSet = db.ExecuteDataSet
        ' The group guid is taken from result index 0 and handed to the collection with the data
        ' set and manager; all other constructor arguments are Nothing.
        Dim guids As String = db.RetrieveGroupGuids(0)

        Return New CycleCountingStatusEntityCollection(Nothing, data, Nothing, manager, Nothing, Nothing, Nothing, Nothing, guids)
    End Function

End Class
