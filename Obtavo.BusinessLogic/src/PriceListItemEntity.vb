' Models one entry of a price list, owned by an owner entity, tying an inventory item and a price
' list together through the stored ItemId and PriceListId values and exposing the entry's prices.
' The item and list objects are built lazily from those ids and cached, and their setters update
' both the cached object and the stored id. Prices are read once through a stored procedure and
' cached by collection name. InitializeEntityInternal drops that cache, PostUpdateInternal
' reattaches and saves it, and FillLockListforUpdateInternal locks it together with the entry.
' OwnerId is kept out of the base parameter list but still answers uniqueness checks.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class PriceListItemEntity
  Inherits GenericOwnedEntity

#Region " Class Member Declarations "

  Protected Friend Const PROPERTIES_ENTITY_PriceListId As String = "PriceListId"
  Protected Friend Const PROPERTIES_ENTITY_ItemId As String = "ItemId"

  Protected Friend Const PROPERTIES_COLLECTION_Prices As String = "PriceListItemEntity.Prices"

  ''' <summary>
  ''' Cached item object, filled lazily by the InventoryItem getter from the stored ItemId or set
  ''' directly by its setter.
  ''' </summary>
  Private _InventoryItem As ItemEntity
  ''' <summary>
  ''' Cached price list object, filled lazily by the PriceList getter from the stored PriceListId or
  ''' set directly by its setter.
  ''' </summary>
  Private _PriceList As PriceListEntity

#End Region ' Class Member Declarations

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

  Public Sub New(ByVal currentOwner As OwnerEntity)
    MyBase.New(currentOwner)
  End Sub

  Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
    MyBase.New(id, currentOwner)
  End Sub

  ''' <summary>
  ''' Builds an entry already attached to a price list. The PriceList setter reads Value.Id, so the
  ''' Nothing check keeps the setter from running without a list; in that case PriceListId stays as
  ''' the base constructor left it.
  ''' </summary>
  Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity, ByVal prList As PriceListEntity)
    MyBase.New(id, currentOwner)

    If Not prList Is Nothing Then
      PriceList = prList
    End If
  End Sub

#Region " Entity Properties "
  Public Property InventoryItem() As ItemEntity
    Get
      ' On the first read with nothing cached, an ItemEntity is built from the stored ItemId and
      ' kept. Later reads return that same object until the setter replaces it.
      If IsEmpty(_InventoryItem) Then
        ' Load the itemId from the database only if itemId is not set
        Dim itemId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ItemId))
        Dim newInventoryItem As New ItemEntity(itemId)
        _InventoryItem = newInventoryItem
      End If
      Return _InventoryItem
    End Get
    Set(ByVal Value As ItemEntity)
      _InventoryItem = Value

      ' The setter keeps the cached object and the stored ItemId in step: the getter returns the
      ' object, and the id is the value that gets saved.
      Dim id As Object = DataAwareManager.ExtractIdForProperty(Value)

      SetPropertyValue(PROPERTIES_ENTITY_ItemId, id)
    End Set
  End Property

  Public Property PriceList() As PriceListEntity
    Get
      ' Same lazy pattern as InventoryItem: a PriceListEntity is built from the stored PriceListId
      ' only when nothing is cached yet.
      If IsEmpty(_PriceList) Then
        ' Load the priceListId from the database only if priceListId is not set
        Dim priceListId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_PriceListId))
        Dim newPriceList As New PriceListEntity(priceListId)
        _PriceList = newPriceList
      End If
      Return _PriceList
    End Get
    Set(ByVal Value As PriceListEntity)
      _PriceList = Value

      ' Value must be a list object, because its Id is converted with AsInteger and stored as
      ' PriceListId.
      Dim priceListid As Integer = AsInteger(Value.Id)

      SetPropertyValue(PROPERTIES_ENTITY_PriceListId, priceListid)
    End Set
  End Property

#Region " Entity Collections "

  Public ReadOnly Property Prices() As PriceEntityCollection
    Get
      ' The cache key comes from GetCollectionName, and PostUpdateInternal and
      ' FillLockListforUpdateInternal build the same key, so all three see the same collection.
      Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_Prices)
      Dim eColl As GenericEntityCollection = GetCollection(collName)

      ' Load the prices from the database only if the Prices collection is not yet cached
      If eColl Is Nothing Then
        Dim db As GenericDBManager = Database

        ' This query runs only on the first read after load or initialization. The entry's own Id
        ' is the PriceListItemId parameter, and the group guids read right after the query are
        ' handed to the new collection.
        db.CreateCommand("stp_PriceListItem_GetPrices")
        db.AddParameter("PriceListItemId", Id)

        Dim cDs As CommonDataSet = db.ExecuteDataSet()

        Dim groupIdList As String = db.RetrieveGroupGuids(0)

        eColl = New PriceEntityCollection(Me, cDs, Nothing, Owner, Nothing, "EntityId", "AddIds", "DeleteIds", groupIdList)

        SetCollection(collName, eColl)
      End If

      Return CType(eColl, PriceEntityCollection)
    End Get
  End Property

#End Region ' Entity Collections

#Region " Other Properties "

  ''' <summary>
  ''' ItemCode, ItemDescription, ItemManufacturer and ItemNumber all read through InventoryItem, so
  ''' the first of them may build the cached ItemEntity. ItemManufacturer also reads through the
  ''' item's Manufacturer.
  ''' </summary>
  Public ReadOnly Property ItemCode() As String
    Get
      Return AsString(InventoryItem.Name)
    End Get
  End Property

  Public ReadOnly Property ItemDescription() As String
    Get
      Return AsString(InventoryItem.Description)
    End Get
  End Property

  Public ReadOnly Property ItemManufacturer() As String
    Get
      Return AsString(InventoryItem.Manufacturer.Name)
    End Get
  End Property

  Public ReadOnly Property ItemNumber() As String
    Get
      Return AsString(InventoryItem.CounterText)
    End Get
  End Property

#End Region ' Other Properties

#End Region ' Entity Properties

#Region " Overridden Properties "

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_PriceListItem_LoadById"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_PriceListItems_Set"
    End Get
  End Property

  Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
    Get
      Return GenericDBManager.EntityType.PriceListItemEntity
    End Get
  End Property

#End Region

#Region " Implementation of Abstract Base Class Methods "

#Region " CanDelete methods "

  Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
    Get
      Return "stp_Manufacturers_CanDelete"
    End Get
  End Property

  Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
    ' No dependencies for this entity should prevent it from being deleted
    Return True
  End Function

  Public Overrides ReadOnly Property IsDeletable() As Boolean
    Get
      Return True
    End Get
  End Property

#End Region ' CanDelete methods

  Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean

    ' Drops the cached prices, so the next Prices read queries the database again for this id.
    ClearCollection(PROPERTIES_COLLECTION_Prices, False)

    Return True
  End Function

  Protected Overrides Function PreUpdateInternal() As Boolean
    Return True
  End Function

  Protected Overrides Function PostUpdateInternal() As Boolean

    ' Only the cached collection is used here. If Prices was never read, nothing is loaded and no
    ' price is saved by this step.
    Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_Prices)
    Dim eprices As GenericEntityCollection = GetCollection(collName)

    Dim returnValue As Boolean = True

    If Not IsEmpty(eprices) Then
      ' Each cached price is pointed at this entry before the collection update, so every saved
      ' price refers to it.
      For Each price As PriceEntity In eprices
        price.PriceListItem = Me
      Next
      eprices.Update(False)
    End If

    Return returnValue
  End Function

  Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays

    ' Locks this entry and the group of its cached prices, which is the same collection
    ' PostUpdateInternal saves.
    AddLockedDatum(lda, Me)

    Dim collName As String = GetCollectionName(PROPERTIES_COLLECTION_Prices)

    Dim eCol As GenericEntityCollection = GetCollection(collName)
    AddLockedGroupsDatum(lda, eCol)

    Return lda
  End Function

  Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
    ' Uniqueness checks take OwnerId and Name from this entity's own properties. Any other
    ' parameter is resolved by the base class from the row.
    Select Case parameterName
      Case "OwnerId"
        Return OwnerId
      Case PROPERTIES_COMMON_Name
        Return Name
      Case Else
        Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
    End Select
  End Function

  Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList

    Dim excludeList As ArrayList = MyBase.GetParametersExcludeList()
    ' OwnerId is added to the base exclusion list, while CheckUniquenessGetParameterValue still
    ' supplies it for uniqueness checks.
    Dim customExclude As String() = {"OwnerId"}

    excludeList.AddRange(customExclude)

    Return excludeList
  End Function

#End Region

End Class
