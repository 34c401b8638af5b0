Option Strict On
Option Explicit On
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' Manufacturer owned by an OwnerEntity. It loads, saves and checks deletion through the
''' stp_Manufacturers_* procedures named below.
''' </summary>
Public Class ManufacturerEntity
    Inherits GenericOwnedEntity

#Region "Properties"
    ''' <summary>
    ''' Property used for the collection of manufactuerer entities.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_Manufacturers As String = "ManufacturerEntity.Manufacturers"

#End Region

#Region "Delete Management"
    ''' <summary>
    ''' Determines if a manufacturer can be deleted (if not having any dependencies). 
    ''' Note that a manufacturer can only be deleted if it it has never been used somewhere.
    ''' </summary>
    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Constructor: creates an empty Manufacturer entity.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Constructor: creates a Manufacturer entity based on its identifier.
    ''' </summary>
    ''' <param name="id">The identifier of the entity to create regarding the database.</param>
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    ''' <summary>
    ''' Constructor: creates an empty Manufacturer entity with a specific owner.
    ''' </summary>
    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub

    ''' <summary>
    ''' Constructor: creates a Manufacturer entity based on its identifier and specifies its owner.
    ''' </summary>
    ''' <param name="id">The identifier of the entity to create regarding the database.</param>
    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        MyBase.New(id, owner)
    End Sub

#End Region

#Region "Initializations"

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ManufacturerEntity
        End Get
    End Property

#End Region


#Region "Common Database Interaction"

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Manufacturers_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Manufacturers_Set"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Manufacturers_CanDelete"
        End Get
    End Property
#End Region

#Region "Internal Functions"
    ''' <summary>
    ''' Initializes the entity within inheriting classes
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Fills the list of data that must be locked while the entity is updated.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Dim objData As GenericEntity
        Dim colGroups As GenericEntityCollection

        ' The base entries go in first, then this entity, then the manufacturer group, so an
        ' update holds both the row and its collection.
        MyBase.FillLockListForUpdateInternal(lda)

        objData = Me
        AddLockedDatum(lda, objData)

        ' The group comes from this entity's own Owner.
        colGroups = Owner.Manufacturers
        AddLockedGroupsDatum(lda, colGroups)

        Return lda
    End Function

#End Region

    ''' <summary>
    '''  Excludes the parameters that will be automatically managed from the parameters to be placed
    ''' in database-dependent collections.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As ArrayList
        ' Assigning to the function name keeps the base exclusions and appends OwnerId. The
        ' uniqueness check still supplies OwnerId from Owner.Id.
        GetParametersExcludeList = MyBase.GetParametersExcludeList()
        GetParametersExcludeList.AddRange(New String() {"OwnerId"})
    End Function

    ''' <summary>
    ''' Overriden to retrieve values required for the stp_Entity_CheckUniqueness stored procedure.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                ' OwnerId, Name and Description come from this entity. Any other parameter falls
                ' through to the base class.
                Return Owner.Id
            Case PROPERTIES_COMMON_Name
                Return Name
            Case PROPERTIES_COMMON_Description
                Return Description
        End Select

        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)

    End Function


#Region "Deletion Management"

    ''' <summary>
    ''' Determines if a manufacturer can be safely deleted.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Dim dv As DataView
        Dim objData As DataTable
        Dim objFilter As FilterCondition

        ' An asset blocks deletion when its ManufacturerId equals this Id. An empty asset table
        ' lets deletion go ahead.
        objFilter = New FilterCondition("ManufacturerId", FilterCondition.EqualityCondition.Equals, Id)

        objData = GetPropertyTable(GenericDBManager.EntityType.AssetEntity)
        ' OriginalRows covers unchanged rows, deleted rows and the original values of modified
        ' rows, but not added rows. So an asset added but not yet saved does not block deletion,
        ' while one deleted but not yet saved still does.
        dv = New DataView(objData, AsString(objFilter), Nothing, DataViewRowState.OriginalRows)
        If dv.Count > 0 Then
            Return False
        End If

        Return True
    End Function
#End Region

End Class
