' Typed base for collections of GenericEntity objects whose members come from rows in a shared
' CommonDataSet and whose state lives in a "Groups" row keyed on the collection's Id. Construction
' runs Initialize, which loads matching rows through InitializeDataSet and the overridable
' CreateTypedManager, assigns an Id and calls AcceptChanges. Update saves modified members, then
' the parent, then runs the stored relationship command with the parent Id and the added and
' removed id lists. It then copies those lists into every other live collection registered under
' the same group Id. Subclass Select methods build on CreateCompositeFilter to derive new
' collections from the same dataset.
Imports System.Data
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess
Imports Obtavo.DataAccess.GenericDBManager
Imports Obtavo.DataAccess.SessionManager

''' <summary>
''' Represents a base class for all collection of GenericEntities
''' </summary>
''' <remarks>
''' This class inherits from the GenericCollection class and is used by subclasses 
''' to construct collections of GenericEntities.
''' </remarks>
Partial Public MustInherit Class GenericEntityCollection
    Inherits GenericCollection

    ''' <summary>
    ''' Narrows the base indexer to GenericEntity; if the stored element is of another type, the
    ''' CType throws InvalidCastException.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As GenericEntity
        Get
            Return CType(MyBase.Item(index), GenericEntity)
        End Get
    End Property

    ''' <summary>
    ''' Reads the shared GenericEntity.Properties dataset, so collections of every subclass look up
    ''' rows in the same tables; GetPropertyRow and the subclasses' Select methods depend on this.
    ''' </summary>
    Protected ReadOnly Property Properties() As CommonDataSet
        Get
            Return GenericEntity.Properties
        End Get
    End Property

    ''' <summary>
    ''' Subclasses override this with their own element type.
    ''' </summary>
    Protected Overrides ReadOnly Property ManagerType() As System.Type
        Get
            Return GetType(GenericEntity)
        End Get
    End Property

    ''' <summary>
    ''' Backed by the RetrievedTimeStamp column of this collection's Groups row. When no Groups row
    ''' exists for Me.Id, the getter returns the current time and the setter does nothing, so
    ''' FillLockListforUpdate still gets a timestamp for a collection that has no Groups row.
    ''' </summary>
    Protected Property RetrievedTimeStamp() As DateTime
        Get
            If Not IsEmpty(Me.GetPropertyRow("Groups", Me.Id)) Then
                Return AsDate(Me.GetPropertyValue("RetrievedTimeStamp"))
            End If
            Return DateTime.Now
        End Get
        Set(ByVal value As DateTime)
            If Not IsEmpty(Me.GetPropertyRow("Groups", Me.Id)) Then
                Me.SetPropertyValue("Groups", "RetrievedTimeStamp", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns an empty string; only the setter reaches the data, and it writes
    ''' the value into the Groups row when one exists for Me.Id. Initialize uses the setter to clear
    ''' the marker.
    ''' </summary>
    Protected Property IsCacheModifiedElsewhere() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
            If Not IsEmpty(Me.GetPropertyRow("Groups", Me.Id)) Then
                Me.SetPropertyValue("Groups", "IsCacheModifiedElsewhere", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pattern as IsCacheModifiedElsewhere: reads give an empty string, and writes
    ''' go to the IsLockedForUpdate column of the Groups row if one exists. Update later selects
    ''' rows whose IsLockedForUpdate equals the session Id in order to release them.
    ''' </summary>
    Protected Property IsLockedForUpdate() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
            If Not IsEmpty(Me.GetPropertyRow("Groups", Me.Id)) Then
                Me.SetPropertyValue("Groups", "IsLockedForUpdate", value)
            End If
        End Set
    End Property

    Private ReadOnly Property IsDirty() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Each subclass returns its EntityType. Its name selects the table that InitializeDataSet
    ''' reads, so EntityType.ItemEntity reads the "ItemEntity" table. Clone passes it to
    ''' EntityFactory to build a collection of the same kind.
    ''' </summary>
    Protected MustOverride ReadOnly Property EntityTypeId() As EntityType

    ''' <summary>
    ''' Set only by InitializeDataSet from the constructor's condition. CreateCompositeFilter starts
    ''' from it, so a collection made by Select keeps narrowing the same filter.
    ''' </summary>
    Private _Filter As FilterCondition
    Protected ReadOnly Property Filter() As FilterCondition
        Get
            Return _Filter
        End Get
    End Property

    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal id As String)

        ' Delegates with no dataset and no condition, so Initialize loads no rows but still
        ' assigns the Id and clears the Groups markers.
        Me.New(parent, Nothing, Nothing, commandName, parentParameterName, addedParameterName, removedParameterName, id)

    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary> Creates a new instance of this collection and initializes it with the provided
    ''' <see cref="CommonDataSet">CommonDataSet</see>.
    ''' </summary>
    '''-------------------------------------------------------------------------------------
    Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal commandName As String, ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal id As String)
        ' The base constructor runs first, so Parent, the command names and the Id are in place
        ' before Initialize loads rows and calls SetId.
        MyBase.New(parent, commandName, parentParameterName, addedParameterName, removedParameterName, id)

        Me.Initialize(parent, newProperties, condition, id)

    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Adds the provided <see cref="GenericEntity">GenericEntity</see> to the collection. 
    ''' </summary> 
    ''' <param name="value">The <see cref="GenericEntity">GenericEntity</see> to be added to the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Add(ByVal value As GenericEntity)
        ' UpdateModified() writes False into the Modified column of this collection's Groups row,
        ' and of its first command row, before the entity is handed to the base Add.
        Me.UpdateModified()
        MyBase.Add(CType(value, DataAwareManager))
    End Sub

    ''' <summary>
    ''' Forwards with addToAddIds set to True.
    ''' </summary>
    Public Overloads Sub Add(ByVal markModified As Boolean, ByVal value As GenericEntity)
        Me.Add(markModified, value, True)
    End Sub

    ''' <summary>
    ''' UpdateModified(markModified) writes markModified to the Groups row before the base Add
    ''' receives the addToAddIds flag.
    ''' </summary>
    Public Overloads Sub Add(ByVal markModified As Boolean, ByVal value As GenericEntity, ByVal addToAddIds As Boolean)
        Me.UpdateModified(markModified)
        MyBase.Add(CType(value, DataAwareManager), addToAddIds)
    End Sub

    ''' <summary>
    ''' Builds entities from a list of ids. StringToList splits the text, AsInteger converts each
    ''' piece, and EntityFactory.CreateEntity makes the entity, which is added with addToAddIds
    ''' False. SynchronizeCollections calls this to copy ids already saved through another
    ''' collection. An empty string does nothing, not even UpdateModified.
    ''' </summary>
    Public Overloads Sub Add(ByVal markModified As Boolean, ByVal addedIds As String)
        If Not (Basic.IsEmpty(addedIds)) Then
            Dim addedId As String
            Dim currentId As Integer
            Dim currentEntity As GenericEntity
            Dim temp() As String
            Dim myEntities As New EntityFactory

            temp = Basic.StringToList(addedIds)
            For Each addedId In temp
                currentId = Basic.AsInteger(addedId)
                currentEntity = myEntities.CreateEntity(currentId)
                Me.Add(markModified, currentEntity, False)
            Next
        End If
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Determines whether the collection contains a <see cref="GenericEntity">GenericEntity</see> 
    ''' with the same entity Id as the provided
    ''' <see cref="GenericEntity">GenericEntity</see>.
    ''' </summary> 
    ''' <param name="value">The <see cref="GenericEntity">GenericEntity</see> whose 
    ''' entity Id is to be checked for occurence in the collection.</param>
    ''' <returns>True if the entity Id of the provided <see cref="GenericEntity">GenericEntity</see> 
    ''' is found in the collection; False otherwise.</returns>
    '''-------------------------------------------------------------------------------------
    Public Overloads Function Contains(ByVal value As GenericEntity) As Boolean
        Return MyBase.Contains(CType(value, DataAwareManager))
    End Function

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Determines the location of a <see cref="GenericEntity">GenericEntity</see> 
    ''' in the collection based on the Id of the provided
    ''' <see cref="GenericEntity">GenericEntity</see>.
    ''' </summary> 
    ''' <param name="value">The <see cref="GenericEntity">GenericEntity</see> whose 
    ''' entity Id is to be found in the collection.</param>
    ''' <returns>The index of the <see cref="GenericEntity">GenericEntity</see>
    ''' with the same Id as the provided 
    ''' <see cref="GenericEntity">GenericEntity</see> in the collection; otherwise -1.</returns>
    '''-------------------------------------------------------------------------------------
    Public Overloads Function IndexOf(ByVal value As GenericEntity) As Integer
        Return MyBase.IndexOf(CType(value, DataAwareManager))
    End Function

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Inserts the provided <see cref="GenericEntity">GenericEntity</see>
    ''' into the collection at the specified index.
    ''' </summary> 
    ''' <param name="index">The index in the collection at which the provided 
    ''' <see cref="GenericEntity">GenericEntity</see> is to be inserted.</param>
    ''' <param name="value">The <see cref="GenericEntity">GenericEntity</see> to be inserted 
    ''' into the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Insert(ByVal index As Integer, ByVal value As GenericEntity)
        ' As in Add, the Groups row's Modified column is set to False before the base Insert.
        Me.UpdateModified()
        MyBase.Insert(index, CType(value, DataAwareManager))
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Removes the provided <see cref="GenericEntity">GenericEntity</see> from the collection.
    ''' </summary> 
    ''' <param name="value">The <see cref="GenericEntity">GenericEntity</see> to be removed 
    ''' from the collection.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub Remove(ByVal value As GenericEntity)
        ' Applies the same Modified reset as Add, then the base removal.
        Me.UpdateModified()
        MyBase.Remove(CType(value, DataAwareManager))
    End Sub

    ''' <summary>
    ''' Counterpart of the id-string Add. UpdateModified runs only when the list is non-empty. Each
    ''' id is converted with AsInteger and removed, with False as the second argument, only if
    ''' Contains finds it, so ids that are not in the collection are skipped.
    ''' </summary>
    Public Overloads Sub Remove(ByVal markModified As Boolean, ByVal removedIds As String)
        If Not (Basic.IsEmpty(removedIds)) Then
            Me.UpdateModified(markModified)
            Dim currentId As Integer
            Dim removedId As String
            Dim temp() As String

            temp = Basic.StringToList(removedIds)
            For Each removedId In temp
                currentId = Basic.AsInteger(removedId)
                If Me.Contains(currentId) Then
                    MyBase.Remove(currentId, False)
                End If
            Next
        End If
    End Sub

    '''-------------------------------------------------------------------------------------
    ''' <summary>
    ''' Copies the elements of the collection to the provided array, starting at the 
    ''' provided index.
    ''' </summary> 
    ''' <param name="array">The one-dimensional array that is the destination of the 
    ''' <see cref="GenericEntity">GenericEntity</see> objects copied from the collection.
    ''' The array must have zero-based indexing.</param>
    ''' <param name="index">The zero-based index in the array at which copying begins.</param>
    '''-------------------------------------------------------------------------------------
    Public Overloads Sub CopyTo(ByVal array() As GenericEntity, ByVal index As Integer)
        MyBase.CopyTo(array, index)
    End Sub

    ''' <summary>
    ''' Public entry point that always passes withGathering True, so a successful save also releases
    ''' this session's locks.
    ''' </summary>
    Public Overrides Function Update() As Boolean
        Return Me.Update(True)
    End Function

    ''' <summary>
    ''' Saves in a fixed order and stops at the first failure: member entities, then the parent,
    ''' then the relationship command, then the in-memory bookkeeping. It returns False as soon as
    ''' an entity or parent Update fails, and no step here reverses the saves already made.
    ''' </summary>
    Protected Friend Overrides Function Update(ByVal withGathering As Boolean) As Boolean

        Dim success As Boolean = True
        Dim checkStatus As Boolean = True

        Dim entityProperties As CommonDataSet = GenericEntity.Properties

        Dim myCache As CacheAccessManager = CacheAccessManager.CacheManager
        Dim activeSession As SessionManager = SessionManager.CurrentSession
        Dim sessionId As String = activeSession.SessionId

        Dim lockedByColumn As String = Me.IsLockedForUpdate
        Dim accessMode As SessionAccessMode = CurrentAccessMode

        ' Matches rows whose IsLockedForUpdate equals this session's Id. It is used only after
        ' success, and only when withGathering is True, to find the Info and Groups rows to
        ' unlock.
        Dim lockedForThisSessionClause As New FilterCondition("IsLockedForUpdate", FilterCondition.EqualityCondition.IsEqualTo, FilterCondition.CreateStringArgument(New String() {activeSession.SessionId}))

        If checkStatus Then
            Dim current As GenericEntity
            Dim j As Integer = 0

            success = True
            ' Walks the members by index and calls Update only on those that report IsModified.
            ' Once success becomes False the loop ends, so members after a failed one are not
            ' saved.
            While success AndAlso j < Me.Count
                current = Me.Item(j)
                If Not success OrElse current.IsModified Then
                    If Not current.Update(withGathering) Then
                        success = False
                    End If
                End If

                j += 1
            End While

            ' A collection with no parent skips the parent update and the relationship command,
            ' but it still synchronizes and accepts changes.
            Dim currentParent As DataAwareManager = Me.Parent
            Dim nonNullParent As Boolean = Not IsNull(currentParent)
            If success AndAlso nonNullParent Then
                If currentParent.IsModified OrElse currentParent.IsNew Then
                    ' The parent is saved only if it reports IsModified or IsNew, and False is
                    ' passed as its argument.
                    success = currentParent.Update(False)
                End If
            End If


            ' The added and removed id lists are read once here, so the database command and
            ' SynchronizeCollections below use the same values.
            Dim added As String = Me.AddedIds
            Dim removed As String = Me.RemovedIds
            If success AndAlso nonNullParent Then
                'Update the relationship in the db
                If Not (IsEmpty(added)) OrElse Not (IsEmpty(removed)) Then
                    ' With no command name, nothing is written for the relationship, but the later
                    ' steps still run. Either list being non-empty is enough: added "5,8" with an
                    ' empty removed list still executes the command.
                    Dim currentCommand As String = Me.CommandName
                    If Not (IsEmpty(currentCommand)) Then
                        With Me.Database
                            .CreateCommand(currentCommand)
                            .AddParameter(Me.ParentParameterName, currentParent.Id)
                            .AddParameter(Me.AddedParameterName, added)
                            .AddParameter(Me.RemovedParameterName, removed)

                            .ExecuteNonQuery()
                        End With
                    End If
                End If
            End If

            If success Then

                ' Pushes the same added and removed ids into the other live collections that share
                ' this group Id, before AcceptChanges is called on this one.
                GenericEntityCollection.SynchronizeCollections(Me, added, removed)
                Me.AcceptChanges()

                If nonNullParent Then
                    ' Clears the parent's collection-modified flag, and only after every earlier
                    ' step succeeded.
                    currentParent.SetIsCollectionModified(False)
                End If

                If withGathering Then
                    ' Applies the session clause to the Info and Groups tables of the shared
                    ' Properties dataset and passes both row sets to the cache manager's UndoLock.
                    Dim sessionInfoRows() As DataRow = entityProperties.Tables("Info").Select(lockedForThisSessionClause.ToString)
                    Dim lockedGroupsRows() As DataRow = entityProperties.Tables("Groups").Select(lockedForThisSessionClause.ToString)
                    myCache.UndoLock(sessionInfoRows, lockedGroupsRows)
                End If

            End If
        Else
            success = False
        End If


        Return success

    End Function

    Public Function Clone(ByVal manager As ManagerEntity, ByVal owner As OwnerEntity, ByVal holder As GenericEntity) As GenericEntityCollection
        ' Builds an empty collection of the same EntityTypeId through EntityFactory with the given
        ' manager, owner and holder, then adds a clone of each member in order. Because
        ' Add(GenericEntity) is used, each addition writes False into the new collection's Groups
        ' Modified flag.
        Dim myEntities As New EntityFactory
        Dim clonedCollection As GenericEntityCollection = myEntities.CreateEntityCollection(Me.EntityTypeId, manager, owner, holder)

        For Each item As GenericEntity In Me
            Dim clonedItem As GenericEntity = CType(item.Clone(), GenericEntity)
            clonedCollection.Add(clonedItem)
        Next

        Return clonedCollection
    End Function

    Private Sub UpdateModified()
        Me.UpdateModified(False)
    End Sub

    ''' <summary>
    ''' Finds this collection's row in the Groups table of GenericDBManager.Entities by GroupsId =
    ''' Me.Id and writes markModified into its Modified column. It then does the same for the first
    ''' child row reached through the CommandsGroupsCommands relation. Only the first matching
    ''' Groups row is touched, and each write is skipped when its row is missing.
    ''' </summary>
    Private Sub UpdateModified(ByVal markModified As Boolean)

        Dim resultRows() As DataRow
        Dim clause As New FilterCondition("GroupsId", FilterCondition.EqualityCondition.IsEqualTo, FilterCondition.CreateStringArgument(New String() {Me.Id}))
        Dim groupRows() As DataRow = GenericDBManager.Entities.Tables("Groups").Select(clause.ToString)
        If groupRows.Length > 0 Then
            groupRows(0).Item("Modified") = markModified

            resultRows = groupRows(0).GetChildRows("CommandsGroupsCommands")
            If resultRows.Length > 0 Then
                resultRows(0).Item("Modified") = markModified
            End If
        End If
    End Sub


    ''' <summary>
    ''' Keeps a given Id unchanged. Only an empty Id in CacheOnly access mode gets a fresh GUID
    ''' string; in any other mode an empty Id stays empty.
    ''' </summary>
    Protected Overrides Function AcquireNewId(ByVal currentId As String) As String

        Dim result As String = AsString(currentId)

        If IsEmpty(currentId) AndAlso (CurrentAccessMode = SessionAccessMode.CacheOnly) Then
            result = CreateGuidString()
        End If

        Return result

    End Function

    ''' <summary>
    ''' Rows are loaded only when a dataset is given and GenericDBManager.IsEntityData accepts it.
    ''' SetId must run before the two marker setters, because they look up the Groups row by Me.Id;
    ''' AcceptChanges runs last.
    ''' </summary>
    Protected Sub Initialize(ByVal parent As DataAwareManager, ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition, ByVal id As String)

        If Not newProperties Is Nothing AndAlso GenericDBManager.IsEntityData(newProperties) Then
            'This collection is being retrieved from the cache or db
            Me.InitializeDataSet(newProperties, condition)
        End If

        Me.SetId(Me.AcquireNewId(id))
        Me.IsCacheModifiedElsewhere = String.Empty
        Me.IsLockedForUpdate = String.Empty

        Me.AcceptChanges()

    End Sub


    ''' <summary>
    ''' Stores the condition as Filter, takes the table named after EntityTypeId, and adds one
    ''' entity per row. It uses all rows when the filter text is empty, and otherwise the rows
    ''' DataTable.Select returns. Each row goes through Add(DataRow), so entities follow the order
    ''' of the table or of the Select result.
    ''' </summary>
    Protected Sub InitializeDataSet(ByVal newProperties As CommonDataSet, ByVal condition As FilterCondition)

        Dim myManagerType As Type = Me.ManagerType
        Dim currentTable As DataTable
        Dim enumerator As IEnumerator
        Dim current As DataRow

        _Filter = condition
        Dim entityfilter As String = AsString(condition)

        With Me.EntityTypeId.ToString
            currentTable = newProperties.Tables(.ToString)
            enumerator = currentTable.Rows.GetEnumerator()
        End With

        If Basic.IsEmpty(entityfilter) Then
            enumerator = currentTable.Rows.GetEnumerator
        Else
            enumerator = currentTable.Select(entityfilter).GetEnumerator
        End If

        While enumerator.MoveNext()
            current = CType(enumerator.Current, DataRow)
            Me.Add(current)
        End While

    End Sub

    ''' <summary>
    ''' Reads the EntityId column as an Integer and leaves construction to CreateTypedManager; a
    ''' DBNull value makes CInt throw.
    ''' </summary>
    Protected Function CreateFromRow(ByVal manager As DataAwareManager, ByVal row As DataRow) As DataAwareManager
        Dim currentId As Integer = CInt(row("EntityId"))
        Return CreateTypedManager(currentId)
    End Function

    ''' <summary>
    ''' Returns Nothing here. Each concrete collection overrides it to build its own entity type,
    ''' passing along its Owner or holder where it has one.
    ''' </summary>
    Protected Overridable Function CreateTypedManager(ByVal id As Integer) As DataAwareManager
        Return Nothing
    End Function

    ''' <summary>
    ''' Looks in this collection's Groups row first, then falls back to the row with the same Id in
    ''' EntityTableName. A column found in neither gives Nothing, and DBNull is turned into Nothing.
    ''' The Groups row must exist, because its Table is read without a check; RetrievedTimeStamp
    ''' checks for it before calling.
    ''' </summary>
    Protected Function GetPropertyValue(ByVal propertyName As String) As Object

        Dim propertyRow As DataRow = Me.GetPropertyRow("Groups")
        Dim retval As Object = Nothing

        If propertyRow.Table.Columns.Contains(propertyName) Then
            retval = propertyRow.Item(propertyName)
        Else
            Dim entityRow As DataRow = Me.GetPropertyRow(Me.EntityTableName)
            If entityRow.Table.Columns.Contains(propertyName) Then
                retval = entityRow.Item(propertyName)
            End If
        End If

        If IsNull(retval) Then
            retval = Nothing
        End If
        Return retval

    End Function


    Protected Function GetPropertyRow(ByVal tableName As String) As DataRow
        Return Me.GetPropertyRow(tableName, Me.Id)
    End Function

    ''' <summary>
    ''' Nothing and null values are stored as DBNull.Value. The row for Me.Id must exist in
    ''' tableName, and the column must exist.
    ''' </summary>
    Protected Sub SetPropertyValue(ByVal tableName As String, ByVal propertyName As String, ByVal propertyValue As Object)

        Dim propertyRow As DataRow = Me.GetPropertyRow(tableName)
        Dim nullValue As Boolean = IsNull(propertyValue)

        If nullValue Then
            propertyValue = DBNull.Value
        End If

        propertyRow.Item(propertyName) = propertyValue

    End Sub

    ''' <summary>
    ''' Searches the shared Properties dataset, not GenericDBManager.Entities, which is the dataset
    ''' UpdateModified uses.
    ''' </summary>
    Protected Function GetPropertyRow(ByVal tableName As String, ByVal id As String) As DataRow

        Dim newProperties As CommonDataSet = Me.Properties
        Dim groupsTable As DataTable = newProperties.Tables(tableName)
        ' Rows.Find searches by primary key, so the named table must have one, or
        ' MissingPrimaryKeyException is thrown. When no row matches, Nothing is returned.
        Return groupsTable.Rows.Find(id)

    End Function

    ''' <summary>
    ''' InitializeDataSet calls this for each loaded row. The entity comes from CreateFromRow and is
    ''' added through Add(GenericEntity), so the Modified reset also runs once per row.
    ''' </summary>
    Protected Overridable Overloads Sub Add(ByVal row As DataRow)

        Dim newEntity As GenericEntity = DirectCast(Me.CreateFromRow(Nothing, row), GenericEntity)
        Me.Add(newEntity)

    End Sub


    ''' <summary>
    ''' Combines this collection's scope with a caller filter. The scope is Filter when it is set;
    ''' otherwise, for a non-empty collection, it is an IsIn test on EntityId over the member Ids.
    ''' For members with Ids 3 and 7, the loop builds "3,7," and the trailing comma is cut to give
    ''' "3,7". A non-null caller filter is joined with AND, or used alone when there is no scope;
    ''' with neither, Nothing is returned.
    ''' </summary>
    Protected Function CreateCompositeFilter(ByVal filter As FilterCondition) As FilterCondition

        Dim retval As FilterCondition = Me.Filter

        If IsNull(retval) AndAlso (Me.Count > 0) Then
            Dim parentFilter As String = String.Empty
            Dim collectionEnumerator As IEnumerator = Me.GetEnumerator
            Dim currentEntity As GenericEntity
            While collectionEnumerator.MoveNext
                currentEntity = CType(collectionEnumerator.Current, GenericEntity)
                parentFilter &= currentEntity.Id & ","
            End While
            parentFilter = parentFilter.Substring(0, parentFilter.Length() - 1)

            retval = New FilterCondition("EntityId", FilterCondition.EqualityCondition.IsIn, parentFilter)
        End If

        If Not IsNull(filter) Then
            If IsNull(retval) Then
                retval = filter
            Else
                retval = retval.Append(FilterCondition.LogicalCondition.AndCondition, filter)
            End If
        End If

        Return retval

    End Function


    ''' <summary>
    ''' Registers this collection in the lock arrays once; GroupsHash stops the same Id from being
    ''' added twice when the collection is reached through several paths. Each member not yet in
    ''' EntitiesList adds its own datum through AddLockedDatum. A collection with an empty Id adds
    ''' nothing, and the same lda is returned.
    ''' </summary>
    Protected Friend Function FillLockListforUpdate(ByVal lda As LockedDataArrays) As LockedDataArrays
        If Not IsEmpty(Me.Id) AndAlso Not lda.GroupsHash.ContainsKey(Me.Id) Then
            lda.GroupsHash.Add(Me.Id, Me.Id)
            lda.GroupsList.Add(New LockedDatum(Me.RetrievedTimeStamp, Me.Id))

            Dim entity As GenericEntity
            Dim listEnumerator As IEnumerator = Me.GetEnumerator
            While listEnumerator.MoveNext
                entity = CType(listEnumerator.Current, GenericEntity)
                If Not lda.EntitiesList.Contains(entity.Id) Then
                    entity.AddLockedDatum(lda, entity)
                End If
            End While
        End If

        Return lda
    End Function


    ''' <summary>
    ''' Gives a condition that tests only that EntityTypeId equals the integer value of entityType.
    ''' </summary>
    Protected Friend Overloads Shared Function CreateTypedFilterCondition(ByVal entityType As EntityType) As FilterCondition
        Return CreateTypedFilterCondition(entityType, Nothing)
    End Function


    ''' <summary>
    ''' The EntityTypeId test is placed ahead of any caller condition. For example, with
    ''' EntityType.LocationEntity and a condition on Name, the result is the type test followed by the
    ''' Name test.
    ''' </summary>
    Protected Friend Overloads Shared Function CreateTypedFilterCondition(ByVal entityType As EntityType, ByVal condition As FilterCondition) As FilterCondition
        'Creates a FilterCondition that is to be based on an original FilterCondition
        Dim typedCondition As New FilterCondition("EntityTypeId", FilterCondition.EqualityCondition.IsEqualTo, AsInteger(entityType))
        If IsNull(condition) Then
            condition = typedCondition
        Else
            condition = condition.Prepend(typedCondition)
        End If

        Return condition
    End Function

    ''' <summary>
    ''' Finds every row in InstanceGroupsCollectionTable whose GroupId equals the source's Id and
    ''' applies the added and removed ids, with markModified False, to each collection held there
    ''' other than the source. Nothing happens when the source Id is empty or both lists are empty.
    ''' </summary>
    Protected Overloads Shared Sub SynchronizeCollections(ByVal sourceCollection As GenericEntityCollection, ByVal addedIds As String, ByVal removedIds As String)
        Dim currentGroupId As String = sourceCollection.Id
        If Not IsEmpty(currentGroupId) AndAlso (Not IsEmpty(addedIds) OrElse Not IsEmpty(removedIds)) Then
            'Only if the collectionId is not empty
            'for the provided collection

            Dim collectionIndicesTable As DataTable = GenericEntity.InstanceGroupsCollectionTable
            Dim filterClause As New FilterCondition("GroupId", FilterCondition.EqualityCondition.IsEqualTo, FilterCondition.CreateStringArgument(New String() {currentGroupId}))
            Dim collectionIndicesRows() As DataRow = collectionIndicesTable.Select(filterClause.ToString)

            If collectionIndicesRows.Length > 0 Then

                Dim currentParent As DataRow = collectionIndicesRows(0)

                Dim currentRow As DataRow
                Dim currentCollection As GenericEntityCollection
                For Each currentRow In collectionIndicesRows
                    currentCollection = CType(currentRow.Item("Collection"), GenericEntityCollection)
                    ' The reference check keeps the source collection from re-adding or
                    ' re-removing its own ids.
                    If currentCollection IsNot sourceCollection Then
                        currentCollection.Add(False, addedIds)
                        currentCollection.Remove(False, removedIds)
                    End If
                Next
            End If
        End If
    End Sub

End Class
