' Represents a contact of an owner, loaded with stp_Contacts_LoadById and saved with
' stp_Contacts_Set; its simple fields live in the entity's property bag under the
' PROPERTIES_ENTITY names. Related objects are resolved lazily and cached in fields: the real and
' default identities (created on first read when no id is stored), the mailing address reached
' through the real identity, and the price lists. PreUpdateInternal saves the identities so their
' ids can be stored. PostUpdateInternal writes the identity and price list collections and reloads
' the category. FillLockListforUpdateInternal locks these same objects.
Imports Obtavo.DataAccess
Imports Obtavo.Common

Public Class ContactEntity
    Inherits GenericOwnedEntity
    Implements IActor


    Protected Friend Const PROPERTIES_ENTITY_CategoryId As String = "CategoryId"
    Protected Friend Const PROPERTIES_ENTITY_ContactEmail As String = "Email"
    Protected Friend Const PROPERTIES_ENTITY_Profession As String = "Profession"
    Protected Friend Const PROPERTIES_ENTITY_Department As String = "Department"
    Protected Friend Const PROPERTIES_ENTITY_Office As String = "Office"
    Protected Friend Const PROPERTIES_ENTITY_WebPage As String = "WebPage"
    Protected Friend Const PROPERTIES_ENTITY_AssistantName As String = "AssistantName"
    Protected Friend Const PROPERTIES_ENTITY_BirthDay As String = "Birthday"
    Protected Friend Const PROPERTIES_ENTITY_Title As String = "Title"
    Protected Friend Const PROPERTIES_ENTITY_ContactName As String = "ContactName"
    Protected Friend Const PROPERTIES_ENTITY_ManagerName As String = "ManagerName"
    Protected Friend Const PROPERTIES_ENTITY_DefaultIdentityId As String = "DefaultIdentityId"
    Protected Friend Const PROPERTIES_ENTITY_RealIdentityId As String = "RealIdentityId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultSellPriceListId As String = "DefaultSellPriceListId"
    Protected Friend Const PROPERTIES_ENTITY_DefaultBuyPriceListId As String = "DefaultBuyPriceListId"
    Protected Friend Const PROPERTIES_ENTITY_IsAnonymousContact As String = "IsAnonymousContact"


    Protected Friend Const PROPERTIES_COLLECTION_Identities As String = "ContactEntity.Identities"
    Protected Friend Const PROPERTIES_COLLECTION_ContactPriceLists As String = "ContactEntity.ContactRelatedPriceLists"

    Private _CurrentIdentityIndex As Integer
    Private _RealIdentity As IdentityEntity
    Private _DefaultIdentity As IdentityEntity
    Private _DefaultBuyPriceList As PriceListEntity
    Private _DefaultSellPriceList As PriceListEntity
    Private _RealMailingAddress As AddressEntity
    Private _RealContactPhone As String
    Private _RealContactFax As String
    ''' <summary>
    ''' Item used by GetPriceListCollectnByItem, which reads its Id, so it must be set before that
    ''' call.
    ''' </summary>
    Private _CrrItemEntity As ItemEntity

    Public Property CrrItemEntity() As ItemEntity
        Get
            Return _CrrItemEntity
        End Get
        Set(ByVal value As ItemEntity)
            _CrrItemEntity = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other string properties here, the getter converts whatever is stored under the name
    ''' with AsString, and the setter writes the value back under that same name.
    ''' </summary>
    Public Property ContactEmail() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_ContactEmail))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactEmail, Value)
        End Set
    End Property

    Public Property ManagerName() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_ManagerName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ManagerName, Value)
        End Set
    End Property

    Public Property Profession() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_Profession))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Profession, Value)
        End Set
    End Property

    Public Property Department() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_Department))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Department, Value)
        End Set
    End Property

    Public Property Office() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_Office))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Office, Value)
        End Set
    End Property


    Public Property WebPage() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_WebPage))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_WebPage, Value)
        End Set
    End Property

    Public Property AssistantName() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_AssistantName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_AssistantName, Value)
        End Set
    End Property

    Public Property Birthday() As DateTime
        Get

            Return AsDate(Me.GetPropertyValue(PROPERTIES_ENTITY_BirthDay))
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue(PROPERTIES_ENTITY_BirthDay, Value)
        End Set
    End Property

    Public Property Title() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_Title))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Title, Value)
        End Set
    End Property

    Public Property ContactName() As String
        Get

            Return AsString(Me.GetPropertyValue(PROPERTIES_ENTITY_ContactName))
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_ContactName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Reads False when nothing is stored. The name is also on this class's parameter exclusion
    ''' list.
    ''' </summary>
    Public Property IsAnonymousContact() As Boolean
        Get
            Return AsBoolean(Me.GetPropertyValue(PROPERTIES_ENTITY_IsAnonymousContact), False)
        End Get
        Set(ByVal Value As Boolean)
            If IsEmpty(Value) Then
                Value = False
            End If
            SetPropertyValue(PROPERTIES_ENTITY_IsAnonymousContact, Value)
        End Set
    End Property


    ''' <summary>
    ''' With no stored category id, the owner's Uncategorized contact category is returned.
    ''' Otherwise a new CategoryEntity is built from the id on every read, with no caching. Example:
    ''' CategoryId 0 gives Owner.ContactCategories(Uncategorized), while CategoryId 7 gives New
    ''' CategoryEntity(7, Owner).
    ''' </summary>
    Public Property Category() As CategoryEntity
        Get
            Dim categoryId As Integer = AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_CategoryId), 0)
            Dim enCtgry As CategoryEntity = Nothing

            If categoryId = 0 Then
                ' we have not yet saved a category
                enCtgry = Owner.ContactCategories(CategoryEntity.BuiltinCategoryType.Uncategorized)
                SetPropertyValue(PROPERTIES_ENTITY_CategoryId, categoryId)
            Else
                enCtgry = New CategoryEntity(categoryId, Owner)
            End If
            Return enCtgry
        End Get
        Set(ByVal Value As CategoryEntity)
            ' Only the id goes into the property bag.
            Dim oCategoryId As Object = ExtractIdForProperty(Value)
            SetPropertyValue(PROPERTIES_ENTITY_CategoryId, oCategoryId)
        End Set
    End Property

    Public Overrides Property Name() As String
        Get
            Return MyBase.Name
        End Get
        Set(ByVal Value As String)
            ' Copies the name to RealIdentity, which first creates that identity if no
            ' RealIdentityId is stored yet.
            MyBase.Name = Value
            Me.RealIdentity.Name = Me.Name
        End Set
    End Property


    Public ReadOnly Property CategoryPath() As String
        Get

            Return Me.Category.FullPath
        End Get
    End Property

    Private _Address As Object
    ''' <summary>
    ''' Address, City, Country, ZipCode and Phone each read through RealIdentity.MailingAddress on
    ''' every call, and the backing field only holds the last value read. Country returns the
    ''' country entity's Description.
    ''' </summary>
    Public ReadOnly Property Address() As String
        Get
            _Address = Me.RealIdentity.MailingAddress.Address
            Return AsString(_Address)
        End Get
    End Property
    Private _City As Object
    Public ReadOnly Property City() As String
        Get
            _City = Me.RealIdentity.MailingAddress.City
            Return AsString(_City)

        End Get
    End Property
    Private _Country As Object
    Public ReadOnly Property Country() As String
        Get

            _Country = Me.RealIdentity.MailingAddress.Country.Description
            Return AsString(_Country)
        End Get
    End Property
    Private _ZipCode As Object
    Public ReadOnly Property ZipCode() As String
        Get
            _ZipCode = Me.RealIdentity.MailingAddress.ZipCode
            Return AsString(_ZipCode)

        End Get
    End Property
    Private _Phone As Object
    Public ReadOnly Property Phone() As String
        Get
            _Phone = Me.RealIdentity.MailingAddress.PhoneNumber
            Return AsString(_Phone)

        End Get
    End Property
    Private _RegionDescription As String
    ''' <summary>
    ''' Unlike the address properties above, this is cached after the first read, and
    ''' InitializeEntityInternal does not reset it.
    ''' </summary>
    Public ReadOnly Property RegionDescription() As String
        Get
            Dim retVal As String = _RegionDescription
            If IsNull(retVal) Then

                Dim rgn As StateEntity = Me.RealIdentity.MailingAddress.Region
                retVal = rgn.Description
                _RegionDescription = retVal
            End If
            Return AsString(retVal)
        End Get
    End Property

    ''' <summary>
    ''' Loaded once by contact id through stp_Owner_GetIdentities and kept in the named collection
    ''' store. InitializeEntityInternal clears it, and PostUpdateInternal writes it back with the
    ''' save procedure and parameter names given here.
    ''' </summary>
    Public ReadOnly Property Identities() As IdentityEntityCollection
        Get
            Dim ColName As String = GetCollectionName(PROPERTIES_COLLECTION_Identities)
            Dim col As GenericEntityCollection = GetCollection(ColName)
            If IsEmpty(col) Then
                Dim gdbm As GenericDBManager = Me.Database

                gdbm.CreateCommand("stp_Owner_GetIdentities")
                gdbm.AddParameter("Id", Me.Id)

                Dim cds As CommonDataSet = gdbm.ExecuteDataSet()
                Dim dbGrpGuid As String = gdbm.RetrieveGroupGuids(0)

                col = New IdentityEntityCollection(Me, cds, Nothing, _
                                       Me, "stp_WarehousManager_SetIdentities", "EntityId", "AddIds", "DeleteIds", _
                                       dbGrpGuid)

                SetCollection(ColName, col)
            End If
            Return CType(col, IdentityEntityCollection)
        End Get
    End Property

    ''' <summary>
    ''' Without a cached identity or a stored id, a new IdentityEntity is created for this contact,
    ''' named after it, and its Id is stored as RealIdentityId. A stored id loads that identity
    ''' instead. The result stays cached until InitializeEntityInternal clears it.
    ''' </summary>
    Public Property RealIdentity() As IdentityEntity Implements IActor.RealIdentity
        Get
            Dim idtnty As IdentityEntity = _RealIdentity
            If IsEmpty(idtnty) Then
                Dim idtntId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RealIdentityId), 0)
                If idtntId = 0 Then
                    idtnty = New IdentityEntity(Me)
                    idtntId = idtnty.Id
                    idtnty.Name = Me.Name
                    SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, idtntId)

                Else
                    idtnty = New IdentityEntity(idtntId, Me)
                End If
                _RealIdentity = idtnty
            End If
            Return _RealIdentity
        End Get
        Set(ByVal Value As IdentityEntity)
            ' Nothing is rejected, so the real identity can be replaced but not cleared; the same
            ' holds for the default identity below.
            If Value Is Nothing Then
                Throw New System.ArgumentNullException
            End If
            Dim idtntId As Object = Value.Id
            _RealIdentity = Value
            SetPropertyValue(PROPERTIES_ENTITY_RealIdentityId, idtntId)
        End Set
    End Property

    ''' <summary>
    ''' Without a stored id the default identity is the real identity, and its id is recorded. A
    ''' fresh contact therefore has DefaultIdentityId equal to RealIdentityId until another identity
    ''' is assigned.
    ''' </summary>
    Public Property DefaultIdentity() As IdentityEntity Implements IActor.DefaultIdentity
        Get
            Dim idtnty As IdentityEntity = _DefaultIdentity
            If IsEmpty(idtnty) Then

                Dim idtntId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId), 0)
                If idtntId = 0 Then
                    idtnty = Me.RealIdentity
                    idtntId = idtnty.Id
                    SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, idtntId)

                Else
                    idtnty = New IdentityEntity(idtntId, Me)
                End If
                _DefaultIdentity = idtnty
            End If
            Return _DefaultIdentity
        End Get
        Set(ByVal Value As IdentityEntity)
            If Value Is Nothing Then
                Throw New System.ArgumentNullException
            End If
            Dim idtntId As Object = Value.Id
            _DefaultIdentity = Value
            SetPropertyValue(PROPERTIES_ENTITY_DefaultIdentityId, idtntId)
        End Set
    End Property

    ''' <summary>
    ''' Cached after the first read; InitializeEntityInternal clears it.
    ''' </summary>
    Public ReadOnly Property RealMailingAddress() As AddressEntity
        Get
            Dim retVal As AddressEntity = _RealMailingAddress
            If IsNull(retVal) Then
                retVal = Me.RealIdentity.MailingAddress
                _RealMailingAddress = retVal
            End If

            Return retVal
        End Get
    End Property

    ''' <summary>
    ''' Phone and fax are read from the real mailing address on each call. The field keeps its
    ''' previous value only when that address is Nothing.
    ''' </summary>
    Public ReadOnly Property RealContactPhone() As String
        Get
            Dim maddr As AddressEntity = Me.RealMailingAddress
            If Not maddr Is Nothing Then
                _RealContactPhone = maddr.PhoneNumber
            End If
            Return _RealContactPhone
        End Get
    End Property

    Public ReadOnly Property RealContactFax() As String
        Get
            Dim maddr As AddressEntity = Me.RealMailingAddress
            If Not maddr Is Nothing Then
                _RealContactFax = maddr.FaxNumber
            End If
            Return _RealContactFax
        End Get
    End Property

    ''' <summary>
    ''' Loaded once by contact id and kept in the named collection store. The collection is built
    ''' with no parent entity and no entity, add or delete parameter names.
    ''' </summary>
    Public ReadOnly Property ContactRelatedPriceLists() As PriceListEntityCollection
        Get
            Dim ColName As String = GetCollectionName(PROPERTIES_COLLECTION_ContactPriceLists)
            Dim col As GenericEntityCollection = GetCollection(ColName)
            If IsEmpty(col) Then
                Dim gdbm As GenericDBManager = Me.Database

                gdbm.CreateCommand("stp_priceLists_ForContacs")
                gdbm.AddParameter("ContactId", Me.Id)

                Dim cds As DataSet = gdbm.ExecuteDataSet
                Dim dbgrpguid As String = gdbm.RetrieveGroupGuids(0)

                col = New PriceListEntityCollection(Nothing, CType(cds, CommonDataSet), Nothing, Owner, _
                        "stp_priceLists_ForContacs", Nothing, Nothing, Nothing, dbgrpguid)

                SetCollection(ColName, col)
            End If
            Return CType(col, PriceListEntityCollection)
        End Get
    End Property

    Private _PriceLists As PriceListEntityCollection
    ''' <summary>
    ''' Held in a private field rather than the named collection store, so InitializeEntityInternal
    ''' does not reset it. PostUpdateInternal writes it through stp_Contacts_SetPriceLists, and the
    ''' lock list includes its group.
    ''' </summary>
    Public ReadOnly Property PriceLists() As PriceListEntityCollection
        Get
            If IsEmpty(_PriceLists) Then
                Dim gdbm As GenericDBManager = Me.Database

                gdbm.CreateCommand("stp_Contacts_GetPriceLists")
                gdbm.AddParameter("Id", Me.Id)

                Dim cds As CommonDataSet = gdbm.ExecuteDataSet(GenericDBManager.ExecuteState.Flat)
                Dim dbGrpGuid As String = gdbm.RetrieveGroupGuids(0)

                _PriceLists = New PriceListEntityCollection(Me, cds, Nothing, Owner, _
                                     "stp_Contacts_SetPriceLists", "EntityId", "AddIds", "DeleteIds", _
                                     dbGrpGuid)

            End If
            Return _PriceLists
        End Get
    End Property


    Public Property DefaultBuyPriceList() As PriceListEntity
        Get
            Dim output As PriceListEntity = _DefaultBuyPriceList

            If IsEmpty(output) Then
                ' Falls back to the owner's GenericBuyPriceList when no id is stored. The
                ' fallback is not written back to the property.
                Dim priceListId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultBuyPriceListId), Me.Owner.GenericBuyPriceList.Id)
                output = New PriceListEntity(priceListId)

                ' The fallback list is cached exactly like a stored one.
                _DefaultBuyPriceList = output
            End If

            Return output
        End Get
        Set(ByVal value As PriceListEntity)

            ' Nothing is rejected, so neither default price list can be cleared through its
            ' setter.
            If value Is Nothing Then
                Throw New System.ArgumentNullException
            End If

            Dim priceListId As Object = value.Id

            _DefaultBuyPriceList = value
            SetPropertyValue(PROPERTIES_ENTITY_DefaultBuyPriceListId, priceListId)
        End Set
    End Property

    Public Property DefaultSellPriceList() As PriceListEntity
        Get
            Dim output As PriceListEntity = _DefaultSellPriceList

            If IsEmpty(output) Then
                ' A result of 0 means no sell list: Nothing is returned and nothing is cached, so
                ' the stored value is checked again on the next read.
                Dim priceListId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_DefaultSellPriceListId))

                If priceListId = 0 Then
                    'if we dont have a Sell Pricelist set
                    output = Nothing
                Else
                    output = New PriceListEntity(priceListId)
                    _DefaultSellPriceList = output
                End If
            End If

            Return output
        End Get
        Set(ByVal value As PriceListEntity)

            If value Is Nothing Then
                Throw New System.ArgumentNullException
            End If

            Dim priceListId As Object = value.Id

            _DefaultSellPriceList = value
            SetPropertyValue(PROPERTIES_ENTITY_DefaultSellPriceListId, priceListId)
        End Set
    End Property


#Region "Contact Migration to IActor"

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ContactEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Contacts_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Contacts_Set"
        End Get
    End Property

#Region " CONSTRUCTORS "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    ''' <summary>
    ''' Constructors that take an owner pass it to the owned-entity base, whose Owner the category
    ''' and price list fallbacks read.
    ''' </summary>
    Public Sub New(ByVal currentOwner As OwnerEntity)
        MyBase.New(currentOwner)
    End Sub

    Protected Friend Sub New(ByVal id As Integer, ByVal currentOwner As OwnerEntity)
        MyBase.New(id, currentOwner)
    End Sub
#End Region

#Region "Iactor Members"
    ''' <summary>
    ''' Loads the given id into this same instance and returns it, so the caller's IActor is this
    ''' object with its state replaced.
    ''' </summary>
    Public Function LoadActor(ByVal actorId As Integer) As IActor Implements IActor.LoadActor
        Me.Load(actorId)
        Return Me
    End Function

    ''' <summary>
    ''' Queries the price lists for CrrItemEntity and this contact on every call, with no caching.
    ''' The procedure name is handed to the collection with no parent entity and no add or delete
    ''' parameter names.
    ''' </summary>
    Public Function GetPriceListCollectnByItem() As PriceListEntityCollection
        Dim gdbm As GenericDBManager = Me.Database
        Dim priceListsByItemAnContact As PriceListEntityCollection

        gdbm.CreateCommand("stp_PriceList_PriceListByItemAndContact")
        gdbm.AddParameter("ItemId", CrrItemEntity.Id)
        gdbm.AddParameter("ContactId", Me.Id)

        Dim cds As DataSet = gdbm.ExecuteDataSet
        Dim dbgrpguid As String = gdbm.RetrieveGroupGuids(0)

        priceListsByItemAnContact = New PriceListEntityCollection(Nothing, CType(cds, CommonDataSet), Nothing, Owner, _
                "stp_PriceList_PriceListByItemAndContact", Nothing, Nothing, Nothing, dbgrpguid)

        Return priceListsByItemAnContact

    End Function


#End Region

    ''' <summary>
    ''' Clears the identities collection and the cached identity, address, phone and fax fields so a
    ''' load starts from the new row's ids. The price list fields and the region description are
    ''' left as they are.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ClearCollection(PROPERTIES_COLLECTION_Identities, False)
        _RealIdentity = Nothing
        _DefaultIdentity = Nothing
        _RealMailingAddress = Nothing
        _RealContactFax = Nothing
        _RealContactPhone = Nothing

        Return True
    End Function

    Protected Overrides Function PreUpdateInternal() As Boolean
        ' The ids are compared before anything is saved, so the check tells whether the default
        ' identity was the real one.
        Dim idntdflt As Boolean = (Me.RealIdentity.Id = Me.DefaultIdentity.Id)
        Dim ident As IdentityEntity = Me.RealIdentity

        ' The real identity is saved and then reassigned, so its id, which may be new, is written
        ' to RealIdentityId.
        ident.Update(False)
        Me.RealIdentity = ident
        ' A separate default identity is saved the same way. When both were the same, ident still
        ' holds the saved real identity, and the following assignment makes it the default,
        ' keeping both ids equal.
        If idntdflt = False Then
            ident = Me.DefaultIdentity

            ident.Update(False)
            Me.DefaultIdentity = ident
        End If
        Me.DefaultIdentity = ident
        Return True
    End Function

    Protected Overrides Function PostUpdateInternal() As Boolean

        ' Identities are written first. The category is then reloaded with the flag set to True,
        ' and the price lists held in the private field are written.
        UpdateCollection(PROPERTIES_COLLECTION_Identities)
        Dim cat As CategoryEntity = Me.Category

        cat.Load(cat.Id, True)


        Me.UpdateCollection(Me.PriceLists)
        Return True
    End Function

    ''' <summary>
    ''' Locks this contact, its price list group and the real identity. The default identity is
    ''' locked only when it differs from the real one. The identities group is taken from the store
    ''' without loading it, and the category is added, also marked modified.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)


        Dim pLists As PriceListEntityCollection = Me.PriceLists
        AddLockedGroupsDatum(lda, pLists)

        Dim idntdflt As Boolean = (Me.RealIdentity.Id = Me.DefaultIdentity.Id)
        Dim ie As GenericEntity = Me.RealIdentity

        ie.AddLockedDatum(lda, ie)
        If idntdflt = False Then

            ie = Me.DefaultIdentity
            ie.AddLockedDatum(lda, ie)
        End If
        Dim identities As IdentityEntityCollection = CType(GetCollection(PROPERTIES_COLLECTION_Identities), IdentityEntityCollection)
        AddLockedGroupsDatum(lda, identities)

        ie = Me.Category

        ie.AddLockedDatum(lda, ie)
        ie = Me.Category
        ie.MarkModified(True)

        ie.AddLockedDatum(lda, ie)

        Return lda
    End Function

    ''' <summary>
    ''' For the OwnerId parameter of the uniqueness check, the entity's own OwnerId is used instead
    ''' of the row value; every other name goes to the base.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As System.Data.DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            Case "OwnerId"
                Return Me.OwnerId
            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
        End Select
    End Function

    ''' <summary>
    ''' IsAnonymousContact joins the base exclusion list, so it is excluded wherever the base class
    ''' applies that list.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim retList As ArrayList = MyBase.GetParametersExcludeList()
        Dim oExcludes() As String = {PROPERTIES_ENTITY_IsAnonymousContact}
        retList.AddRange(oExcludes)
        Return retList
    End Function
#End Region

End Class
