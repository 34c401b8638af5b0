' Models one category in an owner's category tree, together with the collections built around it.
' Those collections are its direct child categories, the items, contacts and price lists filed
' under it or any descendant, and its visible property sets. Each collection is built on first
' access and cached by name through GetCollection/SetCollection. The Clear* methods and
' InitializeEntityInternal drop them, so the next access rebuilds them. On update,
' PreUpdateInternal saves the default property set so its id can be written onto the category, and
' PostUpdateInternal writes each collection's membership changes. FillLockListforUpdateInternal
' gathers this category, its collections, the owner's preloaded categories and the parent's
' children for locking.
Imports System
Imports System.Collections
Imports Obtavo.Common
Imports Obtavo.DataAccess

#Region " Category Entities "

#Region " Category Entity "

Public Class CategoryEntity
    Inherits GenericOwnedEntity

#Region " Builtin Category Types "

    ''' <summary>
    ''' Several names share one value, so Root, RootCategory, AllItems, All_Contact and Brand all
    ''' equal All (1), and Unassigned, Contact and the like all equal Uncategorized (2). They
    ''' compare equal, and formatting a shared value can print any of its names.
    ''' </summary>
    Public Enum BuiltinCategoryType
        None = 0
        All = 1
        Uncategorized = 2
        SystemDefined = 3
        UserDefined = 4
        ' Other names the panes use for the same types.
        Root = All
        RootCategory = All
        AllItems = All
        All_Contact = All
        Unclassified = Uncategorized
        Unassigned = Uncategorized
        InConacts = Uncategorized
        General_Contact = Uncategorized
        Contact = Uncategorized
        CustomCategory = UserDefined
        User_Defined_Contact = UserDefined
        ' The top of an item's category path (InventoryManagementPane's save walks up to it).
        Brand = All
        ' Built-in categories the panes name that no type above stands for.
        Generic = 5
        Unknown = 6
        PartnerOrganization = 7
        Employee = 8
        Contacts_to_be_deleted = 9
        Category = 11
        Bestsellers = 12
        Searched = 13
        VBFile = 14
    End Enum

    ''' <summary>
    ''' Stored under SystemCategoryTypeId; a category with no stored value reads back as None (0).
    ''' </summary>
    Public Enum BuiltinCategorySubType
        None = 0
        Suppliers = 1
        Customers = 2
        Contractors = 3
        Carriers = 4
        SalesRepresenatives = 5
        CustomBrokers = 6
    End Enum

#End Region

#Region " Properties Definitions "

    ' -------------------------------------------------------------------
    ' Properties Definitions
    ' -------------------------------------------------------------------

#Region " Entity Properties "

    ''' <summary>
    ''' Keys into this entity's property values, read and written through
    ''' GetPropertyValue/SetPropertyValue.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_ParentCategoryId As String = "ParentCategoryId"
    Protected Friend Const PROPERTIES_ENTITY_CategoryTypeId As String = "CategoryTypeId"
    Protected Friend Const PROPERTIES_ENTITY_SystemCategoryTypeId As String = "SystemCategoryTypeId"
    Protected Friend Const PROPERTIES_ENTITY_FullPath As String = "FullPath"
    Protected Friend Const PROPERTIES_ENTITY_DefaultPropertySetId As String = "DefaultPropertySetId"
    Protected Friend Const PROPERTIES_ENTITY_SupportedEntityTypeId As String = "SupportedEntityTypeId"

    Protected Friend Const PROPERTIES_ENTITY_RelationTypeIdForItems As Integer = 12
    Protected Friend Const PROPERTIES_ENTITY_RelationTypeIdForContacts As Integer = 61

#End Region

#Region " Collection Properties "

    ''' <summary>
    ''' Cache keys for the lazily built collections; each is passed through GetCollectionName before
    ''' GetCollection/SetCollection and given as-is to ClearCollection.
    ''' </summary>
    Protected Friend Const PROPERTIES_COLLECTION_Categories As String = "CategoryEntity.Categories"
    Protected Friend Const PROPERTIES_COLLECTION_Items As String = "CategoryEntity.Items"
    Protected Friend Const PROPERTIES_COLLECTION_Contacts As String = "CategoryEntity.Contacts"
    Protected Friend Const PROPERTIES_COLLECTION_PriceLists As String = "CategoryEntity.PriceLists"
    Protected Friend Const PROPERTIES_COLLECTION_PropertySets As String = "CategoryEntity.PropertySets"

#End Region

#End Region

#Region " Member Variables "

    ' -------------------------------------------------------------------
    ' Member Variables
    ' -------------------------------------------------------------------

    Private _CurrentOwner As OwnerEntity
    Private _CategoryTypeId As Integer
    Private _RelationType As Integer
    ''' <summary>
    ''' Cache for ParentCategory; InitializeEntityInternal sets it back to Nothing so the next read
    ''' rebuilds it from ParentCategoryId.
    ''' </summary>
    Private _ParentCategory As CategoryEntity
    ''' <summary>
    ''' Cache for DefaultPropertySet; unlike the parent cache it survives InitializeEntityInternal.
    ''' </summary>
    Private _DefaultPropertySet As PropertySetEntity

#End Region

#Region " Properties "

    ' -------------------------------------------------------------------
    ' Shared Properties
    ' -------------------------------------------------------------------

    Private Shared _ChangeCategoryCollection As Boolean
    ' -------------------------------------------------------------------
    Public Shared Property ChangeCategoryCollection() As Boolean
        Get
            ' Backed by a Shared field, so one value is seen by every CategoryEntity instance.
            Return _ChangeCategoryCollection
        End Get
        Set(ByVal Value As Boolean)
            _ChangeCategoryCollection = Value
        End Set
    End Property

    ' -------------------------------------------------------------------
    ' Entity Properties
    ' -------------------------------------------------------------------

    Public ReadOnly Property Categories() As CategoryEntityCollection
        Get
            Dim name As String = GetCollectionName(PROPERTIES_COLLECTION_Categories)
            Dim collection As GenericEntityCollection = GetCollection(name)
            If IsEmpty(collection) Then
                ' The value is discarded; reading it makes the owner load its full category set
                ' before the filtered child collection below is created.
                Dim dummy As Object = Me.Owner.AllCategoriesForPreLoad ' <-- Preload all Categories
                ' Filtering on ParentCategoryId = Me.Id selects direct children only, not
                ' grandchildren. The procedure and parameter names tell the collection how to save
                ' added and removed children.
                collection = New CategoryEntityCollection(Me, Properties, New FilterCondition(PROPERTIES_ENTITY_ParentCategoryId, FilterCondition.EqualityCondition.Equals, Me.Id), Me.Owner, "stp_Categories_SetCategories", "EntityId", "AddIds", "DeleteIds", Nothing)
                SetCollection(name, collection)
            End If
            Return collection
        End Get
    End Property

    Public ReadOnly Property Items() As ItemEntityCollection
        Get
            Dim name As String = GetCollectionName(PROPERTIES_COLLECTION_Items)
            Dim collection As GenericEntityCollection = GetCollection(name)
            If IsEmpty(collection) Then
                ' The filter covers this category and every descendant. For example, category 5
                ' with children 7 and 9, where 7 has child 11, selects items whose CategoryId is
                ' in 5, 7, 11, 9.
                collection = Me.Owner.Items.Select(Me.CreateCategoryFilter())
                SetCollection(name, collection)
            End If
            Return collection
        End Get
    End Property

    Public ReadOnly Property Contacts() As ContactEntityCollection
        Get
            Dim name As String = GetCollectionName(PROPERTIES_COLLECTION_Contacts)
            Dim collection As GenericEntityCollection = GetCollection(name)
            If IsEmpty(collection) Then
                collection = Me.Owner.Contacts.Select(CreateCategoryFilter())
                SetCollection(name, collection)
            End If
            Return collection
        End Get
    End Property

    Public ReadOnly Property PriceLists() As PriceListEntityCollection
        Get
            Dim name As String = GetCollectionName(PROPERTIES_COLLECTION_PriceLists)
            Dim collection As GenericEntityCollection = GetCollection(name)
            If IsEmpty(collection) Then
                collection = Me.Owner.PriceLists.Select(CreateCategoryFilter())
                SetCollection(name, collection)
            End If
            Return collection
        End Get
    End Property

    Public Property CategoryType() As BuiltinCategoryType
        Get
            ' A missing or non-numeric stored value reads as None instead of failing.
            Return AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_CategoryTypeId), BuiltinCategoryType.None)
        End Get
        Set(ByVal Value As BuiltinCategoryType)
            Me.SetPropertyValue(PROPERTIES_ENTITY_CategoryTypeId, Value)
        End Set
    End Property

    Public Property SystemCategoryType() As BuiltinCategorySubType
        Get
            Return AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_SystemCategoryTypeId), BuiltinCategorySubType.None)
        End Get
        Set(ByVal Value As BuiltinCategorySubType)
            Me.SetPropertyValue(PROPERTIES_ENTITY_SystemCategoryTypeId, Value)
        End Set
    End Property

    Public ReadOnly Property FullPath() As String
        Get
            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_FullPath))
        End Get
    End Property

    Public Property ParentCategory() As CategoryEntity
        Get
            If IsEmpty(_ParentCategory) Then
                ' A category with no stored parent id gets id 0 here.
                Dim id As Integer = AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_ParentCategoryId), 0)
                _ParentCategory = New CategoryEntity(id)
                ' Id 0 is treated as the root, so a top-level category's parent is an entity of
                ' type All rather than Nothing.
                If id = 0 Then _ParentCategory.CategoryType = BuiltinCategoryType.All
            End If
            Return _ParentCategory
        End Get
        Set(ByVal Value As CategoryEntity)
            _ParentCategory = Value
            ' The object and its id are kept together so the cached parent and the stored
            ' ParentCategoryId agree.
            Me.SetPropertyValue(PROPERTIES_ENTITY_ParentCategoryId, DataAwareManager.ExtractIdForProperty(Value))
        End Set
    End Property

    Public ReadOnly Property PropertySets() As PropertySetEntityCollection
        Get
            Dim name As String = GetCollectionName(PROPERTIES_COLLECTION_PropertySets)
            Dim collection As GenericEntityCollection = GetCollection(name)
            If IsEmpty(collection) Then
                With Database
                    ' Only property sets marked Visible are loaded.
                    .CreateCommand("stp_Categories_GetPropertySets")
                    .AddParameter("Id", Me.Id)
                    .AddParameter("Visibility", PropertySetEntity.PropertySetVisibility.Visible)
                    ' KeepOpen leaves the connection open so RetrieveGroupGuids reads the group id
                    ' produced by this same call.
                    Dim ds As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.KeepOpen)
                    Dim groupId As String = .RetrieveGroupGuids(0)
                    ' The group id is the key CollectionManager matches when a CollectionModified
                    ' message arrives, so this collection can receive additions and removals made
                    ' elsewhere.
                    collection = New PropertySetEntityCollection(Me, ds, Nothing, "stp_Categories_SetPropertySets", "EntityId", "AddIds", "DeleteIds", groupId)
                End With
                SetCollection(name, collection)
            End If
            Return collection
        End Get
    End Property

    Public Property DefaultPropertySet() As PropertySetEntity
        Get
            Dim value As PropertySetEntity = _DefaultPropertySet
            If IsNull(value) Then
                ' With no stored id this creates PropertySetEntity(0), so the getter never returns
                ' Nothing, and PreUpdateInternal can rely on that.
                Dim id As Integer = AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_DefaultPropertySetId), 0)
                value = New PropertySetEntity(id)
                _DefaultPropertySet = value
            End If
            Return value
        End Get
        Set(ByVal Value As PropertySetEntity)
            Dim objId As Object = DataAwareManager.ExtractIdForProperty(Value)
            Me.SetPropertyValue(PROPERTIES_ENTITY_DefaultPropertySetId, objId)
            _DefaultPropertySet = Value
        End Set
    End Property

#End Region

#Region " Overridable Properties "

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CategoryEntity
        End Get
    End Property

    Protected Property SupportedEntityType() As GenericDBManager.EntityType
        Get
            ' Returns 0 when unset; the Create*Category factories set it to the entity type the
            ' category holds.
            Return AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_SupportedEntityTypeId), 0)
        End Get
        Set(ByVal Value As GenericDBManager.EntityType)
            Me.SetPropertyValue(PROPERTIES_ENTITY_SupportedEntityTypeId, Value)
        End Set
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Categories_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Categories_Set"
        End Get
    End Property

#End Region

#Region " Construction/Destruction "
    ' -------------------------------------------------------------------
    ' Construction/Destruction
    ' -------------------------------------------------------------------

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Protected Sub New(ByVal currentOwner As OwnerEntity)
        MyBase.New(currentOwner)
    End Sub

    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub

#End Region

#Region " Initialization "

    ''' <summary>
    ''' Walks up from the given category toward the root. At each level it clears the cached child
    ''' collection and reloads that category. It stops at the first category of type All or
    ''' Uncategorized, which is reloaded, and then the owner's item and contact category caches are
    ''' cleared.
    ''' </summary>
    Public Sub ClearParentCategories(ByVal parent As CategoryEntity)
        If Not IsEmpty(parent) AndAlso parent.CategoryType <> BuiltinCategoryType.All AndAlso parent.CategoryType <> BuiltinCategoryType.Uncategorized Then
            ' Taken before Load so the walk can continue upward even if reloading resets the
            ' cached parent.
            Dim parentParentCategory As CategoryEntity = parent.ParentCategory
            parent.ClearCategories()
            Dim parentId As Integer = parent.Id
            parent.Load(parent.Id, True)
            Me.ClearParentCategories(parentParentCategory)
        Else
            Dim parentId As Integer = parent.Id
            parent.ClearCategories()
            ' For the root, the id passed is 0, the placeholder id that ParentCategory assigns.
            parent.Load(parentId, True) 'Category "All" with Id = 0
            Me.Owner.ClearItemsCategories()
            Me.Owner.ClearContactsCategories()
        End If
    End Sub

    ''' <summary>
    ''' Dropping both collections makes the next Items and Categories read rebuild them from current
    ''' data; the Contacts and PriceLists variants below do the same for their collection.
    ''' </summary>
    Public Sub ClearItemsAndCategories()
        Me.ClearCollection(PROPERTIES_COLLECTION_Items, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_Categories, True)
    End Sub

    Public Sub ClearContactsAndCategories()
        Me.ClearCollection(PROPERTIES_COLLECTION_Contacts, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_Categories, True)
    End Sub

    Public Sub ClearPriceListsAndCategories()
        Me.ClearCollection(PROPERTIES_COLLECTION_PriceLists, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_Categories, True)
    End Sub

#End Region

#Region " Base Functionality "

    ' -------------------------------------------------------------------
    ' Base Fucntionality Functions
    ' -------------------------------------------------------------------

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Resets every cached collection and the parent cache so a reload does not show another
        ' category's data; Categories alone is cleared with False.
        Me.ClearCollection(PROPERTIES_COLLECTION_Categories, False)
        Me.ClearCollection(PROPERTIES_COLLECTION_Items, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_Contacts, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_PriceLists, True)
        Me.ClearCollection(PROPERTIES_COLLECTION_PropertySets, True)
        ' Do not clear Default Property Set
        ' Clear Parent Category
        Me._ParentCategory = Nothing
        Return True
    End Function

    Protected Overrides Function PostUpdateInternal() As Boolean
        ' The getters are used here, so collections not yet built are created before being
        ' written.
        Me.UpdateCollection(Me.Categories)
        Me.UpdateCollection(Me.Items)
        Me.UpdateCollection(Me.Contacts)
        Me.UpdateCollection(Me.PriceLists)
        ' Passes only the name, so unlike the others the property-set collection is not built
        ' through its getter and its database query.
        Me.UpdateCollection(PROPERTIES_COLLECTION_PropertySets)
        Return True
    End Function

    Protected Overrides Function PreUpdateInternal() As Boolean
        ' Saving the default property set first gives a new set its id before the category itself
        ' is written. Blank names and descriptions are filled in so the set is never saved without
        ' them.
        Dim defaultPropertySet As PropertySetEntity = Me.DefaultPropertySet
        If defaultPropertySet.IsModified Then
            If IsEmpty(defaultPropertySet.Name) Then
                defaultPropertySet.Name = "Generic Property Set"
            End If
            If IsEmpty(defaultPropertySet.Description) Then
                defaultPropertySet.Description = "Generic Property Set"
            End If
            defaultPropertySet.Update()
        End If
        ' Reassigning runs the setter, which copies the set's current id into
        ' DefaultPropertySetId.
        Me.DefaultPropertySet = defaultPropertySet
        Return True
    End Function

#End Region

#Region " Locking Support "

    ' -------------------------------------------------------------------
    ' Locking Support
    ' -------------------------------------------------------------------

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Dim collection As GenericEntityCollection = Me.GetCollection(PROPERTIES_COLLECTION_PropertySets)
        ' Property sets are added here only if already loaded; the later PropertySets getter call
        ' builds them if they are not.
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        ' CurrentOwner is read from OwnerEntity, not from this category's own owner.
        If Not IsEmpty(OwnerEntity.CurrentOwner) Then
            collection = OwnerEntity.CurrentOwner.AllCategoriesForPreLoad
            collection.FillLockListforUpdate(lda)
        End If
        collection = Me.GetCollection(PROPERTIES_COLLECTION_Categories)
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        ' Items, Contacts and PriceLists go through their getters, so locking builds these
        ' collections if they are not cached yet.
        collection = Me.Items
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        collection = Me.Contacts
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        collection = Me.PriceLists
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        collection = Me.PropertySets
        If Not IsEmpty(collection) Then collection.FillLockListforUpdate(lda)
        ' The parent's child collection holds this category's siblings, so it is locked too.
        If Not IsNull(Me.ParentCategory) Then
            collection = Me.ParentCategory.Categories()
            collection.FillLockListforUpdate(lda)
        End If
        Return lda

    End Function

#End Region

#Region " Utility Functions "

    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Dim value As Object = Nothing
        Select Case parameterName
            ' ParentCategoryId is left out of the parameter list by GetParametersExcludeList, so
            ' ParentCatId is taken from the ParentCategory object instead. A top-level category's
            ' placeholder parent gives 0.
            Case "ParentCatId"
                ' This special case is needed becaue we cannot extract Parent Id from DataRow
                If Not IsEmpty(Me.ParentCategory) Then value = Me.ParentCategory.Id
            Case Else
                value = MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
        Return value
    End Function

    Protected Overrides Function CheckUniquenessInternal() As Boolean
        ' Check that there is no other category with the same name
        If Not IsEmpty(Me.Parent) Then
            Dim entity As GenericEntity
            ' Me.Parent is the collection this category sits in; each other member with the same
            ' Name fails the check, compared with VB's = under the project's Option Compare
            ' setting.
            For Each entity In Me.Parent
                If Not entity.Equals(Me) Then
                    If entity.Name = Me.Name Then
                        Return False
                    End If
                End If
            Next
        End If
        Return True
    End Function

#End Region

#Region " Utility Overrides "

    Protected Overrides Function GetParametersExcludeList() As ArrayList
        Dim parameterList As ArrayList = MyBase.GetParametersExcludeList
        ' These two are left out of the parameters built for the entity: FullPath has no setter
        ' here, and ParentCategoryId is handled through ParentCategory.
        Dim excludeList() As String = {PROPERTIES_ENTITY_FullPath, PROPERTIES_ENTITY_ParentCategoryId}
        parameterList.AddRange(excludeList)
        Return parameterList
    End Function

#End Region

#Region " Utility Functions "
    ' -------------------------------------------------------------------
    Private Function CreateCategoryFilter() As FilterCondition
        Dim ids As ArrayList = GetChildCategoriesIds(New ArrayList, Me)
        ' The ids are joined into one string for an IncludedIn condition on CategoryId.
        Dim filter As New FilterCondition("CategoryId", FilterCondition.EqualityCondition.IncludedIn, Basic.ListToString(ids))
        Return filter
    End Function

    Public Function GetChildCategoriesIds(ByVal ids As ArrayList, ByVal category As CategoryEntity) As ArrayList

        ' The list is seeded with this category's id only on the outermost call; recursive calls
        ' get a non-empty list and skip it.
        If ids.Count = 0 Then ids.Add(Me.Id)

        Dim childCategory As CategoryEntity
        ' Depth-first, pre-order: a child's id is added before its own descendants. Each
        ' Categories read may load that child's collection from the database.
        For Each childCategory In category.Categories
            ids.Add(childCategory.Id)
            childCategory.GetChildCategoriesIds(ids, childCategory)
        Next
        Return ids
    End Function

    Protected Sub ClearCategories()
        Me.ClearCollection(PROPERTIES_COLLECTION_Categories, True)
    End Sub

    Protected Overrides Function DefineInitialValuesInternal() As Boolean
        Return True

    End Function

#End Region

#Region " Category factory methods "

    ''' <summary>
    ''' Every factory starts here, so all new categories begin with the Active system status.
    ''' </summary>
    Public Shared Function CreateGeneralCategory(ByVal owner As OwnerEntity) As CategoryEntity
        Dim retObj As New CategoryEntity(owner)
        retObj.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
        Return retObj
    End Function

    Public Shared Function CreateContactCategory(ByVal owner As OwnerEntity) As CategoryEntity
        Dim retObj As CategoryEntity = CreateGeneralCategory(owner)
        ' Marks the category as holding contacts; the item and price-list factories differ only in
        ' the type set.
        retObj.SupportedEntityType = GenericDBManager.EntityType.ContactEntity
        Return retObj
    End Function

    Public Shared Function CreateItemCategory(ByVal owner As OwnerEntity) As CategoryEntity
        Dim retObj As CategoryEntity = CreateGeneralCategory(owner)
        retObj.SupportedEntityType = GenericDBManager.EntityType.ItemEntity
        Return retObj
    End Function

    Public Shared Function CreatePriceListCategory(ByVal owner As OwnerEntity) As CategoryEntity
        Dim retObj As CategoryEntity = CreateGeneralCategory(owner)
        retObj.SupportedEntityType = GenericDBManager.EntityType.PriceListEntity
        Return retObj
    End Function

#End Region

End Class

#End Region

#End Region
