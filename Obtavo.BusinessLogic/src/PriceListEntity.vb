' Models a price list owned by an owner. Its remarks, generic flag and dates live in the entity's
' property values, while its type, default currency and category are kept as ids and turned into
' cached objects on first read. Its price list items and contacts are fetched on demand through
' the entity's own database manager: items go into the framework's named-collection cache, and
' contacts go into a private field. InitializeEntityInternal calls ClearCollection for both
' collection keys. Before an update the list and its cached items are locked, and afterwards
' PostUpdateInternal saves the items and reloads the category.
Imports Obtavo.Common

Public Class PriceListEntity
    Inherits GenericOwnedEntity

#Region "Shared Variables"
    Protected Friend Const PROPERTIES_ENTITY_Remarks As String = "Remarks"
    Protected Friend Const PROPERTIES_ENTITY_IsGeneric As String = "IsGeneric"
    Protected Friend Const PROPERTIES_ENTITY_PriceListTypeId As String = "PriceListTypeId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultCurrencyId As String = "DefaultCurrencyId"
    Protected Friend Const PROPERTIES_ENTITY_StartDate As String = "StartDate"
    Protected Friend Const PROPERTIES_ENTITY_EndDate As String = "EndDate"
    Protected Friend Const PROPERTIES_ENTITY_CategoryId As String = "CategoryId"

    ''' <summary>
    ''' Keys for the child collections. The item key is passed through GetCollectionName before use,
    ''' while the contacts key is handed to ClearCollection unchanged.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_PriceListItems As String = "PriceListEntity.PriceListItems"
    Protected Friend Const PROPERTIES_COLLECTION_Contacts As String = "PriceListEntity.Contacts"
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' Caches for the related objects behind the id properties. Each is filled on first read from
    ''' its stored id or directly by the matching setter.
    ''' </summary>
    Private _DefaultCurrency As CurrencyEntity
    Private _Type As PriceListType
    Private _PriceListCategory As CategoryEntity
    Private _DefaultPriceList As Boolean = False
#End Region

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
    Protected Friend Overrides ReadOnly Property EntityTypeId() As DataAccess.GenericDBManager.EntityType
        Get
            Return DataAccess.GenericDBManager.EntityType.PriceListEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_PriceLists_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_PriceLists_Set"
        End Get
    End Property

    Public Overrides ReadOnly Property IsDeletable() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonCanDeleteCommandName() As String
        Get
            Return "stp_Manufacturers_CanDelete"
        End Get
    End Property

    ''' <summary>
    ''' No reference check is made, so deletion is always allowed.
    ''' </summary>
    Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
        Return True
    End Function

    Public Property Remarks() As String
        Get
            Return Common.Basic.AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_Remarks))
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(PROPERTIES_ENTITY_Remarks, value)
        End Set
    End Property

    Public Property IsGeneric() As Boolean
        Get
            Return Common.Basic.AsBoolean(Me.GetPropertyValue(PROPERTIES_ENTITY_IsGeneric))
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(PROPERTIES_ENTITY_IsGeneric, value)
        End Set
    End Property

    Public Property Type() As PriceListType
        Get
            ' The type is created once from the stored PriceListTypeId, with 0 as the AsInteger
            ' fallback, and then cached. The setter stores the object and its extracted id
            ' together.
            If Common.Basic.IsEmpty(Me._Type) Then
                Dim typeId As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_PriceListTypeId), 0)
                Dim Current As New PriceListType(typeId)
                Me._Type = Current
            End If
            Return Me._Type
        End Get
        Set(ByVal Value As PriceListType)
            Me._Type = Value
            Dim id As Object = Me.ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_PriceListTypeId, id)
        End Set
    End Property

    Public Property DefaultCurrency() As CurrencyEntity
        Get
            If Common.Basic.IsEmpty(Me._DefaultCurrency) Then
                Dim currencyId As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_DefaultCurrencyId), 0)
                ' A stored id of 0 selects the shared default currency instead of loading currency
                ' 0. Example: a list with no DefaultCurrencyId reads 0 through the AsInteger
                ' fallback and gets GetDefaultCurrency().
                If currencyId = 0 Then
                    Me._DefaultCurrency = CurrencyEntity.GetDefaultCurrency()
                Else
                    Me._DefaultCurrency = New CurrencyEntity(currencyId)
                End If
            End If
            Return Me._DefaultCurrency
        End Get
        Set(ByVal Value As CurrencyEntity)
            Me._DefaultCurrency = Value
            ' Setting Nothing stores Nothing as the id and empties the cache. The next read
            ' therefore resolves to 0 and returns the default currency.
            Dim id As Object = Nothing
            If Value IsNot Nothing Then id = Value.Id
            Me.SetPropertyValue(PROPERTIES_ENTITY_DefaultCurrencyId, id)
        End Set
    End Property

    Public ReadOnly Property DefaultCurrencyName() As String
        Get
            Return Common.Basic.AsString(Me.DefaultCurrency.Name, "")
        End Get
    End Property

    Public Property StartDate() As System.DateTime
        Get
            Return Common.Basic.AsDate(Me.GetPropertyValue(PROPERTIES_ENTITY_StartDate))
        End Get
        Set(ByVal value As System.DateTime)
            Me.SetPropertyValue(PROPERTIES_ENTITY_StartDate, value)
        End Set
    End Property

    Public ReadOnly Property StartDateString() As Object
        Get
            ' When the stored start date converts to an empty string, that string is returned as
            ' is. Otherwise the date is reformatted as a short date, with Date.Today passed as the
            ' AsDate fallback.
            Dim DateString = Common.Basic.AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_StartDate))
            If Not Common.basic.IsEmpty(DateString) Then
                DateString = Common.Basic.AsDate(Me.GetPropertyValue(PROPERTIES_ENTITY_StartDate), Date.Today).ToShortDateString
            End If
            Return DateString
        End Get
    End Property

    Public ReadOnly Property EndDateString() As Object
        Get
            ' Unlike StartDateString, this returns the stored end date in its plain string form,
            ' without short-date formatting.
            Return Common.Basic.AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_EndDate))
        End Get
    End Property

    Public Property EndDate() As System.DateTime
        Get
            Return Common.Basic.AsDate(Me.GetPropertyValue(PROPERTIES_ENTITY_EndDate))
        End Get
        Set(ByVal value As System.DateTime)
            Me.SetPropertyValue(PROPERTIES_ENTITY_EndDate, value)
        End Set
    End Property

    Public Property Category() As CategoryEntity
        Get
            If Common.Basic.IsEmpty(Me._PriceListCategory) Then
                Dim categoryId As Integer = Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_CategoryId))
                Dim current As New CategoryEntity(categoryId)
                Me._PriceListCategory = current
            End If
            Return Me._PriceListCategory
        End Get
        Set(ByVal value As CategoryEntity)
            Me._PriceListCategory = value
            ' Assigning Nothing only empties the cached object and leaves the stored CategoryId
            ' unchanged, so the next read rebuilds the previous category.
            If value IsNot Nothing Then Me.SetPropertyValue(PROPERTIES_ENTITY_CategoryId, value.Id)
        End Set
    End Property

    Public ReadOnly Property CategoryName() As String
        Get
            Return Common.Basic.AsString(Me.Category.Name)
        End Get
    End Property

    Public ReadOnly Property CategoryId() As Integer
        Get
            Return Common.Basic.AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_CategoryId))
        End Get
    End Property
    Public ReadOnly Property PriceListItems() As PriceListItemEntityCollection
        Get
            ' The collection is looked up under the name from GetCollectionName. Only when that
            ' cache is empty does this run stp_PriceList_GetPriceListItems with this list's Id,
            ' and the new collection is stored back so later reads reuse it.
            Dim CollName As String = GenericEntity.GetCollectionName(PROPERTIES_COLLECTION_PriceListItems)
            Dim coll As GenericEntityCollection = Me.GetCollection(CollName)
            If Common.Basic.IsEmpty(coll) Then
                Dim db As DataAccess.GenericDBManager = Me.Database
                db.CreateCommand("stp_PriceList_GetPriceListItems")
                db.AddParameter("PriceListId", Me.Id)
                Dim ds As CommonDataSet = db.ExecuteDataSet()
                Dim retGuid As String = db.RetrieveGroupGuids(0)
                coll = New PriceListItemEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, "EntityId", "AddIds", _
                          "DeleteIds", retGuid)
                Me.SetCollection(CollName, coll)
            End If
            Return CType(coll, PriceListItemEntityCollection)
        End Get
    End Property
    Private _Contacts As ContactEntityCollection
    Public ReadOnly Property Contacts() As ContactEntityCollection
        Get
            ' Contacts are cached in the private field rather than in the named collection store.
            ' They are queried with this list's Id only on a read that finds the field empty.
            If Common.Basic.IsEmpty(Me._Contacts) Then
                Dim db As DataAccess.GenericDBManager = Me.Database
                db.CreateCommand("stp_PriceLists_GetContacts")
                db.AddParameter("Id", Me.Id)
                Dim ds As CommonDataSet = db.ExecuteDataSet()
                Dim retGuid As String = db.RetrieveGroupGuids(0)
                Me._Contacts = New ContactEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, _
                "EntityId", "AddIds", "DeleteIds", retGuid)
            End If
            Return Me._Contacts
        End Get
    End Property
    ''' <summary>
    ''' Delegates to the Category getter, so reading the path may first build the category from
    ''' CategoryId.
    ''' </summary>
    Public ReadOnly Property CategoryPath() As String
        Get
            Return Me.Category.FullPath
        End Get
    End Property

    ''' <summary>
    ''' Held only in the private field and never passed to SetPropertyValue, unlike the other
    ''' settable properties.
    ''' </summary>
    Public Property DefaultPriceList() As Boolean
        Get
            Return Me._DefaultPriceList
        End Get
        Set(ByVal value As Boolean)
            Me._DefaultPriceList = value
        End Set
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' A category or contact filter is added only when the argument is not Nothing and already
    ''' saved (not IsNew), so passing Nothing or a new object searches without that filter. The
    ''' result is returned through the function name.
    ''' </summary>
    Public Function SearchContacts(ByVal category As CategoryEntity, ByVal contact As ContactEntity) As ContactEntityCollection
        Dim db As DataAccess.GenericDBManager = Me.Database
        db.CreateCommand("stp_PriceLists_SearchContacts")
        db.AddParameter("Id", Me.Id)
        If category IsNot Nothing AndAlso Not category.IsNew Then
            db.AddParameter("CatId", category.Id)
        End If
        If contact IsNot Nothing AndAlso Not contact.IsNew Then
            db.AddParameter("ContactId", contact.Id)
        End If
        db.AddParameter("@OwnerId", Me.Owner.Id)
        Dim ds As CommonDataSet = db.ExecuteDataSet()
        SearchContacts = New ContactEntityCollection(Me, ds, Nothing, Me.Owner, Nothing, Nothing, Nothing, Nothing, Me.Id)
    End Function
#End Region

#Region "Enhancement Methods"
    ''' <summary>
    ''' Calls ClearCollection for the item collection under its generated name and for the contacts
    ''' key as it stands, then reports success.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Dim collName As String = GenericEntity.GetCollectionName(PriceListEntity.PROPERTIES_COLLECTION_PriceListItems)
        Me.ClearCollection(collName, False)
        ClearCollection(PriceListEntity.PROPERTIES_COLLECTION_Contacts, False)
        Return True
    End Function
    ''' <summary>
    ''' Adds no pre-save checks and always returns True.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs after the list itself is saved. Each cached item is pointed at this list, and then the
    ''' items are saved. When no item collection was loaded, the function returns True.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim collName As String = GenericEntity.GetCollectionName(PriceListEntity.PROPERTIES_COLLECTION_PriceListItems)
        Dim coll As GenericEntityCollection = Me.GetCollection(collName)
        PostUpdateInternal = True
        If Not Common.Basic.IsEmpty(coll) Then
            Dim item As PriceListItemEntity
            For Each item In coll
                item.PriceList = Me
            Next item
            ' The item update's result replaces the True set above as the function's result.
            PostUpdateInternal = coll.Update(False)
        End If
        ' The category is reloaded by its own Id after every update, whether or not items were
        ' saved, and the Load result does not affect the return value.
        Me.Category.Load(Me.Category.Id, True)
    End Function

    ''' <summary>
    ''' The item collection is taken from the cache only, so the group lock covers whatever
    ''' PriceListItems last loaded.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As Obtavo.DataAccess.LockedDataArrays) As Obtavo.DataAccess.LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Dim collName As String = GenericEntity.GetCollectionName(PriceListEntity.PROPERTIES_COLLECTION_PriceListItems)
        Dim coll As GenericEntityCollection = Me.GetCollection(collName)
        Me.AddLockedGroupsDatum(lda, coll)

        Return lda
    End Function

    ''' <summary>
    ''' The uniqueness check takes OwnerId and Name from this entity, and other parameters go to the
    ''' base class.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Me.OwnerId
            Case PROPERTIES_COMMON_Name
                Return Me.Name
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim returnList As System.Collections.ArrayList = MyBase.GetParametersExcludeList()
        returnList.AddRange(New String() {"OwnerId"})
        Return returnList
    End Function

#End Region
End Class
