Option Explicit On

Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' A named reference type owned by an owner. References point to it by ReferenceTypeId.
''' </summary>
Public Class ReferenceTypeEntity
    Inherits GenericOwnedEntity

    'Start of constant definitions -----------------------------------------------------------------

    'End of constant definitions -------------------------------------------------------------------

    'Start of category definitions -----------------------------------------------------------------

    'End of category definitions -------------------------------------------------------------------

    'Start of variable definitions -----------------------------------------------------------------

    'End of variable definitions -------------------------------------------------------------------

    'Start of property definitions -----------------------------------------------------------------


    'End of property definitions -------------------------------------------------------------------

    'Start of generic property overrides -----------------------------------------------------------

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            ' This always reports deletable. Whether a delete actually goes ahead is decided
            ' by CanDeleteInternal.
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ReferencesTypes_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ReferencesTypes_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ReferenceTypeEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_ReferencesTypes_CanDelete"
        End Get
    End Property

    'End of generic property overrides -------------------------------------------------------------

    'Start of constructor definitions --------------------------------------------------------------
    Public Sub New()
        ' This sub-system initializes a new instance of the ReferenceTypeEntity class.
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        ' This sub-system initializes a new instance of the ReferenceTypeEntity class based on the record 
        ' identifier.
        MyBase.New(id)
    End Sub

    Public Sub New(ByVal owner As OwnerEntity)
        ' This sub-system initializes a new instance of the ReferenceTypeEntity class.
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        ' This sub-system initializes a new instance of the ReferenceTypeEntity class based on the record 
        ' identifier.
        MyBase.New(id, owner)
    End Sub

    'End of constructor definitions ----------------------------------------------------------------

    'Start of overridable method definitions -------------------------------------------------------
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' This sub-system initializes the variables contained within the ReferenceTypeEntity
        ' record.
        ' Returns:
        '   True - if the initialization is successful
        '   False - if the initialization fails
        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' This sub-system fills the array list with data to be locked.
        AddLockedDatum(lda, Me)
        ' Locks every reference type of the current owner as a group. This loads the full
        ' list, costing one extra query per update.
        Dim mcrRatioTypes As GenericEntityCollection = ReferenceTypeEntity.GetReferenceTypes(OwnerEntity.CurrentOwner)
        AddLockedGroupsDatum(lda, mcrRatioTypes)

        Return lda
    End Function

    ''' <summary>
    ''' OwnerId is left out of the update parameters, yet it is still supplied to the uniqueness
    ''' check below.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim ParametersExcludeList As ArrayList = MyBase.GetParametersExcludeList()
        Dim parameterNames() As String = {"OwnerId"}
        ParametersExcludeList.AddRange(parameterNames)
        Return ParametersExcludeList
    End Function

    ''' <summary>
    ''' Uniqueness is checked on owner, name and description.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Name
            Case PROPERTIES_COMMON_Description
                Return Description
        End Select
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Function

    ''' <summary>
    ''' Deletable only when no Reference row in the property table has this type's id.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Dim fcTest As New FilterCondition("ReferenceTypeId", FilterCondition.EqualityCondition.Equals, Id)
        Dim dt As DataTable = GetPropertyTable(GenericDBManager.EntityType.ReferenceEntity)
        Return dt.Select(AsString(fcTest)).Length = 0
    End Function

    ''' <summary>
    ''' Uses its own database manager with the current user's credentials. The collection is
    ''' tied to the first group guid and sorted by name ascending.
    ''' </summary>
    Public Shared Function GetReferenceTypes(ByVal owner As OwnerEntity) As ReferenceTypeEntityCollection
        Dim User As UserEntity = UserEntity.CurrentUser
        Dim Database As GenericDBManager = GenericDBManager.CreateDBManager(User.Name, User.Password)
        Database.CreateCommand("stp_ReferencesTypes_Load")
        Database.AddParameter("OwnerId", owner.Id)
        Dim rowRefernceTypes As CommonDataSet = Database.ExecuteDataSet
        Dim RefernceTypeGroupGuid As String = Database.RetrieveGroupGuids(0)
        Dim ReferenceTypes As New ReferenceTypeEntityCollection(Nothing, rowRefernceTypes, Nothing, owner, Nothing, Nothing, Nothing, Nothing, RefernceTypeGroupGuid)
        ReferenceTypes.Sort(PROPERTIES_COMMON_Name, System.ComponentModel.ListSortDirection.Ascending)
        Return ReferenceTypes
    End Function

End Class
