' Ties a length unit that belongs to an owner to its load and save stored procedures, and lets the
' GenericOwnedEntity base drive loading, saving, uniqueness checks and locking through the
' overrides below. Construction only forwards an id and owner to the base. The shared
' GetLengthUnits needs no instance: it runs the same load procedure under the current user and
' wraps the rows for one owner in a LengthUnitEntityCollection.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.DataAccess

#End Region

Public Class LengthUnitEntity
    Inherits GenericOwnedEntity

#Region " Properties "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_InventoryItems_LengthUnits_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_InventoryItems_LengthUnits_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.LengthUnitEntity
        End Get
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        MyBase.New(id, owner)
    End Sub

#End Region

#Region " Methods "

#Region " Initialization "

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Checking Uniqueness "

    ''' <summary>
    ''' Supplies values for the uniqueness query one parameter at a time. OwnerId and the name come
    ''' from this instance, so the check is scoped by owner and name, and any other parameter falls
    ''' back to the base. Owner must be set before this runs, or reading Owner.Id fails.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

#End Region

#Region " Updating "

    ''' <summary>
    ''' Names listed here are left out of the parameters built for
    ''' stp_InventoryItems_LengthUnits_Set. A new ArrayList is built on each call, so a caller may
    ''' change it without affecting later calls.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As ArrayList
        Dim PropertyNames As String() = {"EntityId", "RetrievedTimeStamp", "IsCacheModifiedElsewhere", _
            "IsLockedForUpdate", "CreationTimeStamp", "OwnerId", "EntityTypeId", "Counter"}
        Return New ArrayList(PropertyNames)
    End Function

#End Region

#Region " Loading "

    ''' <summary>
    ''' Only this entity is added to the lock list before an update; no collection or group is
    ''' locked with it.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

    ''' <summary>
    ''' Uses the current user's name and password rather than an instance connection, so
    ''' UserEntity.CurrentUser must be set. The first group guid from the query is passed to the
    ''' collection along with the rows and the owner.
    ''' </summary>
    Public Shared Function GetLengthUnits(ByVal owner As OwnerEntity) As LengthUnitEntityCollection
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim dbManager As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
        dbManager.CreateCommand("stp_InventoryItems_LengthUnits_Load")
        dbManager.AddParameter("OwnerId", owner.Id)
        Dim data As CommonDataSet = dbManager.ExecuteDataSet()
        Dim guid As String = dbManager.RetrieveGroupGuids(0)
        Return New LengthUnitEntityCollection(Nothing, data, Nothing, owner, Nothing, Nothing, Nothing, Nothing, guid)
    End Function

#End Region

#End Region

End Class
