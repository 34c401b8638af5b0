' Represents a role record and its module rights in three scopes: global, owner and admin. Each
' scope's module collection is fetched on first read and kept in the entity's collection store
' under its own key. The update path then saves only the collections that were read, and it locks
' the same three alongside the role. IsSystemRole is never sent as an update parameter, and a new
' role gets False for it before saving.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager

Public Class RoleEntity
    Inherits GenericEntity

#Region "Constants"
    Protected Friend Const PROPERTIES_ENTITY_IsDefaultRole As String = "IsDefaultRole"

    Protected Friend Const PROPERTIES_ENTITY_IsSystemRole As String = "IsSystemRole"

    Protected Friend Const PROPERTIES_COLLECTION_MemberUsers As String = "RoleEntity.MemberUsers"
    Protected Friend Const PROPERTIES_COLLECTION_GlobalModules As String = "RoleEntity.GlobalModules"
    Protected Friend Const PROPERTIES_COLLECTION_OwnerModules As String = "RoleEntity.OwnerModules"
    Protected Friend Const PROPERTIES_COLLECTION_AdminModules As String = "RoleEntity.AdminModules"

#End Region

#Region "Variables"
    Private _Name As String
#End Region

#Region "Properties"

    Public Property IsDefaultRole() As Boolean
        Get
            Return CType(GetPropertyValue(PROPERTIES_ENTITY_IsDefaultRole), Boolean)
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(PROPERTIES_ENTITY_IsDefaultRole, value)
        End Set
    End Property

    ''' <summary>
    ''' Maps onto the common Status property, not a field of its own.
    ''' </summary>
    Public Property UsersInRole() As Boolean
        Get
            Return CType(GetPropertyValue(PROPERTIES_COMMON_Status), Boolean)
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(PROPERTIES_COMMON_Status, value)
        End Set
    End Property

    ''' <summary>
    ''' Fetched once by ModuleEntity.GetModules for the global scope and stored with SetCollection,
    ''' so later reads and PostUpdateInternal share the same instance and its edits.
    ''' </summary>
    Public ReadOnly Property GlobalModules() As ModuleEntityCollection
        Get
            Dim collectionkey As String
            Dim entities As GenericEntityCollection

            collectionkey = GetCollectionName(PROPERTIES_COLLECTION_GlobalModules)
            entities = GetCollection(collectionkey)
            If IsEmpty(entities) Then
                entities = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.GlobalScope)
                SetCollection(collectionkey, entities)
            End If
            Return entities
        End Get
    End Property

    ''' <summary>
    ''' Same caching as GlobalModules, for the owner scope.
    ''' </summary>
    Public ReadOnly Property OwnerModules() As ModuleEntityCollection
        Get
            Dim collectionkey As String
            Dim entities As GenericEntityCollection

            collectionkey = GetCollectionName(PROPERTIES_COLLECTION_OwnerModules)
            entities = GetCollection(collectionkey)
            If IsEmpty(entities) Then
                entities = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.OwnerScope)
                SetCollection(collectionkey, entities)
            End If
            Return entities
        End Get
    End Property

    ''' <summary>
    ''' Same caching as GlobalModules, for the admin scope.
    ''' </summary>
    Public ReadOnly Property AdminModules() As ModuleEntityCollection
        Get
            Dim collectionkey As String
            Dim entities As GenericEntityCollection

            collectionkey = GetCollectionName(PROPERTIES_COLLECTION_AdminModules)
            entities = GetCollection(collectionkey)
            If IsEmpty(entities) Then
                entities = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.AdminScope)
                SetCollection(collectionkey, entities)
            End If
            Return entities
        End Get
    End Property

    ''' <summary>
    ''' Read-only here, and GetParametersExcludeList keeps it out of update parameters.
    ''' </summary>
    Public ReadOnly Property IsSystemRole() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_IsSystemRole))
        End Get
    End Property

#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
#End Region

#Region "Overridden Functions"
    Protected Friend Overrides ReadOnly Property EntityTypeId() As EntityType
        Get
            Return EntityType.RoleEntity
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Roles_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Roles_Set"
        End Get
    End Property

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Adds UserId and IsSystemRole to the base exclusions so neither is passed as an update
    ''' parameter.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim excludeList As ArrayList

        excludeList = MyBase.GetParametersExcludeList
        excludeList.Add("UserId")
        excludeList.Add(PROPERTIES_ENTITY_IsSystemRole)

        Return excludeList
    End Function

    ''' <summary>
    ''' For a new role with no IsSystemRole value, sets False so the property reads as a real
    ''' boolean; existing roles keep their loaded value. The update is always allowed to go on.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        If IsNew Then
            Dim value As Object
            value = GetPropertyValue(PROPERTIES_ENTITY_IsSystemRole)
            If IsEmpty(value) Then
                SetPropertyValue(PROPERTIES_ENTITY_IsSystemRole, False)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs after the role itself is saved. Each module collection that was read through its
    ''' property is updated, in the order admin, owner, global; collections never read are skipped,
    ''' so their stored associations stay as they are.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        ' Update modules associations or collections
        Dim db As GenericDBManager
        Dim collection As GenericCollection

        db = Database

        ' Update AdminModules
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_AdminModules))
        If Not IsEmpty(collection) Then
            collection.Update()
        End If

        ' Update OwnerModules
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_OwnerModules))
        If Not IsEmpty(collection) Then
            collection.Update()
        End If

        ' Update GlobalModules
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_GlobalModules))
        If Not IsEmpty(collection) Then
            collection.Update()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Locks the role plus the group data of its three module collections, so the collections
    ''' PostUpdateInternal saves fall under the same lock list.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Me.AddLockedDatum(lda, Me)
        Dim collection As GenericCollection
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_AdminModules))
        AddLockedGroupsDatum(lda, collection)
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_OwnerModules))
        AddLockedGroupsDatum(lda, collection)
        collection = GetCollection(GetCollectionName(PROPERTIES_COLLECTION_GlobalModules))
        AddLockedGroupsDatum(lda, collection)
        Return lda
    End Function
#End Region

End Class
