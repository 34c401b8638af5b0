' Keeps each business entity's property values as rows in one shared CommonDataSet: an "Info" row
' and a row in the table named after the concrete type, both keyed by EntityId. Property accessors
' go through GetPropertyRow, which caches the current rows per instance, and SetPropertyValue,
' which writes only real changes and raises the Info row's Modified flag that IsModified and
' Update read. Update guards against re-entry, can gather a lock list and request locks for the
' session's access mode, then sends every non-excluded column of both rows to the update
' procedure, rekeys the rows to the returned id and accepts changes. Shared members map each
' instance and collection name to a collection, hand out instance ids from a static counter, and
' merge server-side changes into the cache from timer callbacks. Construction ends in
' InitializeEntity, which creates missing rows before calling the subclass hook
' InitializeEntityInternal.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.DataAccess

#End Region

''' <summary>
''' Concrete subclasses supply EntityTypeId and InitializeEntityInternal; the property table is
''' looked up by the runtime type name, so each subclass name must match a table in the shared
''' dataset.
''' </summary>
Public MustInherit Class GenericEntity
    Inherits DataAwareManager
    Implements ICloneable

#Region " Constants "

    ''' <summary>
    ''' CheckDirty treats a timestamp as expired once it is at least this many minutes older than
    ''' the current time.
    ''' </summary>
    Protected Friend Const PROPERTIES_CACHE_DirtyTimeGapMinutes As Double = 10
    Protected Friend Const CACHE_IsEnabled As Boolean = False

    ''' <summary>
    ''' These strings are column names: property access looks them up first in the entity-type table
    ''' and then in Info, so they must match the dataset schema exactly.
    ''' </summary>
    Public Const PROPERTIES_COMMON_Name As String = "Name"
    Public Const PROPERTIES_COMMON_Description As String = "Description"
    Public Const PROPERTIES_COMMON_DescriptionStringId As String = "DescriptionStringId"

    ''' <summary>
    ''' Column names of the shared InstanceGroupsCollectionTable; InstanceId and CollectionName
    ''' together form its primary key, so one collection is held per instance and name.
    ''' </summary>
    Protected Friend Const INSTANCE_GROUP_COLLECTION_CollectionName As String = "CollectionName"
    Protected Friend Const INSTANCE_GROUP_COLLECTION_InstanceId As String = "InstanceId"
    Protected Friend Const INSTANCE_GROUP_COLLECTION_GroupId As String = "GroupId"
    Protected Friend Const INSTANCE_GROUP_COLLECTION_Parent As String = "Parent"
    Protected Friend Const INSTANCE_GROUP_COLLECTION_Collection As String = "Collection"

    Protected Friend Const PROPERTIES_COMMON_Status As String = "Status"
    ''' <summary>
    ''' CounterId and Number are read for CounterText but are left out of update parameters by
    ''' GetParametersExcludeList.
    ''' </summary>
    Protected Friend Const PROPERTIES_ENTITY_CounterId As String = "CounterId"
    Protected Friend Const PROPERTIES_ENTITY_Number As String = "Number"

#End Region

#Region " Fields "

    ''' <summary>
    ''' When set to another entity, Id reports that entity's Id, so every row lookup of this
    ''' instance follows it.
    ''' </summary>
    Private _TransactionEntity As GenericEntity
    Private _TransactionSource As GenericEntity
    ''' <summary>
    ''' Built lazily by InstanceGroupsCollectionTable and thrown away there once after IsLogOut is
    ''' raised.
    ''' </summary>
    Private Shared _InstanceGroupsCollectionTable As DataTable
    Private Shared _LogOut As Boolean = False
    ''' <summary>
    ''' Maps a DataRow to the list of entity instances registered for it by SetEntityInstance.
    ''' </summary>
    Private Shared _SameInstanceTable As Hashtable = New Hashtable
    ''' <summary>
    ''' Incremented before each read in NextNewInstanceId, so the first id handed out is 1.
    ''' </summary>
    Private Shared _NextInstanceId As Integer = 0

#End Region

#Region " Abstract members "

    ''' <summary>
    ''' Written into the EntityTypeId column of new rows, sent by DoesExists, and used as the key
    ''' for cached permission roles.
    ''' </summary>
    Protected Friend MustOverride ReadOnly Property EntityTypeId() As GenericDBManager.EntityType

    ''' <summary>
    ''' Called last by InitializeEntity, after the property rows exist; its result becomes the
    ''' result of InitializeEntity and of the constructor's initialization.
    ''' </summary>
    Protected MustOverride Function InitializeEntityInternal(ByVal id As Integer) As Boolean

#End Region

#Region " Cloning members "

    ''' <summary>
    ''' Set by Clone on the new entity to point back at the entity it was copied from.
    ''' </summary>
    Private _OriginalEntity As GenericEntity
    ''' <summary>
    ''' Refers to the original entity, 
    ''' if this instance is a clone
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' This property is set after cloning.
    ''' </remarks>
    Public Property OriginalEntity() As GenericEntity
        Get
            Return _OriginalEntity
        End Get
        Set(ByVal value As GenericEntity)
            _OriginalEntity = value
        End Set
    End Property

#End Region

#Region " Identification (Id, Name, Description, DescriptionStringId) "

    ''' <summary>
    ''' The unique Id.
    ''' An integer number.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property Id() As Integer
        Get
            ' Redirects to the transaction entity when one is set and is not this instance, e.g.
            ' base Id 5 with a transaction entity whose Id is 12 yields 12; RealId bypasses this.
            Dim localId As Integer = MyBase.Id
            Dim localTransactionEntity As GenericEntity = TransactionEntity
            If Not localTransactionEntity Is Nothing AndAlso _
               (Not localTransactionEntity Is Me) Then
                localId = localTransactionEntity.Id
            End If

            Return localId
        End Get
    End Property

    ''' <summary>
    ''' String id used to identify the string that describes this object.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DescriptionStringId() As Integer
        Get
            ' Stored but excluded from update parameters by GetParametersExcludeList.
            Return AsInteger( _
                GetPropertyValue( _
                    PROPERTIES_COMMON_DescriptionStringId))
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue( _
                PROPERTIES_COMMON_DescriptionStringId, value)
        End Set
    End Property


    ''' <summary>
    ''' Returns the real Id, even if this instance is transactional.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected ReadOnly Property RealId() As Integer
        Get
            Return MyBase.Id
        End Get
    End Property

    ''' <summary>
    ''' The name.
    ''' A string value.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Property Name() As String
        Get
            Return AsString( _
                GetPropertyValue( _
                    PROPERTIES_COMMON_Name))
        End Get
        Set(ByVal value As String)
            ' Trims non-null names, e.g. "  Stock " is stored as "Stock"; Nothing is stored as
            ' DBNull by SetPropertyValue.
            If Not (value Is Nothing) Then
                value = value.Trim
            End If
            SetPropertyValue( _
                PROPERTIES_COMMON_Name, value)
        End Set
    End Property

    ''' <summary>
    ''' The description.
    ''' A string value.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Property Description() As String
        Get
            Return AsString( _
                GetPropertyValue( _
                    PROPERTIES_COMMON_Description))
        End Get
        Set(ByVal value As String)
            SetPropertyValue( _
                PROPERTIES_COMMON_Description, value)
        End Set
    End Property

#End Region

#Region " Status "

    Public Property Status() As StatusType

        Get
            ' A missing or null Status column reads as the Active system status.
            Dim statusTypeId As Integer = _
                AsInteger(GetPropertyValue(PROPERTIES_COMMON_Status), _
                    StatusType.SystemStatus.Active)

            ' Assigning to the property name inside Get sets the getter's return value; it does
            ' not call the setter.
            Status = StatusType.CreateSystemStatus(statusTypeId)
        End Get
        Set(ByVal value As StatusType)
            ' Nothing clears the column to DBNull; any other status is stored by its Id only.
            If value Is Nothing Then
                SetPropertyValue(PROPERTIES_COMMON_Status, Nothing)
            Else
                SetPropertyValue(PROPERTIES_COMMON_Status, value.Id)
            End If

        End Set
    End Property

#End Region

#Region " Counters "

    Private _Counter As CounterEntity
    ''' <summary>
    ''' The counter related
    ''' to this entity.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Counter() As CounterEntity
        Get
            ' Built once from CounterId (0 when missing) and kept in _Counter until
            ' InitializeEntity resets it, so changing CounterId afterwards does not change the
            ' cached counter.
            Dim localCounter As CounterEntity = _Counter
            If localCounter Is Nothing Then
                Dim counterId As Integer = _
                    AsInteger( _
                        GetPropertyValue( _
                            PROPERTIES_ENTITY_CounterId), 0)

                localCounter = New CounterEntity(counterId)
                _Counter = localCounter
            End If

            ' Assigning to the property name returns the value from the getter.
            Counter = localCounter
        End Get
    End Property


    ''' <summary>
    ''' The counter number 
    ''' that this entity possess.
    ''' Integer number.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Number() As Integer
        Get
            ' A missing Number reads as 0, which makes CounterText empty.
            Return AsInteger( _
                GetPropertyValue( _
                    PROPERTIES_ENTITY_Number), 0)
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue( _
                PROPERTIES_ENTITY_Number, value)
        End Set
    End Property


    ''' <summary>
    ''' The Number
    ''' together with relative Counter data,
    ''' for displaying the meaningful
    ''' user-oriented part of the CounterNumber.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CounterText() As String
        Get
            Return GetCounterText()
        End Get
    End Property

#End Region

#Region " IsModified: IsUpdating, IsLogOut, GetModified "

    ''' <summary>
    ''' One-shot flag: the next read of InstanceGroupsCollectionTable discards the existing table
    ''' and clears the flag.
    ''' </summary>
    Protected Friend Shared Property IsLogOut() As Boolean
        Get
            Return _LogOut
        End Get
        Set(ByVal value As Boolean)
            _LogOut = value
        End Set
    End Property

    ''' <summary>
    ''' True for a new entity, for an entity-table row still in the Added state, or when the Info
    ''' row's Modified column is set.
    ''' </summary>
    Public Overrides ReadOnly Property IsModified() As Boolean
        Get
            Return GetPropertiesModified()
        End Get
    End Property

#End Region


    Private _EntityRows As Collections.Specialized.HybridDictionary
    ''' <summary>
    ''' Per-instance cache of the current Info and entity-type rows, keyed by those two table names;
    ''' values stay Nothing until GetPropertyRow fills them, and SetId replaces them when the id
    ''' changes.
    ''' </summary>
    Private ReadOnly Property EntityRows() As Collections.Specialized.HybridDictionary
        Get
            If _EntityRows Is Nothing Then
                Dim dic As New Collections.Specialized.HybridDictionary(2)
                dic.Add("Info", Nothing)
                dic.Add(EntityTableName, Nothing)

                _EntityRows = dic
            End If

            Return _EntityRows
        End Get
    End Property

    ''' <summary>
    ''' Set through SetIsCollectionModified and reset to False by InitializeForLoad.
    ''' </summary>
    Private _IsAnyCollectionModified As Boolean

    Friend Overrides Sub SetIsCollectionModified(ByVal modified As Boolean)
        _IsAnyCollectionModified = modified
    End Sub

    ''' <summary>
    ''' A value used to identify this actual GenericEntity instance.
    ''' </summary>
    Private _InstanceId As Integer

    ''' <summary>
    ''' A value used to identify this actual GenericEntity instance.
    ''' </summary>
    Protected ReadOnly Property InstanceId() As Integer
        Get
            Return _InstanceId
        End Get
    End Property

    ''' <summary>
    ''' The name of the table holding the properties of this entity type.
    ''' </summary>
    Protected ReadOnly Property EntityTableName() As String
        Get
            ' The runtime type name, so a subclass named e.g. AccountEntity reads and writes the
            ' "AccountEntity" table, and a further subclass would look up its own name.
            Return Me.GetType().Name
        End Get
    End Property

#Region " Cache for Properties: Dirty, Creation time stamp, Retrieved time stamp "

    Private _IsTransactional As Boolean

    Protected Property CreationTimeStamp() As DateTime
        Get
            Dim timeStamp As DateTime = AsDate(GetPropertyValue("CreationTimeStamp"))
            Return DateTime.Now
        End Get
        Set(ByVal value As DateTime)
            ' CreationTimeStamp is a cache column for IsPropertyCache, so writing it never raises
            ' the Modified flag.
            SetPropertyValue("CreationTimeStamp", value)
        End Set
    End Property

    Protected Property RetrievedTimeStamp() As DateTime
        Get
            Dim timeStamp As DateTime = AsDate(GetPropertyValue("RetrievedTimeStamp"))
            Return DateTime.Now
        End Get
        Set(ByVal value As DateTime)
            ' Also a cache column; AddLockedDatum sends this value in each lock datum.
            SetPropertyValue("RetrievedTimeStamp", value)
        End Set
    End Property

    Protected Property IsCacheModifiedElsewhere() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
            ' A cache column; InitializeEntity resets it to an empty string.
            SetPropertyValue("IsCacheModifiedElsewhere", value)
        End Set
    End Property

    Protected Property IsLockedForUpdate() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
            ' A cache column; the Update lock filter compares this column with the session id to
            ' find rows locked by this session.
            SetPropertyValue("IsLockedForUpdate", value)
        End Set
    End Property

    Private ReadOnly Property IsDirty() As Boolean
        Get
            Return False
        End Get
    End Property

#End Region

    Protected Overrides ReadOnly Property CommonDeleteCommandName() As String
        Get
            ' The stored procedure name the base class uses to delete entities.
            Return "stp_Entities_Delete"
        End Get
    End Property

#Region " Constructor "

    ''' <summary>
    ''' Constructor used to create a unidentified instance of the entity.
    ''' Should be used only by EntityFactory.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New()
        ' An unidentified entity starts with id 0, which InitializeEntity then looks up and
        ' creates rows for.
        Me.New(0)

    End Sub

    ''' <summary>
    ''' Constructor used to create an identified instance of the entity.
    ''' Should be used only by EntityFactory.
    ''' </summary>
    ''' <param name="id">The Id of the instance.</param>
    ''' <remarks></remarks>
    Protected Sub New(ByVal id As Integer)
        ' The base constructor runs first, so in VB the derived class's field initializers have
        ' not run yet when InitializeEntityInternal is called below.
        MyBase.New(id)

        ' Each instance gets a fresh number from the shared counter; it keys this instance's
        ' collections in InstanceGroupsCollectionTable.
        _InstanceId = NextNewInstanceId

        ' Re-read through Id; no transaction entity is set yet, so this equals the base id.
        id = Me.Id
        Me.InitializeEntity(id)
    End Sub

#End Region

#Region " State Management "

    ''' <summary>
    ''' Modified is a cache column, so writing it does not go through the parent-row flagging in
    ''' SetIsModified again.
    ''' </summary>
    Public Sub MarkModified(ByVal value As Boolean)
        Me.SetPropertyValue("Modified", value)
    End Sub

    ''' <summary>
    ''' The id argument is not used: only the rows already held in EntityRows are accepted, and
    ''' entries still Nothing are skipped.
    ''' </summary>
    Public Overrides Sub AcceptChanges(ByVal id As Integer)
        Dim row As DataRow

        Dim dic As Collections.Specialized.HybridDictionary = Me.EntityRows
        Dim entry As Collections.DictionaryEntry

        ' In turn with a pane's worker merging into the same cache (GenericDBManager.ExecuteDataSet).
        SyncLock Properties
            For Each entry In dic
                row = CType(entry.Value, DataRow)
                If Not (IsEmpty(row)) Then
                    row.AcceptChanges()
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Both branches report success; a completely loaded entity accepts its row changes so the
    ''' loaded values become the original ones, and role names for the type are cached in every
    ''' case.
    ''' </summary>
    Protected Overrides Function LoadInternal(ByVal id As Integer, ByVal requestedState As DataAwareManager.LoadState, ByVal forceDb As Boolean) As Boolean
        Dim success As Boolean = False

        Select Case requestedState
            Case LoadState.CompletelyLoaded
                success = True
                Me.AcceptChanges(id)

            Case Else
                success = True

        End Select

        Me.LoadPermissionsForClass()

        Return success
    End Function

    ''' <summary>
    ''' The name argument is not used; the entity is marked newly loaded and its type's roles are
    ''' cached.
    ''' </summary>
    Public Overrides Function [Load](ByVal name As String) As Boolean
        Dim success As Boolean = True

        'try to load new entities
        Me.SetState(LoadState.NewLoaded)

        Me.LoadPermissionsForClass()

        Return success
    End Function


    ''' <summary>
    ''' A nested call while IsUpdating is set returns True at once without saving; the Finally block
    ''' clears the flag even when the save throws.
    ''' </summary>
    Protected Friend Overrides NotOverridable Function [Update](ByVal withGathering As Boolean) As Boolean
        Dim successful As Boolean = True

        Dim isReentering As Boolean = IsUpdating
        Dim result As Boolean = False

        If Not isReentering Then
            Me.SetIsUpdating(True)
            Try
            Dim manager As CacheAccessManager = _
                CacheAccessManager.CacheManager
            Dim session As SessionManager = _
                SessionManager.CurrentSession
            Dim sessionId As String = session.SessionId
            Dim rows() As DataRow, rows2() As DataRow
            Dim filter As FilterCondition
            Dim filterString As String
            Const lockFld As String = "IsLockedForUpdate"


            Dim tmpStr As String = Me.IsLockedForUpdate
            Dim program As SessionManager.SessionAccessMode = _
            SessionManager.CurrentAccessMode

            ' Matches rows whose IsLockedForUpdate column equals this session's id, i.e. the locks
            ' this session holds; UndoLock releases exactly those rows.
            filter = New FilterCondition(lockFld, _
                FilterCondition.EqualityCondition.Equal, _
                FilterCondition.CreateStringArgument( _
                    New String() {session.SessionId}))

            filterString = AsString(filter)

            ' The IsLockedForUpdate getter returns String.Empty, so this branch runs on every
            ' non-reentrant call.
            If IsEmpty(tmpStr) Then
                ' Pending edits are ended before the locks are requested and the rows are read.
                Me.EndEdit()
                Dim cs As CommonDataSet = Properties

                ' Locks are only requested in the two internet modes and only with withGathering;
                ' any other mode goes straight to the save with successful still True.
                Select Case program

                    Case SessionManager.SessionAccessMode.InternetOffline

                        If withGathering Then

                            Dim acquiredLock As Boolean = False
                            ' Collects the modified related entities; FillLockListforUpdate
                            ' restores this entity's own row values afterwards.
                            Dim lda As LockedDataArrays = _
                              Me.FillLockListforUpdate(New LockedDataArrays)
                            Dim ap As MessageInterpreter = MessageInterpreter.Interperter
                            Dim out As DataTable = _
                                manager.RequestLockForUpdate(session, lda, Nothing)

                            ' Rows returned here mean another owner holds at least one lock, so
                            ' this session's own locks are released and the save is skipped.
                            If out.Rows.Count > 0 Then
                                ' the lock is owned by other user!
                                rows = cs.Tables("Info").Select(filterString)
                                rows2 = cs.Tables("Groups").Select(filterString)

                                manager.UndoLock(rows, rows2)

                            Else
                                ' no local owner
                                out = manager.ServerRequestLockForUpdate(session, lda)
                                If out.Rows.Count > 0 Then
                                    ' the server failed to lock all the data
                                    ' because one or more failed.

                                    rows = cs.Tables("Info").Select(filterString)
                                    rows2 = cs.Tables("Groups").Select(filterString)

                                    manager.UndoLock(rows, rows2)

                                    Properties.Merge(out)

                                    ap.FireMessages(Properties.Tables("Messages"))

                                    successful = False

                                Else
                                    'all are locked so far
                                    'so go to update
                                    acquiredLock = True
                                End If
                            End If

                            If Not acquiredLock Then
                                ' not all locks can be acquired
                                successful = False
                            End If

                        End If

                    ' The online mode relies on the local request only and does not ask the server
                    ' separately.
                    Case SessionManager.SessionAccessMode.InternetOnline
                        If withGathering Then
                            Dim acquiredLock As Boolean = False
                            Dim lda As LockedDataArrays = _
                              Me.FillLockListforUpdate(New LockedDataArrays)
                            Dim ap As MessageInterpreter = MessageInterpreter.Interperter
                            Dim out As DataTable = _
                                manager.RequestLockForUpdate(session, lda, Nothing)

                            If out.Rows.Count > 0 Then
                                ' the lock is owned by other user!
                                rows = cs.Tables("Info").Select(filterString)
                                rows2 = cs.Tables("Groups").Select(filterString)

                                manager.UndoLock(rows, rows2)

                            Else
                                ' no local owner.
                                ' all are locked so far
                                ' so go to update
                                acquiredLock = True
                            End If

                            If Not acquiredLock Then
                                ' not all locks can be acquired
                                successful = False
                            End If
                        End If
                End Select
            End If

            ' PreUpdate runs before the command is built, so changes it makes to the rows are
            ' sent.
            If successful Then
                Me.PreUpdate()

                ' send new data to database
                Dim db As GenericDBManager = Me.Database
                db.CreateCommand(Me.CommonUpdateCommandName)

                Me.UpdateAddParameters(db)
                ' A positive return code means the procedure ran and set the EntityId output;
                ' otherwise the current Id is passed as the fallback, e.g. a new entity held under
                ' a temporary id 7 that the server saves as 1042 is rekeyed by SetId to 1042.
                Dim returnCode As Integer = db.ExecuteNonQuery()

                Dim infoPropertyRow As DataRow = _
                    Me.GetPropertyRow("Info")

                Dim entityId As Object = Nothing
                If returnCode > 0 Then
                    entityId = db.RetrieveOutputValue("EntityId")

                End If

                Me.SetId(AsInteger(entityId, Me.Id))

                ' Changes are accepted after SetId so the rows are looked up under the final id.
                Me.GetPropertyRow("Info").AcceptChanges()
                Me.GetPropertyRow(Me.EntityTableName).AcceptChanges()

                Me.PostUpdate()

                'retrieve the creation time stamp generated in the server
                If Me.IsNew Then
                    Me.Load(Me.Id, True)
                End If

                If Me.State = LoadState.NewLoaded Then
                    Me.SetState(LoadState.CompletelyLoaded)
                End If

                ' After a successful save the locks this session took for it are released.
                If withGathering Then
                    rows = Properties.Tables("Info").Select(filterString)
                    rows2 = Properties.Tables("Groups").Select(filterString)

                    manager.UndoLock(rows, rows2)
                End If

                result = True
            End If

            Finally
            Me.SetIsUpdating(False)
            End Try

        Else
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' Sends Name, Description, type and culture to stp_Entities_DoesExist and returns False when
    ''' the scalar result is greater than zero, True otherwise.
    ''' </summary>
    Public Function DoesExists(ByVal CultureId As Integer) As Boolean
        Dim db As GenericDBManager = Me.Database
        db.CreateCommand("stp_Entities_DoesExist")

        db.AddParameter(PROPERTIES_COMMON_Name, Me.Name)
        db.AddParameter(PROPERTIES_COMMON_Description, Me.Description)
        db.AddParameter("TypeId", Me.EntityTypeId)
        db.AddParameter("CultureId", CultureId)

        Dim exists As Object = db.ExecuteScalar()

        If exists > 0 Then
            Return False
        End If

        Return True
    End Function

    Public Sub Unload(ByVal id As Integer)
        ' Removes the entity with this id from the database manager's cache; RollbackTransaction
        ' calls this before its hook.
        Me.Database.RemoveEntity(id)
    End Sub

#End Region


    Friend Shared Function GetCollectionName(ByVal name As String) As String
        Return name
    End Function


    ''' <summary>
    ''' Must run before MyBase.SetId: the old id is read through Id, and the Info row is renamed in
    ''' place only when a row exists under the old id and none under the new one.
    ''' </summary>
    Protected Overrides Sub SetId(ByVal newId As Integer)
        Dim oldId As Integer
        oldId = Me.Id

        If oldId <> newId Then
            Dim infoRow As DataRow
            Dim currentRow As DataRow
            Dim collection As GenericCollection
            currentRow = Me.GetPropertyRow("Info", oldId)
            infoRow = Me.GetPropertyRow("Info", newId)

            If Not currentRow Is Nothing AndAlso infoRow Is Nothing Then
                Dim relationKey As String
                relationKey = "Info" & Me.EntityTableName

                currentRow.Item("EntityId") = newId
            End If

            ' In the rename case infoRow is Nothing, which clears the cache entry so the next
            ' GetPropertyRow finds the renamed row by the new id.
            Me.EntityRows("Info") = infoRow
            Me.EntityRows(Me.EntityTableName) = Me.GetPropertyRow(Me.EntityTableName, newId)
            MyBase.SetId(newId)

            ' The parent collection is told about the change so it can rekey its entry from oldId
            ' to newId.
            collection = Me.Parent
            If Not collection Is Nothing Then
                collection.SetUpdatedId(oldId, newId)
            End If
        End If

    End Sub

#Region " Checking Permissions "

    ''' <summary>
    ''' Loaded means an Info row exists for the current Id and its EntityTypeId column is filled.
    ''' </summary>
    Protected Overrides Function GetIsAlreadyLoaded() As Boolean
        Dim exists As Boolean = False

        If Not exists Then
            Dim infoRow As DataRow = Me.GetPropertyRow("Info", Me.Id)
            exists = Not (infoRow Is Nothing OrElse IsEmpty(infoRow.Item("EntityTypeId")))
        End If

        Return exists
    End Function

    ''' <summary>
    ''' Roles are read from the database only the first time per entity type; afterwards they sit in
    ''' PermissionsConfig under the section named by the PermissionsSection setting, keyed by the
    ''' type's integer value as text.
    ''' </summary>
    Protected Sub LoadPermissionsForClass()
        Dim appConfig As GenericSettingsManager = _
            DataAwareManager.AppConfig
        Dim permConfig As GenericSettingsManager = _
            DataAwareManager.PermissionsConfig

        Dim entityTypeLocal As GenericDBManager.EntityType = _
            Me.EntityTypeId
        Dim entityTypeKey As Integer = _
            CType(entityTypeLocal, Integer)
        Dim roles() As String

        If Not (permConfig.Contains( _
            CType(appConfig.GetValue(Nothing, "PermissionsSection"), String), _
            entityTypeKey.ToString)) Then

            Dim db As GenericDBManager = _
                Me.Database

            db.CreateCommand("stp_EntitiesTypes_GetRoles")
            db.AddParameter("EntityTypeId", entityTypeKey)
            Dim dt As DataTable = db.ExecuteDataTable(GenericDBManager.ExecuteState.CloseConnection)
            roles = DataTableColumnToStringArray(dt, "RoleName")

            permConfig.SetValue( _
                CType(appConfig.GetValue(Nothing, "PermissionsSection"), String), _
                entityTypeKey.ToString, _
                roles)
        End If
    End Sub

    ''' <summary>
    ''' Expects LoadPermissionsForClass to have cached the roles first. The per-role permissions are
    ''' joined by Union, so Demand passes when the current principal has the user's name and any one
    ''' of the roles; an empty role list throws.
    ''' </summary>
    Protected Sub CheckPermissionsForClass()
        Dim entityTypeLocal As GenericDBManager.EntityType = _
            Me.EntityTypeId
        Dim entityTypeKey As Integer = _
            CType(entityTypeLocal, Integer)
        Dim roles() As String
        roles = CType(PermissionsConfig.GetValue( _
            CType(AppConfig.GetValue(Nothing, "PermissionsSection"), String), _
            CStr(entityTypeKey)), String())
        Dim userName As String = UserEntity.CurrentUser.Identity.Name
        Dim perm As Security.Permissions.PrincipalPermission
        If roles.Length > 0 Then
            perm = _
                New Security.Permissions.PrincipalPermission(userName, roles(0))

            For i As Integer = 1 To roles.Length - 1
                perm = CType(perm.Union( _
                    New Security.Permissions.PrincipalPermission(userName, roles(i))), _
                    Security.Permissions.PrincipalPermission)
            Next

            perm.Demand()
        Else
            Throw New Security.SecurityException( _
                "No roles are defined for this entity.")
        End If
    End Sub

#End Region

#Region " Property Access "

    ''' <summary>
    ''' Creates both rows only when no Info row exists for the id; if an Info row already exists
    ''' nothing is added, even if the entity-type row is absent.
    ''' </summary>
    Protected Function CreatePropertyRow(ByVal entityId As Integer) As DataRow
        Dim infoTable As DataTable = _
            GetPropertyTable("Info")

        ' The rows are added in turn with a pane's worker merging into the same cache: a merge
        ' rebuilding the tables' indexes fails when rows come in meanwhile.
        SyncLock Properties
            Dim infoRow As DataRow = _
                 infoTable.Rows.Find(entityId)
            Dim propTable As DataTable
            If infoRow Is Nothing Then
                Dim entityType As GenericDBManager.EntityType = Me.EntityTypeId

                infoRow = infoTable.NewRow()
                infoRow.Item("EntityId") = entityId
                infoRow.Item("EntityTypeId") = entityType
                infoTable.Rows.Add(infoRow)

                propTable = GetPropertyTable(Me.EntityTableName)
                ' The variable is reused here for the entity-type row, which gets the same
                ' EntityId and EntityTypeId as the Info row.
                infoRow = propTable.NewRow()
                infoRow.Item("EntityId") = entityId
                infoRow.Item("EntityTypeId") = entityType
                propTable.Rows.Add(infoRow)
            End If
        End SyncLock

        ' Returned through GetPropertyRow so the row is also cached when the id is the current
        ' one.
        Return Me.GetPropertyRow("Info", entityId)
    End Function


    ''' <summary>
    ''' New entities count as modified without reading the rows; otherwise an Added entity row or a
    ''' set Modified column does.
    ''' </summary>
    Protected Function GetPropertiesModified() As Boolean
        Dim isEdited As Boolean = Me.IsNew

        If Not isEdited Then
            Dim entityRow As DataRow = _
                Me.GetPropertyRow(Me.EntityTableName)

            isEdited = entityRow.RowState = DataRowState.Added OrElse _
                    AsBoolean(Me.GetPropertyValue("Modified"))
        End If

        Return isEdited
    End Function

    ''' <summary>
    ''' Retrieves the corresponding DataRow containing the properties
    ''' of the current Id.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetPropertyRow(ByVal tableName As String) As DataRow
        Return Me.GetPropertyRow(tableName, Me.Id)
    End Function

    ''' <summary>
    ''' Retrieves the corresponding DataRow containing the properties.
    ''' Checks current row in Dictionaries.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetPropertyRow(ByVal tableName As String, ByVal id As Integer) As DataRow
        ' Rows are cached only for the current Id; a lookup for any other id always searches the
        ' table by primary key and leaves the cache alone.
        Dim dic As Collections.Specialized.HybridDictionary = Me.EntityRows

        Dim row As DataRow = Nothing
        Dim isCurrentId As Boolean = (id = Me.Id)
        If isCurrentId Then
            Dim o As Object = dic.Item(tableName)

            If Not IsNull(o) Then
                row = CType(o, DataRow)
            End If

        End If

        If IsNull(row) Then
            Dim table As DataTable = GetPropertyTable(tableName)

            row = table.Rows.Find(id)

            If isCurrentId Then
                ' The search result is stored even when it is Nothing, and a Nothing entry makes
                ' the next call search again.
                dic.Item(tableName) = row
            End If
        End If

        Return row
    End Function

    ''' <summary>
    ''' The entity-type table is checked first and Info only when that table lacks the column, e.g.
    ''' Name is read from Info when the type's table has no Name column; a column in neither table
    ''' yields Nothing.
    ''' </summary>
    Protected Function GetPropertyValue(ByVal propertyName As String) As Object
        Dim value As Object = Nothing

        Dim id As Integer = Me.Id
        Dim row As DataRow = Me.GetPropertyRow(Me.EntityTableName, id)
        If Not IsEmpty(row) AndAlso Not row.Table.Columns.Contains(propertyName) Then
            row = Me.GetPropertyRow("Info", id)

            If Not row.Table.Columns.Contains(propertyName) Then
                row = Nothing
            End If
        End If

        If Not row Is Nothing Then
            value = row.Item(propertyName)
        End If

        ' DBNull is returned as Nothing so callers only need one null check.
        If IsNull(value) Then
            value = Nothing
        End If

        Return value
    End Function

    ''' <summary>
    ''' Writes only when the value really changes: null against non-null counts as a change, two
    ''' non-null values are compared with &lt;&gt;, e.g. setting Name to "A" over "A" leaves the row
    ''' and the Modified flag alone, while "A" over DBNull writes and flags it.
    ''' </summary>
    Protected Sub SetPropertyValue(ByVal propertyName As String, ByVal propertyValue As Object)
        Dim valueIsNothing As Boolean

        valueIsNothing = IsNull(propertyValue)

        Dim id As Integer = Me.Id
        Dim row As DataRow = Me.GetPropertyRow(Me.EntityTableName, id)
        If Not IsEmpty(row) AndAlso Not row.Table.Columns.Contains(propertyName) Then
            row = Me.GetPropertyRow("Info", id)

            If Not row.Table.Columns.Contains(propertyName) Then
                row = Nothing
            End If
        End If

        ' A property whose column exists in neither table is ignored without error.
        If Not (row Is Nothing) Then
            Dim currentValueIsNothing As Boolean
            Dim currentValue As Object = row.Item(propertyName)
            currentValueIsNothing = IsNull(currentValue)

            Dim modifiedValue As Boolean = _
                (currentValueIsNothing <> valueIsNothing) OrElse _
                (Not (currentValueIsNothing OrElse valueIsNothing) AndAlso _
                    currentValue <> propertyValue)

            If modifiedValue Then
                If valueIsNothing Then
                    ' Nothing is stored as DBNull because DataRow columns hold DBNull for missing
                    ' values.
                    propertyValue = DBNull.Value
                End If

                row.Item(propertyName) = propertyValue

                Me.SetIsModified(row, propertyName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Modified lives on the Info row: a change in it (Name, Description, Status...) flags it
    ''' directly, a change in an entity-table row reaches it through the parent relation named
    ''' "Info" &amp; EntityTableName; without a parent row, no flag is set.
    ''' </summary>
    Private Sub SetIsModified(ByVal row As DataRow, ByVal propertyName As String)
        Dim infoRow As DataRow = Nothing

        ' Cache columns such as timestamps, lock markers and Modified itself never raise the
        ' Modified flag.
        If Not Me.IsPropertyCache(propertyName) Then
            If row.Table.TableName = "Info" Then
                infoRow = row
            Else
                Dim relationName As String = "Info" & Me.EntityTableName
                Dim parentRows() As DataRow = row.GetParentRows(relationName)
                If parentRows.Length > 0 Then
                    infoRow = parentRows(0)
                End If
            End If

            If Not infoRow Is Nothing Then
                infoRow.Item("Modified") = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Names the columns that track cache and locking state rather than entity data; the same names
    ''' should not be used for real properties.
    ''' </summary>
    Private Function IsPropertyCache(ByVal propertyName As String) As Boolean
        Dim isCache As Boolean = False

        Select Case propertyName
            Case "AccessedTimeStamp", "CreationTimeStamp", "Dirty", _
                "IsCacheModifiedElsewhere", "IsLockedForUpdate", _
                "Modified", "RetrievedTimeStamp"
                isCache = True
        End Select

        Return isCache
    End Function

#End Region

#Region " Initialization "

    Protected Sub CollectionChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
    End Sub

    ''' <summary>
    ''' Sealed to return True; entity-specific setup goes through InitializeEntity and
    ''' InitializeEntityInternal instead.
    ''' </summary>
    Protected NotOverridable Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The collection flag is reset first; OrElse stops at the first failure, so InitializeEntity
    ''' is skipped when the base initialization fails.
    ''' </summary>
    Protected Overrides Function InitializeForLoad(ByVal id As Integer) As Boolean
        Me.SetIsCollectionModified(False)

        If Not MyBase.InitializeForLoad(id) OrElse Not Me.InitializeEntity(id) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Order matters: the cached counter is dropped, the rows are created if the entity is not
    ''' loaded yet, the lock and cache markers are cleared on those rows, and only then is the
    ''' subclass hook called.
    ''' </summary>
    Protected Function InitializeEntity(ByVal id As Integer) As Boolean
        _Counter = Nothing

        If Not Me.GetIsAlreadyLoaded() Then
            Me.CreatePropertyRow(id)
        End If

        Me.IsCacheModifiedElsewhere = String.Empty
        Me.IsLockedForUpdate = String.Empty

        Dim dic As Collections.Specialized.HybridDictionary = Me.EntityRows
        Dim entry As Collections.DictionaryEntry

        For Each entry In dic
            entry.Value = Nothing
        Next

        Return Me.InitializeEntityInternal(id)
    End Function

#End Region

#Region " Locking "

    ''' <summary>
    ''' The lists a lock list holds may be read again from the server while it is gathered (a cleared account list
    ''' is); that read leaves this entity's unsaved values as they are, so the save sends them.
    ''' </summary>
    Public Function FillLockListforUpdate(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' Both rows' values are saved before the subclass gathers the lock list and written back
        ' after it, so values read again during gathering do not replace this entity's own values.
        Dim info As DataRow = Me.GetPropertyRow("Info"), entity As DataRow = Me.GetPropertyRow(Me.EntityTableName)
        Dim infoValues() As Object = info.ItemArray, entityValues() As Object = entity.ItemArray
        Me.FillLockListforUpdateInternal(lda)
        info.ItemArray = infoValues
        entity.ItemArray = entityValues

        Return lda
    End Function

    ''' <summary>
    ''' Subclasses override this to add related entities and collections through AddLockedDatum and
    ''' AddLockedGroupsDatum.
    ''' </summary>
    Protected Overridable Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        Return lda
    End Function

    ''' <summary>
    ''' Only existing, modified entities are added. EntitiesHash is keyed by the related entity's Id
    ''' with this entity's Id as value, so an entity is visited once and the recursive
    ''' FillLockListforUpdate call ends even when entities refer to each other.
    ''' </summary>
    Protected Friend Sub AddLockedDatum(ByVal lda As LockedDataArrays, ByVal entity As GenericEntity)
        If Not IsEmpty(entity) AndAlso _
           Not entity.IsNew AndAlso _
           entity.IsModified AndAlso _
           Not lda.EntitiesList.Contains(Me.Id) Then

            ' The datum carries the retrieved timestamp and the Id as text for the lock request.
            Dim datum As New LockedDatum(entity.RetrievedTimeStamp, CStr(entity.Id))

            If Not lda.EntitiesHash.ContainsKey(entity.Id) Then
                lda.EntitiesHash.Add(entity.Id, Me.Id)
                lda.EntitiesList.Add(datum)
                entity.FillLockListforUpdate(lda)
            End If
        End If
    End Sub

    Protected Friend Sub AddLockedGroupsDatum(ByVal lda As LockedDataArrays, ByVal entities As GenericEntityCollection)
        If Not IsEmpty(entities) Then
            ' Empty or missing collections add nothing; otherwise the collection adds its own
            ' entries.
            entities.FillLockListforUpdate(lda)
        End If
    End Sub

#End Region

#Region " Update parameters "

    ''' <summary>
    ''' The parameter name is not used; the value comes from the property named in the row's
    ''' PropertyName column.
    ''' </summary>
    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Return Me.GetPropertyValue(AsString(parameterRow.Item("PropertyName")))
    End Function

    ''' <summary>
    ''' Extends the base exclusions with columns the update procedure does not take, including the
    ''' Modified cache flag and the counter columns.
    ''' </summary>
    Protected Overrides Function GetParametersExcludeList() As ArrayList
        Dim excludedNames() As String
        Dim list As ArrayList = MyBase.GetParametersExcludeList()

        excludedNames = New String() { _
            PROPERTIES_ENTITY_CounterId, _
            PROPERTIES_ENTITY_Number, _
            "EntityTypeId", _
            PROPERTIES_COMMON_DescriptionStringId, _
            "Modified"}

        list.AddRange(excludedNames)

        Return list
    End Function

    ''' <summary>
    ''' EntityId is added first from UpdateId with the extra True argument, and Update later reads
    ''' it back by that name; then each non-excluded Info column and each non-excluded entity-type
    ''' column is added, and the subclass hook adds the rest.
    ''' </summary>
    Protected NotOverridable Overrides Sub UpdateAddParameters(ByVal db As GenericDBManager)
        Dim excludeList As ArrayList = Me.GetParametersExcludeList()
        Dim parameterName As String
        Dim parameterValue As Object
        Dim row As DataRow = Me.GetPropertyRow("Info")

        parameterName = "EntityId"
        parameterValue = Me.UpdateId
        db.AddParameter(parameterName, parameterValue, True)

        Dim infoColumn As DataColumn, entityColumn As DataColumn

        For Each infoColumn In row.Table.Columns
            parameterName = infoColumn.ColumnName
            If Not excludeList.Contains(parameterName) Then
                parameterValue = row.Item(infoColumn)
                db.AddParameter(parameterName, parameterValue)
            End If
        Next

        ' Excluded only for the second table, since both tables carry EntityId and it is already
        ' sent.
        excludeList.Add("EntityId")
        row = Me.GetPropertyRow(Me.EntityTableName)

        For Each entityColumn In row.Table.Columns
            parameterName = entityColumn.ColumnName
            If Not excludeList.Contains(parameterName) Then
                parameterValue = row.Item(entityColumn)
                db.AddParameter(parameterName, parameterValue)
            End If
        Next

        Me.UpdateAddParametersInternal(db)
    End Sub

#End Region

#Region " Cloning and Transactions "

    ''' <summary>
    ''' Copies both rows into new rows under a fresh id and adds them to the shared tables before
    ''' the factory creates the entity, so the new instance finds its rows already loaded; the added
    ''' rows count as Added, so the clone reports IsModified.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim entityRow As DataRow, infoRow As DataRow
        Dim newEntity As GenericEntity
        Dim entityTable As DataTable
        Dim factory As EntityFactory
        Dim infoTable As DataTable = GetPropertyTable("Info")

        entityTable = GetPropertyTable(Me.EntityTableName)
        infoRow = Me.GetPropertyRow("Info")
        entityRow = Me.GetPropertyRow(Me.EntityTableName)

        Dim newEntityRow As DataRow
        Dim newId As Integer
        Dim newInfoRow As DataRow = infoTable.NewRow()
        newEntityRow = entityTable.NewRow()

        newInfoRow.ItemArray = infoRow.ItemArray
        newEntityRow.ItemArray = entityRow.ItemArray

        newId = DataAwareManager.NextNewId
        newInfoRow.Item("EntityId") = newId
        newEntityRow.Item("EntityId") = newId

        infoTable.Rows.Add(newInfoRow)
        entityTable.Rows.Add(newEntityRow)

        factory = New EntityFactory
        newEntity = factory.CreateEntity(newId)
        newEntity = Me.CloneInternal(newEntity)
        newEntity.OriginalEntity = Me
        ' The clone takes the source's load state, so a completely loaded source gives a
        ' completely loaded clone.
        newEntity.SetState(Me.State)

        Return newEntity
    End Function

    Protected Overridable Function CloneInternal(ByVal newEntity As GenericEntity) As GenericEntity
        Return newEntity
    End Function

    Public Function CommitTransaction(ByVal transactionEntity As GenericEntity, ByVal lockedData As LockedDataArrays) As Boolean
        ' Delegates to the overridable hook, which by default reports success without doing
        ' anything.
        Return Me.CommitTransactionInternal(transactionEntity, lockedData)
    End Function

    Protected Overridable Function CommitTransactionInternal(ByVal transactionEntity As GenericEntity, ByVal lockedData As LockedDataArrays) As Boolean
        Return True
    End Function

    Public Overridable Function RollbackTransaction(ByVal transactionEntity As GenericEntity) As Boolean
        ' The entity's cached data is dropped before the subclass hook runs.
        Me.Unload(Me.Id)

        Return Me.RollbackTransactionInternal(transactionEntity)
    End Function

    Protected Overridable Function RollbackTransactionInternal(ByVal transactionEntity As GenericEntity) As Boolean
        Return True
    End Function

    Private Property TransactionEntity() As GenericEntity
        Get
            Return _TransactionEntity
        End Get
        Set(ByVal value As GenericEntity)
            _TransactionEntity = value
        End Set
    End Property

    Public Property TransactionSource() As GenericEntity
        Get
            Return _TransactionSource
        End Get
        Set(ByVal value As GenericEntity)
            _TransactionSource = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Groups the instances that share a row; registering the same instance twice lists it twice.
    ''' </summary>
    Private Sub SetEntityInstance(ByVal row As DataRow)
        Dim localSameInstanceTable As Hashtable = _SameInstanceTable

        Dim list As ArrayList

        If Not localSameInstanceTable.Contains(row) Then
            list = New ArrayList
            list.Add(Me)

            localSameInstanceTable.Add(row, list)

        Else
            list = CType(localSameInstanceTable(row), ArrayList)

            list.Add(Me)
        End If
    End Sub


#Region "Collection Accessors"

    ''' <summary>
    ''' Finds the collection registered for this instance's InstanceId and name; Nothing when none
    ''' is registered.
    ''' </summary>
    Protected Friend Function GetCollection(ByVal collectionName As String) As GenericEntityCollection
        Dim collection As GenericEntityCollection = _
              GetEntityCollection(collectionName, Me)

        Return collection

    End Function

    ''' <summary>
    ''' Registers or replaces the collection under this instance and name and sets the collection's
    ''' Name to that name.
    ''' </summary>
    Protected Friend Sub SetCollection(ByVal collectionName As String, _
            ByVal collection As GenericEntityCollection)

        SetEntityCollection(collectionName, collection, Me)
    End Sub

    Protected Sub ClearCollection(ByVal collectionName As String, _
        ByVal instance As GenericEntity)

        ' Passing Nothing as the collection makes SetEntityCollection remove the matching rows
        ' instead of writing them.
        SetEntityCollection(collectionName, Nothing, instance)
    End Sub

    ''' <summary>
    ''' With clearAllInstances the instance is Nothing, so the lookup does not filter by instance
    ''' and the named collection is removed for every instance.
    ''' </summary>
    Protected Sub ClearCollection(ByVal collectionName As String, _
        Optional ByVal clearAllInstances As Boolean = False)
        Dim instance As GenericEntity = Nothing
        If Not clearAllInstances Then
            instance = Me
        End If

        Me.ClearCollection(collectionName, instance)
    End Sub


    ''' <summary>
    ''' Passes the registered collection to the collection overload, including Nothing when none was
    ''' registered.
    ''' </summary>
    Protected Overloads Function UpdateCollection(ByVal collectionName As String) As Boolean
        Dim collection As GenericEntityCollection = _
            Me.GetCollection(collectionName)

        Return UpdateCollection(collection)
    End Function

    ''' <summary>
    ''' Builds Prefix, PrefixSeparator, padded Number, SuffixSeparator and Suffix, e.g. "INV", "-",
    ''' 42 padded to "0042", "/", "A" gives "INV-0042/A"; a Number of 0 or less gives an empty
    ''' string.
    ''' </summary>
    Private Function GetCounterText() As String
        Dim stringValue As String = String.Empty

        'Check to see if the Number is valid 
        'and is greater than zero
        If Number > 0 Then

            'store the Counter in a local variable
            'as it is used in many places
            With Counter

                'return only the text values from
                'the counter that made up the counter

                stringValue = .Prefix & _
                 .PrefixSeparator & _
                 FillLeadingZero() & _
                 .SuffixSeparator & _
                 .Suffix

            End With

        End If

        Return stringValue

    End Function

    ''' <summary>
    ''' Pads the Number to the digit count of the counter's MaxNumber when ShowLeadingZeroes is set,
    ''' e.g. Number 42 with MaxNumber 9999 gives "0042"; a Number with more digits than MaxNumber is
    ''' returned unchanged since PadLeft never shortens.
    ''' </summary>
    Private Function FillLeadingZero() As String
        Dim counterNumber As Integer = Number

        'Get the length of the Number as a string
        Dim numberAsStringLength As Integer
        numberAsStringLength = counterNumber.ToString.Length

        Dim tempStr As String

        If Counter.ShowLeadingZeroes Then
            Dim numberCharsNeeded As Integer
            'Determine the number of characters 
            'in the MaxNumber of the Counter
            Dim maxNumberAsStringLength As Integer
            maxNumberAsStringLength = Counter.MaxNumber.ToString.Length

            'Subtract the numberAsStringLength from maxNumberAsStringLength
            'This will return the difference of the two values
            numberCharsNeeded = maxNumberAsStringLength - numberAsStringLength

            'Add numberCharsNeeded to the numberAsStringLength and return the new value
            'This value will serve as the total length
            'to fill in with the necessary leading zero(s).
            Dim totalDistance As Integer
            ' This sum always equals maxNumberAsStringLength, the target width for PadLeft.
            totalDistance = numberCharsNeeded + numberAsStringLength

            'Return the Number string, filling in 
            'the necessary leading zero(s)
            tempStr = AsString(counterNumber)
            tempStr = tempStr.PadLeft(totalDistance, "0"c)
        Else
            tempStr = AsString(counterNumber)
        End If

        Return tempStr
    End Function

#End Region


    ''' <summary>
    ''' Every entity reads and writes this one shared dataset, which is why row creation and
    ''' AcceptChanges lock on it.
    ''' </summary>
    Protected Friend Shared ReadOnly Property Properties() As CommonDataSet
        Get
            Return GenericDBManager.Entities
        End Get
    End Property

    ''' <summary>
    ''' After a logout the old table is dropped once and a new empty one is built, so collections
    ''' registered before logout are no longer found.
    ''' </summary>
    Protected Friend Shared ReadOnly Property InstanceGroupsCollectionTable() As DataTable
        Get
            Dim localInstanceGroupsCollectionTable As DataTable = _InstanceGroupsCollectionTable

            If IsLogOut Then
                localInstanceGroupsCollectionTable = Nothing
                IsLogOut = False
            End If

            If IsNull(localInstanceGroupsCollectionTable) Then
                localInstanceGroupsCollectionTable = CreateInstanceGroupsCollectionTable()
            End If

            _InstanceGroupsCollectionTable = localInstanceGroupsCollectionTable

            Return localInstanceGroupsCollectionTable
        End Get
    End Property

    ''' <summary>
    ''' Obtains a DataTable containing string values for a given ID and culture.
    ''' </summary>
    ''' <param name="culture">The culture of the table.</param>
    ''' <param name="entity">The entity that contains the strings.</param>
    ''' <returns>A DataTable containing string values for a given ID and culture.</returns>
    ''' <remarks></remarks>
    Public Shared Function GetStrings(ByVal culture As Globalization.CultureInfo, _
        ByVal entity As GenericEntity) As DataTable
        If culture Is Nothing Then
            Throw New ArgumentNullException("culture")
        End If

        Dim stringsTable As DataTable = Nothing
        If Not entity Is Nothing Then

            Dim currentUser As UserEntity = UserEntity.CurrentUser
            Dim db As GenericDBManager = _
                GenericDBManager.CreateDBManager(CType(currentUser, GenericEntity).Name, currentUser.Password)

            db.CreateCommand("stp_Strings_GetStringsByEntity")
            db.AddParameter("EntityId", entity.Id)
            db.AddParameter("CultureName", culture.Name)
            stringsTable = db.ExecuteDataTable()
        End If

        Return stringsTable
    End Function


#Region " Data Retrieval "

    Public Shared Function UpdateCacheModified(ByVal newProperties As CommonDataSet) As DataSet
        Return Nothing
    End Function

    ''' <summary>
    ''' E.g. with the clock at 12:00 and a 10 minute gap, a chkTime of 11:50 counts as expired and
    ''' 11:51 does not.
    ''' </summary>
    Public Shared Function CheckDirty(ByVal chkTime As DateTime) As Boolean
        Dim expired As Boolean = False

        If DateTime.Now.AddMinutes(-PROPERTIES_CACHE_DirtyTimeGapMinutes) >= chkTime Then
            expired = True
        End If

        Return expired

    End Function

    ''' <summary>
    ''' Serializes the whole shared cache, every table included.
    ''' </summary>
    Public Shared Function GetCacheXml() As String
        Return Properties.GetXml
    End Function


    ''' <summary>
    ''' Saves a file on the Server.
    ''' </summary>
    ''' <param name="sourceFilePath"></param>
    ''' <param name="fullPathOnServer"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SaveFileOnServer(ByVal sourceFilePath As String, ByVal fullPathOnServer As String) As Boolean
        DataFileManager.SaveFile(sourceFilePath, fullPathOnServer)

        Return False
    End Function

    ''' <summary>
    ''' Loads a file from the Server.
    ''' </summary>
    ''' <param name="fullPathOnServer"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadFileFromServer(ByVal fullPathOnServer As String) As Object()
        Return DataFileManager.LoadFile(fullPathOnServer)
    End Function

    ''' <summary>
    ''' Timer callback: both provider branches fetch the changes, build the messages from the
    ''' differences before merging, merge into the cache and fire the messages afterwards; only the
    ''' WebService branch catches and discards exceptions, the SqlServer branch lets them propagate
    ''' to the timer.
    ''' </summary>
    Public Shared Sub WorkerCheckModifiedData(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs)
        If GenericDBManager.DBProvider = GenericDBManager.Provider.WebService Then
            Try
                Dim manager As CollectionManager
                Dim modifiedData As CommonDataSet
                Dim messages As DataTable
                Dim interpreter As MessageInterpreter
                Dim session As SessionManager = SessionManager.CurrentSession

                interpreter = MessageInterpreter.Interperter
                manager = New CollectionManager(interpreter)
                modifiedData = CacheAccessManager.CheckModifiedData(session, Nothing, Nothing, Nothing)
                messages = CreateModifiedMessages(modifiedData)
                Properties.Merge(modifiedData)
                interpreter.FireMessages(messages)
                manager.RemoveInterpreterMessageHandelr()
            Catch ex As Exception
            End Try
        End If

        If GenericDBManager.DBProvider = GenericDBManager.Provider.SqlServer Then
            Dim manager As CollectionManager
            Dim modifiedData As CommonDataSet
            Dim messages As DataTable
            Dim interpreter As MessageInterpreter
            Dim session As SessionManager = SessionManager.CurrentSession

            interpreter = MessageInterpreter.Interperter
            manager = New CollectionManager(interpreter)
            modifiedData = CacheAccessManager.CheckModifiedData(session, Nothing, Nothing, Nothing)
            messages = CreateModifiedMessages(modifiedData)
            Properties.Merge(modifiedData)
            interpreter.FireMessages(messages)
            manager.RemoveInterpreterMessageHandelr()
        End If
    End Sub

    Public Shared Sub WorkerCheckExpiredData(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs)
        Dim checkTime As DateTime
        Dim filter As FilterCondition
        Dim expiredRows() As DataRow
        Dim cs As CommonDataSet = GenericDBManager.Entities

        checkTime = DateTime.Now
        Dim gap As New TimeSpan(0, 0, 10)
        checkTime.Subtract(gap)

        Dim row As DataRow

        filter = New FilterCondition("CreationTimeStamp", _
            FilterCondition.EqualityCondition.LessThan, _
            FilterCondition.CreateStringArgument( _
                New String() {CStr(checkTime)}))

        expiredRows = cs.Tables("Info").Select(AsString(filter))

        For Each row In expiredRows
        Next
    End Sub

    ''' <summary>
    ''' Returns a copy of the cache schema holding only the Info and entity-type rows of entities in
    ''' the given group; entity types are found through the "InfoGroupsEntities" relation and table
    ''' names come from the type's enum name, matching EntityTableName.
    ''' </summary>
    Public Shared Function CreateFilteredDataSetFromGroup(ByVal groupId As String) As CommonDataSet
        Dim cs As CommonDataSet = Properties
        Dim infoTable As DataTable, entityTable As DataTable
        Dim tableName As String
        Dim entityType As GenericDBManager.EntityType
        Dim condition As FilterCondition
        Dim filteredSet As CommonDataSet = CType(Properties.Clone(), CommonDataSet)

        infoTable = cs.Tables("Info")

        Dim newEntityTable As DataTable, newInfoTable As DataTable
        Dim typeFilters As New Hashtable
        Dim groupsFilter As FilterCondition
        Dim groupRows() As DataRow
        Dim entityId As Integer
        Dim idFilter As FilterCondition
        Dim ids As ArrayList = Nothing
        Dim parentRows() As DataRow
        Dim filterString As String
        Dim selectedRows() As DataRow
        Dim typeFilter As FilterCondition
        Dim groupRow As DataRow, parentRow As DataRow
        Dim key As Object
        Dim infoRow As DataRow, entityRow As DataRow

        groupsFilter = New FilterCondition("GroupsId", _
            FilterCondition.EqualityCondition.Equal, _
            FilterCondition.CreateStringArgument( _
                New String() {groupId}))

        groupRows = cs.Tables("InfoGroups").Select(AsString(groupsFilter))

        For Each groupRow In groupRows
            parentRows = groupRow.GetParentRows("InfoGroupsEntities")

            For Each parentRow In parentRows
                ' The stored EntityTypeId text is numeric, which Enum.Parse accepts and maps to
                ' the enum member.
                entityType = CType([Enum].Parse(GetType(GenericDBManager.EntityType), _
                    CStr(parentRow.Item("EntityTypeId"))), GenericDBManager.EntityType)
                tableName = entityType.ToString()
                entityId = CInt(parentRow.Item("EntityId"))

                If typeFilters.ContainsKey(tableName) Then
                    typeFilter = CType(typeFilters(tableName)(0), FilterCondition)
                    ids = CType(typeFilters(tableName)(1), ArrayList)
                Else
                    typeFilter = New FilterCondition("EntityTypeId", _
                        FilterCondition.EqualityCondition.Equal, _
                        AsInteger(entityType))
                    ids = New ArrayList
                End If

                ids.Add(entityId)
                ' Ids are grouped per table, e.g. group members 3 and 8 of one type and 5 of
                ' another give two entries whose filters are EntityTypeId = type And EntityId In
                ' the listed ids.
                typeFilters(tableName) = New Object() {typeFilter, ids}
            Next
        Next

        For Each key In typeFilters.Keys
            entityTable = cs.Tables(AsString(key))
            newEntityTable = entityTable.Clone()
            newInfoTable = infoTable.Clone()

            typeFilter = CType(typeFilters(key)(0), FilterCondition)
            ids = CType(typeFilters(key)(1), ArrayList)

            If ids Is Nothing Then
                condition = typeFilter
            Else
                idFilter = New FilterCondition("EntityId", _
                    FilterCondition.EqualityCondition.In, _
                    ListToString(ids))
                condition = New FilterCondition(typeFilter, _
                    FilterCondition.LogicalCondition.And, _
                    idFilter)
            End If

            filterString = AsString(condition)

            selectedRows = infoTable.Select(AsString(filterString))
            For Each infoRow In selectedRows
                newInfoTable.Rows.Add(infoRow.ItemArray)
            Next

            selectedRows = entityTable.Select(AsString(filterString))
            For Each entityRow In selectedRows
                newEntityTable.Rows.Add(entityRow.ItemArray)
            Next

            ' preserveChanges is True and AddWithKey adds each table with its key on the first
            ' merge, so later merges of the same table combine by EntityId.
            filteredSet.Merge(newInfoTable, True, MissingSchemaAction.AddWithKey)
            filteredSet.Merge(newEntityTable, True, MissingSchemaAction.AddWithKey)
        Next

        Return filteredSet
    End Function

    ''' <summary>
    ''' For each group in the diff, compares the group's entity ids with the first collection
    ''' registered under that GroupId, e.g. collection {1,2,3} against group {2,3,4} gives added "4"
    ''' and removed "1" in one CollectionModified message; groups with no registered collection or
    ''' no differences yield no message.
    ''' </summary>
    Public Shared Function CreateModifiedMessages(ByVal diffDataset As DataSet) As DataTable
        Dim addedIds As String
        Dim arguments As ArrayList
        Dim collection As GenericEntityCollection
        Dim entity As GenericEntity
        Dim collectionRow As DataRow
        Dim collectionRows() As DataRow
        Dim collectionIds As Hashtable
        Dim childRows() As DataRow
        Dim childRow As DataRow
        Dim groupIds As Hashtable
        Dim groupId As String
        Dim groupRow As DataRow
        Dim groupRows As DataRowCollection
        Dim idText As String
        ' The result copies the diff's Messages schema, so the diff dataset must contain a
        ' Messages table.
        Dim messages As DataTable = diffDataset.Tables("Messages").Clone()

        idText = String.Empty
        addedIds = String.Empty
        Dim removedIds As String = String.Empty
        groupRows = diffDataset.Tables("Groups").Rows

        Dim filter As FilterCondition

        For Each groupRow In groupRows
            groupId = CStr(groupRow.Item("GroupsId"))
            childRows = groupRow.GetChildRows("GroupsInfoGroups")
            groupIds = CreateEntityIds(childRows, "EntityId")

            filter = New FilterCondition(INSTANCE_GROUP_COLLECTION_GroupId, _
                FilterCondition.EqualityCondition.Equal, _
                FilterCondition.CreateStringArgument( _
                    New String() {groupId}))

            collectionRows = InstanceGroupsCollectionTable.Select(AsString(filter))

            If collectionRows.Length > 0 Then
                collectionRow = collectionRows(0)
                collection = CType(collectionRow.Item(INSTANCE_GROUP_COLLECTION_Collection), GenericEntityCollection)
                collectionIds = CreateEntityIds(collection)

                addedIds = String.Empty
                removedIds = String.Empty

                For Each entity In collection
                    If Not groupIds.ContainsKey(entity.Id) Then
                        idText = CStr(entity.Id)
                        If IsEmpty(removedIds) Then
                            removedIds &= idText
                        Else
                            removedIds = removedIds & "," & idText
                        End If
                    End If
                Next

                For Each childRow In childRows
                    If Not collectionIds.ContainsKey(childRow.Item("EntityId")) Then
                        idText = AsString(childRow.Item("EntityId"))
                        If IsEmpty(addedIds) Then
                            addedIds &= idText
                        Else
                            addedIds = addedIds & "," & idText
                        End If
                    End If
                Next

                If Not IsEmpty(addedIds) Or Not IsEmpty(removedIds) Then
                    arguments = New ArrayList
                    arguments.Add(groupId)
                    arguments.Add(addedIds)
                    arguments.Add(removedIds)

                    GenericMessage.GenerateMessageRow(messages, _
                        GenericMessage.Messages.CollectionModified, _
                        "a collection was modified", _
                        arguments, _
                        String.Empty)
                End If
            End If
        Next

        Return messages
    End Function

    ''' <summary>
    ''' Returns the distinct ids as hashtable keys; duplicates collapse and CInt throws on a null
    ''' id.
    ''' </summary>
    Public Shared Function CreateEntityIds(ByVal rows() As DataRow, ByVal columnName As String) As Hashtable
        Dim ids As New Hashtable
        Dim entityId As Integer
        Dim row As DataRow

        For Each row In rows
            entityId = CInt(row.Item(columnName))
            If Not ids.ContainsKey(entityId) Then
                ids.Add(entityId, True)
            End If
        Next

        Return ids
    End Function

    ''' <summary>
    ''' Same set of distinct ids, taken from the entities' current Id, which follows any transaction
    ''' entity.
    ''' </summary>
    Public Shared Function CreateEntityIds(ByVal collection As GenericCollection) As Hashtable
        Dim entity As GenericEntity
        Dim ids As New Hashtable
        Dim entityId As Integer

        For Each entity In collection
            entityId = entity.Id
            If Not ids.ContainsKey(entityId) Then
                ids.Add(entityId, True)
            End If
        Next

        Return ids
    End Function

#End Region

#Region " Property Tables "

    ''' <summary>
    ''' The table is renamed before merging, and Merge with preserveChanges True keeps pending local
    ''' edits over incoming values for the same keys while adding missing tables and columns with
    ''' their key.
    ''' </summary>
    Protected Shared Sub SetPropertyTable(ByVal tableName As String, ByVal newTable As DataTable)
        If newTable Is Nothing Then
            Throw New ArgumentNullException("newTable")
        End If

        Dim cs As CommonDataSet = Properties
        newTable.TableName = tableName
        cs.Merge(newTable, True, MissingSchemaAction.AddWithKey)
    End Sub

    ''' <summary>
    ''' Returns Nothing for a table name the shared dataset does not contain.
    ''' </summary>
    Protected Shared Function GetPropertyTable(ByVal tableName As String) As DataTable
        Return Properties.Tables(tableName)
    End Function

    Protected Shared Function GetPropertyTable(ByVal entityType As GenericDBManager.EntityType) As DataTable
        Dim tableName As String = GetPropertyTableName(entityType)

        Return GetPropertyTable(tableName)
    End Function

    ''' <summary>
    ''' The enum member name is the table name; an undefined value gives Nothing.
    ''' </summary>
    Protected Shared Function GetPropertyTableName(ByVal entityType As GenericDBManager.EntityType) As String
        Return [Enum].GetName(GetType(GenericDBManager.EntityType), entityType)
    End Function

    Protected Shared Function ExistsPropertyTable(ByVal tableName As String) As Boolean
        Return Properties.Tables.Contains(tableName)
    End Function

#End Region

#Region " Instance Groups Collections "

    ''' <summary>
    ''' Parent and Collection hold object references in the table; the composite key allows one row
    ''' per instance id and collection name.
    ''' </summary>
    Private Shared Function CreateInstanceGroupsCollectionTable() As DataTable
        Dim column As DataColumn
        Dim keys() As DataColumn
        Dim table As New DataTable("InstanceGroupsCollectionTable")

        column = New DataColumn(INSTANCE_GROUP_COLLECTION_InstanceId, GetType(Integer))
        table.Columns.Add(column)

        column = New DataColumn(INSTANCE_GROUP_COLLECTION_CollectionName, GetType(String))
        table.Columns.Add(column)

        column = New DataColumn(INSTANCE_GROUP_COLLECTION_GroupId, GetType(String))
        table.Columns.Add(column)

        column = New DataColumn(INSTANCE_GROUP_COLLECTION_Parent, GetType(GenericEntity))
        table.Columns.Add(column)

        column = New DataColumn(INSTANCE_GROUP_COLLECTION_Collection, GetType(GenericEntityCollection))
        table.Columns.Add(column)

        keys = New DataColumn() { _
            table.Columns(INSTANCE_GROUP_COLLECTION_InstanceId), _
            table.Columns(INSTANCE_GROUP_COLLECTION_CollectionName)}

        table.PrimaryKey = keys

        Return table
    End Function

    ''' <summary>
    ''' Every read increments the shared counter, so reading it twice uses two numbers; entity
    ''' instances and collection rows without an owner draw from the same sequence.
    ''' </summary>
    Private Shared ReadOnly Property NextNewInstanceId() As Integer
        Get
            _NextInstanceId += 1
            Return _NextInstanceId
        End Get
    End Property

    Friend Shared Function IsCollectionRetrieved(ByVal collectionName As String, ByVal instance As GenericEntity) As Boolean
        Dim rows() As DataRow = FindEntityCollectionRows(collectionName, instance)

        Return rows.Length > 0
    End Function

    ''' <summary>
    ''' Builds a name filter only when a name is given and an instance filter only when an instance
    ''' is given, then joins them with And; a missing part is passed on as Nothing.
    ''' </summary>
    Friend Shared Function FindEntityCollectionRows(ByVal collectionName As String, ByVal instance As GenericEntity) As DataRow()
        Dim nameFilter As FilterCondition
        Dim table As DataTable = InstanceGroupsCollectionTable
        Dim filter As FilterCondition = Nothing
        nameFilter = Nothing
        Dim hasInstance As Boolean
        Dim instanceFilter As FilterCondition = Nothing
        hasInstance = Not IsNull(instance)

        Dim instanceIdValue As Object
        Dim filterString As String
        Dim rows() As DataRow

        If Not IsEmpty(collectionName) Then
            nameFilter = New FilterCondition(INSTANCE_GROUP_COLLECTION_CollectionName, _
                FilterCondition.EqualityCondition.Equal, _
                FilterCondition.CreateStringArgument( _
                    New String() {collectionName}))
        End If

        instanceIdValue = DBNull.Value
        If hasInstance Then
            instanceIdValue = instance.InstanceId
        End If

        If hasInstance Then
            instanceFilter = New FilterCondition(INSTANCE_GROUP_COLLECTION_InstanceId, _
                FilterCondition.EqualityCondition.Equal, _
                instanceIdValue)
        End If

        filter = New FilterCondition(nameFilter, _
            FilterCondition.LogicalCondition.And, _
            instanceFilter)

        filterString = AsString(filter)
        rows = table.Select(filterString)

        Return rows
    End Function

    ''' <summary>
    ''' Takes the first matching row's collection; Nothing when no row matches.
    ''' </summary>
    Friend Shared Function GetEntityCollection(ByVal collectionName As String, Optional ByVal instance As GenericEntity = Nothing) As GenericEntityCollection
        Dim collection As GenericEntityCollection = Nothing
        Dim rows() As DataRow = FindEntityCollectionRows(collectionName, instance)

        If rows.Length >= 1 Then
            Dim row As DataRow = rows(0)
            collection = CType(row.Item(INSTANCE_GROUP_COLLECTION_Collection), GenericEntityCollection)
        End If

        Return collection
    End Function

    ''' <summary>
    ''' Existing rows are updated or removed when no instance is given or the row's Parent has the
    ''' instance's Id; rows with no Parent are skipped when an instance is given. With no matching
    ''' row a new one is added unless removing; an ownerless collection gets a new number from the
    ''' instance counter as its InstanceId.
    ''' </summary>
    Friend Shared Sub SetEntityCollection(ByVal collectionName As String, ByVal collection As GenericEntityCollection, Optional ByVal instance As GenericEntity = Nothing)
        Dim hasInstance As Boolean = Not IsNull(instance)
        Dim instanceIdValue As Object = DBNull.Value

        If hasInstance Then
            instanceIdValue = instance.InstanceId
        End If

        Dim isRemoving As Boolean
        Dim parentId As Integer
        Dim rows() As DataRow = FindEntityCollectionRows(collectionName, instance)
        isRemoving = IsNull(collection)

        Dim instanceEntityId As Integer
        Dim hasParent As Boolean
        Dim parentValue As Object
        Dim row As DataRow
        Dim table As DataTable
        Dim newRow As DataRow

        If rows.Length > 0 Then
            instanceEntityId = 0
            If hasInstance Then
                instanceEntityId = instance.Id
            End If

            For Each row In rows
                parentId = 0
                parentValue = row.Item(INSTANCE_GROUP_COLLECTION_Parent)

                hasParent = Not IsNull(parentValue) AndAlso hasInstance

                If hasParent Then
                    parentId = AsInteger(CType(parentValue, GenericEntity).Id)
                End If

                If Not hasInstance OrElse (hasParent AndAlso parentId = instanceEntityId) Then
                    If isRemoving Then
                        row.Table.Rows.Remove(row)
                    Else
                        row.Item(INSTANCE_GROUP_COLLECTION_Collection) = collection
                        ' The collection's Id becomes the GroupId that CreateModifiedMessages uses
                        ' to match server groups to registered collections.
                        row.Item(INSTANCE_GROUP_COLLECTION_GroupId) = collection.Id
                        row.Item(INSTANCE_GROUP_COLLECTION_Parent) = instance
                        collection.Name = collectionName
                    End If
                End If
            Next

        ElseIf Not isRemoving Then
            If Not hasInstance Then
                instanceIdValue = NextNewInstanceId
            End If

            table = InstanceGroupsCollectionTable
            newRow = table.NewRow()
            newRow.Item(INSTANCE_GROUP_COLLECTION_Collection) = collection
            newRow.Item(INSTANCE_GROUP_COLLECTION_GroupId) = collection.Id
            newRow.Item(INSTANCE_GROUP_COLLECTION_Parent) = instance
            newRow.Item(INSTANCE_GROUP_COLLECTION_CollectionName) = collectionName
            newRow.Item(INSTANCE_GROUP_COLLECTION_InstanceId) = instanceIdValue
            table.Rows.Add(newRow)

            collection.Name = collectionName
        End If
    End Sub

#End Region

End Class
