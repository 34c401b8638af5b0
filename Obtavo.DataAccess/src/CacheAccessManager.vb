Imports Obtavo.Common
Imports System.Web.Services.Protocols
Imports System.IO
Imports Obtavo.DataAccess.Obtavo.DataServices.CacheReference

#Region " Summary "
' Manages Cache objects.  Those objects (data) store in the database but 
' kept in Session via SessionCacheManager.  This Manager handles objects
' maniuplation in the database such as locking for updates and undoing 
' the lock.  It also handles diff between the data currently in cache and
' the data in the database, finding modified entities and communicating them
' to the respective webservices.
#End Region

''' <summary>
''' One shared instance serves callers through CacheManager; locking, dirty marks and diffs all
''' work on GenericDBManager.Entities, the in-memory dataset shared across sessions.
''' </summary>
Public Class CacheAccessManager

    Inherits GenericManager

#Region " Variables "

    ' holds reference to the only instance of this class
    Private Shared _CacheManager As CacheAccessManager

#End Region

#Region " Properties "

    ''' <summary> Default url of the cache web service </summary>
    Protected ReadOnly Property DefaultUrl() As String
        Get
            Return "http://%%DBMACHINENAME%%/Obtavo/CacheService.asmx"
        End Get
    End Property
    Protected ReadOnly Property DefaultMachineName() As String
        Get
            Return "localhost"
        End Get
    End Property

    ''' <summary> Default port of the cache web service </summary>
    Protected ReadOnly Property DefaultPort() As String
        Get
            Return "80"
        End Get
    End Property

#End Region

#Region " Private Messages "

    ''' <summary> Private constructor to prevent users from creating class instances </summary>
    Private Sub New()

    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Requests the server to lock the given entities and groups for update
    ''' </summary>
    ''' <returns>Returns messages stating any operation that failed, if any</returns>
    Public Function ServerRequestLockForUpdate(ByVal session As SessionManager, ByVal lockedData As LockedDataArrays) As DataTable
        Dim data As Byte()
        Dim lockedw() As Byte, slctedSessionw() As Byte
        Dim sessionId As String = String.Empty
        Dim service As CacheServiceWse = Me.CreateDataCacheService()
        lockedw = WebSerializer.Serialize(lockedData)
        slctedSessionw = WebSerializer.Serialize(session)
        ' The session id argument is sent empty; the serialized session goes along with the
        ' request, and the reply is deserialized as the messages table.
        data = service.RequestLockForUpdate(sessionId, slctedSessionw, lockedw)
        Return CType(WebSerializer.Deserialize(data), DataTable)

    End Function

    ''' <summary>
    ''' Locks the given entities and groups for update in the session
    ''' </summary>
    ''' <returns>Returns messages stating any operation that failed, if any</returns>
    Public Function RequestLockForUpdate(ByVal session As SessionManager, _
    ByVal lockedData As LockedDataArrays, ByVal request As String) As DataTable
        'Reset timestamp
        session.InitializeTimeStamp()

        Dim sessionId As String = session.SessionId
        Dim rowCommand As DataRow, sessionCmdRow As DataRow
        Dim commandId As String, commandoRows() As DataRow

        Dim commandFilter As FilterCondition, filterString As String
        Dim infoTable As DataTable, groupsRows() As DataRow, groupsTable As DataTable
        Dim index As Integer, id As String
        Dim strDirty As String = ""
        Dim modInfo As ArrayList
        Dim bResult As Boolean = True
        Dim sessionAccessTime As DateTime
        Dim objectRetrievedTime As DateTime
        Dim retrievedTimeStamp As DateTime
        Dim row As DataRow
        Dim originalInfoRows() As DataRow, originalGroupsRows() As DataRow
        Dim dtMessages As DataTable

        infoTable = GenericDBManager.Entities.Tables("Info")
        groupsTable = GenericDBManager.Entities.Tables("Groups")

        originalInfoRows = Nothing
        originalGroupsRows = Nothing
        commandoRows = Nothing

        index = 0
        While bResult AndAlso (index < lockedData.EntitiesList.Count)
            id = CType(lockedData.EntitiesList(index), LockedDatum).Id
            ' Find needs a primary key on Info; an id with no cached row is skipped and does
            ' not count as a failure.
            row = infoTable.Rows.Find(id)
            If Not IsNull(row) Then
                ' The lock value written below stays a proposed value until EndEdit, so it can
                ' still be cancelled.
                row.BeginEdit()
                'if the cache is not locked previously
                If IsEmpty(row("IsLockedForUpdate")) Then
                    'Get the object retrieved time
                    objectRetrievedTime = AsDate(row("RetrievedTimeStamp"))
                    commandoRows = RetrieveEntityCommnads(row)
                    If Not IsNull(commandoRows) Then
                        For Each rowCommand In commandoRows
                            strDirty = CType(rowCommand("Dirty"), String)
                            'Check if there is local modification for the data
                            If Not IsEmpty(strDirty) AndAlso _
                               Not strDirty.Equals(sessionId) Then
                                bResult = False
                            Else
                                commandId = AsString(rowCommand("CommandId"))
                                'Create Filter condition for the command
                                commandFilter = New FilterCondition("CommandId", FilterCondition.EqualityCondition.eq, _
                                                    FilterCondition.CreateStringArgument(commandId))
                                filterString = AsString(commandFilter)
                                For Each sessionCmdRow In GenericDBManager.Entities.Tables("SessionsCommand").Select(filterString)
                                    'Get the session access time
                                    sessionAccessTime = AsDate(sessionCmdRow("AccessedTimeStamp"))
                                    'Check if the object expired
                                    If IsExpired(objectRetrievedTime, retrievedTimeStamp) Then
                                        bResult = False
                                    End If
                                Next
                            End If
                        Next
                    End If
                ElseIf Not row("IsLockedForUpdate") = sessionId Then
                    bResult = False
                End If
                ' On failure the edit is cancelled, so the row leaves edit mode without
                ' this session's id.
                If bResult Then
                    row("IsLockedForUpdate") = sessionId
                    row.EndEdit()
                Else
                    row.CancelEdit()
                End If
            End If
            ' The index advances only on success, so a failed entity ends the loop on that
            ' entity and the rest of the list is never examined.
            If bResult Then index = index + 1
        End While

        ' bResult carries over from the entity loop, so after an entity failure the first
        ' group found exits the loop without being locked; groups with no cached row are
        ' skipped either way.
        index = 0
        'Check the validity of groups
        While index < lockedData.GroupsList.Count
            id = CType(lockedData.GroupsList(index), LockedDatum).Id
            retrievedTimeStamp = CType(lockedData.GroupsList(index), LockedDatum).TimeStamp
            row = groupsTable.Rows.Find(id)
            If Not row Is Nothing Then
                row.BeginEdit()
                'If the cache is not locked then go ahead, otherwise check the lock
                If IsEmpty(row("IsLockedForUpdate")) Then
                    'Get the object retrieved time
                    objectRetrievedTime = AsDate(row("RetrievedTimeStamp"))

                    groupsRows = RetrieveGroupsCommnads(row)
                    If Not groupsRows Is Nothing Then
                        For Each grpRow As DataRow In RetrieveGroupsCommnads(row)
                            strDirty = CType(grpRow("Dirty"), String)
                            'Check if there is local modification for the data
                            If Not IsEmpty(strDirty) AndAlso Not strDirty.Equals(sessionId) Then
                                bResult = False
                            Else
                                commandFilter = New FilterCondition("CommandId", FilterCondition.EqualityCondition.eq, _
                                                        FilterCondition.CreateStringArgument(CType(grpRow("CommandId"), String)))

                                For Each commandRow As DataRow In GenericDBManager.Entities.Tables("sessionsCommand").Select(AsString(commandFilter))
                                    'Get the session access time
                                    sessionAccessTime = AsDate(commandRow("AccessedTimeStamp"))
                                    'Check if the object expired
                                    If IsExpired(objectRetrievedTime, objectRetrievedTime) Then
                                        bResult = False
                                    End If
                                Next
                            End If
                        Next
                    End If
                ElseIf Not row("IsLockedForUpdate") = sessionId Then
                    bResult = False
                End If

                ' On failure the edit is cancelled and the loop exits without writing
                ' this session's id.
                If Not bResult Then
                    row.CancelEdit()
                    Exit While
                End If
                row("IsLockedForUpdate") = sessionId
                row.EndEdit()
            End If
            index = index + 1
        End While

        'the function is to be called only through the server, so only a single flow
        'will go through the following piece of code

        'Check if cache is locked for update
        dtMessages = GenericDBManager.Entities.Tables("Messages").Clone
        modInfo = New ArrayList
        ' dtMessages is a clone of Messages without rows, so it comes back empty when every
        ' lock succeeded.
        If Not bResult Then
            modInfo.Add("Lock Faliure")

            GenericMessage.GenerateMessageRow(dtMessages, GenericMessage.Messages.ErrorMessage, _
                    "cannot lock", Nothing, request)
        End If

        ' Rollback runs only in server mode and only when a message row was produced; in any
        ' other mode the rows locked before the failure keep this session's id.
        If SessionManager.CurrentAccessMode = SessionManager.SessionAccessMode.Server AndAlso dtMessages.Rows.Count > 0 Then
            commandFilter = New FilterCondition("IsLockedForUpdate", FilterCondition.EqualityCondition.eq, _
                    FilterCondition.CreateStringArgument(sessionId))
            filterString = AsString(commandFilter)
            ' Selecting by lock value picks up every row this session holds, including rows
            ' locked by earlier successful calls, not only those touched in this call.
            originalInfoRows = GenericDBManager.Entities.Tables("Info").Select(filterString)
            originalGroupsRows = GenericDBManager.Entities.Tables("Groups").Select(filterString)
            Me.UndoLock(originalInfoRows, originalGroupsRows)
        End If
        Return dtMessages
    End Function

    ''' <summary>
    ''' Clears the modified elsewhere flag set by the session
    ''' </summary>
    Public Function UnlockAfterUpdate(ByVal session As SessionManager, ByVal request As String) As DataTable
        Dim row As DataRow
        Dim filterCommand As FilterCondition, filterString As String
        Dim sessionKey As String
        Dim infoTable As DataTable, groupsTable As DataTable
        Dim infoRows() As DataRow, groupsRows() As DataRow
        Dim index As Integer
        Dim modInfo As ArrayList

        'Reset the timestamp
        session.InitializeTimeStamp()

        sessionKey = session.SessionId

        'Get the info table
        infoTable = GenericDBManager.Entities.Tables("Info")
        groupsTable = GenericDBManager.Entities.Tables("Groups")

        filterCommand = New FilterCondition("IsCacheModifiedElsewhere", FilterCondition.EqualityCondition.eq, _
                FilterCondition.CreateStringArgument(sessionKey))
        filterString = AsString(filterCommand)

        index = 0

        ' Only rows marked by this session are cleared; marks left by other sessions stay.
        infoRows = infoTable.Select(filterString)
        While index < infoRows.Length
            row = infoRows(index)
            row("IsCacheModifiedElsewhere") = String.Empty
            index += 1
        End While

        index = 0

        groupsRows = groupsTable.Select(filterString)
        While index < groupsRows.Length
            row = groupsRows(index)
            row("IsCacheModifiedElsewhere") = String.Empty
            index += 1
        End While

        modInfo = New ArrayList
        modInfo.Add("Unloaded")

        ' Always returns Nothing, so callers receive no messages from this call.
        Return Nothing

    End Function

    ''' <summary>Check all the objects in the cache and mark them as dirty </summary>
    ''' <pdl>
    ''' 01. loop until all entities are check if they are locked for update or not
    ''' 02. if it is locked then
    ''' 03.     set that entity to dirty
    ''' 04.     for all local commands of that entity
    ''' 05.         set that command to dirty
    ''' 06.     end for
    ''' 07.     undo the lock 
    ''' 08. end loop
    ''' 09. loop until all groups are check if they are locked for update or not
    ''' 10. if it is locked then
    ''' 11.     if it seems to be modified elsewhere then unlock
    ''' 12.     set all commands to dirty
    ''' 13.     undo the lock 
    ''' 14. end loop
    ''' </pdl>
    Public Function MarkDirty(ByVal session As SessionManager) As DataTable
        ' Clears this session's locks on entities and groups and marks their commands dirty
        ' with the session id; on groups the modified-elsewhere flag is cleared as well.
        Dim sessionId As String = session.SessionId
        Dim rowEntity As DataRow, commandId As String, rowCommand As DataRow, rowGrpCmd As DataRow
        Dim groupCmdRows() As DataRow
        Dim commandFilter As FilterCondition
        Dim infoTable As DataTable, groupsTable As DataTable

        Dim dt As New DataTable
        Dim groupId As String
        infoTable = GenericDBManager.Entities.Tables("Info")
        groupsTable = GenericDBManager.Entities.Tables("Groups")
        commandFilter = New FilterCondition("IsLockedForUpdate", FilterCondition.EqualityCondition.eq, _
                    FilterCondition.CreateStringArgument(sessionId))

        commandId = String.Empty
        groupId = String.Empty

        ' change all entity rows that are created in this session and have not 
        ' been successfully synchronized with db, to dirty
        For Each rowEntity In infoTable.Select(AsString(commandFilter))
            ' change the IsLockedForUpdate column to empty string so that the
            ' BeginEdit on this row in MarkDirty does not go into a deadlock.
            ' because the IsLockedForUpdate column happens to arrive as dirty 
            ' row in to the cache from the complex datatable
            rowEntity("IsLockedForUpdate") = String.Empty

            ' Commands are reached through the entity's groups, so a command shared by several
            ' groups is marked once per group; each mark writes the same session id.
            For Each rowCommand In RetrieveEntityCommnads(rowEntity)
                Me.MarkDirty(sessionId, rowCommand)
            Next
        Next

        ' change all group rows that are created in this session and have not 
        ' been successfully synchronized with db, to dirty
        commandFilter = New FilterCondition("IsLockedForUpdate", FilterCondition.EqualityCondition.eq, _
                    FilterCondition.CreateStringArgument(session.SessionId))
        For Each rowGroup As DataRow In groupsTable.Select(AsString(commandFilter))
            rowGroup("IsCacheModifiedElsewhere") = String.Empty
            rowGroup("IsLockedForUpdate") = String.Empty
            groupId = CType(rowGroup("GroupsId"), String)
            ' Reassigning the filter does not affect the outer loop, which walks the array
            ' already returned by Select.
            commandFilter = New FilterCondition("GroupsId", FilterCondition.EqualityCondition.eq, _
                            FilterCondition.CreateStringArgument(groupId))
            groupCmdRows = GenericDBManager.Entities.Tables("GroupsCommands").Select(AsString(commandFilter))
            For Each rowGrpCmd In groupCmdRows
                commandId = CType(rowGrpCmd("CommandId"), String)
                rowCommand = GenericDBManager.Entities.Tables("Commands").Rows.Find(commandId)
                Me.MarkDirty(sessionId, rowCommand)
            Next
        Next

        ' Only the empty local table is accepted; the changes made above to cache rows stay
        ' pending in the shared dataset, and callers always get an empty table.
        dt.AcceptChanges()

        Return dt
    End Function

    ''' <summary> Set commands dirty </summary>
    Private Sub MarkDirty(ByVal sessionId As String, ByVal row As DataRow)
        row.BeginEdit()
        ' The mark stores the session id; RequestLockForUpdate treats a non-empty mark from
        ' any other session as a conflict.
        row("Dirty") = sessionId
        row.EndEdit()
    End Sub

    ''' <summary>
    ''' Turns off the lock for those entities that have been turned on in a specified session
    ''' This function is called when the lock for a session fails, so that the DB releases
    ''' the resources it has locked.
    ''' </summary>
    Public Sub UndoLock(ByVal entitiesRows() As DataRow, ByVal groupsRows() As DataRow)
        Dim row As DataRow
        ' CancelEdit discards proposed values of rows still being edited, and the lock
        ' column is then cleared on every given row. A Nothing array is ignored.
        If Not entitiesRows Is Nothing Then
            For Each row In entitiesRows
                row.CancelEdit()
                row("IsLockedForUpdate") = String.Empty
            Next
        End If

        If Not groupsRows Is Nothing Then
            For Each row In groupsRows
                row.CancelEdit()
                row("IsLockedForUpdate") = String.Empty
            Next
        End If
    End Sub


    ''' <summary>Retrieves all commands associated to an entity</summary>
    ''' <param name="infoRow">Info datarow which the commands are to be identified</param>
    ''' <returns>DataRow(s)</returns>
    ''' <pdl>
    ''' 01. get rows from the info table
    ''' 02. loop for all rows
    ''' 03.     select the groups from the groupsEntities table
    ''' 04.     create filter expression on the groupsID
    ''' 05.     loop for all row of groups command table  selected above,
    ''' 06.         add the commands to the list
    ''' 07.     end loop
    ''' 08. end loop
    ''' 09. convert the list to DataRow array and return
    ''' </pdl>
    Public Function RetrieveEntityCommnads(ByVal infoRow As DataRow) As DataRow()
        Dim rows() As DataRow, rowList As List(Of DataRow)
        Dim filterCommand As FilterCondition, filterString As String
        Dim infoGroupId As String
        Dim groupCmdRow As DataRow, index As Integer
        rowList = New List(Of DataRow)
        ' Commands are reached through the InfoGroupsEntities relation; a command linked to
        ' several of the entity's groups appears once per group, and an entity with no groups
        ' yields an empty array rather than Nothing.
        rows = infoRow.GetChildRows("InfoGroupsEntities")
        For index = 0 To rows.Length - 1
            Dim relGroupinfoRow As DataRow = rows(index)
            infoGroupId = relGroupinfoRow("GroupsId")
            filterCommand = New FilterCondition("GroupsId", FilterCondition.EqualityCondition.eq, _
                                            FilterCondition.CreateStringArgument(infoGroupId))
            filterString = AsString(filterCommand)
            For Each groupCmdRow In GenericDBManager.Entities.Tables("GroupsCommands").Select(filterString)
                filterCommand = New FilterCondition("CommandId", FilterCondition.EqualityCondition.eq, _
                        FilterCondition.CreateStringArgument(CType(groupCmdRow("CommandId"), String)))

                rowList.AddRange(GenericDBManager.Entities.Tables("Commands").Select(AsString(filterCommand)))
            Next
        Next
        Return rowList.ToArray
    End Function

    ''' <summary> Creates the client of the Cache Service web service</summary>
    Protected Friend Function CreateCacheService() As SoapHttpClientProtocol
        Dim serverURL As Object, connectURL As String
        Dim dbMachineName As String, dbPort As String
        Dim regManager As RegistrySettingsManager

        Dim dataService As New CacheServiceWse

        connectURL = Me.DefaultUrl
        serverURL = Basic.AppConfig.GetValue(Nothing, "CacheServiceUrl")
        connectURL = AsString(serverURL, connectURL)

        regManager = Basic.RegConfig
        dbMachineName = AsString( _
            regManager.Settings("DBMachineName"), Me.DefaultMachineName)
        dbPort = AsString( _
            regManager.Settings("DBPort"), Me.DefaultPort)

        ' An empty port adds no colon, leaving only the machine name in the URL.
        If Not IsEmpty(dbPort) Then
            dbPort = ":" & dbPort
        End If
        connectURL = connectURL.Replace("%%DBMACHINENAME%%", _
                dbMachineName & dbPort)

        dataService.Url = connectURL
        Return dataService
    End Function

    ''' <summary>Retrieves all commands associated to a group</summary>
    ''' <param name="groupRow">Datarow which the commands are to be identified</param>
    ''' <returns>DataRow(s)</returns>
    ''' <pdl>
    ''' 01. create filter expression on the group id
    ''' 02. loop for all rows of the groups command table selected above
    ''' 03.     add the commands of the row to the list
    ''' 04. end loop
    ''' 05. convert the list to DataRow array and return
    ''' </pdl>
    Private Function RetrieveGroupsCommnads(ByVal groupRow As DataRow) As DataRow()
        Dim rowList As List(Of DataRow)
        Dim filterCommand As FilterCondition, filterString As String
        Dim infoGroupId As String
        Dim grpCmdRow As DataRow

        rowList = New List(Of DataRow)

        infoGroupId = CType(groupRow("GroupsId"), String)
        filterCommand = New FilterCondition("GroupsId", FilterCondition.EqualityCondition.eq, _
                                        FilterCondition.CreateStringArgument(infoGroupId))
        filterString = AsString(filterCommand)
        For Each grpCmdRow In GenericDBManager.Entities.Tables("GroupsCommands").Select(filterString)
            filterCommand = New FilterCondition("CommandId", FilterCondition.EqualityCondition.eq, _
                    FilterCondition.CreateStringArgument(CType(grpCmdRow("CommandId"), String)))

            rowList.AddRange(GenericDBManager.Entities.Tables("Commands").Select(AsString(filterCommand)))
        Next

        ' Returns an empty array, never Nothing, when the group has no commands.
        Return rowList.ToArray
    End Function

    ' retrieves the only instance of the manager
    Public Shared ReadOnly Property CacheManager() As CacheAccessManager
        Get
            ' Created on first access and reused afterwards.
            If IsEmpty(_CacheManager) Then
                _CacheManager = New CacheAccessManager
            End If
            Return _CacheManager
        End Get
    End Property

    ''' <summary>Retrieves the data that was modified since the session accessed it</summary>
    ''' <param name="session">SessionManager which this is relating to</param>
    ''' <returns>Returns DataSet</returns>
    ''' <pdl>
    ''' 01. if working in client mode then
    ''' 02.     get data from the server
    ''' 03. else
    ''' 04.     call retrieve diff with the DatabaseManager and the sessionId
    ''' 05. end if
    ''' </pdl>
    Public Shared Function CheckModifiedData( _
        ByVal session As SessionManager, ByVal modInfo As ArrayList, _
        ByVal modCommand As ArrayList, ByVal modGroups As ArrayList) As CommonDataSet

        Dim ds As New CommonDataSet

        ' The web service is used only in client mode with a provider other than
        ' SqlServerDBManager; every other combination computes the diff locally against the
        ' shared cache.
        If SessionManager.CurrentAccessMode = SessionManager.SessionAccessMode.Client AndAlso _
                    GenericDBManager.DBProvider <> GenericDBManager.Provider.SqlServerDBManager Then
            Dim infow(), commandow(), groupsw(), data(), sessionw() As Byte
            Dim obj As Object, dataset As DataSet
            Dim request As String
            Dim service As CacheServiceWse = CreateDataCacheService()
            infow = WebSerializer.Serialize(modInfo)
            commandow = WebSerializer.Serialize(modCommand)
            groupsw = WebSerializer.Serialize(modGroups)
            request = String.Empty
            sessionw = WebSerializer.Serialize(session)
            ' The request string is sent empty; the serialized session and the three lists are
            ' the payload.
            data = service.CheckModifiedData(request, sessionw, infow, commandow, groupsw)
            obj = WebSerializer.Deserialize(data)
            dataset = CType(obj, DataSet)
            ds.Merge(dataset)
        Else
            Dim sessionId As String
            session.InitializeTimeStamp()
            sessionId = session.SessionId
            ds.Merge(RetrieveDiff(session))
        End If

        Return ds
    End Function

    ''' <summary>
    ''' Checks whether the object was retrieved after the session access time
    ''' </summary>
    ''' <param name="sessionAccessTime">Session Time</param>
    ''' <param name="objectRetrievedTime">Object Time</param>
    ''' <returns>Boolean value. True if expires; False if not</returns>
    Public Shared Function IsExpired(ByVal sessionAccessTime As DateTime, ByVal objectRetrievedTime As DateTime) As Boolean
        Dim expired As Boolean = False, diff As Int64

        ' diffTime is a TimeSpan object and Ticks represents the total length
        ' of time represented by the given timespan
        diff = objectRetrievedTime.Subtract(sessionAccessTime).Ticks
        If (diff > 0) Then expired = True

        Return expired
    End Function

    ''' <summary> Copies a row from a DataTable into another </summary>
    ''' <param name="row">DataRow</param>
    ''' <param name="newTable">DataTable</param>
    ''' <returns>Row of the newly defined DataTable</returns>
    Public Shared Function CopyRow(ByVal row As DataRow, ByVal newTable As DataTable) As DataRow
        Dim newRow As DataRow
        Dim column As DataColumn
        newRow = newTable.NewRow
        ' Columns come from the target table, so the source row must contain every target
        ' column name; extra source columns are ignored. The new row is not added to newTable.
        For Each column In newTable.Columns
            newRow(column.ColumnName) = row(column.ColumnName)
        Next
        Return newRow
    End Function

    ''' <summary>Copies contents of a datatable to other</summary>
    ''' <param name="rows">An array that contains datarows to be transfered which are referrence to a table</param>
    ''' <param name="newTable">DataTable transfering to</param>
    ''' <returns>Returns the assigned DataTable</returns>
    Public Shared Function CopyTable(ByVal rows() As DataRow, ByVal newTable As DataTable) As DataTable
        Dim newRow As DataRow, row As DataRow, column As DataColumn
        For Each row In rows
            newRow = newTable.NewRow
            For Each column In newTable.Columns
                newRow(column.ColumnName) = row(column.ColumnName)
            Next
            ' Rows are added to the given table itself, which is also the return value.
            newTable.Rows.Add(newRow)
        Next
        Return newTable
    End Function

    ''' <summary> Appends a line to the server output file in the temp folder </summary>
    ''' <param name="buffer">Text to write</param>
    Public Shared Sub WriteFile(ByVal buffer As String)
        'Open the file for output
        Dim outputFile = New StreamWriter(Path.Combine(If(Environment.GetEnvironmentVariable("TEMP"), String.Empty), "ServerOutput.txt"), True)
        ' The writer opens in append mode; without a TEMP variable the file is created in the
        ' current directory.
        outputFile.WriteLine(buffer)
        outputFile.Close()
    End Sub

    Private Shared Function CreateDataCacheService() As CacheServiceWse
        ' Each call builds a fresh manager through the private constructor, separate from the
        ' shared instance returned by CacheManager.
        Dim factory As New CacheAccessManager, obj As SoapHttpClientProtocol
        obj = factory.CreateCacheService
        Return CType(obj, CacheServiceWse)
    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Retrieve the different between the values in the database and those in SessionCommands
    ''' </summary>
    Private Shared Function RetrieveDiff(ByVal session As SessionManager) As CommonDataSet
        Dim rowSessionCmd As DataRow, rowCmd As DataRow
        Dim dataset As CommonDataSet
        Dim filter As FilterCondition, filterString As String
        Dim sessionAccessTime As DateTime, objectRetrievedTime As DateTime
        Dim commandId As String
        Dim commandRows() As DataRow
        Dim sessionCommandTable As DataTable
        Dim sessionKey As String
        Dim dbManager As GenericDBManager
        Dim ds As DataSet

        sessionKey = session.SessionId
        dataset = GenericDBManager.Entities
        ds = CType(dataset, DataSet)
        ' Clone copies schema only, so the result holds just the rows merged below.
        dataset = CType(ds.Clone, CommonDataSet)

        commandId = String.Empty
        dbManager = GenericDBManager.CreateDBManager
        ' Constraints stay off while results of different commands are merged; turning them
        ' back on at the end throws a ConstraintException if the merged rows break a key or
        ' relation.
        dataset.EnforceConstraints = False

        'Get the subset of command tables that are used as filters in the current session
        'These are command that doesn't need to be updated or reloaded from the database
        'if they are in session cache
        filter = New FilterCondition("SessionId", FilterCondition.EqualityCondition.eq, _
                FilterCondition.CreateStringArgument(sessionKey))

        filterString = AsString(filter)

        sessionCommandTable = ds.Tables("SessionsCommand")

        ' Only commands registered for this session in SessionsCommand are examined.
        commandRows = sessionCommandTable.Select(filterString)

        For Each rowSessionCmd In commandRows
            commandId = CType(rowSessionCmd("CommandId"), String)

            ' A dirty command is reloaded only when RecreateCommand also succeeds; otherwise
            ' it falls through to the timestamp check below.
            If dbManager.IsDirtyCommand(commandId) AndAlso dbManager.RecreateCommand(commandId) Then
                dataset.Merge(dbManager.ExecuteDataSet(session, 100, _
                                GenericDBManager.ExecuteState.ForceDb))
            Else
                rowCmd = ds.Tables("Commands").Rows.Find(commandId)
                If Not rowCmd Is Nothing Then
                    'Get the session access time
                    sessionAccessTime = CType(rowSessionCmd("AccessedTimeStamp"), DateTime)

                    'Get the object retrieved time
                    objectRetrievedTime = CType(rowCmd("RetrievedTimeStamp"), DateTime)

                    'Check if the object expired
                    If IsExpired(sessionAccessTime, objectRetrievedTime) Then

                        'Get the filtered dataset of the command using the database manager
                        Dim filteredSet As CommonDataSet
                        ' Reached only when the command rows were retrieved after the session
                        ' last accessed them.
                        filteredSet = dbManager.CreateFilteredDataSet(commandId, session, True)
                        If Not filteredSet Is Nothing Then
                            dataset.Merge(filteredSet)
                        End If
                    End If
                End If
            End If
        Next

        dataset.EnforceConstraints = True
        ' AcceptChanges leaves every returned row Unchanged.
        dataset.AcceptChanges()

        Return dataset
    End Function

    ''' <summary>Marks the listed rows of a table as modified elsewhere by the session</summary>
    ''' <param name="sessionId">Session to the rows will be updated</param>
    ''' <param name="arr">ArrayList contains the ids of the rows to be marked</param>
    ''' <param name="rowName">Entities ID row in the specific table</param>
    ''' <param name="tableName">Table which contains the entities row that will be confirmed</param>
    ''' <returns>Always True</returns>
    Private Function UpdateModified(ByVal sessionId As String, ByVal arr As ArrayList, _
                        ByVal rowName As String, ByVal tableName As String) As Boolean
        Dim dataset As CommonDataSet
        Dim success As Boolean = True
        Dim filter As FilterCondition, filterString As String
        Dim eID As String
        dataset = GenericDBManager.Entities
        eID = String.Empty

        eID = Basic.ListToString(arr)
        ' An empty list marks nothing; otherwise rows are matched with a contains filter
        ' against the joined id string.
        If eID.Length > 0 Then
            'Create the filter command
            filter = New FilterCondition(rowName, _
                    FilterCondition.EqualityCondition.contains, _
                    FilterCondition.CreateStringArgument(eID))

            filterString = AsString(filter)

            Dim rowInfo() As DataRow
            rowInfo = dataset.Tables(tableName).Select(filterString)

            For Each rrw As DataRow In rowInfo
                rrw("IsCacheModifiedElsewhere") = sessionId
            Next
        End If

        Return success
    End Function

#End Region

End Class
