' Represents a weight unit that belongs to an owner, loaded and saved through the InventoryItems
' WeightUnits stored procedures. Its overrides supply the owner id and name for uniqueness checks
' and list the fields to leave out of the parameters. GetWeightUnits loads all units of one owner
' into a collection.
Imports Microsoft.VisualBasic
Imports Obtavo.Common
Imports Obtavo.DataAccess
''' <summary>
''' Handles Weight Unit functionality.
''' </summary>
''' <history>
''' </history>
Public Class WeightUnitEntity
    Inherits GenericOwnedEntity

#Region " Properties "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_InventoryItems_WeightUnits_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_InventoryItems_WeightUnits_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.WeightUnitEntity
        End Get
    End Property

#End Region ' Properties


#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
    ''' <summary>
    ''' The owner constructors tie the unit to an OwnerEntity, whose Id is later used for the
    ''' OwnerId uniqueness parameter.
    ''' </summary>
    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub
    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        MyBase.New(id, owner)
    End Sub
#End Region ' Constructors


#Region " Methods "

#Region " Protected Methods "
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        'no properties to initialize...
        Return True
    End Function
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

    ''' <summary>
    ''' For the OwnerId and Name parameters the value is taken from this entity, not from
    ''' parameterRow, so a uniqueness check uses the owner and name currently set; any other
    ''' parameter is resolved by the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object

        Select Case parameterName
            Case "OwnerId"
                Return Me.Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    ''' <summary>
    ''' Returns a new ArrayList of these eight names each time, so callers can change it without
    ''' affecting later calls.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As ArrayList
        Dim excludeList() As String = {"EntityId", "RetrievedTimeStamp", "IsCacheModifiedElsewhere", "IsLockedForUpdate", "CreationTimeStamp", "OwnerId", "EntityTypeId", "Counter"}
        Return New ArrayList(excludeList)
    End Function

#End Region ' Protected Methods

#Region " Public Methods "

    Public Shared Function GetWeightUnits(ByVal owner As OwnerEntity) As WeightUnitEntityCollection
        Dim user As UserEntity = UserEntity.CurrentUser
        ' Opens a separate database manager with the current user's name and password instead of
        ' an entity's Database, since this Shared method has no instance.
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
        db.CreateCommand("stp_InventoryItems_WeightUnits_Load")
        db.AddParameter("OwnerId", owner.Id)
        Dim ds As CommonDataSet = db.ExecuteDataSet()
        ' Group guids of the first result set are passed to the new collection together with the
        ' owner and the loaded rows.
        Dim groupGuids As String = db.RetrieveGroupGuids(0)
        Return New WeightUnitEntityCollection(Nothing, ds, Nothing, owner, Nothing, Nothing, Nothing, Nothing, groupGuids)
    End Function

#End Region ' Public Methods

#End Region ' Methods

End Class ' WeightUnitEntity
