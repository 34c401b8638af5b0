Imports System.Data
Imports System.Data.SqlClient
Imports System.Diagnostics.Debug

Imports Obtavo.Common
Imports Obtavo.Common.Message
Imports Obtavo.DataAccess

''' <summary>
''' Represents the identity of an object.
''' </summary>
Public Class IdentityEntity
	Inherits GenericEntity

#Region "Members: Constants"
	''' <summary>Value of 'BusinessName' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_BusinessName As String = "BusinessName"

	''' <summary>Value of 'InitialsName' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_InitialsName As String = "InitialsName"

	''' <summary>Value of 'Shipping Address' key (for properties).</summary>
	Protected Friend Const PROPERTIES_ENTITY_ShippingAddressId As String = "ShippingAddressId"

	''' <summary>Value of 'Billing Address' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_BillingAddressId As String = "BillingAddressId"

	''' <summary>Value of 'Mailing Address' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_MailingAddressId As String = "MailingAddressId"

	''' <summary>Value of 'ContactName' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_ContactName As String = "ContactName"

	''' <summary>Value of 'ShippingSameAsMailing' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_ShippingSameAsMailing As String = "ShippingSameAsMailing"

	''' <summary>Value of 'BillingSameAsMailing' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_BillingSameAsMailing As String = "BillingSameAsMailing"

	''' <summary>Value of 'Holder ID' key (for properties).</summary>
	Protected Friend Const PROPERTIES_ENTITY_HolderId As String = "HolderId"

	''' <summary>Value of 'Holder Type ID' key (for properties).</summary>
	Protected Friend Const PROPERTIES_ENTITY_HolderTypeId As String = "HolderTypeId"
#End Region

#Region "Members: Properties"
       ''' <summary>Address (shipping, billing, mailing) of this identity.</summary>
	Private _ShippingAddress As AddressEntity
	Private _BillingAddress As AddressEntity
	Private _MailingAddress As AddressEntity
	''' <summary>Typical identity properties that point to the address entities.</summary>
	Private _Address As String
	Private _City As String
	Private _Country As String
	Private _ZipCode As String
	Private _Phone As String
	
	''' <summary>Typical identity properties that point to the state entity.</summary>
	Private _RegionDescription As String

	''' <summary>Value indicating whether default alias.</summary>
	Private _IsDefault As Boolean = False

#End Region

#Region "Properties: Public"
	''' <summary>Gets or sets the name of this identity; also sets the business name.</summary>
	Public Overrides Property Name() As String
		Get
			Return MyBase.Name
		End Get
		Set(ByVal value As String)
			' Setting Name also overwrites BusinessName. Setting BusinessName alone leaves
			' Name unchanged.
			MyBase.Name = value
			BusinessName = value
		End Set
	End Property

	''' <summary>Gets or sets the business name.</summary>
	Public Property BusinessName() As String
		Get
			Return AsString(GetPropertyValue(PROPERTIES_ENTITY_BusinessName))
		End Get
		Set(ByVal value As String)
			SetPropertyValue(PROPERTIES_ENTITY_BusinessName, value)
		End Set
	End Property

	''' <summary>Gets or sets the initials name.</summary>
	Public Property InitialsName() As String
		Get
			Return AsString(GetPropertyValue(PROPERTIES_ENTITY_InitialsName))
		End Get
		Set(ByVal value As String)
			SetPropertyValue(PROPERTIES_ENTITY_InitialsName, value)
		End Set
	End Property

	''' <summary>Gets or sets the shipping address.</summary>
	Public Property ShippingAddress() As AddressEntity
		Get
			Dim entity As AddressEntity = _ShippingAddress
			' Lazy load from the stored ID. ID 0 means no address, and the cache then stays
			' empty, so the next read checks again.
			If IsEmpty(entity) Then
				Dim addressId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_ShippingAddressId), 0)
				If addressId <> 0 Then
					entity = New AddressEntity(addressId)
					SetPropertyValue(PROPERTIES_ENTITY_ShippingAddressId, addressId)
				End If
				' The resolved entity is cached, so later reads return the same instance until
				' InitializeEntityInternal clears it.
				_ShippingAddress = entity
			End If
			Return entity
		End Get
		Set(ByVal value As AddressEntity)
			' The ID property and the cached entity are written together so they stay in step.
			Dim addressId As Object = ExtractIdForProperty(value)
			SetPropertyValue(PROPERTIES_ENTITY_ShippingAddressId, addressId)
			_ShippingAddress = value
		End Set
	End Property

	''' <summary>Gets or sets the billing address.</summary>
	Public Property BillingAddress() As AddressEntity
		Get
			Dim entity As AddressEntity = _BillingAddress
			' Same lazy load and caching as ShippingAddress.
			If IsEmpty(entity) Then
				Dim addressId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_BillingAddressId), 0)
				If addressId <> 0 Then
					entity = New AddressEntity(addressId)
					SetPropertyValue(PROPERTIES_ENTITY_BillingAddressId, addressId)
				End If
				_BillingAddress = entity
			End If
			Return entity
		End Get
		Set(ByVal value As AddressEntity)
			Dim addressId As Object = ExtractIdForProperty(value)
			SetPropertyValue(PROPERTIES_ENTITY_BillingAddressId, addressId)
			_BillingAddress = value
		End Set
	End Property

	''' <summary>Gets or sets the mailing address.</summary>
	Public Property MailingAddress() As AddressEntity
		Get
			Dim entity As AddressEntity = _MailingAddress
			' Same lazy load and caching as ShippingAddress.
			If IsEmpty(entity) Then
				Dim addressId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_MailingAddressId), 0)
				If addressId <> 0 Then
					entity = New AddressEntity(addressId)
					SetPropertyValue(PROPERTIES_ENTITY_MailingAddressId, addressId)
				End If
				_MailingAddress = entity
			End If
			Return entity
		End Get
		Set(ByVal value As AddressEntity)
			Dim addressId As Object = ExtractIdForProperty(value)
			SetPropertyValue(PROPERTIES_ENTITY_MailingAddressId, addressId)
			_MailingAddress = value
			_RegionDescription = Nothing
		End Set
	End Property

	''' <summary>Gets or sets the contact name.</summary>
	Public Property ContactName() As String
		Get
			Return AsString(GetPropertyValue(PROPERTIES_ENTITY_ContactName))
		End Get
		Set(ByVal value As String)
			SetPropertyValue(PROPERTIES_ENTITY_ContactName, value)
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether the shipping address is the mailing address.</summary>
	Public Property ShippingSameAsMailing() As Boolean
		Get
			Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_ShippingSameAsMailing))
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(PROPERTIES_ENTITY_ShippingSameAsMailing, value)
		End Set
	End Property

	''' <summary>Gets or sets a value indicating whether the billing address is the mailing address.</summary>
	Public Property BillingSameAsMailing() As Boolean
		Get
			Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_BillingSameAsMailing))
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(PROPERTIES_ENTITY_BillingSameAsMailing, value)
		End Set
	End Property

	''' <summary>Gets the entity holding this identity.</summary>
	Public ReadOnly Property IdentityHolder() As GenericEntity
		Get
			Dim actor As IActor = Nothing
			' A holder is built only when both the holder ID and the holder type are non-zero.
			' Otherwise the result is Nothing.
			Dim holderEntityId As Integer = AsInteger(GetPropertyValue(PROPERTIES_ENTITY_HolderId), 0)
			If holderEntityId <> 0 Then
				Dim holderType As GenericDBManager.EntityType = CType(AsInteger(GetPropertyValue(PROPERTIES_ENTITY_HolderTypeId), 0), GenericDBManager.EntityType)
				If holderType <> 0 Then
					' Each read creates a new actor instance. CreateActor returns Nothing for
					' types other than Contact, Owner and Manager.
					actor = CreateActor(holderEntityId, holderType)
				End If
			End If
			' DirectCast lets Nothing through. Any actor returned must derive from
			' GenericEntity.
			Return DirectCast(actor, GenericEntity)
		End Get
	End Property

	''' <summary>Gets the address line of the mailing address.</summary>
	Public ReadOnly Property Address() As String
		Get
			' The field is overwritten on every read, so it does not cache. Without a stored
			' mailing address ID, MailingAddress is Nothing and the value is empty.
			_Address = Nothing
			If MailingAddress IsNot Nothing Then _Address = MailingAddress.Address
			Return AsString(_Address)
		End Get
	End Property

	''' <summary>Gets the city of the mailing address.</summary>
	Public ReadOnly Property City() As String
		Get
			_City = Nothing
			If MailingAddress IsNot Nothing Then _City = MailingAddress.City
			Return AsString(_City)
		End Get
	End Property

	''' <summary>Gets the country of the mailing address.</summary>
	Public ReadOnly Property Country() As String
		Get
			' Needs a country on the mailing address, when there is one.
			_Country = Nothing
			If MailingAddress IsNot Nothing Then _Country = MailingAddress.Country.Description
			Return AsString(_Country)
		End Get
	End Property

	''' <summary>Gets the zip code of the mailing address.</summary>
	Public ReadOnly Property ZipCode() As String
		Get
			_ZipCode = Nothing
			If MailingAddress IsNot Nothing Then _ZipCode = MailingAddress.ZipCode
			Return AsString(_ZipCode)
		End Get
	End Property

	''' <summary>Gets the phone number of the mailing address.</summary>
	Public ReadOnly Property Phone() As String
		Get
			_Phone = Nothing
			If MailingAddress IsNot Nothing Then _Phone = MailingAddress.PhoneNumber
			Return AsString(_Phone)
		End Get
	End Property

	''' <summary>Gets the region description of the mailing address.</summary>
	Public ReadOnly Property RegionDescription() As String
		Get
			Dim regionText As String = _RegionDescription
			' Unlike the other address-derived values, the region text is cached after the
			' first read. It is cleared by InitializeEntityInternal and when MailingAddress is set.
			If IsNull(regionText) Then
				Dim state As StateEntity = MailingAddress.Region
				If Not IsNull(state) Then regionText = state.Description
				_RegionDescription = regionText
			End If
			Return AsString(regionText)
		End Get
	End Property

	''' <summary>Gets or sets a value indicating whether this is the default identity.</summary>
	Public Property DefaultIdentity() As Boolean
		Get
			Return _IsDefault
		End Get
		Set(ByVal value As Boolean)
			_IsDefault = value
		End Set
	End Property
#End Region

#Region "Properties: Protected"
	''' <summary>Gets the ID of the entity holding this identity.</summary>
	Protected ReadOnly Property HolderId() As Integer
		Get
			' IdentityHolder is Nothing when the holder ID or type is zero, so this requires a
			' holder.
			Return IdentityHolder.Id
		End Get
	End Property

	''' <inheritdoc/>
	Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
		Get
			Return GenericDBManager.EntityType.IdentityEntity
		End Get
	End Property

	''' <inheritdoc/>
	Protected Overrides ReadOnly Property CommonLoadCommandName() As String
		Get
			Return "stp_Identity_LoadById"
		End Get
	End Property

	''' <inheritdoc/>
	Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
		Get
			Return "stp_Identity_Set"
		End Get
	End Property
#End Region

#Region "Methods: Constructors"
       ''' <summary>
       ''' Initializes this entity with a new, unsaved ID and an empty holder.
       ''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub
	''' <summary>
	''' Initializes this loadable entity with the given ID for the specified holder.
	''' </summary>
	''' <param name="id">The ID of the entity to load.</param>
	Public Sub New(ByVal id As Integer)
		MyBase.New(id)
	End Sub

	''' <summary>
	''' Initializes this entity with a new, unsaved ID and the specified holder.
	''' </summary>
	''' <param name="holder">The generic entity holding the identity. 
	''' May be an application, a cerifier, a project, ets. The given identity applies only to the specified entity.</param>
	Public Sub New(ByVal holder As GenericEntity)
		' The holder is stored as ID and entity type, not as a reference. IdentityHolder
		' rebuilds a new instance from them.
		Me.New()
		If holder IsNot Nothing Then
			SetPropertyValue(PROPERTIES_ENTITY_HolderId, holder.Id)
			SetPropertyValue(PROPERTIES_ENTITY_HolderTypeId, holder.EntityTypeId)
		End If
	End Sub

	''' <summary>
	''' Initializes a loadable instance of an identity entity
	''' using the specified ID and holder.
	''' </summary>
	''' <param name="id">The ID of the entity to load (must be in ID form, not LID).</param>
	''' <param name="holder">The generic entity holding the identity. 
	''' May be an application, a cerifier, a project, ets. The given identity applies only to the specified entity.</param>
	Protected Friend Sub New(ByVal id As Integer, ByVal holder As GenericEntity)
		Me.New(id)

		' A Nothing holder leaves the holder ID and type unset, so IdentityHolder returns
		' Nothing.
		If holder IsNot Nothing Then
               SetPropertyValue(PROPERTIES_ENTITY_HolderId, holder.Id)
               SetPropertyValue(PROPERTIES_ENTITY_HolderTypeId, holder.EntityTypeId)
		End If
       End Sub
#End Region

#Region "Methods: Protected: Overridden: Initialization"
	''' <summary>
	''' Initializes the values of this entity using the specified ID.
	''' </summary>
       ''' <param name="id">The ID of the entity.</param>
       ''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
	    ' _IsDefault and the property bag values are not reset here.
	    _ShippingAddress = Nothing ' To reload this property next time it is queried.
	    _BillingAddress = Nothing ' To reload this property next time it is queried.
	    _MailingAddress = Nothing  'To reload this property next time it is queried.
	    _Address = Nothing ' To reload this property next time it is queried.
	    _City = Nothing ' To reload this property next time it is queried.
	    _Country = Nothing ' To reload this property next time it is queried.
	    _Phone = Nothing ' To reload this property next time it is queried.
	    _RegionDescription = Nothing ' To reload this property next time it is queried.
	    _ZipCode = Nothing ' To reload this property next time it is queried.

		Return True

	End Function
#End Region

#Region "Methods: Protected: Overridden: CRUD"
	''' <summary>Fills a list of parameters to exclude. Overriding methods
	''' must add their exclude list to the given list.</summary>
	''' <remarks>
	''' <para>All parameters in the exclude list will not be used to
	''' automatically load the properties of the entity.</para>
	''' <para>Override this method and add the names of parameters
	''' that you need to exclude from being automatically loaded to the property list.</para>
	''' <seealso cref="LoadAutomaticCommon">this method for more information regarding
	''' automatic loading and property assignment</seealso>
	''' </remarks>
	Protected Overrides Function GetParametersExcludeList() As ArrayList
		Dim list As ArrayList
		Dim strings As String()
		list = MyBase.GetParametersExcludeList

		' Holder ID and type are kept out of automatic loading, so a load does not overwrite
		' the holder set by the constructor.
		strings = New String() { _
			PROPERTIES_ENTITY_HolderId, _
			PROPERTIES_ENTITY_HolderTypeId _
		}
		list.AddRange(strings)
		Return list
	End Function

	''' <summary>
	''' The addresses are saved before the identity, and each setter writes the address ID back
	''' into the property. The identity row can then store IDs of saved addresses, including
	''' placeholders created here.
	''' </summary>
	Protected Overrides Function PreUpdateInternal() As Boolean
		Dim updatedAddress As AddressEntity

		' Update the shipping address, making one if it does not exist.
		updatedAddress = SetRequiredFieldsToAddresses(Me.ShippingAddress)
		updatedAddress.Update(False)
           Me.ShippingAddress = updatedAddress

		' Update the billing address, making one if it does not exist.
		updatedAddress = SetRequiredFieldsToAddresses(Me.BillingAddress)
		updatedAddress.Update(False)
           Me.BillingAddress = updatedAddress

		' Update the mailing address, making one if it does not exist.
		updatedAddress = SetRequiredFieldsToAddresses(Me.MailingAddress)
           updatedAddress.Update(False)
           Me.MailingAddress = updatedAddress
		Return True
	End Function

	''' <inheritdoc/>
	Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As Obtavo.DataAccess.LockedDataArrays) As Obtavo.DataAccess.LockedDataArrays
           ' The identity and all three addresses go into one lock list, so they are saved
           ' together. A missing address is represented by a placeholder from
           ' SetRequiredFieldsToAddresses.
           AddLockedDatum(lda, Me)

           Dim lockedAddress As GenericEntity = SetRequiredFieldsToAddresses(Me.ShippingAddress)
           AddLockedDatum(lda, lockedAddress)

		lockedAddress = SetRequiredFieldsToAddresses(Me.BillingAddress)
           AddLockedDatum(lda, lockedAddress)

		lockedAddress = SetRequiredFieldsToAddresses(Me.MailingAddress)
		AddLockedDatum(lda, lockedAddress)

		Return lda
	End Function
#End Region

#Region "Methods: Protected: Overridden: Cloning"
	''' <summary>
       ''' Implementation of cloning procedure to be defined by specific object classes.
	''' </summary>
	''' <param name="newEntity">The identity to clone to.</param>
	''' <returns>The new identity.</returns>
       Protected Overrides Function CloneInternal(ByVal newEntity As GenericEntity) As GenericEntity
           ' DirectCast throws when newEntity is not an IdentityEntity. Nothing passes through
           ' and is returned unchanged.
           Dim newitem As IdentityEntity = DirectCast(newEntity, IdentityEntity)

		If newitem IsNot Nothing Then
               'Clone the addresses.
               Dim sAddress As AddressEntity = Me.MailingAddress
               If sAddress IsNot Nothing Then
				' Each address is cloned, so the copy never shares address instances with this
				' identity. The setter also copies the ID of the cloned address.
				newitem.MailingAddress = DirectCast(sAddress.Clone(), AddressEntity)
			End If

			sAddress = Me.ShippingAddress

			If sAddress IsNot Nothing Then
				newitem.ShippingAddress = DirectCast(sAddress.Clone(), AddressEntity)
               End If

			sAddress = Me.BillingAddress

			If sAddress IsNot Nothing Then
				newitem.BillingAddress = DirectCast(sAddress.Clone(), AddressEntity)
			End If
		End If
           Return newitem
	End Function
#End Region

#Region "Methods: Protected: Overridden: Private"
       ''' <summary>
	'''  Method to set the required fields to the addresses to prevent the locked required fields by the address from becoming null 
	''' due to generic system.
	''' </summary>
	''' <param name="address"> the object of type address that will be set to generic for required fields.</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function SetRequiredFieldsToAddresses(ByVal address As AddressEntity)
		' A Nothing address becomes a new unsaved address named "Address" so its required name
		' is filled. A given address is returned unchanged.
		If IsNull(address) Then
			address = New AddressEntity
			address.Name = "Address"
		End If
		Return address
	End Function


	''' <summary>
	''' Gets the value of a parameter to compose a "value existence" check query with.
	''' </summary>
	''' <param name="parameterRow">The row that represents the parameter.</param>
	''' <param name="parameterName">The name of the parameter to check.</param>
	''' <returns>The value of the parameter to be used for a "value existence" check query.</returns>
	Protected Overrides Function CheckUniquenessGetParameterValue( _
		ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
		Select Case parameterName
			' The holder ID comes from the resolved holder, not from the parameter row.
			Case PROPERTIES_ENTITY_HolderId : Return HolderId
			Case Else : Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)
		End Select
	End Function
#End Region

#Region "Methods: Public: Shared (factory)"
	''' <summary>
	''' Creates an actor entity using the given actorId and actorEntityType
	''' </summary>
	''' <param name="actorId">The ID of the actor.</param>
	''' <param name="actorEntityType">The actor entity type.</param>
	''' <returns>An actor.</returns>
	Public Shared Function CreateActor(ByVal actorId As Integer, ByVal actorEntityType As GenericDBManager.EntityType) As IActor
		Dim actor As Obtavo.BusinessLogic.IActor = Nothing
		' Attempt to automatically cast to an actor entity if possible.
		Dim CurrentOwner As OwnerEntity = Nothing
		If UserEntity.CurrentUser IsNot Nothing Then CurrentOwner = UserEntity.CurrentUser.CurrentOwner
           Select Case actorEntityType
               ' Only contacts are bound to an owner, namely the current user's current owner.
               Case GenericDBManager.EntityType.ContactEntity : actor = New ContactEntity(actorId, CurrentOwner)
               Case GenericDBManager.EntityType.OwnerEntity : actor = New OwnerEntity(actorId)
               Case GenericDBManager.EntityType.ManagerEntity : actor = New ManagerEntity(actorId)
           End Select
		Return actor
	End Function
       ''' <summary>
       ''' Class method for creating an identity.
       ''' </summary>
       ''' <param name="holder">The holder of the identity.</param>
       ''' <returns>The identity object.</returns>
	Public Shared Function CreateIdentity(ByVal holder As GenericEntity) As IdentityEntity
		Dim currentUser As UserEntity = UserEntity.CurrentUser
		Dim currentOwner As OwnerEntity = Nothing
		If currentUser IsNot Nothing Then currentOwner = currentUser.CurrentOwner
           ' The holder ID and type are set only when holder is not Nothing.
           Dim identity As New IdentityEntity(holder)

           ' Going through Name also sets BusinessName to "Default Alias". DefaultIdentity is not
           ' set here and stays False.
           identity.Name = "Default Alias"
           identity.Description = "Default Alias"

		Return identity
	End Function
#End Region
   End Class
