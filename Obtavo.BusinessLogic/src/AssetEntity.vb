' Represents an asset belonging to a manager. Type, price and dates sit in the base property
' store, while the warehouse link is handled separately. The type is rebuilt from its stored id on
' each read. The warehouse is fetched by a stored procedure on first read and cached in
' _Warehouse. Setting Warehouse changes only that cache; PostUpdateInternal persists it through
' stp_Assets_SetWarehouses, and FillLockListforUpdateInternal locks it together with the asset.
' CreateActor is a shared factory that maps an entity type to an IActor.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class AssetEntity
    Inherits GenericManagedEntity

#Region " Constants "

    Protected Friend Const PROPERTIES_ENTITY_AssetTypeId As String = "AssetTypeId"
    Protected Friend Const PROPERTIES_ENTITY_Price As String = "Price"
    Protected Friend Const PROPERTIES_ENTITY_PurchaseDate As String = "PurchaseDate"
    Protected Friend Const PROPERTIES_ENTITY_ExpirationDate As String = "ExpirationDate"
    Protected Friend Const PROPERTIES_ENTITY_WarehouseId As String = "WarehouseId"

#End Region

#Region " Data "

    ''' <summary>
    ''' Serves as both the Warehouse cache and the value PostUpdateInternal saves; whatever it holds
    ''' at update time is written.
    ''' </summary>
    Private _Warehouse As WarehouseEntity
    Private _TypeName As String
    Private _LocationName As String

#End Region

#Region " Properties "

    Public Property AssetTypeEntity() As AssetTypeEntity
        Get
            Dim typeId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_AssetTypeId), 0)
            ' Each read gives a new entity scoped to this asset's Manager, with id 0 when no type
            ' is stored.
            Return New AssetTypeEntity(typeId, Me.Manager)
        End Get
        Set(ByVal Value As AssetTypeEntity)
            ' Nothing clears the stored type id instead of storing 0.
            If Value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_AssetTypeId, Nothing)
            Else
                SetPropertyValue(PROPERTIES_ENTITY_AssetTypeId, Value.Id)
            End If
        End Set
    End Property

    Public Property Price() As Decimal
        Get
            Return AsDecimal(GetPropertyValue(PROPERTIES_ENTITY_Price), Decimal.Zero)
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(PROPERTIES_ENTITY_Price, Value)
        End Set
    End Property

    Public Property PurchaseDate() As DateTime
        Get
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_PurchaseDate))
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue(PROPERTIES_ENTITY_PurchaseDate, AsDate(Value))
        End Set
    End Property

    Public Property ExpirationDate() As DateTime
        Get
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_ExpirationDate))
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue(PROPERTIES_ENTITY_ExpirationDate, AsDate(Value))
        End Set
    End Property

    Public Property Warehouse() As WarehouseEntity
        Get
            Dim output As WarehouseEntity = _Warehouse
            If IsEmpty(_Warehouse) Then
                ' The lookup uses this entity's own connection and its Id. A result of 0 leaves
                ' the cache empty, so the query runs again on later reads.
                Dim db As GenericDBManager = Me.Database
                db.CreateCommand("stp_Asset_GetWarehouse")
                db.AddParameter("Id", Id)
                Dim WarehouseId As Object = db.ExecuteScalar
                WarehouseId = CInt(WarehouseId)
                If WarehouseId <> 0 Then
                    output = New WarehouseEntity(CInt(WarehouseId))
                End If
                _Warehouse = output
            End If
            Return output
        End Get
        Set(ByVal Value As WarehouseEntity)
            ' Only the cache changes here; the link reaches the database when PostUpdateInternal
            ' runs during update.
            _Warehouse = Value
        End Set
    End Property

    ''' <summary>
    ''' Computed on every access; reading LocationName can trigger the warehouse query.
    ''' </summary>
    Public ReadOnly Property TypeName() As String
        Get
            Return AsString(AssetTypeEntity.Name, String.Empty)
        End Get
    End Property

    Public ReadOnly Property LocationName() As String
        Get
            ' Warehouse is read twice, but the second read hits the cache whenever the first one
            ' found a warehouse.
            If IsEmpty(Warehouse) Then Return String.Empty
            Return AsString(Warehouse.Name, String.Empty)
        End Get
    End Property


#End Region

#Region " Overriden Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.AssetEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Asset_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Assets_Set"
        End Get
    End Property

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

    Protected Overrides Function PostUpdateInternal() As Boolean

        Dim db As GenericDBManager = Me.Database

        Dim currentWarehouse As WarehouseEntity = _Warehouse
        ' Sends only an add of the current warehouse, with DeleteIds null. If the cache is empty
        ' no command is sent, so any stored link stays as it is.
        If Not IsEmpty(currentWarehouse) Then
            db.CreateCommand("stp_Assets_SetWarehouses")
            db.AddParameter("EntityId", Id)
            db.AddParameter("DeleteIds", DBNull.Value)
            db.AddParameter("AddIds", currentWarehouse.Id)
            db.ExecuteScalar()
        End If

        Return True

    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Dim currentWarehouse As GenericEntity = _Warehouse
        ' Reads the cached field directly, not the Warehouse property, so no lookup query runs
        ' while building the lock list.
        AddLockedDatum(lda, _Warehouse)

        Return lda
    End Function

#End Region

#Region " Check key field uniqueness "

    ''' <summary>
    ''' Fills the uniqueness-check parameters from this asset, with manager id, name and type id
    ''' handled here and other names passed to the base class. For example, "AssetTypeId" with no
    ''' type set yields 0.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Dim output As Object = Nothing
        Select Case parameterName
            Case PROPERTIES_ENTITY_ManagerId
                output = Manager.Id
            Case PROPERTIES_COMMON_Name
                output = Name
            Case PROPERTIES_ENTITY_AssetTypeId
                output = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_AssetTypeId), 0)
            Case Else
                output = MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
        Return output
    End Function

#End Region

#Region " Helper Methods "

    ''' <summary>
    ''' Creates an actor from a known actor type.
    ''' </summary>
    Public Shared Function CreateActor(ByVal actorId As Integer, ByVal actorEntityType As EntityType) As IActor
        ' ContactEntity is built with the current user's owner, the other two types from the id
        ' alone. Any other type returns Nothing.
        Dim output As IActor = Nothing

        ' The current user is read on every call, even when no contact is built, so one must
        ' exist.
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim user_owner As OwnerEntity = user.CurrentOwner

        Select Case actorEntityType
            Case EntityType.ContactEntity
                output = New ContactEntity(actorId, user_owner)
            Case EntityType.OwnerEntity
                output = New OwnerEntity(actorId)
            Case EntityType.ManagerEntity
                output = New ManagerEntity(actorId)
        End Select

        Return output
    End Function

#End Region

End Class
