' Models a package type that belongs to an owner and connects it to the shared owned-entity
' framework by naming its load, save and can-delete stored procedures and its entity type. Before
' an update, the record and the owner's full package type list, fetched through GetPackageTypes,
' are added to the lock list. Deletion is allowed only when no manufacturer, item or ratio
' property table row points at this Id. The uniqueness check gets the owner id and name from this
' class, and OwnerId is kept out of the generic parameter list.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class PackageTypeEntity
    Inherits GenericOwnedEntity

#Region "Constructors"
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

#Region "Properties"

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property
    Protected Friend Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.PackageTypeEntity
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_PackageTypes_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_PackageTypes_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_PackageTypes_CanDelete"
        End Get
    End Property

#End Region

#Region "Shared Properties"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Nothing is loaded beyond what the base class does, so initialization always reports success.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Locks this record and the whole package type list. The list is read for
    ''' this entity's owner.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As DataAccess.LockedDataArrays) As DataAccess.LockedDataArrays
        AddLockedDatum(lda, Me)

        Dim packageTypes As GenericEntityCollection = PackageTypeEntity.GetPackageTypes(Me.Owner)
        AddLockedGroupsDatum(lda, packageTypes)

        Return lda
    End Function

    ''' <summary>
    ''' Supplies values for the uniqueness check. OwnerId and the common Name come from this entity,
    ''' and any other parameter is resolved by the base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return OwnerId
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    ''' <summary>
    ''' Takes the list the base class built and appends OwnerId before returning it.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim returnList As System.Collections.ArrayList = MyBase.GetParametersExcludeList()
        returnList.AddRange(New String() {"OwnerId"})
        Return returnList
    End Function

    ''' <summary>
    ''' Checks three property tables in turn and stops at the first reference found. Example: if a
    ''' manufacturer row has DefaultPackageTypeId 7 and this Id is 7, the first Select returns one
    ''' row and canDelete becomes False, so the item and ratio tables are never read.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean

        Dim cond As FilterCondition
        Dim dtbl As DataTable
        Dim canDelete As Boolean

        cond = New FilterCondition("DefaultPackageTypeId", FilterCondition.EqualityCondition.Equal, Me.Id)
        dtbl = PackageTypeEntity.GetPropertyTable(GenericDBManager.EntityType.ManufacturerEntity)
        canDelete = dtbl.Select(cond.AsString).Length = 0

        If canDelete Then
            cond = New FilterCondition("PackageTypeId", FilterCondition.EqualityCondition.Equal, Me.Id)
            dtbl = PackageTypeEntity.GetPropertyTable(GenericDBManager.EntityType.ItemEntity)
            canDelete = dtbl.Select(cond.AsString).Length = 0
        End If

        If canDelete Then
            cond = New FilterCondition("PackageTypeId", FilterCondition.EqualityCondition.Equal, Me.Id)
            dtbl = PackageTypeEntity.GetPropertyTable(GenericDBManager.EntityType.RatioEntity)
            canDelete = dtbl.Select(cond.AsString).Length = 0
        End If

        Return canDelete

    End Function

    ''' <summary>
    ''' Loads every package type of the given owner with the current user's name and password. The
    ''' owner must not be Nothing, because its Id is read. The first result table's group guid goes
    ''' to the collection together with the data set.
    ''' </summary>
    Public Shared Function GetPackageTypes(ByVal owner As OwnerEntity) As PackageTypeEntityCollection
        Dim currentUser As UserEntity = UserEntity.CurrentUser

        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(currentUser.Name, currentUser.Password)
        db.CreateCommand("stp_PackageTypes_Load")

        db.AddParameter("OwnerId", owner.Id)

        Dim c As CommonDataSet = db.ExecuteDataSet()
        Dim retGuid As String = db.RetrieveGroupGuids(0)
        Dim packageTypes As PackageTypeEntityCollection = _
                New PackageTypeEntityCollection(Nothing, c, Nothing, owner, _
                    Nothing, Nothing, Nothing, Nothing, retGuid)

        Return packageTypes
    End Function

#End Region

End Class
