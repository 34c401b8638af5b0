Imports System.Data.SqlClient
Imports System.Diagnostics.Debug

Imports Obtavo.Common
Imports Obtavo.Common.Message
Imports Obtavo.DataAccess

''' <summary>
''' Represents a entity that is managed by a <see cref="ManagerEntity"/>.
''' </summary>
Public MustInherit Class GenericManagedEntity
	Inherits GenericEntity
#Region "Members: Constants"
	''' <summary>Value of 'ManagerId' key (for properties)</summary>
	Protected Friend Const PROPERTIES_ENTITY_ManagerId As String = "ManagerId"
#End Region

#Region "Members: Properties"
	''' <summary>Manager that manages this entity.</summary>
	Private _Manager As ManagerEntity
#End Region

#Region "Properties: Public"
	''' <summary>Gets the manager for this entity.</summary>
	''' <value>The <see cref="ManagerEntity">manager</see> that manages this entity.</value>
	Public ReadOnly Property Manager() As ManagerEntity
		Get
			Return _Manager
		End Get
	End Property
#End Region

#Region "Properties: Protected"
	''' <summary>Gets the ID of the manager that manages this entity.</summary>
	''' <value>The ID of the <see cref="ManagerEntity">manager</see>.</value>
	Protected ReadOnly Property ManagerId() As Integer
		Get
			' Requires a manager. SetManager falls back to ManagerEntity.CurrentManager, so
			' Manager is Nothing only when that fallback is also Nothing.
			Return Manager.Id
		End Get
	End Property
#End Region

#Region "Methods: Constructors"
	''' <summary>
	''' Initializes this entity with a new, unsaved ID and the current manager.
	''' </summary>
	Protected Sub New()
		' ID 0 is passed as the new, unsaved ID.
		Me.New(0, ManagerEntity.CurrentManager)
	End Sub
	''' <summary>
	''' Initializes this loadable entity with the given ID and the current manager.
	''' </summary>
	''' <param name="id">The ID of the entity to load.</param>
	Protected Sub New(ByVal id As Integer)
		Me.New(id, ManagerEntity.CurrentManager)
	End Sub
	''' <summary>
	''' Initializes this entity with a new, unsaved ID and the specified manager.
	''' </summary>
	''' <param name="manager">The manager managing the entity.</param>
	Protected Sub New(ByVal manager As ManagerEntity)
		Me.New(0, manager)
	End Sub
	''' <summary>
	''' Initializes this loadable entity with the given ID for the specified manager.
	''' </summary>
	''' <param name="id">The ID of the entity to load.</param>
	''' <param name="manager">The manager managing the entity.</param>
	Protected Sub New(ByVal id As Integer, ByVal manager As ManagerEntity)
		' The base constructor decides which ID is stored.
		MyBase.New(id)
		' Reread the stored ID so the managed initialization uses the value the base kept
		' rather than the argument.
		id = Me.Id

		Me.InitializeManagedEntity(id, manager)
	End Sub
#End Region

#Region "Methods: Protected: Overridden: Initialization"
	''' <summary>
	''' Initializes this entity for loading, using the specified 
	''' parameters.
	''' </summary>
	''' <param name="id">The ID of the entity to be initialized with.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overrides Function InitializeForLoad(ByVal id As Integer) As Boolean
		' OrElse short-circuits, so the manager is set only after base load initialization
		' succeeds. Passing Nothing makes SetManager take the current manager, replacing any
		' manager given at construction.
		If (Not MyBase.InitializeForLoad(id) OrElse Not Me.InitializeManagedEntity(id, Nothing)) Then
			Return False
		End If

		Return True
	End Function

#Region "Methods: Protected: Initialization"
	''' <summary>
	''' Initializes this entity using the specified parameters.
	''' </summary>
	''' <param name="id">The ID of this entity (will be retained on initialization).</param>
	''' <param name="manager">The manager managing this entity.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overloads Function InitializeManagedEntity(ByVal id As Integer, ByVal manager As ManagerEntity) As Boolean
		' The manager is resolved first, so the Internal override receives the fallback
		' manager and never a Nothing argument, unless the current manager is Nothing too.
		SetManager(manager)
		Return Me.InitializeManagedEntityInternal(id, Me.Manager)
	End Function
	''' <summary>
	''' Initializes this entity using the specified parameters.
	''' </summary>
	''' <param name="id">The new ID of this entity (<b>must</b> be <see cref="Obtavo.Common.Constants.NOT_SAVED_ID"/>).</param>
	''' <param name="manager">The manager managing this entity.</param>
	''' <returns>True if the method succeeds, false otherwise.</returns>
	Protected Overridable Function InitializeManagedEntityInternal(ByVal id As Integer, ByVal manager As ManagerEntity) As Boolean
		' No operation.
		Return True
	End Function
	''' <summary>
	''' Sets the manager for this entity.
	''' </summary>
	''' <param name="manager">The manager.</param>
	Protected Sub SetManager(ByVal manager As ManagerEntity)
		If manager Is Nothing Then
			manager = ManagerEntity.CurrentManager
		End If
		_Manager = manager
	End Sub
#End Region
#End Region
End Class
