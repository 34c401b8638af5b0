' Cycle-count records with a date, a performer, an approver and a type id that also selects the
' status entity. Warehouse and Account are not stored values: on first read each is fetched by a
' scalar stored procedure keyed on this entity's Id and then cached. Their setters only replace
' the cache, and PostUpdateInternal writes each non-empty cached one back through its own link
' procedure. InitializeEntityInternal drops all three caches so they reload, and the update lock
' list covers the parent groups, this entity, and the cached warehouse and account.
Imports System.Data.SqlClient
Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' CycleCountingEntity class
''' </summary>    
Public Class CycleCountingEntity
    Inherits GenericManagedEntity

#Region "Variables"
    ''' <summary>
    ''' Caches for the related entities; Nothing means not yet loaded or not set.
    ''' </summary>
    Private _Warehouse As WarehouseEntity
    Private _Account As OwnerEntity
    Private _CycleCountingStatus As CycleCountingStatusEntity
#End Region

#Region "Constants"
    Protected Friend Const PROPERTIES_ENTITY_CycleCountingDate As String = "CycleCountingDate"
    Protected Friend Const PROPERTIES_ENTITY_PerformedBy As String = "PerformedBy"
    Protected Friend Const PROPERTIES_ENTITY_ApprovedBy As String = "ApprovedBy"
    Protected Friend Const PROPERTIES_ENTITY_TypeId As String = "TypeId"
#End Region

#Region "Properties"
    Public Property CycleCountingDate() As Date
        Get
            Return AsDate(GetPropertyValue(PROPERTIES_ENTITY_CycleCountingDate))
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(PROPERTIES_ENTITY_CycleCountingDate, AsDate(Value))
        End Set
    End Property

    Public Property PerformedBy() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_PerformedBy))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_PerformedBy, Value)
        End Set
    End Property

    Public Property ApprovedBy() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ApprovedBy))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ApprovedBy, Value)
        End Set
    End Property

    ''' <summary>
    ''' TypeId is the same stored value that CycleCountingStatus reads and writes as its id.
    ''' </summary>
    Public Property TypeId() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_TypeId))
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_TypeId, value)
        End Set
    End Property

    Public Property Warehouse() As WarehouseEntity
        Get
            Dim warehouseValue As WarehouseEntity = _Warehouse
            ' Only an empty cache triggers the query. A result of 0 leaves the cache empty, so a
            ' cycle count with no linked warehouse is queried again on every read.
            If IsEmpty(_Warehouse) Then
                Dim dbManager As GenericDBManager = Me.Database
                dbManager.CreateCommand("stp_Asset_GetWarehouse")
                dbManager.AddParameter("Id", Me.Id)
                Dim objectValue As Object = dbManager.ExecuteScalar
                ' CInt turns a Nothing result into 0, which is treated as no linked warehouse.
                objectValue = CInt(objectValue)
                If objectValue <> 0 Then
                    warehouseValue = New WarehouseEntity(CType(objectValue, Integer))
                End If
                _Warehouse = warehouseValue
            End If
            Return _Warehouse
        End Get
        Set(ByVal value As WarehouseEntity)
            ' Setting only changes the cache; the link is written in PostUpdateInternal.
            _Warehouse = value
        End Set
    End Property

    Public Property Account() As OwnerEntity
        Get
            Dim returnValue As OwnerEntity = _Account
            ' Follows the same lazy pattern as Warehouse, using stp_CycleCounting_GetAccount,
            ' where 0 means no account.
            If IsEmpty(_Account) Then
                Dim dbManager As GenericDBManager = Me.Database
                dbManager.CreateCommand("stp_CycleCounting_GetAccount")
                dbManager.AddParameter("Id", Me.Id)
                Dim objectValue As Object = dbManager.ExecuteScalar
                objectValue = CInt(objectValue)
                If objectValue <> 0 Then
                    Dim id As Integer = CType(objectValue, Integer)
                    returnValue = New OwnerEntity(id)
                End If
                _Account = returnValue
            End If
            Return _Account
        End Get
        Set(ByVal value As OwnerEntity)
            _Account = value
        End Set
    End Property

    Public Property CycleCountingStatus() As CycleCountingStatusEntity
        Get
            Dim returnValue As CycleCountingStatusEntity = _CycleCountingStatus
            If IsEmpty(returnValue) Then
                Dim id As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_TypeId), 0)
                ' Built from TypeId, which is 0 when missing, and given this entity's Manager.
                returnValue = New CycleCountingStatusEntity(id, Manager)
                _CycleCountingStatus = returnValue
            End If
            Return returnValue
        End Get
        Set(ByVal Value As CycleCountingStatusEntity)
            ' Setting Nothing clears TypeId and drops the cache. Otherwise the status's Id becomes
            ' TypeId, so the stored id and the cached status stay in step.
            If Value Is Nothing Then
                SetPropertyValue(PROPERTIES_ENTITY_TypeId, Nothing)
                _CycleCountingStatus = Nothing
            Else
                SetPropertyValue(PROPERTIES_ENTITY_TypeId, Value.Id)
                _CycleCountingStatus = Value
            End If
        End Set
    End Property

    Public ReadOnly Property CycleCountingStatusDescription() As String
        Get
            ' Reads CycleCountingStatus, so the first call builds the status entity.
            Return AsString(Me.CycleCountingStatus.Description, String.Empty)
        End Get
    End Property

    Public ReadOnly Property LocationName() As String
        Get
            ' Reading Warehouse here may trigger its database lookup; a cycle count with no linked
            ' warehouse yields an empty string.
            If IsEmpty(Me.Warehouse) Then Return String.Empty
            Return AsString(Me.Warehouse.Name, String.Empty)
        End Get
    End Property

    Public ReadOnly Property AccountName() As String
        Get
            If IsEmpty(Me.Account) Then Return String.Empty
            Return AsString(Me.Account.Name, String.Empty)
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CycleCountingEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_CycleCounting_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_CycleCounting_Set"
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Because this constructor is Protected Friend, code outside this assembly cannot load a cycle
    ''' count by id through it.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
#End Region

#Region "Overriden methods"

    ''' <summary>
    ''' Dropping the caches forces Warehouse, Account and CycleCountingStatus to be rebuilt on their
    ''' next read.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        _Warehouse = Nothing
        _Account = Nothing
        _CycleCountingStatus = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Writes only the links present in the cache: a warehouse or account that was never read or
    ''' set is not sent. Each link goes out as AddIds with DeleteIds set to DBNull, and one database
    ''' manager is reused for both commands.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim dbManager As GenericDBManager = Me.Database
        Dim entity As GenericEntity
        entity = _Warehouse

        If Not IsEmpty(entity) Then
            dbManager.CreateCommand("stp_Assets_SetWarehouses")
            dbManager.AddParameter("EntityId", Me.Id)
            dbManager.AddParameter("DeleteIds", System.DBNull.Value)
            dbManager.AddParameter("AddIds", entity.Id)
            dbManager.ExecuteScalar()
        End If

        entity = _Account
        If Not IsEmpty(entity) Then
            dbManager.CreateCommand("stp_CycleCounting_SetAccount")
            dbManager.AddParameter("EntityId", Me.Id)
            dbManager.AddParameter("DeleteIds", System.DBNull.Value)
            dbManager.AddParameter("AddIds", entity.Id)
            dbManager.ExecuteScalar()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Locks the parent groups first, then this entity, then the cached warehouse and account.
    ''' Those two are passed even when they were never loaded.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedGroupsDatum(lda, Parent)
        AddLockedDatum(lda, Me)
        Dim entity As GenericEntity
        entity = _Warehouse
        AddLockedDatum(lda, entity)
        entity = _Account
        AddLockedDatum(lda, entity)
        Return lda
    End Function

#End Region

#End Region
End Class
