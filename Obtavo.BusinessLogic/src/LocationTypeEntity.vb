' Represents a location type tagged with a zoning value, and binds it to the
' Warehouses_Locations_Types stored procedures for load, save and delete checks. Two shared
' loaders run the load procedure under the current user and filter by zoning unless None is given;
' one returns the whole collection and the other only its first item. Before saving, a None zoning
' becomes Hierarchical. Locking for update takes this entity plus the type groups loaded for None,
' Store, Warehouse and Hierarchical. Deletion is refused while any InventoryLot row references the
' type.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.DataAccess

#End Region

Public Class LocationTypeEntity
    Inherits GenericEntity

#Region " Local Constants "

    Protected Friend Const PROPERTIES_ENTITY_HierarchyLevel As String = "HierarchyLevel"
    Protected Friend Const PROPERTIES_ENTITY_ZoningTypeId As String = "ZoningTypeId"

#End Region

#Region " Properties "

    Public Property ZoningType() As LocationZoningType
        Get
            ' A missing or non-integer ZoningTypeId reads as 0, which is None.
            Return CType(Basic.AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ZoningTypeId), 0), LocationZoningType)
        End Get

        Set(ByVal value As LocationZoningType)
            SetPropertyValue(PROPERTIES_ENTITY_ZoningTypeId, value)
        End Set
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Warehouses_Locations_Types_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Warehouses_Locations_Types_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.LocationTypeEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Warehouses_Locations_Types_CanDelete"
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

#End Region

#Region " Methods "

#Region " Deletability "

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            ' Reports True without any lookup; the in-use test is in CanDeleteInternal.
            Return True
        End Get
    End Property

#End Region


#Region " Initialization "

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Locking "

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        ' Each GetLocationTypes call creates its own DB manager and runs a fresh query, so
        ' building the lock list makes four queries. Store, Warehouse and Hierarchical are
        ' filtered sets, while None is the unfiltered list.
        Dim locationTypes As GenericEntityCollection = GetLocationTypes(LocationZoningType.None)
        AddLockedGroupsDatum(lda, locationTypes)
        locationTypes = GetLocationTypes(LocationZoningType.Store)
        AddLockedGroupsDatum(lda, locationTypes)
        locationTypes = GetLocationTypes(LocationZoningType.Warehouse)
        AddLockedGroupsDatum(lda, locationTypes)
        locationTypes = GetLocationTypes(LocationZoningType.Hierarchical)
        AddLockedGroupsDatum(lda, locationTypes)
        Return lda
    End Function

#End Region

#Region " Checking Dependencies for Deletion "

    ''' <summary>
    ''' Converts the filter condition to a string with AsString, selects matching rows from the
    ''' InventoryLot property table, and refuses deletion if any row has StorageLocationTypeId equal
    ''' to this Id. For example, two lots using type 5 give a count of 2, so the method returns
    ''' False.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        ' Cannot delete a Location Type that is in use by the StockLots
        Dim fc As New FilterCondition("StorageLocationTypeId", FilterCondition.EqualityCondition.EqualTo, Id)
        Dim inventoryLots As DataTable = GetPropertyTable("InventoryLot")
        Dim lotsIsAttachedToLocationType As Integer = Basic.AsInteger(inventoryLots.Select(Basic.AsString(fc)).Length)
        If lotsIsAttachedToLocationType > 0 Then
            Return False
        End If

        ' Default.
        Return True
    End Function

#End Region

#Region " Checking Uniqueness "

    Protected Overrides Function PreUpdateInternal() As Boolean
        ' A type with no zoning is saved as Hierarchical, which is also the value of
        ' NotWarehouseZone.
        If ZoningType = LocationZoningType.None Then ZoningType = LocationZoningType.Hierarchical
    End Function

#End Region

#Region " Loading "

    ''' <summary>
    ''' Loads the specified Location Type and populates it with relevant information.
    ''' </summary>
    ''' <param name="zoning">Zoning of the Location Type to load;
    ''' LocationZoningType.None does not filter the results.</param>
    ''' <returns>Returns a populated LocationTypeEntity object.</returns>
    Public Shared Function GetLocationType(ByVal zoning As LocationZoningType) As LocationTypeEntity
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim dbManager As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
        dbManager.CreateCommand("stp_Warehouses_Locations_Types_Load")
        If zoning <> LocationZoningType.None Then
            dbManager.AddParameter(PROPERTIES_ENTITY_ZoningTypeId, zoning)
        End If
        Dim data As CommonDataSet = dbManager.ExecuteDataSet()
        ' The first group guid from the query is passed to the collection along with the rows.
        Dim guid As String = dbManager.RetrieveGroupGuids(0)
        Dim locations As New LocationTypeEntityCollection(Nothing, data, Nothing, Nothing, Nothing, Nothing, Nothing, guid)
        Dim location As LocationTypeEntity = Nothing
        ' Only the first item is returned, so with several matches the result follows the
        ' procedure's row order; no rows gives Nothing.
        If locations.Count > 0 Then location = locations(0)
        Return location
    End Function

    ''' <summary>
    ''' Loads the specified Location Types and populates them with relevant information.
    ''' </summary>
    ''' <param name="zoning">Zoning of the Location Types to load;
    ''' LocationZoningType.None does not filter the results.</param>
    ''' <returns>Returns a populated LocationTypeEntityCollection object.</returns>
    Public Shared Function GetLocationTypes(ByVal zoning As LocationZoningType) As LocationTypeEntityCollection
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim dbManager As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
        dbManager.CreateCommand("stp_Warehouses_Locations_Types_Load")
        If zoning <> LocationZoningType.None Then dbManager.AddParameter(PROPERTIES_ENTITY_ZoningTypeId, zoning)

        Dim data As CommonDataSet = dbManager.ExecuteDataSet()
        Dim guid As String = dbManager.RetrieveGroupGuids(0)
        Return New LocationTypeEntityCollection(Nothing, data, Nothing, Nothing, Nothing, Nothing, Nothing, guid)
    End Function

#End Region

#End Region

#Region " Enumeration "

    ''' <summary>
    ''' Zone and NotWarehouseZone are aliases sharing the values of Warehouse (1) and Hierarchical
    ''' (3). They compare equal to those members, and a stored id cannot tell them apart.
    ''' </summary>
    Public Enum LocationZoningType
        None = 0
        Warehouse = 1
        Store = 2
        Hierarchical = 3
        Zone = Warehouse
        NotWarehouseZone = Hierarchical
    End Enum

#End Region
End Class
