' Represents an application user as a data-bound entity that also acts as the IPrincipal for a
' thread. Login chooses database credentials from the configured provider, runs the login
' procedure, loads the user's properties and gives the user a named GenericIdentity. The shared
' CurrentUser property reads a UserEntity back from Thread.CurrentPrincipal once one has been
' placed there, and several members use that user's name and password to open their own database
' connection. Modules, contacts, owners and roles are fetched lazily through stored procedures and
' cached in the base class's collection store until ClearNonStateData or InitializeEntityInternal
' drops them. On save, PreUpdateInternal defaults the system-user flag,
' FillLockListforUpdateInternal locks the entity and four cached collections, and
' PostUpdateInternal writes those same four collections back.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System.Threading
Imports System.Security
Imports System.Security.Principal

Public Class UserEntity
    Inherits GenericEntity
    Implements IPrincipal

#Region " ModuleEntity Constants "

    ''' <summary>
    ''' The entity keys name values held in the base property store. The collection keys carry a
    ''' "UserEntity." prefix, and the lazy getters pass them through GetCollectionName before using
    ''' them as cache slots.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_Password As String = "Password"
    Protected Friend Const PROPERTIES_ENTITY_FirstName As String = "FirstName"
    Protected Friend Const PROPERTIES_ENTITY_LastName As String = "LastName"
    Protected Friend Const PROPERTIES_ENTITY_IsSystemUser As String = "IsSystemUser"

    Protected Friend Const PROPERTIES_COLLECTION_GlobalModules As String = "UserEntity.GlobalModules"
    Protected Friend Const PROPERTIES_COLLECTION_OwnerModules As String = "UserEntity.OwnerModules"
    Protected Friend Const PROPERTIES_COLLECTION_AdminModules As String = "UserEntity.AdminModules"
    Protected Friend Const PROPERTIES_COLLECTION_Contacts As String = "UserEntity.Contacts"
    Protected Friend Const PROPERTIES_COLLECTION_Owners As String = "UserEntity.Owners"
    Protected Friend Const PROPERTIES_COLLECTION_Roles As String = "UserEntity.Roles"

#End Region 'ModuleEntity Constants

#Region " Private Variables "

    ''' <summary>
    ''' Stays Nothing until Login succeeds or Identity is first read. ClearNonStateData sets it back
    ''' to Nothing, so the next read yields an anonymous identity again.
    ''' </summary>
    Private _Identity As GenericIdentity
    ''' <summary>
    ''' Only a caller sets this field, and InitializeEntityInternal clears it. Contacts captures its
    ''' value at the moment the contact list is first built.
    ''' </summary>
    Private _CurrentOwner As OwnerEntity

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Nothing in this class assigns this flag except PreUpdateInternal, which defaults it to False
    ''' on new users.
    ''' </summary>
    Public ReadOnly Property IsSystemUser() As Boolean
        Get
            Return AsBoolean(GetPropertyValue(PROPERTIES_ENTITY_IsSystemUser))
        End Get
    End Property

    ''' <summary>
    ''' All three module properties follow one lazy pattern. Each looks up the cached collection and
    ''' asks ModuleEntity for the modules of its scope only when the cache is empty. It then stores
    ''' the result, so later reads reuse it until ClearNonStateData runs.
    ''' </summary>
    Public ReadOnly Property GlobalModules() As ModuleEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_GlobalModules)
            Dim modules As ModuleEntityCollection = CType(GetCollection(collectionName), ModuleEntityCollection)

            If IsEmpty(modules) Then
                modules = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.GlobalScope)

                SetCollection(collectionName, modules)
            End If

            Return modules
        End Get
    End Property

    Public ReadOnly Property OwnerModules() As ModuleEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_OwnerModules)
            Dim modules As ModuleEntityCollection = CType(GetCollection(collectionName), ModuleEntityCollection)

            If IsEmpty(modules) Then
                modules = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.OwnerScope)

                SetCollection(collectionName, modules)
            End If

            Return modules
        End Get
    End Property

    Public ReadOnly Property AdminModules() As ModuleEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_AdminModules)
            Dim modules As ModuleEntityCollection = CType(GetCollection(collectionName), ModuleEntityCollection)

            If IsEmpty(modules) Then
                modules = ModuleEntity.GetModules(Me, ModuleEntity.ModuleScope.AdminScope)

                SetCollection(collectionName, modules)
            End If

            Return modules
        End Get
    End Property

    ''' <summary>
    ''' The contact list is built with whatever CurrentOwner holds on the first load. Changing
    ''' CurrentOwner later does not rebuild a cached list; clear it with ClearNonStateData to force
    ''' that.
    ''' </summary>
    Public ReadOnly Property Contacts() As ContactEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Contacts)
            Dim contactList As ContactEntityCollection = CType(GetCollection(collectionName), ContactEntityCollection)

            If IsEmpty(contactList) Then
                With Database
                    .CreateCommand("stp_Users_GetContact")
                    .AddParameter("Id", Id)

                    Dim data As CommonDataSet = .ExecuteDataSet()
                    ' The group GUIDs are read from the same database manager right after the
                    ' query runs. The collection receives them, which ties them to this result
                    ' set.
                    Dim groups As String = .RetrieveGroupGuids(0)

                    contactList = New ContactEntityCollection(Me, data, _
                                                           Nothing, _
                                                           CurrentOwner, _
                                                           Nothing, _
                                                           Nothing, _
                                                           Nothing, _
                                                           Nothing, _
                                                           groups)

                    SetCollection(collectionName, contactList)
                End With
            End If

            Return contactList
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other lazy getters, this one tests the cache with IsNull rather than IsEmpty
    ''' before querying. The query runs in the Masterdata execute state.
    ''' </summary>
    Public ReadOnly Property Owners() As OwnerEntityCollection
        Get
            Dim collectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Owners)
            Dim ownerList As OwnerEntityCollection = CType(GetCollection(collectionName), OwnerEntityCollection)

            If IsNull(ownerList) Then
                With Database
                    .CreateCommand("stp_Users_GetOwners")
                    .AddParameter("UserId", Id)

                    Dim data As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.Masterdata)
                    Dim groups As String = .RetrieveGroupGuids(0)

                    ' The collection is given the current manager, plus the procedure and
                    ' parameter names it needs to write owner membership changes for this user
                    ' later.
                    ownerList = New OwnerEntityCollection(Me, data, _
                                                            Nothing, _
                                                            CurrentManager, _
                                                            "stp_Users_SetOwners", "UserId", "AddIds", "DeleteIds", _
                                                            groups)

                    SetCollection(collectionName, ownerList)
                End With
            End If

            Return ownerList
        End Get
    End Property

    Public Property CurrentOwner() As OwnerEntity
        Get
            Return _CurrentOwner
        End Get

        Set(ByVal Value As OwnerEntity)
            _CurrentOwner = Value
        End Set
    End Property

    ''' <summary>
    ''' Every UserEntity returns the same ManagerEntity.CurrentManager, so this value does not
    ''' depend on the instance.
    ''' </summary>
    Public ReadOnly Property CurrentManager() As ManagerEntity
        Get
            Return ManagerEntity.CurrentManager
        End Get
    End Property

    ''' <summary>
    ''' Roles are queried in the Config execute state with a DBNull status parameter. The collection
    ''' receives the stp_Users_SetRoles procedure and its parameter names so it can save additions
    ''' and deletions. ProcessPropertiesInternal can fill this cache first, in which case no query
    ''' runs here.
    ''' </summary>
    Public ReadOnly Property Roles() As RoleEntityCollection
        Get
            Dim CollectionName As String = GetCollectionName(PROPERTIES_COLLECTION_Roles)
            Dim Collection As RoleEntityCollection = CType(GetCollection(CollectionName), RoleEntityCollection)

            If IsEmpty(Collection) Then
                With Database
                    .CreateCommand("stp_Users_GetRoles")
                    .AddParameter("UserId", Id)
                    .AddParameter(PROPERTIES_COMMON_Status, DBNull.Value)

                    Dim data As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.Config)
                    Dim groups As String = .RetrieveGroupGuids(0)

                    Collection = New RoleEntityCollection(Me, data, _
                                                            Nothing, _
                                                            "stp_Users_SetRoles", "UserId", "AddIds", "DeleteIds", _
                                                            groups)

                    SetCollection(CollectionName, Collection)
                End With
            End If

            Return Collection
        End Get
    End Property

    ''' <summary>
    ''' Before Login, this returns a GenericIdentity with an empty name. Such an identity reports
    ''' IsAuthenticated as False, so the user is anonymous until a login succeeds.
    ''' </summary>
    Public ReadOnly Property Identity() As System.Security.Principal.IIdentity Implements System.Security.Principal.IPrincipal.Identity
        Get
            If _Identity Is Nothing Then
                _Identity = New GenericIdentity(String.Empty)
            End If

            Return _Identity
        End Get
    End Property

    Public Property Password() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_Password))
        End Get

        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_Password, Value)
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_FirstName))
        End Get

        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_FirstName, Value)
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return AsString(GetPropertyValue(PROPERTIES_ENTITY_LastName))
        End Get

        Set(ByVal Value As String)
            SetPropertyValue(PROPERTIES_ENTITY_LastName, Value)
        End Set
    End Property

    ''' <summary>
    ''' Joins the names last-first with a comma. For example, LastName "B" and FirstName "A" give
    ''' "B, A", and two empty names give ", ".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            Return LastName & ", " & FirstName
        End Get
    End Property

    ''' <summary>
    ''' A LogicallyLoaded entity answers False without touching the database. Any other state opens
    ''' a separate connection with the thread's current user credentials. That requires
    ''' Thread.CurrentPrincipal to be a UserEntity; otherwise CurrentUser is Nothing and the With
    ''' block fails on member access.
    ''' </summary>
    Public ReadOnly Property HasPassword() As Boolean
        Get
            Select Case State
                Case DataAwareManager.LoadState.LogicallyLoaded
                    Return False

                Case Else
                    With CurrentUser
                        Dim userDB As GenericDBManager = GenericDBManager.CreateDBManager(.Name, .Password)

                        userDB.CreateCommand("stp_Users_GetHasPassword")
                        userDB.AddParameter("UserId", Id)

                        Return AsBoolean(userDB.ExecuteScalar())
                    End With
            End Select
        End Get
    End Property

    ''' <summary>
    ''' These overrides give the base class its entity type and the names of the procedures it uses
    ''' to load by id and to save.
    ''' </summary>
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.UserEntity
        End Get
    End Property

#End Region 'Public Properties

#Region " Protected Properties "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Users_LoadById"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Users_Set"
        End Get
    End Property

#End Region

#Region " Public Methods "


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Login's Boolean result is discarded here. Callers must check Identity.IsAuthenticated
    ''' afterwards to learn whether the login succeeded.
    ''' </summary>
    Public Sub New(ByVal username As String, ByVal password As String)
        Me.New()

        Login(username, password)
    End Sub

    ''' <summary>
    ''' Builds an entity for a known id without logging in. ProcessPropertiesInternal uses the
    ''' matching RoleEntity constructor the same way for related roles.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    ''' <summary>
    ''' The username-specific procedure runs only after the base Load succeeds, and its data set is
    ''' merged through ProcessProperties. A failed base load returns False and leaves the user's
    ''' properties unloaded.
    ''' </summary>
    Public Overrides Function Load(ByVal username As String) As Boolean
        Dim ret As Boolean = MyBase.Load(username)

        If ret Then
            With Database
                .CreateCommand("stp_Users_LoadByUsername")

                .AddParameter("Username", username)

                Dim data As CommonDataSet = .ExecuteDataSet()

                ProcessProperties(data)
            End With
        End If

        Return ret
    End Function

    ''' <summary>
    ''' The connection credentials depend on the configured provider. SQL Server and Access use the
    ''' service account from the settings, while the web service provider forwards the caller's own
    ''' username and password. An unrecognised provider leaves both values Nothing.
    ''' </summary>
    Public Function Login(ByVal username As String, ByVal password As String) As Boolean
        Dim provider As String = CStr(RegConfig.Settings("DBProvider"))
        Dim dbUsername As String = Nothing
        Dim dbPassword As String = Nothing

        Select Case provider
            Case SqlServerDBManager.DBManagerName
                dbUsername = CStr(RegConfig.Settings("DBUsername"))
                dbPassword = CStr(RegConfig.Settings("DBPassword"))

            Case AccessDBManager.DBManagerName
                dbUsername = CStr(RegConfig.Settings("DBUsername"))
                dbPassword = CStr(RegConfig.Settings("DBPassword"))

            Case WebServiceDBManager.DBManagerName
                dbUsername = username
                dbPassword = password
        End Select

        ' The credentials are set as the process-wide default and also on this entity's own
        ' manager. Connections created later by other entities therefore use the same account.
        GenericDBManager.SetDefaultAuthentication(dbUsername, dbPassword)

        With Database
            .SetAuthentication(dbUsername, dbPassword)
            .CreateCommand("stp_Users_Login")

            .AddParameter("Username", username)
            .AddParameter(PROPERTIES_ENTITY_Password, password)

            Dim result As Object = .ExecuteScalar()
            Dim success As Boolean = False

            ' The login procedure returns the user id as a scalar. A Nothing result means no
            ' match, which leaves the id, properties and identity unchanged and returns False.
            If Not result Is Nothing Then
                Dim userId As Integer = CInt(result)

                'Set the Id 
                SetId(userId)

                'Load the values of the user
                Load(username)

                ' The identity is replaced only after SetId and Load, so the user's properties are
                ' in place before it is marked as authenticated. Load's own result is not checked.
                _Identity = New GenericIdentity(username)

                'Check if the user was authenticated
                success = Identity.IsAuthenticated
            End If

            Return success
        End With
    End Function

    ''' <summary>
    ''' Drops all six cached collections and the identity, which forces the next access to each to
    ''' query again. CurrentOwner is left as it is.
    ''' </summary>
    Public Sub ClearNonStateData()
        ClearCollection(PROPERTIES_COLLECTION_Roles, True) 'Clearing Roles from the List first will preventthe stack overflow between a role containing a user and the same user containing the role

        ClearCollection(PROPERTIES_COLLECTION_AdminModules, True)
        ClearCollection(PROPERTIES_COLLECTION_GlobalModules, True)
        ClearCollection(PROPERTIES_COLLECTION_OwnerModules, True)
        ClearCollection(PROPERTIES_COLLECTION_Contacts, True)
        ClearCollection(PROPERTIES_COLLECTION_Owners, True)

        _Identity = Nothing
    End Sub

#Region " Implements IPrincipal "

    ''' <summary>
    ''' An empty role name raises a SecurityException instead of returning False. A non-empty name
    ''' loads Roles lazily on first use and asks that collection whether it contains the name.
    ''' </summary>
    Public Function IsInRole(ByVal role As String) As Boolean Implements System.Security.Principal.IPrincipal.IsInRole
        If IsEmpty(role) Then
            Throw New SecurityException("role cannot be empty")
        End If

        Return Roles.Contains(role)
    End Function

#End Region

    ''' <summary>
    ''' Treats any non-zero count from ExecuteNonQuery as success, negative counts included. Only a
    ''' count of exactly zero returns False.
    ''' </summary>
    Public Function UpdatePassword(ByVal password As String) As Boolean
        With Database
            .CreateCommand("stp_Users_SetPassword")

            .AddParameter("UserId", Id)
            .AddParameter(PROPERTIES_ENTITY_Password, password)

            Dim rowsAffected As Integer = .ExecuteNonQuery()

            Return Not rowsAffected = 0
        End With
    End Function

    ''' <summary>
    ''' Reuses the load-by-id procedure but passes Nothing for Id instead of this entity's Id. It
    ''' runs in the Config execute state, and the resulting collection has this user as its parent.
    ''' </summary>
    Public Function GetUsersForEdit() As UserEntityCollection
        With Database
            .CreateCommand("stp_Users_LoadById")
            .AddParameter("Id", Nothing)
            .AddParameter(PROPERTIES_COMMON_Status, DBNull.Value)

            Dim data As CommonDataSet = .ExecuteDataSet(GenericDBManager.ExecuteState.Config)
            Dim groups As String = .RetrieveGroupGuids(0)
            Dim users As New UserEntityCollection(Me, data, _
                                                  Nothing, _
                                                  Nothing, _
                                                  Nothing, _
                                                  Nothing, _
                                                  Nothing, _
                                                  groups)
            Return users
        End With
    End Function

    ''' <summary>
    ''' This shared method has no instance database, so it connects with the thread's current user
    ''' credentials. It fails the same way as HasPassword when no UserEntity is the current
    ''' principal.
    ''' </summary>
    Public Shared Function GetRolesForEdit() As RoleEntityCollection
        With CurrentUser
            Dim userDB As GenericDBManager = GenericDBManager.CreateDBManager(.Name, .Password)

            userDB.CreateCommand("stp_Roles_GetAllRoles")
            userDB.AddParameter(PROPERTIES_COMMON_Status, DBNull.Value)

            Dim data As CommonDataSet = userDB.ExecuteDataSet(GenericDBManager.ExecuteState.Config)
            Dim groups As String = userDB.RetrieveGroupGuids(0)

            ' The collection gets no parent entity and no save procedure names, so it is built
            ' only for listing roles.
            Return New RoleEntityCollection(Nothing, _
                                            data, _
                                            Nothing, _
                                            Nothing, _
                                            Nothing, _
                                            Nothing, _
                                            Nothing, _
                                            groups)
        End With
    End Function

    ''' <summary>
    ''' Works like GetRolesForEdit, but for owners, and passes the current manager into the
    ''' resulting collection.
    ''' </summary>
    Public Shared Function GetOwnersForEdit() As OwnerEntityCollection
        With CurrentUser
            Dim userDB As GenericDBManager = GenericDBManager.CreateDBManager(.Name, .Password)

            userDB.CreateCommand("stp_Owners_GetAllOwners")

            Dim data As CommonDataSet = userDB.ExecuteDataSet(GenericDBManager.ExecuteState.Config)
            Dim groups As String = userDB.RetrieveGroupGuids(0)

            Return New OwnerEntityCollection(Nothing, _
                                             data, _
                                             Nothing, _
                                             ManagerEntity.CurrentManager, _
                                             Nothing, Nothing, Nothing, Nothing, _
                                             groups)
        End With
    End Function

    Public Function GetFatherModulesByScope(ByVal scope As ModuleEntity.ModuleScope) As ModuleEntityCollection
        With Database
            .CreateCommand("stp_Modules_GetFatherModulesByScope")
            ' The ModuleScope enum value is sent unchanged as the ScopeID parameter.
            .AddParameter("ScopeID", scope)

            Dim data As CommonDataSet = .ExecuteDataSet()
            Dim groups As String = .RetrieveGroupGuids(0)
            Dim FatherModules As ModuleEntityCollection = New ModuleEntityCollection(Me, _
                                                                                     data, _
                                                                                     Nothing, _
                                                                                     Nothing, Nothing, Nothing, Nothing, _
                                                                                     groups)
            Return FatherModules
        End With
    End Function

    ''' <summary>
    ''' Returns the stored layout for this user and the given control name as a scalar cast to
    ''' String; a Nothing scalar gives Nothing.
    ''' </summary>
    Public Function GetControlLayout(ByVal controlLayoutLName As String) As String
        With Database
            .CreateCommand("stp_Users_GetLayout")

            .AddParameter("UserId", Id)
            .AddParameter("controlLayoutLName", controlLayoutLName)

            Dim data As Object
            data = .ExecuteScalar()
            Return CType(data, String)
        End With
    End Function

    ''' <summary>
    ''' Extends the base exclusion list with the link-column names SourceEntityId and RoleId and
    ''' with the IsSystemUser property.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As System.Collections.ArrayList
        Dim list As ArrayList = MyBase.GetParametersExcludeList()

        list.Add("SourceEntityId")
        list.Add("RoleId")
        list.Add(PROPERTIES_ENTITY_IsSystemUser)

        Return list
    End Function

    ''' <summary>
    ''' Resets the user for a new id by clearing every cached collection and the identity, and also
    ''' the current owner, which ClearNonStateData alone keeps.
    ''' </summary>
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ClearNonStateData()
        _CurrentOwner = Nothing

        Return True
    End Function

#End Region 'Public Methods

#Region " Protected Methods "

    ''' <summary>
    ''' Rebuilds the Roles cache from the UsersRoles property table rather than by querying. Each
    ''' link row for this user with a non-zero EntityId becomes a RoleEntity in a fresh collection.
    ''' When no row pairs this user with that role in the RoleId column, the method adds one, so
    ''' both columns describe the same links.
    ''' </summary>
    Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
        Dim masterTable As DataTable = GetPropertyTable("UsersRoles")
        Dim filter As FilterCondition
        Dim find As String
        Dim newRow As DataRow

        Dim masterData As DataTable = GetPropertyTable(GenericDBManager.EntityType.RoleEntity)
        Dim currentId As Integer = Id
        Dim currentFilter As FilterCondition = New FilterCondition("UserId", FilterCondition.EqualityCondition.Equal, currentId)

        'Check if we are retrieving values directly into the Data Source(masterData), it can cause a null exception and the values retrieved wont be put in the Collection.
        Dim groups As String = Database.RetrieveGroupGuids(0)
        Dim roleList As New RoleEntityCollection(Me, Nothing, Nothing, "stp_Users_SetRoles", "UserId", "AddIds", "DeleteIds", groups)

        ' Select returns its array before the loop starts. Reassigning find inside the loop, or
        ' adding rows to masterTable, does not change which rows the loop visits.
        find = currentFilter.ToString
        For Each drLink As DataRow In masterTable.Select(find)
            ' A null or missing EntityId becomes 0 and is skipped.
            Dim roleId As Integer = AsInteger(drLink("EntityId"), 0)

            If Not roleId = 0 Then
                'Update the object Collection
                Dim entity As New RoleEntity(roleId)

                roleList.Add(False, entity, False)

                'Add only the Rows that are not in the Data Source
                filter = New FilterCondition("RoleId", FilterCondition.EqualityCondition.Equal, roleId)
                ' Combines the user filter with the role filter. For example, user 5 with EntityId
                ' 3 adds a row with UserId 5 and RoleId 3, but only if no row already matches both
                ' values.
                filter = currentFilter.Append(filter)
                find = AsString(filter)

                If masterTable.Select(find).Length = 0 Then
                    newRow = masterTable.NewRow

                    newRow("UserId") = currentId
                    newRow("RoleId") = roleId

                    masterTable.Rows.Add(newRow)
                End If
            End If
        Next

        ' The new collection replaces any cached roles, so a later read of Roles returns this list
        ' without querying.
        SetCollection(PROPERTIES_COLLECTION_Roles, roleList)
    End Sub
    ''' <summary>
    ''' Only new users get the default. An existing user's flag is left as it is, even when it is
    ''' empty.
    ''' </summary>
    Protected Overrides Function PreUpdateInternal() As Boolean
        If IsNew Then
            Dim _IsSystemUser As Object = GetPropertyValue(PROPERTIES_ENTITY_IsSystemUser)

            If IsEmpty(_IsSystemUser) Then
                SetPropertyValue(PROPERTIES_ENTITY_IsSystemUser, False)
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Writes back just the global-module, owner-module, role and owner collections, and only those
    ''' that have been loaded. Admin modules and contacts are not updated here.
    ''' </summary>
    Protected Overrides Function PostUpdateInternal() As Boolean
        Dim db As GenericDBManager = Database
        Dim collection As GenericCollection

        collection = GetCollection(PROPERTIES_COLLECTION_GlobalModules)
        If Not IsEmpty(collection) Then
            collection.Update(False)
        End If

        collection = GetCollection(PROPERTIES_COLLECTION_OwnerModules)
        If Not IsEmpty(collection) Then
            collection.Update(False)
        End If

        collection = GetCollection(PROPERTIES_COLLECTION_Roles)
        If Not IsEmpty(collection) Then
            collection.Update(False)
        End If

        collection = GetCollection(PROPERTIES_COLLECTION_Owners)
        If Not IsEmpty(collection) Then
            collection.Update(False)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Locks the entity itself and then the group data of the same four collections that
    ''' PostUpdateInternal writes, keeping the locked set and the saved set matched.
    ''' </summary>
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)

        Dim collection As GenericCollection

        collection = GetCollection(PROPERTIES_COLLECTION_GlobalModules)
        AddLockedGroupsDatum(lda, collection)
        collection = GetCollection(PROPERTIES_COLLECTION_OwnerModules)
        AddLockedGroupsDatum(lda, collection)
        collection = GetCollection(PROPERTIES_COLLECTION_Roles)
        AddLockedGroupsDatum(lda, collection)
        collection = GetCollection(PROPERTIES_COLLECTION_Owners)
        AddLockedGroupsDatum(lda, collection)

        Return lda
    End Function

    ''' <summary>
    ''' Returns Nothing whenever the thread principal is missing or is not a UserEntity. The shared
    ''' members that read .Name and .Password from it depend on this being non-null.
    ''' </summary>
    Public Shared ReadOnly Property CurrentUser() As UserEntity
        Get
            Dim user As UserEntity = Nothing

            If TypeOf Thread.CurrentPrincipal Is UserEntity Then
                user = CType(Thread.CurrentPrincipal, UserEntity)
            End If

            Return user
        End Get
    End Property

#End Region 'Protected Methods

End Class
