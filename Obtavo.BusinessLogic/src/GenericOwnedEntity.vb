Imports System.Data.SqlClient
Imports System.Diagnostics.Debug

Imports Obtavo.Common
Imports Obtavo.Common.Message
Imports Obtavo.DataAccess

''' <summary>
''' Represents an entity that is owned by an <see cref="OwnerEntity"/>.
''' </summary>
Public MustInherit Class GenericOwnedEntity
	Inherits GenericManagedEntity

#Region "Members: Properties"
	''' <summary>Owner of this entity.</summary>
	Private _Owner As OwnerEntity
#End Region

#Region "Properties: Public"
	''' <summary>
	''' Gets the owner of this entity.
	''' </summary>
	''' <value>The <see cref="OwnerEntity">owner</see> of this entity.</value>
	Public ReadOnly Property Owner() As OwnerEntity
		Get
			Return _Owner
		End Get
	End Property
#End Region

#Region "Properties: Protected"
	''' <summary>
	''' Gets the ID of the owner of this entity.
	''' </summary>
	''' <value>The ID of the <see cref="OwnerEntity">owner</see>.</value>
	Protected ReadOnly Property OwnerId() As Integer
		Get
			Return Owner.Id
		End Get
	End Property
#End Region

#Region "Methods: Constructors"
	''' <summary>
	''' Initializes this entity with a new, unsaved ID and the current user's current owner.
	''' </summary>
	Protected Sub New()
		' The owner comes from the current user's current owner. The ID constructor uses
		' OwnerEntity.CurrentOwner instead, so the two can differ.
		Me.New(UserEntity.CurrentUser.CurrentOwner)
	End Sub
	''' <summary>
	''' Initializes this loadable entity with the given ID and the current owner.
	''' </summary>
	''' <param name="id">The ID of the entity to load.</param>
	Protected Sub New(ByVal id As Integer)
		Me.New(id, OwnerEntity.CurrentOwner)
	End Sub
	''' <summary>
	''' Initializes this entity with a new, unsaved ID and the specified owner.
	''' </summary>
	''' <param name="owner">The owner owning the entity.</param>
	Protected Sub New(ByVal owner As OwnerEntity)
		Me.New(0, owner)
	End Sub
	''' <summary>
	''' Initializes this loadable entity with the given ID for the specified owner.
	''' </summary>
	''' <param name="id">The ID of the entity to load.</param>
	''' <param name="owner">The Owner owning the entity.</param>
	Protected Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
		' This goes through GenericManagedEntity.New(id), so an owned entity always gets the
		' current manager.
		MyBase.New(id)
		' Reread the ID the base kept, as in GenericManagedEntity.
		id = Me.Id

		Me.InitializeOwnedEntity(id, owner)
	End Sub
#End Region

#Region "Methods: Public: Overridden"
	''' <summary>
	''' Returns a value indicating whether this entity exists in the database.
	''' </summary>
	''' <param name="owner">The owner to check existence of a generic entity with same name, description and type.</param>
	''' <param name="culture">The culture for which the name and description are to be looked for.</param> 
	''' <returns>
	''' True if the entity exists, false otherwise.
	''' </returns>
	''' <remarks>
	''' <para>
	''' Two independent entities are considered equal if they are of the same type
	''' and have the same name and description (case-insensitive), considering 
	''' <paramref name="culture">the given culture</paramref>, and the given owner.
	''' </para>
	''' <para>
	''' To check for existence of a generic entity, use <see cref="Exists(CultureEntity)"/>.
	''' </para>
	''' </remarks>
	Public Overloads Function Exists(ByVal owner As OwnerEntity, ByVal culture As CultureEntity) As Boolean
		Dim dba As GenericDBManager
		Dim value As Object

		dba = Me.Database
		' Matches on name, description, entity type, owner and culture. Both owner and culture
		' are dereferenced, so neither may be Nothing.
		dba.CreateCommand("stp_Entities_CheckExists")
		dba.AddParameter(PROPERTIES_COMMON_Name, Me.Name)
		dba.AddParameter(PROPERTIES_COMMON_Description, Me.Description)
		dba.AddParameter("TypeId", Me.EntityTypeId)
		dba.AddParameter("OwnerId", owner.Id)
		dba.AddParameter("CultureId", culture.Id)

		value = dba.ExecuteScalar()

		Return (value > 0)

	End Function
#End Region

#Region "Methods: Protected: Overridden"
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
		' The base list comes first and this class appends to it, so exclusions accumulate
		' down the hierarchy.
		list = MyBase.GetParametersExcludeList

		' ManagerId is kept out of automatic loading, so a loaded row does not put it in the
		' property bag. The manager remains the one resolved by SetManager.
		strings = New String() { _
			PROPERTIES_ENTITY_ManagerId _
		}
		list.AddRange(strings)
		Return list
	End Function

	''' <summary>Adds an owner parameters to a common update commands.</summary>
	''' <param name="db">The database manager to add the parameters to.</param>
	Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
		Dim owner As OwnerEntity = Me.Owner

		' With no owner set, the update command gets no OwnerId parameter.
		If Not owner Is Nothing Then
			db.AddParameter("OwnerId", owner.Id)
		End If
	End Sub
#End Region

#Region "Methods: Protected: Initialization"
	''' <summary>
	''' Initializes this entity for loading, using the specified 
	''' parameters.
	''' </summary>
	''' <param name="id">The ID of the entity to be initialized with.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overrides Function InitializeForLoad(ByVal id As Integer) As Boolean
		' Passing Nothing makes SetOwner re-resolve the owner from the current owner,
		' replacing an owner given at construction.
		If (Not MyBase.InitializeForLoad(id) OrElse Not Me.InitializeOwnedEntity(id, Nothing)) Then
			Return False
		End If
		Return True
	End Function

	''' <summary>
	''' Initializes this entity using the specified parameters.
	''' </summary>
	''' <param name="id">The ID of this entity (will be retained on initialization).</param>
	''' <param name="owner">The owner owning this entity.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overloads Function InitializeOwnedEntity(ByVal id As Integer, ByVal owner As OwnerEntity) As Boolean
		' The owner is resolved first, so the Internal override receives the fallback owner.
		SetOwner(owner)
		Return Me.InitializeOwnedEntityInternal(id, Me.Owner)
	End Function
	''' <summary>
	''' Initializes this entity using the specified parameters.
	''' </summary>
	''' <param name="id">The new ID of this entity (<b>must</b> be <see cref="Obtavo.Common.Constants.NOT_SAVED_ID"/>).</param>
	''' <param name="owner">The owner owning this entity.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overridable Function InitializeOwnedEntityInternal(ByVal id As Integer, ByVal owner As OwnerEntity) As Boolean
		' No operation.
		Return True
	End Function
	''' <summary>
	''' Sets the owner for this entity.
	''' </summary>
	''' <param name="owner">The owner.</param>
	Protected Sub SetOwner(ByVal owner As OwnerEntity)
		' The fallback order is the argument, then OwnerEntity.CurrentOwner, then a new
		' OwnerEntity. After this call _Owner is never Nothing.
		If owner Is Nothing Then
			owner = OwnerEntity.CurrentOwner
			If owner Is Nothing Then
				owner = New OwnerEntity
			End If
		End If
		_Owner = owner
	End Sub
#End Region
End Class
