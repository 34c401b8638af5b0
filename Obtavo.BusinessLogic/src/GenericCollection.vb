' Holds DataAwareManager items in a bindable list and keeps the net set of item ids added and
' removed since the last AcceptChanges. Every change goes through Insert, RemoveAt, Clear or
' CancelAddNew, which update the pending id lists through AddId and RemoveId, flag the parent as
' collection-modified, and set or clear each item's Parent. Items get negative temporary ids from
' a shared counter, and SetUpdatedId later swaps them for real ones. The command and parameter
' names are stored as protected properties for derived classes. Sorting and searching for
' IBindingList work through reflection on ManagerType.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System.Data
Imports System.ComponentModel

Partial Public MustInherit Class GenericCollection
	Inherits System.Collections.CollectionBase
	Implements IBindingList

#Region " Events "

	''' <summary>
	''' Raised from the CollectionBase hooks OnInsertComplete and OnRemoveComplete, and once with
	''' Reset from Clear.
	''' </summary>
	Public Event ListChanged As System.ComponentModel.ListChangedEventHandler Implements System.ComponentModel.IBindingList.ListChanged

#End Region

#Region " Properties "

	''' <summary>
	''' Set only through SetId; a construction id of "0" is swapped for a negative temporary id in
	''' Initialize.
	''' </summary>
	Private _Id As String

	Public ReadOnly Property Id() As String
		Get
			Return _Id
		End Get
	End Property

	Private _ContainerProperty As String
	''' <summary>
	''' Needs a non-null Parent; for a parent with Id 42 and property "Orders" it gives "42_Orders",
	''' or "42_Collection" when no property name was passed, which matches the group name
	''' GetCollectionData builds.
	''' </summary>
	Public ReadOnly Property Identifier() As String
		Get
			Return CStr(Parent.Id) & "_" & _ContainerProperty
		End Get
	End Property

	Default Public ReadOnly Property Item(ByVal index As Integer) As DataAwareManager
		Get
			Return CType(List(index), DataAwareManager)
		End Get
	End Property

	''' <summary>
	''' Start empty and are only changed through AddId and RemoveId, which cancel each other, so no
	''' id sits in both lists at once.
	''' </summary>
	Private _AddedIds As ArrayList
	Private _RemovedIds As ArrayList

	''' <summary>
	''' Flattened into one string by Basic.ListToString.
	''' </summary>
	Public ReadOnly Property AddedIds() As String
		Get
			Return Basic.ListToString(_AddedIds)
		End Get
	End Property

	Public ReadOnly Property RemovedIds() As String
		Get
			Return Basic.ListToString(_RemovedIds)
		End Get
	End Property

	Private _Parent As DataAwareManager
	Public ReadOnly Property Parent() As DataAwareManager
		Get
			Return _Parent
		End Get
	End Property

	Private _Name As String
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal Value As String)
			_Name = Value
		End Set
	End Property

	''' <summary>
	''' AddNew instantiates this type and Find reads properties through it, so derived classes
	''' override it to name their concrete item type.
	''' </summary>
	Protected Overridable ReadOnly Property ManagerType() As System.Type
		Get
			Return GetType(DataAwareManager)
		End Get
	End Property

	''' <summary>
	''' Uses the runtime class name, so a derived collection reports its own name.
	''' </summary>
	Protected ReadOnly Property EntityTableName() As String
		Get
			Return Me.GetType.Name
		End Get
	End Property

	Private _Database As GenericDBManager
	''' <summary>
	''' Created on first access and reused afterwards.
	''' </summary>
	Protected ReadOnly Property Database() As GenericDBManager
		Get
			If _Database Is Nothing Then
				_Database = GenericDBManager.CreateDBManager
			End If
			Return _Database
		End Get
	End Property

	Private _CommandName As String
	Protected Property CommandName() As String
		Get
			Return _CommandName
		End Get
		Set(ByVal Value As String)
			_CommandName = Value
		End Set
	End Property

	Private _ParentParameterName As String
	Protected Property ParentParameterName() As String
		Get
			Return _ParentParameterName
		End Get
		Set(ByVal Value As String)
			_ParentParameterName = Value
		End Set
	End Property

	Private _AddedParameterName As String
	Protected Property AddedParameterName() As String
		Get
			Return _AddedParameterName
		End Get
		Set(ByVal Value As String)
			_AddedParameterName = Value
		End Set
	End Property

	Private _RemovedParameterName As String
	Protected Property RemovedParameterName() As String
		Get
			Return _RemovedParameterName
		End Get
		Set(ByVal Value As String)
			_RemovedParameterName = Value
		End Set
	End Property

#End Region

#Region " Operations "

#Region " Constructors "

	''' <summary>
	''' Passes Nothing as the property name so Initialize falls back to "Collection".
	''' </summary>
	Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal commandName As String, _
	 ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal id As String)
		MyClass.New(parent, Nothing, commandName, parentParameterName, addedParameterName, removedParameterName, id)

	End Sub

	Protected Friend Sub New(ByVal parent As DataAwareManager, ByVal propertyName As String, ByVal commandName As String, _
	 ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal id As String)
		_ContainerProperty = propertyName
		Initialize(parent, commandName, parentParameterName, addedParameterName, removedParameterName, id)
	End Sub

#End Region

	''' <summary>
	''' Only the exact string "0" counts as no id; it becomes the next negative value, e.g. "-1" on
	''' the first call in the process. Any other value comes back unchanged.
	''' </summary>
	Protected Overridable Function AcquireNewId(ByVal currentId As String) As String
		Dim NewId As String = currentId
		If currentId = "0" Then
			NewId = NextNewId.ToString
		End If
		Return NewId
	End Function

	Protected Sub SetId(ByVal newId As String)
		_Id = newId
	End Sub

	Private Sub Initialize(ByVal parent As DataAwareManager, ByVal commandName As String, _
	 ByVal parentParameterName As String, ByVal addedParameterName As String, ByVal removedParameterName As String, ByVal guidId As String)
		SetId(AcquireNewId(guidId))
		_Parent = parent
		If Basic.IsEmpty(_ContainerProperty) Then
			_ContainerProperty = "Collection"
		End If
		_AddedIds = New ArrayList
		_RemovedIds = New ArrayList
		_CommandName = commandName
		_ParentParameterName = parentParameterName
		_AddedParameterName = addedParameterName
		_RemovedParameterName = removedParameterName

		' Must run after both lists are created; a new collection starts with no pending changes.
		AcceptChanges()
	End Sub

	''' <summary>
	''' Reloads only items that report IsModified, each by its own Id.
	''' </summary>
	Public Overridable Sub Load()
		Dim Manager As DataAwareManager
		For Each Manager In Me
			If Manager.IsModified Then
				Manager.Load(Manager.Id, True)
			End If
		Next
	End Sub

	Public Overridable Sub Add(ByVal value As DataAwareManager)
		Add(value, True)
	End Sub

	''' <summary>
	''' Appends at the end; with addToAddIds False the item joins the list without its id appearing
	''' in AddedIds.
	''' </summary>
	Public Overridable Sub Add(ByVal value As DataAwareManager, ByVal addToAddIds As Boolean)
		Me.Insert(Me.Count, value, addToAddIds)
	End Sub

	Public Function Contains(ByVal name As String) As Boolean
		Return (IndexOf(name) <> -1)
	End Function

	Public Function Contains(ByVal id As Integer) As Boolean
		Return (IndexOf(id) <> -1)
	End Function

	''' <summary>
	''' Linear scan that returns the first item whose Name matches, or -1.
	''' </summary>
	Public Function IndexOf(ByVal name As String) As Integer
		Dim Index As Integer
		Dim bFound As Boolean = False
		Index = 0
		While Not bFound And Index < Count
			Dim Manager As DataAwareManager = Item(Index)
			If Manager.Name = name Then
				bFound = True
			Else
				Index += 1
			End If
		End While
		If bFound Then
			Return Index
		Else
			Return -1
		End If
	End Function

	''' <summary>
	''' Same scan as the Name overload, matching on Id instead.
	''' </summary>
	Public Function IndexOf(ByVal id As Integer) As Integer
		Dim Index As Integer
		Dim bFound As Boolean = False
		Index = 0
		While Not bFound And Index < Count
			Dim Manager As DataAwareManager = CType(Item(Index), DataAwareManager)
			If Manager.Id = id Then
				bFound = True
			Else
				Index += 1
			End If
		End While
		If bFound Then
			Return Index
		Else
			Return -1
		End If
	End Function

	Public Overloads Sub Remove(ByVal value As DataAwareManager)
		Remove(value.Id)
	End Sub

	Public Overloads Sub Remove(ByVal name As String)
		RemoveAt(IndexOf(name))
	End Sub

	Public Overloads Sub Remove(ByVal id As Integer)
		RemoveAt(IndexOf(id))
	End Sub

	Public Overridable Overloads Sub Remove(ByVal id As Integer, ByVal addToRemoveIds As Boolean)
		RemoveAt(IndexOf(id), addToRemoveIds)
	End Sub

	''' <summary>
	''' Remove by a name or id that isn't present passes -1 here, and the indexer then throws. The
	''' id is recorded before the item leaves the list. For example, an item with id 7 that was
	''' added and then removed before AcceptChanges ends up in neither list.
	''' </summary>
	Public Shadows Sub RemoveAt(ByVal index As Integer)
		Dim ObjId As Integer

		' Store the tag before removing the item
		Dim Manager As DataAwareManager = Me.Item(index)
		ObjId = Manager.Id

		' Remove the tag from the "ToBeAdded" tag collection if it is there.
		' Otherwise, add it to the "ToBeRemoved" tag collection.
		RemoveId(ObjId)

		' Fires OnRemoveComplete and thus an ItemDeleted event before the item's Parent is
		' cleared.
		List.RemoveAt(index)

		If Not Basic.IsEmpty(Parent) Then Parent.SetIsCollectionModified(True)
		Manager.SetParent(Nothing)
	End Sub

	''' <summary>
	''' When addToRemoveIds is False, the item leaves the list without a pending removal and without
	''' flagging the parent.
	''' </summary>
	Public Shadows Sub RemoveAt(ByVal index As Integer, ByVal addToRemoveIds As Boolean)
		Dim ObjId As Integer

		' Store the tag before removing the item
		Dim Manager As DataAwareManager = Me.Item(index)
		ObjId = Manager.Id

		If addToRemoveIds Then
			'if true, add id to remove table
			RemoveId(ObjId)
			If Not Basic.IsEmpty(Parent) Then Parent.SetIsCollectionModified(True)
		End If

		List.RemoveAt(index)
		Manager.SetParent(Nothing)
	End Sub

	''' <summary>
	''' Each id goes through RemoveId before the list empties, and one Reset event replaces per-item
	''' notifications.
	''' </summary>
	Public Shadows Sub Clear()
		If Not Basic.IsEmpty(Parent) Then Parent.SetIsCollectionModified(True)

		Dim Manager As DataAwareManager
		For Each Manager In Me.List
			RemoveId(Manager.Id)
			Manager.SetParent(Nothing)
		Next

		List.Clear()
		' Raise a "collection modified" event.
		RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, 0))
	End Sub

	''' <summary>
	''' Adding an id that is already pending as added throws. Re-adding an id that is pending as
	''' removed only cancels that removal.
	''' </summary>
	Private Sub AddId(ByVal id As Integer)
		If _AddedIds.Contains(id) Then
			Throw New Exception("An object with this id (" & id.ToString & ") is already in the collection! Cannot add a duplicate.")
		Else
			If _RemovedIds.Contains(id) Then
				_RemovedIds.Remove(id)
			Else
				_AddedIds.Add(id)
			End If
		End If
	End Sub

	''' <summary>
	''' An id already pending removal is ignored; one still pending as added is simply dropped from
	''' that list.
	''' </summary>
	Private Sub RemoveId(ByVal id As Integer)
		If Not _RemovedIds.Contains(id) Then
			If _AddedIds.Contains(id) Then
				_AddedIds.Remove(id)
			Else
				_RemovedIds.Add(id)
			End If
		End If
	End Sub

	''' <summary>
	''' The array must have room for Count items from index onward.
	''' </summary>
	Public Sub CopyTo(ByVal array() As DataAwareManager, ByVal index As Integer)
		Dim j As Integer

		For j = 0 To Count - 1
			array(index + j) = CType(List(j), DataAwareManager)
		Next
	End Sub

	''' <summary>
	''' Delegates with withGathering set to True.
	''' </summary>
	Public Overridable Function Update() As Boolean
		Return Update(True)
	End Function

	Protected Friend Overridable Function Update(ByVal withGathering As Boolean) As Boolean
	End Function

	''' <summary>
	''' After this, AddedIds and RemovedIds are empty strings of no ids.
	''' </summary>
	Public Sub AcceptChanges()
		_AddedIds.Clear()
		_RemovedIds.Clear()
	End Sub

	''' <summary>
	''' Returns Nothing when no item has the id.
	''' </summary>
	Public Function FindObject(ByVal id As Integer) As DataAwareManager
		Dim obj As DataAwareManager = Nothing
		Dim index As Integer = IndexOf(id)
		If index >= 0 Then obj = Item(index)
		Return obj
	End Function

	''' <summary>
	''' Looks up by the argument's Id, so it can return a different instance that has the same id.
	''' </summary>
	Public Function FindObject(ByVal obj As DataAwareManager) As DataAwareManager
		Dim FoundObj As DataAwareManager = Nothing
		If Not obj Is Nothing Then
			FoundObj = FindObject(obj.Id)
		End If
		Return FoundObj
	End Function

	''' <summary>
	''' Sorts ascending on the Sequence property as described by TypeDescriptor for
	''' DataAwareManager.
	''' </summary>
	Public Sub Sort()
		Dim lType As Type = System.Type.GetType("Obtavo.BusinessLogic.DataAwareManager")
		Dim props As PropertyDescriptorCollection
		props = System.ComponentModel.TypeDescriptor.GetProperties(lType)

		Dim prop As PropertyDescriptor = props.Find("Sequence", False)
		ApplySort(prop, ListSortDirection.Ascending)
	End Sub

	''' <summary>
	''' The property name lookup is case-sensitive; a name that isn't found reaches ApplySort as
	''' Nothing.
	''' </summary>
	Public Sub Sort(ByVal propertyString As String, ByVal direction As System.ComponentModel.ListSortDirection)
		Dim lType As Type = System.Type.GetType("Obtavo.BusinessLogic.DataAwareManager")
		Dim props As PropertyDescriptorCollection
		props = System.ComponentModel.TypeDescriptor.GetProperties(lType)

		Dim prop As PropertyDescriptor = props.Find(propertyString, False)
		ApplySort(prop, direction)
	End Sub

	Protected Function Contains(ByVal value As DataAwareManager) As Boolean
		Return (IndexOf(value) <> -1)
	End Function

	''' <summary>
	''' Nothing gives -1; otherwise the match is by Id, not by reference.
	''' </summary>
	Protected Function IndexOf(ByVal value As DataAwareManager) As Integer
		Dim Index As Integer = -1
		If Not Basic.IsNull(value) Then Index = IndexOf(value.Id)
		Return Index
	End Function

	Protected Sub Insert(ByVal index As Integer, ByVal value As DataAwareManager)
		Insert(index, value, True)
	End Sub

	''' <summary>
	''' The checks run in this order: reject Nothing, then reject an item whose Parent is a
	''' different collection. An item already owned by this collection passes. The parent is flagged
	''' and the id recorded before the item enters the list.
	''' </summary>
	Protected Sub Insert(ByVal index As Integer, ByVal value As DataAwareManager, ByVal addToAddId As Boolean)
		Try
			If value Is Nothing Then
				Throw New ArgumentNullException("value", "Null entities may not be added to the collection.")
			End If
			If value.Parent IsNot Nothing AndAlso value.Parent IsNot Me Then
				Throw New Exception("This entity already belongs to another collection. Either remove it from the other collection and then add it to this one, or create a new entity instance with the same id for this collection.")
			End If

			If Not Basic.IsEmpty(Parent) Then Parent.SetIsCollectionModified(True)

			If addToAddId Then
				AddId(value.Id)
			End If

			' Fires OnInsertComplete, which raises ItemAdded with this index.
			MyBase.List.Insert(index, value)
			value.SetParent(Me)

		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Rewrites a temporary id in either pending list, e.g. a pending add of -3 becomes 118 when
	''' called with (-3, 118).
	''' </summary>
	Protected Friend Sub SetUpdatedId(ByVal oldId As Integer, ByVal newId As Integer)
		Dim Index As Integer
		Index = _AddedIds.IndexOf(oldId)
		If Index > -1 Then
			_AddedIds(Index) = newId
		End If

		Index = _RemovedIds.IndexOf(oldId)
		If Index > -1 Then
			_RemovedIds(Index) = newId
		End If
	End Sub

#End Region

#Region " Shared Operations "

#Region " Id Generation "

	''' <summary>
	''' Shared by all collections and starts at 0, so the ids handed out are -1, -2, -3 and so on.
	''' </summary>
	Private Shared _NextNewId As Integer

	''' <summary>
	''' Each read decrements the counter, so every read yields a new value.
	''' </summary>
	Private Shared ReadOnly Property NextNewId() As Integer
		Get
			_NextNewId -= 1
			Return _NextNewId
		End Get
	End Property

#End Region

	''' <summary>
	''' Builds the same "parentId_propertyName" key as Identifier and finds it by primary key in the
	''' Groups table. It continues only when parentId is not empty and CheckDirty rejects the row's
	''' RetrievedTimeStamp. It then collects EntityId from every InfoGroups row whose CollectionId
	''' equals the key. A missing table or row, or a stale timestamp, yields an empty list.
	''' </summary>
	Protected Friend Shared Function GetCollectionData(ByVal parentId As Integer, ByVal propertyName As String, ByVal container As DataAwareManager) As ArrayList
		'check if the retrieved time of the collection has been retrieved
		'check if the collection has been previously deleted...if not gather info on this collection
		'return arraylist of ids
		Dim props As CommonDataSet = GenericEntity.Properties
		Dim groupName As String = CStr(parentId) & "_" & propertyName

		Dim groupTable As DataTable = props.Tables("Groups")
		Dim collectionList As New ArrayList
		If Not Basic.IsEmpty(groupTable) Then

			Dim groupRow As DataRow = groupTable.Rows.Find(groupName)
			If Not Basic.IsEmpty(groupRow) Then
				If Not Basic.IsEmpty(parentId) And Not GenericEntity.CheckDirty(Basic.AsDate(groupRow("RetrievedTimeStamp"))) Then
					'check if collection is dirty

					Dim infoTable As DataTable = props.Tables("InfoGroups")
					Dim selectClause As String = "CollectionId = '" & groupName & "'"
					Dim rows() As DataRow = infoTable.Select(selectClause)
					Dim infoRow As DataRow
					Dim collectionId As Integer
					For Each infoRow In rows
						If Not Basic.IsEmpty(infoRow) Then

							collectionId = CInt(infoRow("EntityId"))

							collectionList.Add(collectionId)

						End If
					Next
				End If
			End If
		End If
		Return collectionList
	End Function

	''' <summary>
	''' Builds no index; it only records the property as the sort property and marks the list
	''' sorted.
	''' </summary>
	Public Sub AddIndex(ByVal [property] As PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex
		_IsSorted = True
		_SortProperty = [property]
	End Sub

	''' <summary>
	''' ManagerType needs a parameterless constructor. The new item is recorded as added, and its
	''' CancelAddNew event is wired back to this collection.
	''' </summary>
	Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
		Dim Manager As DataAwareManager = CType(System.Activator.CreateInstance(Me.ManagerType), DataAwareManager)
		Add(Manager)
		AddHandler Manager.CancelAddNew, AddressOf Me.CancelAddNew
		Return Manager
	End Function

	''' <summary>
	''' Always unsubscribes. On removal it reverses the id record and removes the item straight from
	''' List, which raises ItemDeleted. Unlike RemoveAt, it leaves the item's Parent and the
	''' parent's modified flag unchanged.
	''' </summary>
	Friend Sub CancelAddNew(ByVal value As Object, ByVal Remove As Boolean)
		Dim Manager As DataAwareManager = CType(value, DataAwareManager)
		RemoveHandler Manager.CancelAddNew, AddressOf Me.CancelAddNew
		If Remove Then
			RemoveId(Manager.Id)
			Me.List.Remove(value)
		End If
	End Sub

	Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
		MyBase.OnInsertComplete(index, value)
		RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemAdded, index))
	End Sub

	Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
		MyBase.OnRemoveComplete(index, value)
		RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemDeleted, index))
	End Sub

	Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
		Get
			Return True
		End Get
	End Property

	Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
		Get
			Return True
		End Get
	End Property

	Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Copies into an array, sorts it with DataAwareManagersComparer on the property name, and
	''' refills InnerList. Going through InnerList skips the insert and remove hooks, so no
	''' ListChanged event fires. An empty collection yields an empty array. A Nothing property fails
	''' at [property].Name.
	''' </summary>
	Public Sub ApplySort(ByVal [property] As PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort
		_IsSorted = True
		_SortProperty = [property]
		_ListSortDirection = direction

		Dim ListSorting() As DataAwareManager
		ReDim ListSorting(0 To Count - 1)
		InnerList.CopyTo(ListSorting)

		Array.Sort(ListSorting, New DataAwareManagersComparer([property].Name, direction))

		InnerList.Clear()
		InnerList.AddRange(ListSorting)
	End Sub

	''' <summary>
	''' Reads the property by name through reflection on ManagerType and compares with
	''' Comparer.Default. It returns the position of the first equal item, or -1.
	''' </summary>
	Public Function Find(ByVal [property] As PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find
		Dim Item As Object
		For Each Item In Me
			If Not Collections.Comparer.Default.Compare(Me.ManagerType.GetProperty([property].Name).GetValue(Item, Nothing), key) = 0 Then
				Continue For
			Else
				Return Me.IndexOf(Item)
			End If
		Next
		Return -1
	End Function

	Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
		Get
			Return _IsSorted
		End Get
	End Property

	''' <summary>
	''' Clears only the sort property; IsSorted keeps its value.
	''' </summary>
	Public Sub RemoveIndex(ByVal [property] As PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex
		_SortProperty = Nothing
	End Sub

	Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort
		_IsSorted = False
		_SortProperty = Nothing
	End Sub

	''' <summary>
	''' Sort state written by ApplySort and AddIndex and reported through the IBindingList
	''' properties.
	''' </summary>
	Private _ListSortDirection As ListSortDirection = ListSortDirection.Ascending
	Private _IsSorted As Boolean = False
	Private _SortProperty As PropertyDescriptor = Nothing

	Public ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
		Get
			Return _ListSortDirection
		End Get
	End Property

	Public ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
		Get
			Return _SortProperty
		End Get
	End Property

	''' <summary>
	''' Backed by the ListChanged events raised on insert, remove and clear.
	''' </summary>
	Public ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
		Get
			Return True
		End Get
	End Property


	Public ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
		Get
			Return True
		End Get
	End Property

	Public ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
		Get
			Return True
		End Get
	End Property

#End Region

End Class
