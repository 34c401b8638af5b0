' Abstract data-access base that answers stored-procedure calls, either from one entity cache
' shared by the whole process (Entities, built from the Entities.xsd schema) or by asking a
' provider subclass to run the query. A caller builds a command with CreateCommand and
' AddParameter, then calls ExecuteDataSet. FindCommand recognises an earlier identical call by
' procedure name plus every parameter name and value, and a clean hit is rebuilt from the cache by
' CreateFilteredDataSet. On a miss or forced read, ExecuteDataSetInternal queries; in server mode,
' SqlServerDBManager results are re-keyed by ProcessPropertiesPrepareForMerge into command, group
' and entity tables, and the result is merged into the cache under a SyncLock on it. CanExecute
' and a shared 3-second timer throttle concurrent commands through DBCommandSwitcher's channels
' and queue, and a result carrying a Queued message is retried after two seconds.
Imports Obtavo.Common

Public MustInherit Class GenericDBManager
    Inherits GenericDataManager

    ''' <summary>
    ''' Appended directly to the SchemasPath setting in GetSchemaPath to locate the cache schema
    ''' file.
    ''' </summary>
    Private Const SCHEMA_Entities As String = "Entities.xsd"
    ''' <summary>
    ''' Timeout used by every ExecuteDataSet overload that takes none, and by queued commands the
    ''' timer runs again.
    ''' </summary>
    Private Const COMMAND_DefaultTimeout As Integer = 600

    ''' <summary>
    ''' Positions in the ArrayList that CanExecute builds (command, session, state, in that Add
    ''' order) and ExecuteQueTimer_Elapsed reads back; the two must stay in step.
    ''' </summary>
    Private Const COMMANDANDSESSIONLIST_CommandArg As Integer = 0
    Private Const COMMANDANDSESSIONLIST_SessionArg As Integer = 1
    Private Const COMMANDANDSESSIONLIST_StateArg As Integer = 2

    ''' <summary>
    ''' Messages table of the cache schema; ExecuteDataSet looks in it for rows whose MessageTypeId
    ''' is Queued to decide on a retry.
    ''' </summary>
    Public Const ENTITIES_MESSAGES As String = "Messages"
    Public Const ENTITIES_MESSAGES_Description As String = "Description"
    Public Const ENTITIES_MESSAGES_MessageTypeId As String = "MessageTypeId"
    Public Const ENTITIES_MESSAGES_Args As String = "Args"

    ''' <summary>
    ''' Info is the table holding one row per entity keyed by EntityId; relation names are built by
    ''' prefixing it, e.g. "Info" &amp; "ItemEntity" gives "InfoItemEntity", and "Info" &amp; "Info"
    ''' &amp; "Commands" gives "InfoInfoCommands".
    ''' </summary>
    Public Const ENTITIES_Common As String = "Info"
    Public Const ENTITIES_COMMON_EntityId As String = "EntityId"
    Public Const ENTITIES_COMMON_EntityTypeId As String = "EntityTypeId"
    Public Const ENTITIES_COMMON_DescriptionStringId As String = "DescriptionStringId"
    Public Const ENTITIES_COMMON_OwnerId As String = "OwnerId"
    Public Const ENTITIES_COMMON_ManagerId As String = "ManagerId"
    Public Const ENTITIES_COMMON_CounterId As String = "CounterId"
    Public Const ENTITIES_COMMON_Number As String = "Number"

    ''' <summary>
    ''' Bookkeeping columns; for IsCacheModifiedElsewhere, IsLockedForUpdate and Dirty an empty
    ''' string means the flag is not set, and IsDirtyCommand treats any non-empty value as dirty.
    ''' </summary>
    Public Const ENTITIES_CACHE_CreationTimeStamp As String = "CreationTimeStamp"
    Public Const ENTITIES_CACHE_RetrievedTimeStamp As String = "RetrievedTimeStamp"
    Public Const ENTITIES_CACHE_AccessedTimeStamp As String = "AccessedTimeStamp"
    Public Const ENTITIES_CACHE_IsCacheModifiedElsewhere As String = "IsCacheModifiedElsewhere"
    Public Const ENTITIES_CACHE_IsLockedForUpdate As String = "IsLockedForUpdate"
    Public Const ENTITIES_CACHE_Modified As String = "Modified"
    Public Const ENTITIES_CACHE_Dirty As String = "Dirty"

    ''' <summary>
    ''' SessionsCommand rows link a session to a cached command; AddSessionCommand finds them by the
    ''' key pair (SessionId, CommandId) in that order.
    ''' </summary>
    Public Const ENTITIES_SESSION_Sessions As String = "Sessions"
    Public Const ENTITIES_SESSION_SessionId As String = "SessionId"
    Public Const ENTITIES_SESSION_UserName As String = "UserName"
    Public Const ENTITIES_SESSION_UserId As String = "UserId"
    Public Const ENTITIES_SESSION_OwnerId As String = "OwnerId"
    Public Const ENTITIES_SESSION_MachineIP As String = "MachineIP"
    Public Const ENTITIES_SESSION_IssueDateTime As String = "IssueDateTime"
    Public Const ENTITIES_SESSION_ClientComputerName As String = "ClientComputerName"
    Public Const ENTITIES_SESSION_SessionsCommand As String = "SessionsCommand"

    ''' <summary>
    ''' Each entity table in a command's result becomes one group: GroupsCommands links command and
    ''' group with a Sequence starting at 1, and InfoGroups links each entity to its group.
    ''' </summary>
    Public Const ENTITIES_COLLECTIONS_Groups As String = "Groups"
    Public Const ENTITIES_COLLECTIONS_InfoGroups As String = "InfoGroups"
    Public Const ENTITIES_COLLECTIONS_GroupsId As String = "GroupsId"
    Public Const ENTITIES_COLLECTIONS_ParentId As String = "ParentId"
    Public Const ENTITIES_COLLECTIONS_Sequence As String = "Sequence"
    ''' <summary>
    ''' Several constants in different groups hold the same column name string, so they address the
    ''' same column in whichever table has it.
    ''' </summary>
    Public Const ENTITIES_COLLECTIONS_RetrievedTimeStamp As String = "RetrievedTimeStamp"
    Public Const ENTITIES_COLLECTIONS_CreationTimeStamp As String = "CreationTimeStamp"
    Public Const ENTITIES_COLLECTIONS_IsCacheModifiedElsewhere As String = "IsCacheModifiedElsewhere"
    Public Const ENTITIES_COLLECTIONS_IsLockedForUpdate As String = "IsLockedForUpdate"
    Public Const ENTITIES_TABLES_GroupsCommands As String = "GroupsCommands"
    Public Const ENTITIES_TABLES_CommandParameters As String = "CommandParameters"
    Public Const ENTITIES_COLLECTIONS_InfoGroupsEntities As String = "InfoGroupsEntities"

    ''' <summary>
    ''' Commands rows are keyed by a GUID string CommandId; CommandParameters rows keep each
    ''' parameter's name and value as strings, the form FindCommand compares.
    ''' </summary>
    Public Const ENTITIES_COMMANDS_Commands As String = "Commands"
    Public Const ENTITIES_COMMANDS_CommandId As String = "CommandId"
    Public Const ENTITIES_COMMANDS_CommandName As String = "CommandName"
    Protected Const ENTITIES_COMMANDS_GroupsCommands As String = "GroupsCommands"
    Public Const ENTITIES_COMMANDS_CommandParameters As String = "CommandParameters"
    Public Const ENTITIES_COMMANDS_ParameterName As String = "ParameterName"
    Public Const ENTITIES_COMMANDS_ParameterValue As String = "ParameterValue"
    Public Const ENTITIES_COMMANDS_ParameterId As String = "ParameterId"
    Public Const ENTITIES_COMMANDS_RetrievedTimeStamp As String = "RetrievedTimeStamp"
    Public Const ENTITIES_COMMANDS_CreationTimeStamp As String = "CreationTimeStamp"
    Public Const ENTITIES_COMMANDS_IsCacheModifiedElsewhere As String = "IsCacheModifiedElsewhere"
    Public Const ENTITIES_COMMANDS_IsLockedForUpdate As String = "IsLockedForUpdate"
    ''' <summary>
    ''' Per-instance command and connection; ToggleConnectionState discards the connection on every
    ''' close and makes a new one on the next open.
    ''' </summary>
    Private _Command As System.Data.IDbCommand
    Private _Connection As System.Data.IDbConnection

    ' Login credentials
    Private _UserId As String
    ''' <summary>
    ''' Filled by SetAuthentication, which CreateDBManager calls with the shared defaults or
    ''' explicit credentials.
    ''' </summary>
    Private _Password As String

    ''' <summary>
    ''' FindCommand stores the id of its last match here.
    ''' </summary>
    Private _CommandId As String = Nothing

    ''' <summary>
    ''' Defaults set by SetDefaultAuthentication and copied into every manager the parameterless
    ''' CreateDBManager builds.
    ''' </summary>
    Private Shared _SharedUserId As String
    Private Shared _SharedPassword As String

    ''' <summary>
    ''' Set by CreateDBManager to the kind of the last manager it built; it holds 0, which names no
    ''' member, before the first call.
    ''' </summary>
    Private Shared _Provider As Provider

    ''' <summary>
    ''' Cached SchemasPath setting, read once by GetSchemaPath.
    ''' </summary>
    Private Shared _RootSchemaPath As String
    ''' <summary>
    ''' Process-wide cache shared by all instances and threads, and the object the SyncLock blocks
    ''' lock on; _CommonDataSetTemplate is the schema parsed once, which CreateEntityDataSet clones.
    ''' </summary>
    Private Shared _Entities As CommonDataSet
    Private Shared _CommonDataSetTemplate As CommonDataSet

    ''' <summary>
    ''' Provider-specific query; its result is what ExecuteDataSet post-processes and merges into
    ''' the cache.
    ''' </summary>
    Protected MustOverride Function ExecuteDataSetInternal(ByVal timeout As Integer, ByVal state As ExecuteState, ByVal schemaPath As String) As CommonDataSet

    ''' <summary>
    ''' Factories called by InitializeConnection, InitializeCommand and AddParameter, so each
    ''' subclass decides the concrete ADO.NET types.
    ''' </summary>
    Protected MustOverride Function MakeConnection() As System.Data.IDbConnection
    Protected MustOverride Function MakeCommand() As System.Data.IDbCommand
    Protected MustOverride Function MakeParameter(ByVal name As String, ByVal value As Object, ByVal dbDataType As System.Data.DbType, ByVal direction As System.Data.ParameterDirection) As System.Data.IDbDataParameter
    Protected MustOverride Function MakeAdapter() As System.Data.IDbDataAdapter

    ''' <summary>
    ''' Starts signalled, so the first WaitOne passes; each WaitOne resets it, letting one timer
    ''' thread at a time dequeue.
    ''' </summary>
    Private Shared _LockCanExecute As New System.Threading.AutoResetEvent(True)
    ''' <summary>
    ''' A single 3000 ms timer for all instances; System.Timers.Timer raises Elapsed on thread-pool
    ''' threads, so the handler runs off the caller's thread.
    ''' </summary>
    Private Shared ExecuteQueTimer As System.Timers.Timer = New System.Timers.Timer(3000)

    ''' <summary>
    ''' Member names double as cache table names and as suffixes of the Info relations, and values
    ''' must equal the EntityTypeId column; renaming a member breaks those lookups, while gaps in
    ''' the numbering are harmless.
    ''' </summary>
    Public Enum EntityType As Integer
        None = 0
        UserEntity = 1
        RoleEntity = 2
        ModuleEntity = 3
        OwnerEntity = 4
        WorkOrderEntity = 6
        ContactEntity = 7
        ItemEntity = 9
        RatioEntity = 10
        CategoryEntity = 11
        WarehouseEntity = 13
        AssetEntity = 15
        IdentityEntity = 16
        ManagerEntity = 17
        AddressEntity = 18
        LocationEntity = 22
        ServiceEntity = 23
        WorkOrderEntryEntity = 25
        WorkOrderItemEntity = 26
        ReportEntity = 27
        ReportTypeEntity = 28
        ReferenceEntity = 29
        CycleCountingEntity = 30
        ShippingReferenceEntity = 31
        ConfigurationEntity = 32
        ReportTemplateEntity = 34
        ManufacturerEntity = 35
        AssetTypeEntity = 36
        PackageTypeEntity = 37
        WizardEntity = 38
        WizardStepEntity = 39
        WizardChoiceEntity = 40
        WizardChoiceOptionEntity = 41
        WizardStateEntity = 42
        WizardStateTypeEntity = 43
        ReferenceTypeEntity = 44
        CycleCountingStatusEntity = 46
        LengthUnitEntity = 47
        LocationTypeEntity = 48
        ServiceTypeEntity = 50
        ShipmentClassEntity = 51
        ShippingMethodEntity = 52
        StatusTypeEntity = 53
        WeightUnitEntity = 54
        CountryEntity = 56
        CultureEntity = 57
        DateRangeEntity = 58
        PriceListEntity = 59
        CurrencyEntity = 60
        ColorEntity = 61
        PriceEntity = 62
        AddressAttentionEntity = 63
        PaymentMethodEntity = 65
        PropertyEntity = 66
        PropertyValueEntity = 67
        PropertySetEntity = 68
        PriceListItemEntity = 69
        StateEntity = 70
        CounterEntity = 71
        CounterTypeEntity = 72
        DescriptionEntity = 73
        Contact_System = 74
    End Enum

    ''' <summary>
    ''' Only three bits exist; every other member is an alias with the same value, so code cannot
    ''' tell Read from Flat (both 1) or Refresh from Search (both 5). CanExecute and the queue timer
    ''' test for exactly 1.
    ''' </summary>
    <Flags()> Public Enum ExecuteState As Integer
        AllowCache = 1
        WithoutSchema = 2
        ForceDb = 4
        ' Names the callers give a plain read through the cache.
        Read = AllowCache
        [ReadOnly] = AllowCache
        Initial = AllowCache
        Completed = AllowCache
        ForSearch = AllowCache
        ForPreLoad = AllowCache
        All = AllowCache
        Flat = AllowCache
        KeepOpen = AllowCache
        KEEP_OPEN = AllowCache
        CloseConnection = AllowCache
        FillOutputParameters = AllowCache
        DoNotMergeSchemaToDataSet = AllowCache
        ' Names the callers give a read that always queries.
        Refresh = ForceDb Or AllowCache
        Enforce = ForceDb Or AllowCache
        ' The users, roles and accounts read for editing (UserEntity) are always read again.
        Config = ForceDb Or AllowCache
        Masterdata = ForceDb Or AllowCache
        ' The account's ratios (OwnerEntity.Ratios) are queried at every read, so a new item is offered at once.
        Load = ForceDb Or AllowCache
        ' The account's items by balance (OwnerEntity.GetInventoryItems) are queried at every call, so stock a post wrote is read.
        Search = ForceDb Or AllowCache
    End Enum

    ''' <summary>
    ''' SqlServer and WebService are aliases of values 1 and 3, so either spelling stores the same
    ''' value in _Provider.
    ''' </summary>
    Public Enum Provider As Integer
        SqlServerDBManager = 1
        AccessDBManager = 2
        WebServiceDBManager = 3
        SqlServer = SqlServerDBManager
        WebService = WebServiceDBManager
    End Enum

    ''' <summary>
    ''' The timer is shared, so each construction attaches this instance's handler to the one timer
    ''' and starts it; Start on a running timer has no further effect.
    ''' </summary>
    Protected Sub New()
        ' Start the timer for polling the dbcommand que
        AddHandler ExecuteQueTimer.Elapsed, AddressOf ExecuteQueTimer_Elapsed
        ExecuteQueTimer.Start()
    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor first, so the timer is hooked before the command is
    ''' built.
    ''' </summary>
    Protected Sub New(ByVal commandName As String)
        Me.New()
        CreateCommand(commandName)
    End Sub

    Protected Property UserId() As String
        Get
            Return _UserId
        End Get
        Set(ByVal Value As String)
            _UserId = Value
        End Set
    End Property

    Protected Property Password() As String
        Get
            Return _Password
        End Get
        Set(ByVal Value As String)
            _Password = Value
        End Set
    End Property

    Protected Property Command() As System.Data.IDbCommand
        Get
            Return _Command
        End Get
        Set(ByVal Value As System.Data.IDbCommand)
            _Command = Value
        End Set
    End Property

    ''' <summary>
    ''' ToggleConnectionState sets this to a new connection on open and to Nothing on close.
    ''' </summary>
    Protected Property Connection() As System.Data.IDbConnection
        Get
            Return _Connection
        End Get
        Set(ByVal Value As System.Data.IDbConnection)
            _Connection = Value
        End Set
    End Property

    ''' <summary>
    ''' Fixed defaults handed to GenericDataManager: local machine, port 80, a service URL holding a
    ''' machine-name token, and the setting name.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultMachineName() As String
        Get
            Return "localhost"
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultPort() As String
        Get
            Return "80"
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultUrl() As String
        Get
            Return "http://%%DBMACHINENAME%%/Obtavo/DataAccessService.asmx"
        End Get
    End Property

    Protected Overrides ReadOnly Property SettingName() As String
        Get
            Return "DataAccessServiceUrl"
        End Get
    End Property

    ''' <summary>
    ''' When FindCommand finds the command, the cache already holds its entities and the filter is
    ''' applied there; only presence is checked, not the Dirty flag. Otherwise the command is first
    ''' run with state 5 (ForceDb Or AllowCache, the value of Refresh), which merges its result into
    ''' the cache, and then the same filter picks from it.
    ''' </summary>
    Public Function ExecuteDataSet(ByVal filter As FilterCondition) As CommonDataSet
        Dim session As SessionManager = SessionManager.CurrentSession
        If Not Basic.IsEmpty(FindCommand(Command)) Then
            Return ExecuteDataSetFilter(filter)
        Else
            ' Execute the dataset first
            ' Make sure Execute is only called for the Server
            ExecuteDataSet(COMMAND_DefaultTimeout, CType(CType(ExecuteState.ForceDb, Integer) Or CType(ExecuteState.AllowCache, Integer), ExecuteState))
            ' The result is now in the cache; the filter picks its entities there, as for a cached command.
            ExecuteDataSet = ExecuteDataSetFilter(filter)

            If SessionManager.CurrentAccessMode <> SessionManager.SessionAccessMode.Client Then ' Uses FlushCache instead
            End If

        End If
    End Function

    ''' <summary>
    ''' The shorter overloads fill in the 600 default timeout, AllowCache, the current session and
    ''' no schema path, and all end in the four-argument form below.
    ''' </summary>
    Public Function ExecuteDataSet() As CommonDataSet
        Return ExecuteDataSet(COMMAND_DefaultTimeout, ExecuteState.AllowCache)
    End Function

    Public Function ExecuteDataSet(ByVal state As ExecuteState) As CommonDataSet
        Return ExecuteDataSet(COMMAND_DefaultTimeout, state)
    End Function

    Public Function ExecuteDataSet(ByVal timeout As Integer, ByVal state As ExecuteState) As CommonDataSet
        Return ExecuteDataSet(timeout, state, Nothing)
    End Function

    Public Function ExecuteDataSet(ByVal session As SessionManager, ByVal timeout As Integer, ByVal state As ExecuteState) As CommonDataSet
        Return ExecuteDataSet(session, timeout, state, Nothing)
    End Function

    Public Function ExecuteDataSet(ByVal timeout As Integer, ByVal state As ExecuteState, ByVal schemaPath As String) As CommonDataSet
        Return ExecuteDataSet(Nothing, timeout, state, schemaPath)
    End Function

    ''' <summary>
    ''' Looks in the cache first when state allows it, queries when there is no clean hit or ForceDb
    ''' is set, retries while the result carries a Queued message, and finally merges entity results
    ''' into the shared cache. Example: state 1 with a clean cached command returns a rebuilt copy
    ''' without a query; state 5 skips the lookup and always queries.
    ''' </summary>
    Public Function ExecuteDataSet(ByVal session As SessionManager, ByVal timeout As Integer, ByVal state As ExecuteState, ByVal schemaPath As String) As CommonDataSet
        ' A Nothing session falls back to the current one, which the session-command bookkeeping
        ' below needs.
        If session Is Nothing Then
            session = SessionManager.CurrentSession
        End If

        Dim commandId As String

        ' Starting from Nothing makes the IsEmpty test below trigger a query whenever the cache
        ' gave no answer.
        ExecuteDataSet = Nothing

        ' The cache's reads and writes here take turns with another thread's merge (SyncLock below): a worker's read
        ' met the UI thread's merge and failed, and the pane's swallowed retrieve left its lists empty.
        If Basic.IsInMask(state, ExecuteState.AllowCache) AndAlso Not Basic.IsInMask(state, ExecuteState.ForceDb) Then

            ' Search if the current request has already been made
            SyncLock Entities
                ' The cache lookup only runs for state values with AllowCache and without ForceDb,
                ' e.g. 1 but not 5.
                commandId = FindCommand(Command)
                If Not Basic.IsEmpty(commandId) Then
                    ' A cached but dirty command falls through to a query; since state lacks
                    ' ForceDb, the merge below keeps the cache's unsaved edits.
                    If Not Me.IsDirtyCommand(commandId) Then
                        ' withDiff False copies the parameter rows too and stamps the session's
                        ' command links in the shared cache with this request's time.
                        ExecuteDataSet = CreateFilteredDataSet(commandId, session, False)
                    End If
                End If
            End SyncLock
        End If

        ' Runs the subclass query when the cache gave nothing or ForceDb demands fresh data.
        If Basic.IsEmpty(ExecuteDataSet) OrElse Basic.IsInMask(state, ExecuteState.ForceDb) Then
            ExecuteDataSet = ExecuteDataSetInternal(timeout, state, schemaPath)
            ' In client mode the raw result is returned unprocessed; server mode re-keys it and,
            ' for SqlServerDBManager, adds command and group rows before the merge.
            If SessionManager.CurrentAccessMode <> SessionManager.SessionAccessMode.Client Then ' Uses FlushCache instead
                SyncLock Entities
                    ExecuteDataSet = ProcessEntities(ExecuteDataSet, session, state, Command)
                End SyncLock
            End If
        End If

        ' A dataset cloned from the cache schema, as CreateMessageDataset builds, always passes
        ' because its Info table has both EntityId and EntityTypeId, so message-only results reach
        ' the Queued check.
        If IsEntityData(ExecuteDataSet) Then
            ' Matches the rows a throttled command gets back (see CanExecute) instead of data.
            Dim filter As New FilterCondition(ENTITIES_MESSAGES_MessageTypeId, FilterCondition.EqualityCondition.EqualTo, GenericMessage.Messages.Queued)
            Dim messageSelectCriteria = Basic.AsString(filter)
            Dim results = ExecuteDataSet.Tables(ENTITIES_MESSAGES).Select(messageSelectCriteria)

            ' Each retry waits two seconds and repeats the whole method, cache lookup included,
            ' until a result carries no Queued message.
            If results.Length > 0 Then
                System.Threading.Thread.Sleep(2000)
                ExecuteDataSet = Me.ExecuteDataSet(session, timeout, state, schemaPath)
            Else
                ' WithoutSchema results are returned as they are and never touch the cache.
                If Not Basic.IsInMask(state, ExecuteState.WithoutSchema) Then
                    ' Cache modifications
                    Dim currentCache = Me.Entities
                    ' In client mode pending changes are committed before the merge; AcceptChanges
                    ' turns every row Unchanged and drops Deleted ones.
                    If SessionManager.CurrentAccessMode = SessionManager.SessionAccessMode.Client Then
                        SyncLock currentCache
                            currentCache.AcceptChanges()
                        End SyncLock
                    End If
                    ' Nothing in this method sets it back, so the shared cache stays without
                    ' constraint checks afterwards.
                    currentCache.EnforceConstraints = False ' Added to prevent problems with messures being null.
                    ' AddWithKey adds any tables or columns the result has and the cache
                    ' lacks, together with their primary keys, so later Rows.Find calls on
                    ' them work.
                    ' A read the cache could have answered (a dirty command read again) keeps, as a
                    ' cache hit would, the unsaved changes of the entities it brings; ForceDb
                    ' replaces them.
                    ' A pane's worker merges here while the UI thread may read the cache in a pane's bind
                    ' (GenericPane.InvokeBind): the two take turns on the cache.
                    SyncLock currentCache
                        ' Parallel lists: edited row i and a copy of its current values taken
                        ' before the merge.
                        Dim editedRows As New List(Of System.Data.DataRow), editedValues As New List(Of Object())
                        ' Only tables present in both the result and the cache and carrying
                        ' EntityId are scanned, so edits elsewhere are neither saved nor
                        ' disturbed.
                        If Not Basic.IsInMask(state, ExecuteState.ForceDb) Then
                            For Each table As System.Data.DataTable In ExecuteDataSet.Tables
                                If table.Columns.Contains(ENTITIES_COMMON_EntityId) AndAlso currentCache.Tables.Contains(table.TableName) Then
                                    editedRows.AddRange(currentCache.Tables(table.TableName).Select(Nothing, Nothing, System.Data.DataViewRowState.ModifiedCurrent))
                                End If
                            Next
                            ' ItemArray returns a fresh array of the row's current values, so the
                            ' copy survives the merge overwriting the row.
                            editedRows.ForEach(Sub(row) editedValues.Add(row.ItemArray))
                        End If
                        ' preserveChanges False lets incoming values replace the current values of
                        ' rows with the same key; AddWithKey brings in unknown tables and columns
                        ' with their keys.
                        currentCache.Merge(ExecuteDataSet, False, System.Data.MissingSchemaAction.AddWithKey)
                        ' Example: a cached price edited from 10 to 12 and fetched again as 11
                        ' reads 11 after the merge and 12 after this loop, because the saved
                        ' reference is the same row the merge updated.
                        For i As Integer = 0 To editedRows.Count - 1
                            editedRows(i).ItemArray = editedValues(i)
                        Next
                        ' Server mode only: records that this session used the command, which
                        ' needs a non-null SessionId for the SessionsCommand key.
                        If SessionManager.CurrentAccessMode <> SessionManager.SessionAccessMode.Client AndAlso session.SessionId IsNot Nothing Then
                            AddSessionCommand(session)
                        End If
                    End SyncLock
                End If

            End If


        End If

    End Function

    Public Function ExecuteDataTable() As System.Data.DataTable
        Return ExecuteDataTable(ExecuteState.AllowCache)
    End Function

    ''' <summary>
    ''' Returns the first result table, or Nothing when the result has no tables; with AllowCache
    ''' alone the table may come from the cache.
    ''' </summary>
    Public Function ExecuteDataTable(ByVal state As ExecuteState) As System.Data.DataTable
        Dim dataSet As CommonDataSet = ExecuteDataSet(state)
        ExecuteDataTable = Nothing
        If dataSet.Tables.Count > 0 Then
            ExecuteDataTable = dataSet.Tables(0)
        End If
    End Function

    ''' <summary>
    ''' Needs a command from CreateCommand first; opens a connection, runs the command and closes it
    ''' again whatever happens.
    ''' </summary>
    Public Overridable Function ExecuteScalar() As Object
        Dim scalar As Object = Nothing
        If Command Is Nothing Then
            Throw New Exception("Command does not yet exist!")
        End If
        ' Holding the exception lets Finally close and discard the connection before the error
        ' reaches the caller, after a network message has been raised.
        Dim exception As Exception = Nothing
        Try
            Me.ToggleConnectionState(ConnectionState.Open)
            scalar = Command.ExecuteScalar()
        Catch ex As Exception
            FireNetWorkMessage("A problem with the server occured please close the wimsmart apllication.", ex)
            exception = ex
        Finally
            Me.ToggleConnectionState(ConnectionState.Closed)
        End Try

        If Not exception Is Nothing Then
            Throw exception
        End If
        Return scalar
    End Function

    ''' <summary>
    ''' Like ExecuteScalar, but a successful call also marks the session's cache dirty, so later
    ''' reads of affected commands query again.
    ''' </summary>
    Public Overridable Function ExecuteNonQuery() As Integer

        Dim rowsAffected As Integer = 0
        If Command Is Nothing Then
            Throw New Exception("Command does not yet exist!")
        End If
        Dim exception As Exception = Nothing
        Try
            Me.ToggleConnectionState(ConnectionState.Open)
            rowsAffected = Command.ExecuteNonQuery()
            ' Placed after the call inside Try, so a failing command marks nothing dirty.
            CacheAccessManager.CacheManager.MarkDirty(SessionManager.CurrentSession)
        Catch ex As Exception
            exception = ex
            FireNetWorkMessage("A problem with the server occured please close the wimsmart apllication.", ex)
        Finally
            Me.ToggleConnectionState(ConnectionState.Closed)
        End Try

        If Not exception Is Nothing Then
            Throw exception
        End If

        Return rowsAffected

    End Function

    ''' <summary>
    ''' Concatenates the first column of every row of the first result table in row order; an empty
    ''' result gives an empty string. It reads through the cache like ExecuteDataSet().
    ''' </summary>
    Public Function ExecuteXml() As String
        Dim ds As CommonDataSet = ExecuteDataSet()
        ExecuteXml = String.Empty
        If ds.Tables.Count > 0 Then
            Dim dt As System.Data.DataTable = ds.Tables(0)
            Dim sm As New StringManager
            For Each dr As System.Data.DataRow In dt.Rows
                sm.Append(dr.Item(0).ToString)
            Next
            ExecuteXml = sm.ToString
        End If
    End Function

    ''' <summary>
    ''' Only stores the credentials; connection creation is left to the subclass's MakeConnection.
    ''' </summary>
    Public Sub SetAuthentication(ByVal userId As String, ByVal password As String)
        Me._UserId = userId
        Me._Password = password
    End Sub

    ''' <summary>
    ''' Rebuilds the command on this manager's own connection. Output and InputOutput parameters
    ''' both come back as InputOutput, and every other direction as Input.
    ''' </summary>
    Public Sub CreateCommand(ByVal commandPar As System.Data.IDbCommand)
        ' This method makes sure that all the parameters are also properly assigned


        CreateCommand(commandPar.CommandText)
        Dim direction As Boolean
        For Each param As System.Data.IDbDataParameter In commandPar.Parameters
            direction = param.Direction = ParameterDirection.InputOutput OrElse param.Direction = ParameterDirection.Output
            AddParameter(param.ParameterName, param.Value, param.DbType, direction)
        Next
    End Sub

    ''' <summary>
    ''' Throws on an empty name. The command is always a new stored-procedure command, so any
    ''' earlier command and its parameters are dropped.
    ''' </summary>
    Public Sub CreateCommand(ByVal commandName As String)
        If Basic.IsEmpty(commandName) Then
            Throw New ArgumentNullException("commandName", "A command must be specified.")
        End If

        InitializeCommand()
        Command.CommandText = commandName
        Command.Connection = Connection
    End Sub

    ''' <summary>
    ''' Builds the command from a cached Commands row, whose CommandName column holds the procedure
    ''' name.
    ''' </summary>
    Public Sub CreateCommand(ByVal commandRow As System.Data.DataRow)
        If Basic.IsEmpty(commandRow) Then
            Throw New ArgumentNullException("commandRow", "A Row must be specified.")
        End If

        InitializeCommand()
        Command.CommandText = CStr(commandRow.Item(ENTITIES_COMMANDS_CommandName))
        Command.Connection = Connection
    End Sub

    ''' <summary>
    ''' Rebuilds this manager's command from the cached Commands row and its CommandParameters rows;
    ''' returns False and leaves the command untouched when the id is not cached.
    ''' </summary>
    Public Function RecreateCommand(ByVal commandId As String) As Boolean
        RecreateCommand = False

        Dim cache As CommonDataSet = Me.Entities
        Dim filter As New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
        ' Rows.Find needs the schema's primary key on CommandId.
        Dim dr As System.Data.DataRow = cache.Tables(ENTITIES_COMMANDS_Commands).Rows.Find(commandId)
        If dr IsNot Nothing Then
            Dim parameterFilter As String = Basic.AsString(filter)
            Dim params As System.Data.DataRow() = cache.Tables(GenericDBManager.ENTITIES_TABLES_CommandParameters).Select(parameterFilter)

            Me.CreateCommand(dr)
            For Each param As System.Data.DataRow In params
                Dim name As String = Basic.AsString(param(GenericDBManager.ENTITIES_COMMANDS_ParameterName))
                Dim value As Object = param(GenericDBManager.ENTITIES_COMMANDS_ParameterValue)
                ' Stored values are the strings ProcessPropertiesCreateParameterRow wrote, so each
                ' parameter is recreated as an Input of DbType.Object carrying text, e.g. an enum
                ' value 9 as "9".
                Me.AddParameter(name, value)
            Next

            RecreateCommand = True
        End If
    End Function

    ''' <summary>
    ''' Overloads default the type to DbType.Object and the direction to Input.
    ''' </summary>
    Public Sub AddParameter(ByVal parameterName As String, ByVal parameterValue As Object)
        AddParameter(parameterName, parameterValue, System.Data.DbType.Object)
    End Sub

    Public Sub AddParameter(ByVal parameterName As String, ByVal parameterValue As Object, ByVal isOutputParameter As Boolean)
        AddParameter(parameterName, parameterValue, System.Data.DbType.Object, isOutputParameter)
    End Sub

    Public Sub AddParameter(ByVal parameterName As String, ByVal parameterValue As Object, ByVal parameterType As DbType)
        AddParameter(parameterName, parameterValue, parameterType, False)
    End Sub

    ''' <summary>
    ''' Requires CreateCommand first and a non-empty name; an output request becomes InputOutput so
    ''' the parameter can also carry a value in.
    ''' </summary>
    Public Sub AddParameter(ByVal parameterName As String, ByVal parameterValue As Object, ByVal parameterType As DbType, ByVal isOutputParameter As Boolean)
        If Command Is Nothing Then
            Throw New Exception("Command does not yet exist!")
        End If

        If Basic.IsEmpty(parameterName) Then
            Throw New ArgumentNullException("parameterName", "A parameter name must be specified.")
        End If

        Dim parameterDirection As ParameterDirection = ParameterDirection.Input
        If isOutputParameter Then
            parameterDirection = ParameterDirection.InputOutput
        End If

        Dim parameter As IDbDataParameter = Me.MakeParameter(parameterName, parameterValue, parameterType, parameterDirection)
        Command.Parameters.Add(parameter)

    End Sub

    ''' <summary>
    ''' Base versions return the name unchanged; an override changes the key FindCommand matches on
    ''' and the names stored in CommandParameters rows, so both must agree.
    ''' </summary>
    Public Overridable Function GetUnformattedParameterName(ByVal name As String) As String
        Return name
    End Function

    Public Overridable Function GetFormattedParameterName(ByVal name As String) As String
        Return name
    End Function

    ''' <summary>
    ''' Takes Object and reads .Value late-bound. Enum values are written as their number, e.g.
    ''' ExecuteState.Refresh becomes "5", so cache keys stay stable whatever enum type is passed.
    ''' </summary>
    Public Overridable Function GetParameterValue(ByVal parameter As Object) As Object
        If Not Basic.IsEmpty(parameter.Value) AndAlso parameter.Value.GetType.IsEnum Then
            Return [Enum].Format(parameter.Value.GetType, parameter.Value, "D")
        Else
            Return parameter.Value
        End If
    End Function

    ''' <summary>
    ''' Deletes from the cache every Info row with this EntityId, together with its commands
    ''' (through the "InfoInfoCommands" relation) and its InfoGroupsEntities links.
    ''' </summary>
    Public Function RemoveEntity(ByVal entityId As Integer) As Boolean
        RemoveEntity = False
        Dim infoGroupsRow As System.Data.DataRow = Nothing
        Dim commandId As Integer
        Dim filter As New FilterCondition(ENTITIES_COMMON_EntityId, FilterCondition.EqualityCondition.EqualTo, entityId)
        Dim selectedRows As System.Data.DataRow()
        selectedRows = Entities.Tables(ENTITIES_Common).Select(Basic.AsString(filter))
        For Each infoRow As System.Data.DataRow In selectedRows
            Dim commandRows As System.Data.DataRow() = infoRow.GetChildRows(ENTITIES_Common & ENTITIES_Common & ENTITIES_COMMANDS_Commands)
            For Each commandRow As System.Data.DataRow In commandRows
                commandId = Basic.AsInteger(commandRow.Item(ENTITIES_COMMANDS_CommandId))
                ' Deleting by id also catches any other Commands rows that share this CommandId.
                RemoveCommand(CStr(commandId))
                commandRow.Delete()
            Next
            Dim infoGroupsRows As System.Data.DataRow() = infoRow.GetChildRows(GenericDBManager.ENTITIES_COLLECTIONS_InfoGroupsEntities)
            For Each infoGroupsRow In infoGroupsRows
                infoGroupsRow.Delete()
            Next
            ' DataRow.Delete removes Added rows at once and marks other rows Deleted until changes
            ' are accepted.
            infoRow.Delete()
        Next

    End Function

    ''' <summary>
    ''' Marks every cached Commands row with this id deleted; returns True for any non-empty id,
    ''' even when no row matched.
    ''' </summary>
    Public Function RemoveCommand(ByVal commandId As String) As Boolean
        RemoveCommand = False
        Dim commandRow As DataRow
        If Not Basic.IsEmpty(commandId) Then
            Dim filter As New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
            Dim selectedRows = Entities.Tables(ENTITIES_COMMANDS_Commands).Select(Basic.AsString(filter))
            For Each commandRow In selectedRows
                commandRow.Delete()
            Next
            RemoveCommand = True
        End If
    End Function

    Public Function RemoveCommand() As Boolean
        Return RemoveCommand(Command)
    End Function

    ''' <summary>
    ''' Looks the command up by name and parameters first; nothing is deleted when it is not cached.
    ''' </summary>
    Public Function RemoveCommand(ByVal command As System.Data.IDbCommand) As Boolean
        Dim commandId As String = FindCommand(command)
        Dim value As Boolean = False
        If Not Basic.IsEmpty(commandId) Then
            RemoveCommand(commandId)
        End If
        Return value
    End Function

    ''' <summary>
    ''' Hashtable keyed by unformatted parameter name; Hashtable.Add throws if two output parameters
    ''' share that name.
    ''' </summary>
    Public Function RetrieveOutputValues() As System.Collections.Hashtable
        If Command Is Nothing Then
            Throw New Exception("Command does not yet exist!")
        End If

        RetrieveOutputValues = New System.Collections.Hashtable
        For Each param As System.Data.IDbDataParameter In Command.Parameters
            If param.Direction = ParameterDirection.Output OrElse param.Direction = ParameterDirection.InputOutput Then
                RetrieveOutputValues.Add(GetUnformattedParameterName(param.ParameterName), param.Value)
            End If
        Next
    End Function

    ''' <summary>
    ''' index is zero-based while group sequences start at 1, so index 0 returns the group of the
    ''' first entity table of the cached result; an empty string means no such group.
    ''' </summary>
    Public Function RetrieveGroupGuids(ByVal index As Integer) As String
        ' Read as ExecuteDataSet reads the cache, in turn with another thread's merge.
        SyncLock Entities
            Dim commandId As String = FindCommand(Command)

            Return ProcessPropertiesFindGroup(commandId, index + 1)
        End SyncLock
    End Function

    ''' <summary>
    ''' The value is returned passed through Basic.AsString.
    ''' </summary>
    Public Function RetrieveOutputValue(ByVal parameterName As String) As Object
        Dim outputList As System.Collections.Hashtable = RetrieveOutputValues()
        Dim value As Object = outputList(GetUnformattedParameterName(parameterName))
        Return Basic.AsString(value)
    End Function

    ''' <summary>
    ''' True as soon as any table qualifies; a dataset with no tables gives False.
    ''' </summary>
    Public Shared Function IsEntityData(ByVal ds As System.Data.DataSet) As Boolean
        IsEntityData = False
        Dim idx As Integer = 0
        While (Not IsEntityData) AndAlso idx < ds.Tables.Count
            IsEntityData = IsEntityData(ds.Tables(idx))
            idx += 1
        End While
    End Function

    ''' <summary>
    ''' A table counts as entity data only when it has both EntityId and EntityTypeId columns.
    ''' </summary>
    Public Shared Function IsEntityData(ByVal dt As System.Data.DataTable) As Boolean
        Return dt.Columns.Contains(ENTITIES_COMMON_EntityId) AndAlso dt.Columns.Contains(ENTITIES_COMMON_EntityTypeId)
    End Function

    ''' <summary>
    ''' Adds or refreshes the link between a session and the cached command, stamped with the
    ''' session's request time; returns the command id, or Nothing when the command is not cached
    ''' and nothing was written.
    ''' </summary>
    Public Function AddSessionCommand(ByVal clientSession As SessionManager) As String
        Dim commandId As String = FindCommand(Command)

        If Not Basic.IsEmpty(commandId) Then
            ' Order must match the SessionsCommand primary key: SessionId, then CommandId.
            Dim keys() As Object = {clientSession.SessionId, commandId}
            Dim sessionRow As System.Data.DataRow = Entities.Tables(ENTITIES_SESSION_SessionsCommand).Rows.Find(keys)
            If sessionRow Is Nothing Then
                sessionRow = Entities.Tables(ENTITIES_SESSION_SessionsCommand).NewRow
                sessionRow.Item(ENTITIES_COMMANDS_CommandId) = commandId
                sessionRow.Item(ENTITIES_SESSION_SessionId) = clientSession.SessionId
                sessionRow.Item(ENTITIES_CACHE_AccessedTimeStamp) = clientSession.RequestTimeStamp
                Entities.Tables(ENTITIES_SESSION_SessionsCommand).Rows.Add(sessionRow)
            Else
                sessionRow.Item(ENTITIES_CACHE_AccessedTimeStamp) = clientSession.RequestTimeStamp
            End If
        End If
        Return commandId
    End Function

    ''' <summary>
    ''' Returns Nothing when the command may run now (cached and clean, or a free channel was
    ''' claimed), otherwise a Queued message row. A same-name call with different parameters, or one
    ''' that finds no free channel, is also queued for the timer; an identical call already running
    ''' is not queued.
    ''' </summary>
    Public Function CanExecute(ByVal command As System.Data.IDbCommand, ByVal sm As SessionManager, ByVal state As GenericDBManager.ExecuteState) As System.Data.DataRow
        Dim commandArgumentList As New System.Collections.ArrayList
        commandArgumentList.Add(command)
        commandArgumentList.Add(sm)
        commandArgumentList.Add(state)
        Dim existinCommandId As String = String.Empty
        ' Only a state of exactly 1 looks in the cache; any other value, including 5, always goes
        ' through channel checks.
        If state = GenericDBManager.ExecuteState.AllowCache Then
            existinCommandId = FindCommand(command)
        End If

        Dim commandAlreadyProcessed As Boolean
        Dim ErrorMessageRow As System.Data.DataRow = Nothing          ' will contain an empty message 
        ' Message rows are generated against a clone of the cache's Messages table rather than the
        ' cache's own table.
        Dim messageTable As DataTable = Entities.Tables(ENTITIES_MESSAGES).Clone() ' create a message table

        commandAlreadyProcessed = False
        ' A clean cached command needs no database work, so no channel is claimed and Nothing is
        ' returned.
        If Not Basic.IsEmpty(existinCommandId) AndAlso Not IsDirtyCommand(existinCommandId) Then
            ' If the command is allready in the cache nothing has to be done.
        Else
            Dim expectedresultscheck As DBCommandSwitcher.ChanelCells

            ' check the chanel cells if any command is already executing 
            expectedresultscheck = DBCommandSwitcher.IsExecuting(command)

            ' NotFound means no channel is running a command of this name.
            If expectedresultscheck <> DBCommandSwitcher.ChanelCells.NotFound Then
                ' the command is executing...
                ' look for if any commands with sames args
                If DBCommandSwitcher.IsExecutingSameParams(command, expectedresultscheck) Then
                    ' An identical call is already running, so this one is not queued; the
                    ' caller's retry will later find its result in the cache.
                    ErrorMessageRow = GenericMessage.GenerateMessageRow(messageTable, GenericMessage.Messages.Queued, "cannot execute the command , a command with the same params is already in progress ", Nothing, Nothing)
                Else
                    ' a command with same name is executing and none with similar name and args is executing
                    ' en que the command...
                    DBCommandSwitcher.EnqueueCommand(commandArgumentList)
                    ' Queued through DBCommandSwitcher.EnqueueCommand, while the no-channel branch
                    ' below uses CommandQue.Enqueue directly.
                    ErrorMessageRow = GenericMessage.GenerateMessageRow(messageTable, GenericMessage.Messages.Queued, "cannot execute the command, a command with the same name is already in progress ", Nothing, Nothing)
                End If


            Else
                ' If there is no chanel already executing the same command
                ' se if there are any free chanels

                ' find a free chanel to execute the command   
                expectedresultscheck = DBCommandSwitcher.IsCommandChanelFree()

                ' if chanel that is free is not found que the command 
                If expectedresultscheck = DBCommandSwitcher.ChanelCells.NotFound Then
                    ' add the command to the que 
                    DBCommandSwitcher.CommandQue.Enqueue(commandArgumentList)
                    ' create a return message
                    ErrorMessageRow = GenericMessage.GenerateMessageRow(messageTable, GenericMessage.Messages.Queued, "cannot execute the command, no channels are free to execute ", Nothing, Nothing)
                    commandAlreadyProcessed = False
                Else
                    ' if you do find a free channel add the command in the DB execute switcher
                    DBCommandSwitcher.AddCommand(command)
                End If
            End If

        End If

        ' Nothing here means the caller should go on and execute.
        Return ErrorMessageRow

    End Function

    ''' <summary>
    ''' Frees the channel CanExecute claimed with AddCommand.
    ''' </summary>
    Public Sub RemoveCommandFromChannel(ByVal cmd As System.Data.IDbCommand)
        DBCommandSwitcher.RemoveCommand(cmd)

    End Sub

    ''' <summary>
    ''' Wraps one message row in an empty clone of the cache schema, so callers get the usual
    ''' dataset shape; ExecuteDataSet detects it through its Queued messages.
    ''' </summary>
    Public Function CreateMessageDataset(ByVal row As System.Data.DataRow) As CommonDataSet
        Dim messageSet As CommonDataSet = CType(Entities.Clone(), CommonDataSet)
        Dim messageTable As System.Data.DataTable = messageSet.Tables(ENTITIES_MESSAGES)
        messageTable.Rows.Add(Basic.CopyRow(row, messageTable))
        Return messageSet
    End Function

    ''' <summary>
    ''' Precondition: commandId must be in the Commands table, since Rows.Find returns Nothing
    ''' otherwise and .Item is then read on Nothing.
    ''' </summary>
    Public Function IsDirtyCommand(ByVal commandId As String) As Boolean
        Return Not Basic.IsEmpty(Basic.AsString(Entities.Tables(ENTITIES_COMMANDS_Commands).Rows.Find(commandId).Item(ENTITIES_CACHE_Dirty)))
    End Function

    ''' <summary>
    ''' Deletes every GroupsCommands link of the command, walking backwards through the selected
    ''' array; returns True only when the command was found.
    ''' </summary>
    Private Function RemoveGroupsCommand(ByVal command As System.Data.IDbCommand) As Boolean
        Dim commandId As String = FindCommand(command)
        Dim value As Boolean = False
        If Not Basic.IsEmpty(commandId) Then
            value = True
            Dim filter As String
            Dim commandFilter As FilterCondition
            Dim groupCommandRows As System.Data.DataRow()
            Dim groupCommandRow As System.Data.DataRow

            commandFilter = New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
            filter = Basic.AsString(commandFilter)
            groupCommandRows = Entities.Tables(ENTITIES_TABLES_GroupsCommands).Select(filter)
            For r As Integer = groupCommandRows.Length - 1 To 0 Step -1
                groupCommandRow = groupCommandRows(r)
                groupCommandRow.Delete()
            Next
        End If
        Return value

    End Function

    ''' <summary>
    ''' Returns ds itself for WithoutSchema or non-entity results; otherwise the command's
    ''' InfoGroups links are removed from the cache first, so the merge replaces group membership
    ''' instead of adding to it.
    ''' </summary>
    Private Function ProcessEntities(ByVal ds As CommonDataSet, ByVal session As SessionManager, ByVal state As ExecuteState, ByVal command As System.Data.IDbCommand) As CommonDataSet
        Dim mergeSet As CommonDataSet = ds
        If Not Basic.IsInMask(state, ExecuteState.WithoutSchema) AndAlso IsEntityData(ds) Then
            ' Merging of two datasets:
            CleanGroupsInfoPerCommand(command)
            ' Only SqlServerDBManager instances get command, group and per-type rows built; other
            ' providers merge a plain copy of the result.
            If TypeOf Me Is SqlServerDBManager Then
                mergeSet = ProcessPropertiesPrepareForMerge(ds, session, state, command)
            Else
                mergeSet = ds.Copy
            End If
        End If
        Return mergeSet
    End Function

    ''' <summary>
    ''' Returns a copy of the cache's rows of the entities whose Info row matches the filter, from
    ''' every table keyed by EntityId.
    ''' </summary>
    Private Function ExecuteDataSetFilter(ByVal filter As FilterCondition) As CommonDataSet
        ' A structure-only clone of the shared cache receives the copies, so callers can change
        ' the result without touching the cache.
        Dim cacheSet As CommonDataSet = Entities
        Dim filteredSet As CommonDataSet = Entities.Clone
        ' Rows come without their parents (as in CreateFilteredDataSet).
        filteredSet.EnforceConstraints = False

        Dim infoTable As System.Data.DataTable = cacheSet.Tables(ENTITIES_Common)
        Dim filtercommon As New FilterCondition()
        Dim rows As System.Data.DataRow()
        Dim infoId As Integer
        Dim filterInfoId As FilterCondition
        Dim selectedFilter As String
        selectedFilter = Basic.AsString(filter)
        ' Read in turn with another thread's merge, as ExecuteDataSet reads the cache.
        SyncLock cacheSet
            ' The filter runs on the Info table, so it must name Info columns such as OwnerId or
            ' EntityTypeId.
            rows = infoTable.Select(selectedFilter)
            For Each infoRow As System.Data.DataRow In rows
                ' Example: a filter matching Info rows 10 and 11 copies every row with EntityId
                ' 10, then every row with EntityId 11, from each table having that column, type
                ' tables such as ItemEntity included.
                infoId = CInt(infoRow.Item(ENTITIES_COMMON_EntityId))
                filterInfoId = New FilterCondition(ENTITIES_COMMON_EntityId, FilterCondition.EqualityCondition.EqualTo, infoId)
                filtercommon.Append(FilterCondition.LogicalCondition.Or, filterInfoId)
                For Each table As System.Data.DataTable In cacheSet.Tables
                    If table.Columns.Contains(ENTITIES_COMMON_EntityId) Then
                        CacheAccessManager.CopyTable(table.Select(Basic.AsString(filterInfoId)), filteredSet.Tables(table.TableName))
                    End If
                Next
            Next
        End SyncLock

        Return filteredSet
    End Function

    ' Main EntityCommand Call
    Public Function CreateFilteredDataSet(ByVal commandId As String, ByVal session As SessionManager, ByVal withDiff As Boolean) As CommonDataSet
        ' 1. Copy the cache and command table
        Dim cacheSet As CommonDataSet = Entities
        ' Rebuilds a cached command's result: its Commands row, optionally its parameters, then
        ' for each linked group the GroupsCommands, Groups and InfoGroups rows, each member's Info
        ' row and its row in the type table named by the entity type.
        Dim filteredSet As CommonDataSet = Entities.Clone

        ' 2. Filter Info Command table
        Dim commandRow As System.Data.DataRow
        Dim commandRows As System.Data.DataRow()
        Dim commandTable As System.Data.DataTable

        Dim commandGroupRows As System.Data.DataRow()
        Dim commandGroupRow As System.Data.DataRow
        Dim groupRow As System.Data.DataRow

        Dim groupInfoRows As System.Data.DataRow()
        Dim groupInfoRow As System.Data.DataRow
        Dim parameterRows As System.Data.DataRow()
        Dim parameterRow As System.Data.DataRow
        Dim filterCommandId As FilterCondition
        Dim filterGroupId As FilterCondition

        Dim groupId As String
        Dim infoRow As System.Data.DataRow
        Dim infoId As Integer
        Dim infoEntityType As Integer
        Dim relation As String
        Dim childTable As System.Data.DataTable
        Dim childRows As System.Data.DataRow()
        Dim sessionCommandRows As System.Data.DataRow()
        Dim sessionCommandRow As System.Data.DataRow

        ' The id is compared as a quoted string argument, since CommandId is a GUID string.
        filterCommandId = New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
        commandTable = cacheSet.Tables(ENTITIES_COMMANDS_Commands).Clone
        'Add Group and Info tables
        Dim groupTable As System.Data.DataTable = cacheSet.Tables(ENTITIES_COLLECTIONS_Groups).Clone
        Dim infoTable As System.Data.DataTable = cacheSet.Tables(ENTITIES_Common).Clone

        filteredSet.EnforceConstraints = False

        ' At most one row is expected, since CommandId is the key FindCommand and RecreateCommand
        ' look up.
        commandRows = cacheSet.Tables(ENTITIES_COMMANDS_Commands).Select(Basic.AsString(filterCommandId))
        For Each commandRow In commandRows
            filteredSet.Tables(ENTITIES_COMMANDS_Commands).Rows.Add(CacheAccessManager.CopyRow(commandRow, filteredSet.Tables(ENTITIES_COMMANDS_Commands)))

            ' withDiff False also copies the parameters and, as a side effect, updates
            ' AccessedTimeStamp on the shared cache's session-command rows.
            If Not withDiff Then 'When there is no diff we are creating 
                parameterRows = commandRow.GetChildRows("CommandsCommandParameters")
                For Each parameterRow In parameterRows
                    filteredSet.Tables(ENTITIES_COMMANDS_CommandParameters).Rows.Add(CacheAccessManager.CopyRow(parameterRow, filteredSet.Tables(ENTITIES_COMMANDS_CommandParameters)))
                Next

                sessionCommandRows = commandRow.GetChildRows(ENTITIES_SESSION_SessionsCommand)
                For Each sessionCommandRow In sessionCommandRows
                    sessionCommandRow.Item(ENTITIES_CACHE_AccessedTimeStamp) = session.RequestTimeStamp
                Next
            End If


            filterCommandId = New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
            ' One GroupsCommands row per entity table the command returned, so a two-table result
            ' yields two groups.
            commandGroupRows = cacheSet.Tables(ENTITIES_TABLES_GroupsCommands).Select(Basic.AsString(filterCommandId))

            For Each commandGroupRow In commandGroupRows
                filteredSet.Tables(ENTITIES_TABLES_GroupsCommands).Rows.Add(CacheAccessManager.CopyRow(commandGroupRow, filteredSet.Tables(ENTITIES_TABLES_GroupsCommands)))
                groupId = CStr(commandGroupRow.Item(ENTITIES_COLLECTIONS_GroupsId))
                ' Rows.Find relies on the GroupsId primary key; the group row must exist in the
                ' cache.
                groupRow = cacheSet.Tables(ENTITIES_COLLECTIONS_Groups).Rows.Find(groupId)
                filteredSet.Tables(ENTITIES_COLLECTIONS_Groups).Rows.Add(CacheAccessManager.CopyRow(groupRow, filteredSet.Tables(ENTITIES_COLLECTIONS_Groups)))
                filterGroupId = New FilterCondition(ENTITIES_COLLECTIONS_GroupsId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(groupId))
                ' Every entity linked to the group; each is copied with its Info row below.
                groupInfoRows = cacheSet.Tables(GenericDBManager.ENTITIES_COLLECTIONS_InfoGroups).Select(Basic.AsString(filterGroupId))

                For Each groupInfoRow In groupInfoRows
                    filteredSet.Tables(ENTITIES_COLLECTIONS_InfoGroups).Rows.Add(CacheAccessManager.CopyRow(groupInfoRow, filteredSet.Tables(ENTITIES_COLLECTIONS_InfoGroups)))
                    'Retrieve information

                    infoId = CInt(groupInfoRow(ENTITIES_COMMON_EntityId))
                    ' Info is keyed by EntityId, so the entity's common row is found directly.
                    infoRow = cacheSet.Tables(ENTITIES_Common).Rows.Find(infoId)
                    filteredSet.Tables(ENTITIES_Common).Rows.Add(CacheAccessManager.CopyRow(infoRow, filteredSet.Tables(ENTITIES_Common)))
                    ' An EntityTypeId of 0 (None) or an empty one means the entity has only its
                    ' Info row and no type table.
                    infoEntityType = Basic.AsInteger(infoRow(ENTITIES_COMMON_EntityTypeId), GenericDBManager.EntityType.None)
                    If infoEntityType <> CType(GenericDBManager.EntityType.None, Integer) Then
                        ' Grab the variable information
                        relation = System.Enum.GetName(GetType(GenericDBManager.EntityType), infoEntityType)
                        ' Example: EntityTypeId 9 gives the name ItemEntity, so the entity's row
                        ' is fetched from the ItemEntity table by the same EntityId.
                        childTable = cacheSet.Tables(relation).Clone
                        childRows = infoRow.GetChildRows(ENTITIES_Common & relation)


                        infoRow = cacheSet.Tables(relation).Rows.Find(infoId)
                        filteredSet.Tables(relation).Rows.Add(CacheAccessManager.CopyRow(infoRow, filteredSet.Tables(relation)))
                    End If
                Next
            Next
        Next

        Return filteredSet
    End Function

    ''' <summary>
    ''' Finds the cached command with the same procedure name and the same set of parameter
    ''' name+value pairs, returning its CommandId or Nothing. Example: a call to GetItems with
    ''' OwnerId=5 builds the key "OwnerId5" and matches a cached GetItems row having exactly one
    ''' parameter row, OwnerId with value "5".
    ''' </summary>
    Public Function FindCommand(ByVal command As System.Data.IDbCommand) As String
        Dim sourceParameter As System.Data.IDbDataParameter
        Dim commandIdentifier As String
        Dim foundPositionInHierarchy As Boolean
        Dim index As Integer
        Dim count As Integer
        Dim params As System.Collections.ArrayList
        Dim paramCount As Integer
        Dim commandRows As System.Data.DataRow()
        Dim parameterRows As System.Data.DataTable
        Dim commandFilter As FilterCondition
        Dim paramComparison As String
        Dim commandId As String
        Dim cacheSet As CommonDataSet
        Dim commandRow As System.Data.DataRow
        Dim paramRow As System.Data.DataRow
        Dim relation As System.Data.DataRelation
        Dim CommandsCommandsParameters As System.Data.DataRow()

        FindCommand = Nothing
        cacheSet = Entities


        'Obtain the command parameters
        parameterRows = cacheSet.Tables(ENTITIES_TABLES_CommandParameters)
        ' Procedure name must match exactly; parameters are checked afterwards only among rows
        ' with this name.
        commandFilter = New FilterCondition(ENTITIES_COMMANDS_CommandName, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(command.CommandText))

        commandRows = cacheSet.Tables(ENTITIES_COMMANDS_Commands).Select(Basic.AsString(commandFilter))

        params = New System.Collections.ArrayList
        foundPositionInHierarchy = False
        count = 0
        index = 0

        ' Duplicate name+value pairs collapse to one entry, so a command with two identical
        ' parameters counts as one.
        For Each sourceParameter In command.Parameters
            ' Value is formatted through GetParameterValue and AsString, the same way
            ' ProcessPropertiesCreateParameterRow stored it, so a stored and a live key compare
            ' equal.
            paramComparison = GetUnformattedParameterName(sourceParameter.ParameterName) & Basic.AsString(GetParameterValue(sourceParameter))
            If Not params.Contains(paramComparison) Then
                params.Add(paramComparison)
            End If
        Next

        commandIdentifier = Nothing
        'For each row check the parameters
        For Each commandRow In commandRows
            ' -1 marks "not matched"; it can never equal a row count, so rows whose parameter
            ' count differs are skipped.
            count = -1
            commandId = Basic.AsString(commandRow.Item(ENTITIES_COMMANDS_CommandId))
            relation = parameterRows.ParentRelations("CommandsCommandParameters")
            CommandsCommandsParameters = commandRow.GetChildRows(relation)
            paramCount = CommandsCommandsParameters.Length
            ' Counts must agree first: a cached row with two parameters never matches a call with
            ' one.
            If paramCount = params.Count Then
                If paramCount = 0 Then
                    count = paramCount
                Else

                    For Each paramRow In CommandsCommandsParameters
                        ' Stored name and value are joined the same way as the live key, e.g.
                        ' "OwnerId" + "5" gives "OwnerId5".
                        paramComparison = CType(paramRow.Item(ENTITIES_COMMANDS_ParameterName) + paramRow.Item(ENTITIES_COMMANDS_ParameterValue), String)
                        If params.Contains(paramComparison) Then
                            If count < 0 Then
                                count = 0
                            End If
                            count += 1
                        End If
                    Next
                End If
            End If

            ' Every stored parameter found among the live ones; with equal counts that means the
            ' same set, and a call without parameters matches a cached row without parameters.
            If count = CommandsCommandsParameters.Length Then
                ' The first matching row wins and is also remembered in _CommandId.
                _CommandId = commandId
                commandIdentifier = commandId
                Exit For
            End If
        Next

        Return commandIdentifier
    End Function

    ''' <summary>
    ''' Empty in this class; an override receives the new properties and the command id.
    ''' </summary>
    Protected Overridable Sub ProcessCommand(ByVal newProperties As CommonDataSet, ByVal commandId As Integer)
    End Sub

    ''' <summary>
    ''' Open creates a connection through MakeConnection when none exists; Closed closes and
    ''' discards it, so the next Open always starts from a new connection. Any other state only
    ''' rebinds the command and returns False.
    ''' </summary>
    Protected Function ToggleConnectionState(ByVal requestedState As ConnectionState) As Boolean
        Dim currentConnection As IDbConnection = Me.Connection
        Dim success As Boolean = False
        Select Case requestedState
            Case ConnectionState.Open
                If currentConnection Is Nothing Then
                    InitializeConnection()
                    currentConnection = Me.Connection
                End If
                currentConnection.Open()
                success = True
            Case ConnectionState.Closed
                If currentConnection IsNot Nothing Then
                    currentConnection.Close()
                    DestroyConnection()
                End If
                success = True
        End Select
        ' Keeps the command bound to the current connection object; after a close it still
        ' references the closed one until the next Open rebinds it.
        If Command IsNot Nothing Then
            Command.Connection = currentConnection
        End If
        Return success
    End Function

    Private Sub InitializeConnection()
        Connection = MakeConnection()
    End Sub

    Private Sub DestroyConnection()
        Connection = Nothing
    End Sub

    ''' <summary>
    ''' Ensures a connection exists before the command is bound to it, then replaces any previous
    ''' command; CommandType.StoredProcedure means CommandText is a procedure name.
    ''' </summary>
    Protected Sub InitializeCommand()
        If Connection Is Nothing Then ' the connection has to exist when you initialize a command
            InitializeConnection()
        End If
        Command = Nothing
        Command = MakeCommand()
        Command.CommandType = CommandType.StoredProcedure
        Command.Connection = Connection
    End Sub

    ''' <summary>
    ''' Removes from the cache the InfoGroups links of every group the command owns, leaving the
    ''' groups and GroupsCommands rows in place.
    ''' </summary>
    Private Sub CleanGroupsInfoPerCommand(ByVal command As System.Data.IDbCommand)

        Dim commandId As String = FindCommand(command)
        Dim filter As String
        Dim commandFilter As FilterCondition
        Dim groupCommandRows As System.Data.DataRow()
        Dim groupCommandRow As System.Data.DataRow
        Dim groupFilter As FilterCondition
        Dim groupId As String
        Dim groupInfoRows As System.Data.DataRow()
        Dim groupInfoRow As System.Data.DataRow
        Dim groupInfoTable As System.Data.DataTable

        If Not Basic.IsEmpty(commandId) Then
            commandFilter = New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
            filter = Basic.AsString(commandFilter)
            groupCommandRows = Entities.Tables(ENTITIES_TABLES_GroupsCommands).Select(filter)

            groupInfoTable = Entities.Tables(ENTITIES_COLLECTIONS_InfoGroups)
            For g As Integer = groupCommandRows.Length - 1 To 0 Step -1
                groupCommandRow = groupCommandRows(g)
                groupId = CStr(groupCommandRow.Item(ENTITIES_COLLECTIONS_GroupsId))
                groupFilter = New FilterCondition(ENTITIES_COLLECTIONS_GroupsId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(groupId))
                groupInfoRows = groupInfoTable.Select(groupFilter.ToString)
                For Each groupInfoRow In groupInfoRows
                    ' Rows.Remove drops rows outright instead of marking them Deleted, so the
                    ' following merge re-adds exactly the links the new result carries.
                    groupInfoTable.Rows.Remove(groupInfoRow)
                Next
            Next
        End If
    End Sub

    Shared ReadOnly Property DBProvider() As Provider
        Get
            Return _Provider
        End Get
    End Property

    ''' <summary>
    ''' Name CreateDBManager compares against the DBProvider setting for each manager kind.
    ''' </summary>
    Shared ReadOnly Property DBManagerName() As String
        Get
            Return "GenericDatabase"
        End Get
    End Property

    ''' <summary>
    ''' Created lazily on first access as an empty clone of the schema template; every instance and
    ''' thread then shares this one dataset.
    ''' </summary>
    Shared ReadOnly Property Entities() As CommonDataSet
        Get
            If _Entities Is Nothing Then
                _Entities = CreateEntityDataSet()
            End If
            Return _Entities
        End Get
    End Property

    Protected Shared ReadOnly Property RegConfig() As RegistrySettingsManager
        Get
            Return Basic.RegConfig
        End Get
    End Property

    ''' <summary>
    ''' Picks the subclass whose DBManagerName equals the DBProvider setting; an unmatched setting
    ''' returns Nothing and leaves DBProvider unchanged. The new manager gets the shared default
    ''' credentials.
    ''' </summary>
    Public Shared Function CreateDBManager() As GenericDBManager
        CreateDBManager = Nothing
        Dim providerName As String
        With Basic.RegConfig
            providerName = CStr(.Settings("DBProvider"))
        End With

        Select Case providerName
            Case SqlServerDBManager.DBManagerName
                CreateDBManager = New SqlServerDBManager
                _Provider = Provider.SqlServerDBManager
            Case AccessDBManager.DBManagerName
                CreateDBManager = New AccessDBManager
                _Provider = Provider.AccessDBManager
            Case WebServiceDBManager.DBManagerName
                CreateDBManager = New WebServiceDBManager
                _Provider = Provider.WebServiceDBManager
        End Select

        If CreateDBManager IsNot Nothing Then
            CreateDBManager.SetAuthentication(_SharedUserId, _SharedPassword)
        End If
    End Function

    ''' <summary>
    ''' Relies on the DBProvider setting naming a known manager, since SetAuthentication is called
    ''' on the result directly.
    ''' </summary>
    Public Shared Function CreateDBManager(ByVal userId As String, ByVal password As String) As GenericDBManager
        CreateDBManager = GenericDBManager.CreateDBManager
        CreateDBManager.SetAuthentication(userId, password)
    End Function

    Public Shared Sub SetDefaultAuthentication(ByVal userId As String, ByVal password As String)
        _SharedUserId = userId
        _SharedPassword = password
    End Sub

    ''' <summary>
    ''' Builds a manager with the DBUsername and DBPassword settings and copies the given command
    ''' onto its own connection, so the queued command object itself is not executed.
    ''' </summary>
    Public Shared Function InitializeDbManager(ByVal command As IDbCommand) As GenericDBManager
        Dim dbManager As GenericDBManager
        Dim username As String
        Dim dbPassword As String
        With Basic.RegConfig
            username = CStr(.Settings("DBUsername"))
            dbPassword = CStr(.Settings("DBPassword"))
        End With
        dbManager = CreateDBManager(username, dbPassword)
        dbManager.CreateCommand(command)

        Return dbManager
    End Function

    ''' <summary>
    ''' The schema file is read once into _CommonDataSetTemplate; every call returns DataSet.Clone
    ''' of it, which has tables, keys and relations but no rows.
    ''' </summary>
    Public Shared Function CreateEntityDataSet() As CommonDataSet
        Dim myTemplate As CommonDataSet = _CommonDataSetTemplate
        If myTemplate Is Nothing Then
            Dim xmlSchema As IO.Stream = Nothing
            Try
                myTemplate = New CommonDataSet
                xmlSchema = GetSchemaStream()
                myTemplate.ReadXmlSchema(xmlSchema)
                _CommonDataSetTemplate = myTemplate
            Catch ex As Exception
                Throw ex
            Finally
                ' The file stream is closed whether or not the schema parsed.
                If xmlSchema IsNot Nothing Then
                    xmlSchema.Close()
                End If
            End Try
        End If

        Return myTemplate.Clone
    End Function


    Private Shared Function GetSchemaStream() As IO.Stream
        Dim schemaFile As String = GetSchemaPath()
        ' FileShare.Read lets other readers open the schema file at the same time.
        Dim StreamToLoad As IO.Stream = New IO.FileStream(schemaFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        StreamToLoad.Seek(0, IO.SeekOrigin.Begin)
        Return StreamToLoad

    End Function

    ''' <summary>
    ''' The setting is read on first use and kept in _RootSchemaPath; the file name is appended
    ''' without a separator, so a setting of "Schemas\" gives "Schemas\Entities.xsd".
    ''' </summary>
    Private Shared Function GetSchemaPath() As String
        Dim schemaLocation As String = _RootSchemaPath
        If Basic.IsEmpty(schemaLocation) Then
            schemaLocation = CStr(RegConfig.Settings("SchemasPath"))
            _RootSchemaPath = schemaLocation
        End If
        Return schemaLocation & SCHEMA_Entities
    End Function

    ''' <summary>
    ''' Copies every column of oldRow by name into newRow, except RetrievedTimeStamp, which gets
    ''' timeStamp; newRow must have all of oldRow's columns.
    ''' </summary>
    Private Function UpdateRetrievedTimeStamp(ByVal newRow As System.Data.DataRow, ByVal oldRow As System.Data.DataRow, ByVal timeStamp As Date) As System.Data.DataRow
        Dim column As System.Data.DataColumn
        For Each column In oldRow.Table.Columns
            If column.ColumnName = ENTITIES_COLLECTIONS_RetrievedTimeStamp Then
                newRow.Item(column.ColumnName) = timeStamp
            Else
                newRow.Item(column.ColumnName) = oldRow.Item(column.ColumnName)
            End If
        Next
        Return newRow
    End Function

    ''' <summary>
    ''' For a cached command, adds to newProperties' Groups table one row per group linked to the
    ''' command through the "CommandGroups" relation, with its GroupsId and Sequence, and returns
    ''' newProperties.
    ''' </summary>
    Private Function ProcessGroups(ByVal newProperties As CommonDataSet, ByVal session As SessionManager) As CommonDataSet
        Dim returnProperties As CommonDataSet = Entities.Clone()
        Dim sourceGroupTable As System.Data.DataTable = newProperties.Tables(ENTITIES_COLLECTIONS_Groups)
        Dim sourceInfoGroupsTable As System.Data.DataTable = newProperties.Tables(GenericDBManager.ENTITIES_COLLECTIONS_InfoGroups)
        Dim targetCommandGuid As String = String.Empty
        Dim commandExistsInCache As Boolean = False
        Dim groupRows() As System.Data.DataRow

        targetCommandGuid = FindCommand(Command)
        commandExistsInCache = Not Basic.IsEmpty(targetCommandGuid)

        ' Query Already existing defined groups 
        If commandExistsInCache Then
            groupRows = Entities.Tables(ENTITIES_COMMANDS_Commands).Rows.Find(targetCommandGuid).GetChildRows("CommandGroups")

            Dim sequencePosition As Integer
            Dim groupId As String
            Dim targetTable As System.Data.DataTable = newProperties.Tables(GenericDBManager.ENTITIES_TABLES_GroupsCommands)
            Dim targetGroupRow As System.Data.DataRow
            Dim groupRow As System.Data.DataRow
            For Each groupRow In groupRows

                groupId = CStr(groupRow.Item(ENTITIES_COLLECTIONS_GroupsId))
                sequencePosition = Basic.AsInteger(groupRow.Item(ENTITIES_COLLECTIONS_Sequence))
                targetGroupRow = sourceGroupTable.NewRow
                targetGroupRow.Item(ENTITIES_COLLECTIONS_GroupsId) = groupId
                targetGroupRow.Item(ENTITIES_COLLECTIONS_Sequence) = sequencePosition
                newProperties.Tables(ENTITIES_COLLECTIONS_Groups).Rows.Add(targetGroupRow)

            Next
        End If

        Return newProperties
    End Function

    ''' <summary>
    ''' Builds, in a fresh dataset shaped like the cache, what the merge needs: the command row
    ''' (reused or new), one group per entity table in result order, and every entity row written to
    ''' both Info and its type table, linked to that group. Example: a result with an ItemEntity
    ''' table then an OwnerEntity table gets groups with Sequence 1 and 2, and a later run of the
    ''' same command finds and reuses both ids.
    ''' </summary>
    Private Function ProcessPropertiesPrepareForMerge(ByVal sourceProperties As CommonDataSet, ByVal session As SessionManager, ByVal state As GenericDBManager.ExecuteState, ByVal command As System.Data.IDbCommand) As CommonDataSet
        If sourceProperties Is Nothing Then
            Throw New ArgumentNullException("sourceProperties")
        End If

        ' One timestamp is used for every retrieved, created and accessed stamp written by this
        ' call.
        Dim timeStamp As Date = session.RequestTimeStamp

        ' Create a new properties object that mirrors the database tables
        ' Then set each item in the tables to be linked properly
        Dim targetProperties As CommonDataSet

        Dim commandId As String = Nothing
        Dim commandExistsInCache As Boolean = False
        Dim groupId As String = Nothing
        Dim groupsExistInCache As Boolean = False

        Dim sourceEntityType As EntityType
        Dim entityId As Integer
        Dim entityExistsInDb As System.Data.DataRow ' this one is found within the cache

        Dim entityRow As System.Data.DataRow ' this is the actual entity row
        Dim entitiesInCache As System.Collections.ArrayList ' the target tables the entity row is written to
        Dim entityTable As System.Data.DataTable
        Dim childTargetTable As System.Data.DataTable
        Dim sourceTable As System.Data.DataTable
        Dim targetTable As System.Data.DataTable
        Dim sequence As Integer

        sequence = 0
        commandId = Nothing
        commandExistsInCache = False
        groupsExistInCache = False
        entitiesInCache = New System.Collections.ArrayList

        targetProperties = GenericDBManager.CreateEntityDataSet
        ' Off while rows are added in dependency-free order; re-enabled at the end.
        targetProperties.EnforceConstraints = False

        ' Command and group rows are built only when state passes Basic.IsInMask against ForceDb
        ' Or AllowCache.
        Dim processCommandParameters As Boolean = Basic.IsInMask(state, ExecuteState.ForceDb Or ExecuteState.AllowCache)

        If Not Basic.IsEmpty(command) Then
            If (processCommandParameters) Then ' this process both cheks if command exists in cache and adds to the targetproperties if needed.
                ' Yields the cached id or a new GUID; a non-empty result marks the command as
                ' known.
                commandId = ProcessPropertiesSetCommand(command, sourceProperties, targetProperties, timeStamp)
                commandExistsInCache = Not Basic.IsEmpty(commandId)
            End If

        End If

        For Each sourceTable In sourceProperties.Tables
            If IsEntityData(sourceTable) Then
                ' Counts entity tables only, so non-entity tables in the result do not shift group
                ' sequences.
                sequence = sequence + 1
                groupId = Nothing
                groupsExistInCache = False
                If processCommandParameters Then
                    ' Every entity table gets a group here, even an empty one or one with no type.
                    groupId = Me.ProcessPropertiesSetGroup(commandExistsInCache, commandId, sequence, targetProperties, timeStamp)
                    groupsExistInCache = Not Basic.IsEmpty(groupId)
                End If

                If sourceTable.Rows.Count > 0 Then
                    entitiesInCache.Clear()
                    entitiesInCache.Add(targetProperties.Tables(ENTITIES_Common))
                    ' The type is read from the first row only, so every row of a table is written
                    ' to that one type table; None or an empty type writes no rows.
                    sourceEntityType = CType(Basic.AsInteger(sourceTable.Rows(0).Item(ENTITIES_COMMON_EntityTypeId), EntityType.None), EntityType)

                    If sourceEntityType <> EntityType.None Then
                        ' Example: type 35 selects the ManufacturerEntity table of the new
                        ' dataset.
                        entityTable = Me.ProcessPropertiesRetrieveTypeTable(targetProperties, sourceEntityType)
                        entitiesInCache.Add(entityTable)

                        ' Result columns the schema lacks are added to the type table, so no
                        ' result column is lost in the copy.
                        Me.ProcessPropertiesEnsureTargetColumnsExist(sourceTable, entityTable)

                        ' Lookups go to the shared cache's Info table, to compare with what is
                        ' already cached.
                        childTargetTable = Entities.Tables(ENTITIES_Common)
                        For Each entityRow In sourceTable.Rows

                            entityId = Basic.AsInteger(entityRow.Item(ENTITIES_COMMON_EntityId))
                            entityExistsInDb = childTargetTable.Rows.Find(entityId)
                            Dim iter As Integer = 1
                            ' When the cached entity is locked for update, its cached Info values
                            ' overwrite the fetched row by position, from index 1 up to the Info
                            ' column count; column 0 is left as fetched, so positions must line
                            ' up.
                            If Not Basic.IsNull(entityExistsInDb) AndAlso Not Basic.IsEmpty(entityExistsInDb("IsLockedForUpdate")) Then
                                While iter < childTargetTable.Columns.Count
                                    entityRow(iter) = entityExistsInDb(iter)
                                    iter = iter + 1
                                End While
                            End If

                            ' The same source row is written to the Info table and to the type
                            ' table; each keeps only the columns it has.
                            For Each targetTable In entitiesInCache
                                Me.ProcessPropertiesSetEntityRow(entityRow, targetTable, entityId, timeStamp)
                            Next

                            ' Links the entity to this table's group when a group id was obtained.
                            If groupsExistInCache Then
                                Me.ProcessPropertiesAddEntityToGroup(targetProperties, entityId, groupId)
                            End If
                        Next

                    End If

                End If

            End If
        Next

        ' Turning constraints back on validates every key and relation at once; a violation throws
        ' ConstraintException here.
        targetProperties.EnforceConstraints = True

        Return targetProperties

    End Function

    ''' <summary>
    ''' Fills a fresh Commands row; empty strings mean unlocked, not modified elsewhere and not
    ''' dirty, so IsDirtyCommand reports it clean.
    ''' </summary>
    Private Sub ProcessPropertiesInitializeNewCommandRow(ByVal command As System.Data.IDbCommand, ByVal commandId As String, ByVal targetRow As System.Data.DataRow, ByVal timeStamp As Date)
        targetRow.Item(ENTITIES_COMMANDS_CommandName) = command.CommandText
        targetRow.Item(ENTITIES_COMMANDS_RetrievedTimeStamp) = timeStamp
        targetRow.Item(ENTITIES_COMMANDS_CreationTimeStamp) = timeStamp
        targetRow.Item(ENTITIES_CACHE_AccessedTimeStamp) = timeStamp
        targetRow.Item(ENTITIES_COMMANDS_IsCacheModifiedElsewhere) = String.Empty
        targetRow.Item(ENTITIES_COMMANDS_IsLockedForUpdate) = String.Empty
        targetRow.Item(ENTITIES_CACHE_Dirty) = String.Empty
        targetRow.Item(ENTITIES_COMMANDS_CommandId) = commandId
    End Sub

    ''' <summary>
    ''' Stores name and value in the exact string form FindCommand later concatenates and compares;
    ''' ParameterId is a new GUID each time.
    ''' </summary>
    Private Function ProcessPropertiesCreateParameterRow(ByVal commandId As String, ByVal param As System.Data.IDbDataParameter, ByVal targetParamsTable As System.Data.DataTable) As Data.DataRow
        Dim paramRow As System.Data.DataRow = targetParamsTable.NewRow

        paramRow(ENTITIES_COMMANDS_CommandId) = commandId
        paramRow(ENTITIES_COMMANDS_ParameterName) = Me.GetUnformattedParameterName(param.ParameterName)
        paramRow(ENTITIES_COMMANDS_ParameterValue) = Basic.AsString(Me.GetParameterValue(param))
        paramRow(ENTITIES_COMMANDS_ParameterId) = Basic.CreateGuidString()

        Return paramRow
    End Function

    ''' <summary>
    ''' Returns the group id for this command and sequence: the cached one when the command is
    ''' cached and owns a group at that sequence, otherwise a new GUID group. The matching
    ''' GroupsCommands row is added to targetProperties, carrying the sequence.
    ''' </summary>
    Private Function ProcessPropertiesSetGroup(ByVal commandExistsInCache As Boolean, ByVal commandId As String, ByVal groupSequence As Integer, ByVal targetProperties As CommonDataSet, ByVal timeStamp As Date) As String
        Dim groupId As String = String.Empty
        Dim groupExistsInCache As Boolean
        Dim groupExistsInGroupsCommand As Boolean
        Dim keyId As Object()
        Dim groupsCommandTable As System.Data.DataTable
        Dim newGroupsCommandRow As System.Data.DataRow

        groupExistsInCache = False
        ' A command new to the cache cannot own groups yet, so it always gets new ones.
        If commandExistsInCache Then
            groupId = Me.ProcessPropertiesFindGroup(commandId, groupSequence)
            groupExistsInCache = Not Basic.IsEmpty(groupId)
        End If


        groupsCommandTable = targetProperties.Tables(ENTITIES_COMMANDS_GroupsCommands)
        newGroupsCommandRow = Nothing
        groupExistsInGroupsCommand = False

        If groupExistsInCache Then
            ' Clone the Group statistics
            keyId = {commandId, groupId}
            ' Key order {commandId, groupId} must follow the GroupsCommands primary key.
            newGroupsCommandRow = groupsCommandTable.Rows.Find(keyId)
            groupExistsInGroupsCommand = Not newGroupsCommandRow Is Nothing

            ' The group row and its link are copied from the cache only once per command and group
            ' into the new dataset.
            If Not groupExistsInGroupsCommand Then
                Dim sourceGroupRow As System.Data.DataRow
                Dim sourceGroupTable As System.Data.DataTable
                Dim targetGroupTable As System.Data.DataTable
                Dim sourceGroupsCommandsTable As System.Data.DataTable
                Dim sourceGroupsCommandRow As System.Data.DataRow
                Dim targetGroupRow As System.Data.DataRow
                Dim targetSet As CommonDataSet = Entities

                sourceGroupTable = targetSet.Tables(GenericDBManager.ENTITIES_COLLECTIONS_Groups)
                sourceGroupRow = sourceGroupTable.Rows.Find(groupId)
                targetGroupTable = targetProperties.Tables(GenericDBManager.ENTITIES_COLLECTIONS_Groups)
                targetGroupRow = CacheAccessManager.CopyRow(sourceGroupRow, targetGroupTable)
                targetGroupTable.Rows.Add(targetGroupRow)

                sourceGroupsCommandsTable = targetSet.Tables(ENTITIES_COMMANDS_GroupsCommands)
                sourceGroupsCommandRow = sourceGroupsCommandsTable.Rows.Find(keyId)
                ' The copy is added below after its Sequence is set.
                newGroupsCommandRow = CacheAccessManager.CopyRow(sourceGroupsCommandRow, groupsCommandTable)
            End If
        Else
            ' A new group gets fresh timestamps and empty flags from ProcessPropertiesCreateGroup.
            groupId = Me.ProcessPropertiesCreateGroup(targetProperties, timeStamp)

            ' Create the groups command link
            newGroupsCommandRow = groupsCommandTable.NewRow
            newGroupsCommandRow.Item(ENTITIES_COMMANDS_CommandId) = commandId
            newGroupsCommandRow.Item(ENTITIES_COLLECTIONS_GroupsId) = groupId
        End If
        ' Apply the Group Sequence Rules
        newGroupsCommandRow.Item(ENTITIES_COLLECTIONS_Sequence) = groupSequence
        ' An existing link only has its Sequence updated; adding it again would clash on the key.
        If Not groupExistsInGroupsCommand Then
            groupsCommandTable.Rows.Add(newGroupsCommandRow)
        End If

        Return groupId
    End Function

    ' Add a command to the target properties, reusing the cached command when it exists.
    Private Function ProcessPropertiesSetCommand(ByVal command As System.Data.IDbCommand, ByVal sourceProperties As CommonDataSet, ByVal targetProperties As CommonDataSet, ByVal timeStamp As Date) As String
        Dim targetCommandTable As System.Data.DataTable = targetProperties.Tables(ENTITIES_COMMANDS_Commands)
        Dim commandId As String
        Dim commandExistsInCache As Boolean
        Dim newCommandRow As System.Data.DataRow
        ' Same lookup as ExecuteDataSet uses, so a cached command keeps its CommandId across
        ' queries.
        commandId = FindCommand(command)
        commandExistsInCache = Not Basic.IsEmpty(commandId)
        Dim sourceCommandRow As System.Data.DataRow


        If commandExistsInCache Then
            ' We got a command id thats already in the system.

            ' grab the command row in cache
            sourceCommandRow = Entities.Tables(ENTITIES_COMMANDS_Commands).Rows.Find(commandId)
            ' The cached row is copied with a new RetrievedTimeStamp and an empty Dirty, so the
            ' merge marks the cached command clean again.
            newCommandRow = CacheAccessManager.CopyRow(sourceCommandRow, targetCommandTable)
            newCommandRow(ENTITIES_COMMANDS_RetrievedTimeStamp) = timeStamp
            newCommandRow(ENTITIES_CACHE_Dirty) = String.Empty

        Else

            newCommandRow = targetCommandTable.NewRow
            ' If the command is not in cache, then the guid changes
            commandId = Basic.CreateGuidString()
            ' Each new command gets a new GUID as its id.
            Me.ProcessPropertiesInitializeNewCommandRow(command, commandId, newCommandRow, timeStamp)

        End If

        targetCommandTable.Rows.Add(newCommandRow)

        ' Parameters are written only for new commands; a cached command's parameter rows already
        ' sit in the cache and stay there through the merge.
        If Not commandExistsInCache Then
            ' we need to add the paramaters for the command in cache 

            Dim targetCommandParamsTable As System.Data.DataTable
            Dim param As System.Data.IDbDataParameter
            Dim newParamRow As System.Data.DataRow
            targetCommandParamsTable = targetProperties.Tables(ENTITIES_COMMANDS_CommandParameters)

            For Each param In command.Parameters
                newParamRow = Me.ProcessPropertiesCreateParameterRow(commandId, param, targetCommandParamsTable)
                targetCommandParamsTable.Rows.Add(newParamRow)

            Next
        End If

        Return commandId
    End Function

    ''' <summary>
    ''' Returns the GroupsId of the first GroupsCommands row of this command with this sequence, or
    ''' an empty string when none matches.
    ''' </summary>
    Private Function ProcessPropertiesFindGroup(ByVal commandId As String, ByVal groupSequence As Integer) As String
        Dim foundGroupId As String = String.Empty
        Dim ds As CommonDataSet = Entities
        Dim groupCommandRows As System.Data.DataRow()
        Dim groupCommandTable As System.Data.DataTable = ds.Tables(ENTITIES_TABLES_GroupsCommands)
        Dim filter As FilterCondition
        filter = New FilterCondition(ENTITIES_COMMANDS_CommandId, FilterCondition.EqualityCondition.EqualTo, FilterCondition.CreateStringArgument(commandId))
        ' CommandId and Sequence conditions are combined by FilterCondition.Append.
        filter = filter.Append(New FilterCondition(ENTITIES_COLLECTIONS_Sequence, FilterCondition.EqualityCondition.EqualTo, groupSequence))

        groupCommandRows = groupCommandTable.Select(Basic.AsString(filter))

        If groupCommandRows.Length > 0 Then
            foundGroupId = Basic.AsString(groupCommandRows(0).Item(ENTITIES_COLLECTIONS_GroupsId))
        End If

        Return foundGroupId
    End Function

    ''' <summary>
    ''' Adds a group row with a new GUID id, all three timestamps set to timeStamp and empty lock
    ''' and modified flags, and returns the id.
    ''' </summary>
    Private Function ProcessPropertiesCreateGroup(ByVal targetProperties As CommonDataSet, ByVal timeStamp As Date) As String
        Dim groupId As String
        Dim groupRow As System.Data.DataRow
        Dim groupTable As System.Data.DataTable = targetProperties.Tables(ENTITIES_COLLECTIONS_Groups)
        groupId = Basic.CreateGuidString()
        groupRow = groupTable.NewRow
        groupRow.Item(ENTITIES_COLLECTIONS_RetrievedTimeStamp) = timeStamp
        groupRow.Item(ENTITIES_COLLECTIONS_CreationTimeStamp) = timeStamp
        groupRow.Item(ENTITIES_CACHE_AccessedTimeStamp) = timeStamp
        groupRow.Item(ENTITIES_COLLECTIONS_IsCacheModifiedElsewhere) = String.Empty
        groupRow.Item(ENTITIES_COLLECTIONS_IsLockedForUpdate) = String.Empty
        groupRow.Item(ENTITIES_COLLECTIONS_GroupsId) = groupId
        groupTable.Rows.Add(groupRow)
        Return groupId
    End Function


    ' Links the entity to the group in the target properties if it is not linked yet
    Private Sub ProcessPropertiesAddEntityToGroup(ByVal ds As CommonDataSet, ByVal entityId As Integer, ByVal groupId As String)
        Dim keyId As Object()
        Dim groupsInfoRow As System.Data.DataRow
        Dim groupsInfoTable As System.Data.DataTable
        groupsInfoTable = ds.Tables(ENTITIES_COLLECTIONS_InfoGroups)

        ' Key order {groupId, entityId} follows the InfoGroups primary key; an existing link is
        ' left as it is, so duplicates cannot arise.
        keyId = {groupId, entityId}
        groupsInfoRow = groupsInfoTable.Rows.Find(keyId)


        If groupsInfoRow Is Nothing Then
            groupsInfoRow = groupsInfoTable.NewRow
            groupsInfoRow.Item(ENTITIES_COMMON_EntityId) = entityId
            groupsInfoRow.Item(ENTITIES_COLLECTIONS_GroupsId) = groupId
            groupsInfoTable.Rows.Add(groupsInfoRow)
        End If
    End Sub

    ''' <summary>
    ''' The enum member name is the table name, e.g. 9 gives ItemEntity.
    ''' </summary>
    Private Function ProcessPropertiesRetrieveTypeTable(ByVal ds As CommonDataSet, ByVal et As EntityType) As System.Data.DataTable
        Dim targetTableName As String
        targetTableName = System.Enum.GetName(GetType(EntityType), et)
        Return ds.Tables(targetTableName)
    End Function

    ''' <summary>
    ''' Missing columns are added by name only, which creates them as String columns.
    ''' </summary>
    Private Sub ProcessPropertiesEnsureTargetColumnsExist(ByVal sourceTable As System.Data.DataTable, ByVal targetTable As System.Data.DataTable)
        Dim columnName As String
        For Each col As System.Data.DataColumn In sourceTable.Columns
            columnName = col.ColumnName

            If Not targetTable.Columns.Contains(columnName) Then
                targetTable.Columns.Add(columnName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Updates the row already holding this id or adds a new one, so an entity appearing twice in
    ''' the result, or in two tables, ends up as one row per target table.
    ''' </summary>
    Private Sub ProcessPropertiesSetEntityRow(ByVal sourceRow As System.Data.DataRow, ByVal targetTable As System.Data.DataTable, ByVal id As Integer, ByVal timeStamp As Date)
        Dim keyRow As System.Data.DataRow
        Dim targetRow As System.Data.DataRow
        Dim isExistingRow As Boolean
        keyRow = targetTable.Rows.Find(id)
        isExistingRow = Not keyRow Is Nothing

        If Not isExistingRow Then
            targetRow = targetTable.NewRow
        Else
            targetRow = keyRow
        End If
        ' Info rows are stamped as accessed now; the copy below overwrites the stamp if the source
        ' has the same column.
        If targetTable.TableName = ENTITIES_Common Then
            targetRow(ENTITIES_CACHE_AccessedTimeStamp) = timeStamp
        End If

        ProcessPropertiesCopyRowData(sourceRow, targetRow)

        If Not isExistingRow Then
            targetTable.Rows.Add(targetRow)
        End If

    End Sub

    ''' <summary>
    ''' Copies only the columns both tables have, by name; target columns the source lacks keep
    ''' their values.
    ''' </summary>
    Private Sub ProcessPropertiesCopyRowData(ByVal sourceRow As System.Data.DataRow, ByVal targetRow As System.Data.DataRow)

        Dim sourceTable As System.Data.DataTable = sourceRow.Table
        Dim targetTable As System.Data.DataTable = targetRow.Table
        Dim sourceColumnName As String

        For Each col As System.Data.DataColumn In targetTable.Columns
            sourceColumnName = col.ColumnName

            If sourceTable.Columns.Contains(sourceColumnName) Then
                targetRow(sourceColumnName) = sourceRow.Item(sourceColumnName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' On each tick, takes at most one queued entry from DBCommandSwitcher.CommandQue and, when its
    ''' state is exactly 1 (AllowCache), runs it through a new manager built with the configured
    ''' credentials.
    ''' </summary>
    Public Sub ExecuteQueTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        ' check if there are any commands in the Que
        If DBCommandSwitcher.CommandQue.Count > 0 Then
            ' since there are commands in the Que try to execute
            ' lock the canExecute so it execute one que first que time 
            _LockCanExecute.WaitOne()
            ' grab the argument list
            Dim commnadArgsList As System.Collections.ArrayList
            ' Entries hold the command, session and state at the positions named by the
            ' COMMANDANDSESSIONLIST constants.
            commnadArgsList = CType(DBCommandSwitcher.CommandQue.Dequeue(), System.Collections.ArrayList)
            'release the canExecute object to execute next que item
            _LockCanExecute.Set()

            Dim state As GenericDBManager.ExecuteState = CType(commnadArgsList(COMMANDANDSESSIONLIST_StateArg), ExecuteState)

            ' Entries with any other state value, such as 5, are dequeued without running.
            If state = GenericDBManager.ExecuteState.AllowCache Then
                Dim queuedCommand As System.Data.IDbCommand = CType(commnadArgsList(COMMANDANDSESSIONLIST_CommandArg), IDbCommand)
                Dim sm As SessionManager = CType(commnadArgsList(COMMANDANDSESSIONLIST_SessionArg), SessionManager)

                If Not Basic.IsEmpty(queuedCommand) Then
                    Dim dbManager As GenericDBManager
                    dbManager = GenericDBManager.InitializeDbManager(queuedCommand)
                    ' The run goes through the normal ExecuteDataSet path, so its result is merged
                    ' into the shared cache for the waiting caller's retry to find.
                    dbManager.ExecuteDataSet(sm, GenericDBManager.COMMAND_DefaultTimeout, state)
                End If
            End If

        End If

    End Sub

    ' function to create the network message 
    Public Sub FireNetWorkMessage(ByVal description As String, ByVal ex As Exception)
        ' Message arguments in order: exception message, stack trace, then the inner exception's
        ' text when there is one.
        Dim args As New System.Collections.ArrayList
        ' raises in a event to show any net message 
        Dim messageTable As DataTable = Entities.Tables(ENTITIES_MESSAGES) ' create a message table
        args.Add(ex.Message) ' the message 
        args.Add(ex.StackTrace.ToString()) ' the command parameters 

        ' Takes the inner exception if available
        If Not Basic.IsEmpty(ex.InnerException) Then
            args.Add(ex.InnerException.ToString())
        End If

        ' The message row is built against the cache's own Messages table, typed as an exception
        ' message.
        Dim ErrorMessageRow As System.Data.DataRow = GenericMessage.GenerateMessageRow(messageTable, GenericMessage.Messages.Exception, description, args, Nothing)
        Dim Message As New NetworkMessage(ErrorMessageRow)
        ' Raised through the shared NetworkMessageInterpreter so whatever listens there can show
        ' it.
        NetworkMessageInterpreter.Interperter.FireMessage(Message)
    End Sub


End Class
