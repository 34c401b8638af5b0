' Matches work order entries to inventory quantity rows and tracks how much stock the entries
' allocate, for the transfer and repackage order pane. Entries and inventory rows are paired by
' location, master carton ratio, configuration and condition type through CompareEntryInventory.
' Most helpers walk either the entries grid or the inventory grid and sum quantities over the
' matching rows. Inventory rows are first chosen by RetreiveInventoryDataSource and then bound by
' BindInventoryDataSource. InitInventoryGridEntry then positions the out entry and calls
' CalculateAllocation, and that order matters because each step reads the pane fields or grid rows
' the previous one set up. Repackage orders are also posted here after an error check, a warning
' check and a confirmation.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.DataGrids
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Dialogs
Imports Obtavo.Windows.Forms.StatusBarPanels
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.Common
Imports Obtavo.BusinessLogic.Exceptions
Imports Obtavo.CrystalReportsViewer
Imports CrystalDecisions.CrystalReports.Engine

Namespace Forms.Panes
    Partial Public Class TransferOrderPane
        Inherits GenericPane

#Region "Constants"

#End Region

#Region " Private Member Variables "

#End Region

#Region " WorkOrder State Functions "

        ''' <summary>
        ''' Checks whether the in-transfer entries matching the selected entries-grid row fit the
        ''' stock still free on an inventory row. Matching entries contribute ExpectedQuantity times
        ''' the selected row's Ratio. For example, matching entries of 3 and 2 cartons at ratio 12
        ''' total 60 items. With ItemsQuantity 100 and GetAllocatedQuantity returning 30, the limit
        ''' is 70, so the result is True. With no inventory row having remaining quantity the result
        ''' is False.
        ''' </summary>
        Private Function IsGridQuantityValid() As Boolean
            Dim rowCount As Integer = 0
            Dim entry As WorkOrderEntryEntity = Me.DataGridWorkOrdEntries.GetRow.DataRow
            Dim inv As InventoryQuantity = Nothing

            ' Only the first inventory row with remaining quantity serves as the limit, and later
            ' rows are not considered.
            For Each oInv As InventoryQuantity In _InventoryQuantities
                If oInv.RemainingItemQuantity > 0 Then
                    inv = oInv
                    Exit For
                End If
            Next
            If inv Is Nothing Then
                Return False
            End If
            For Each enty As WorkOrderEntryEntity In _WorkOrderItem.InTransferOrderEntries
                ' The key here also includes the inventory item, unlike CompareEntryInventory. And
                ' evaluates every comparison for each entry.
                If enty.Location.Id = entry.Location.Id And _
                    enty.InventoryItem.Id = entry.InventoryItem.Id And _
                    enty.ConditionType.Id = entry.ConditionType.Id And _
                    enty.Configuration.Id = entry.Configuration.Id And _
                    enty.MasterCarton.Id = entry.MasterCarton.Id Then
                    rowCount += enty.ExpectedQuantity * entry.Ratio
                End If
            Next
            Return rowCount <= inv.ItemsQuantity - inv.GetAllocatedQuantity(_WorkOrderItem.Id)
        End Function

        ''' <summary>
        ''' Switches the selected entry between its carton ratio and the item's loose ratio, and
        ''' saves the earlier values so the switch can be undone. Converting to loose multiplies the
        ''' carton counts by the current carton ratio, so 4 cartons at ratio 6 become 24 loose
        ''' units. Switching back restores the saved carton and counts.
        ''' </summary>
        Private Sub SetLooseRatio(ByVal conditionType As Integer)
            Dim entry As WorkOrderEntryEntity = Me.DataGridWorkOrdEntries.GetRow.DataRow
            If Me._WasLooseBeforeChange = True Then
                If conditionType = CONDITION_TYPE_LOOSE Then
                    ' The old counts and carton are saved before the multiplication below
                    ' overwrites them.
                    entry.ActualBeforeLooseChanged = entry.ActualQuantity
                    entry.ExpectesBeforeLooseChanged = entry.ExpectedQuantity
                    entry.RatioBeforeLooseChanged = entry.MasterCarton
                    entry.ActualQuantity = entry.ActualQuantity * entry.MasterCarton.Ratio
                    entry.ExpectedQuantity = entry.ExpectedQuantity * entry.MasterCarton.Ratio
                    entry.MasterCarton = Me._WorkOrderItem.InventoryItem.LooseMasterCartonRatio
                End If
            Else
                ' Restores only when a carton was saved earlier. Otherwise the entry is left as it
                ' is.
                If Not Basic.IsEmpty(entry.RatioBeforeLooseChanged) Then
                    entry.MasterCarton = entry.RatioBeforeLooseChanged
                    entry.ActualQuantity = entry.ActualBeforeLooseChanged
                    entry.ExpectedQuantity = entry.ExpectesBeforeLooseChanged
                    ' Item quantities are recomputed from Ratio and the restored carton counts,
                    ' because the loose conversion changed them.
                    entry.ExpectedItemQuantity = entry.Ratio * entry.ExpectedQuantity
                    entry.ActualItemQuantity = entry.Ratio * entry.ActualQuantity
                    ' Clearing the saved values makes a repeated restore a no-op until the next
                    ' loose conversion.
                    entry.RatioBeforeLooseChanged = Nothing
                    entry.ActualBeforeLooseChanged = Nothing
                    entry.ExpectesBeforeLooseChanged = Nothing
                End If
            End If

        End Sub
        ''' <summary>
        ''' Lets the user create a master carton ratio for the work order's item in a modal pane. On
        ''' OK the ratio is saved, added to the item's ratios if it is not already there, and the
        ''' dropdowns are rebuilt. On Cancel nothing is saved.
        ''' </summary>
        Private Sub AddQuickRatio()
            ' Create a new ratio for the current InventoryItem and add it to the existing collection
            Dim quickRatio As RatioEntity = New RatioEntity(Me._Owner)
            quickRatio.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            ' Open the Master Carton Ratio pane
            Dim ratioPane As MasterCartonRatioPane = CreatePane("Obtavo.Windows.Forms.Panes.MasterCartonRatioPane", Me.ParentPane)
            Dim item As ItemEntity = Me._WorkOrderItem.InventoryItem

            ' Only OK and Cancel are handled. Any other dialog result leaves everything unchanged.
            Select Case Me.OpenModalPane(ratioPane, New Object() {quickRatio, True, item, Nothing, False})
                Case DialogResult.OK

                    ' Only add a ratio if a condition was properly selected
                    Dim masterRowIndex As Integer = -1
                    ' The first dropdown's row is captured before CreateDropDowns rebuilds it. A
                    ' value of -1 means no row was selected.
                    If Not Basic.IsEmpty(Me.DataGridWorkOrdEntries.DropDowns(0).GetRow) Then
                        masterRowIndex = Me.DataGridWorkOrdEntries.DropDowns(0).GetRow.RowIndex
                    End If
                    ' The object returned by the pane replaces the local ratio, so that returned
                    ' object is what gets saved and added.
                    quickRatio = ratioPane.MasterCarton

                    quickRatio.Update()

                    ' This check keeps the same ratio from appearing twice when the pane hands
                    ' back one already in the collection.
                    If Not Me._WorkOrderItem.InventoryItem.MasterCartonRatios.Contains(quickRatio) Then
                        Me._WorkOrderItem.InventoryItem.MasterCartonRatios.Add(quickRatio)

                    End If

                    Me._WorkOrderItem.InventoryItem.MasterCartonRatios.Update()
                    Me.CreateDropDowns(Me._WorkOrderItem)
                    ' The selection is restored by index, so it lands on the same ratio only if
                    ' the rebuilt dropdown keeps the same order.
                    If masterRowIndex >= 0 Then
                        Me.DataGridWorkOrdEntries.DropDowns(0).Row = masterRowIndex
                    End If
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, _
                     MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                     "Quick Ratio", "The quick ratio has been added successfully")

                Case DialogResult.Cancel
                    Return
            End Select

        End Sub
        ''' <summary>
        ''' Flattens an ArrayList of ArrayLists into one string array, keeping the order. A first
        ''' pass counts the inner items to size the array, and a second pass copies them with CStr.
        ''' For example, {{"a","b"},{"c"}} gives a length of 3 and {"a","b","c"}. Each outer element
        ''' must be an ArrayList, or CType throws.
        ''' </summary>
        Private Function CreateErrorParamArray(ByVal errorArray As ArrayList) As String()
            Dim length As Integer = 0
            For Each item As Object In errorArray
                length += CType(item, ArrayList).Count
            Next

            ' The bound is length - 1, so zero messages produce an empty array rather than
            ' Nothing. The posting code relies on this when it tests Length.
            Dim result() As String = New String(length - 1) {}
            If errorArray.Count > 0 Then
                Dim index As Integer = 0
                For Each item As Object In errorArray

                    Dim item2 As ArrayList = CType(item, ArrayList)
                    For Each warning As Object In item2
                        result(index) = CStr(warning)
                        index += 1
                    Next
                Next
            End If
            Return result
        End Function
        ''' <summary>
        ''' Posts the current repackage order and returns True only when the post actually ran. The
        ''' order is tested twice: first without warnings, which blocks the post if anything is
        ''' reported, then with warnings, which are shown next to a Yes/No confirmation.
        ''' </summary>
        Private Function DoPostRepackageOrder() As Boolean
            Dim owner As OwnerEntity = _Owner
            Dim order As WorkOrderEntity = _RepackageOrder
            Dim item As WorkOrderItemEntity = _WorkOrderItem

            Dim unpostedItems As WorkOrderItemEntityCollection = order.UnPostedRepackageOrderItems
            ' The lookup goes through GenericCollection with the item's Id, so the check matches
            ' by Id rather than by object reference.
            If Not DirectCast(unpostedItems, GenericCollection).Contains(item.Id) Then
                unpostedItems.Add(item)
            End If

            ' we first check for errors, if no error exists then check for warning
            Dim errorStringArray() As String = CreateErrorParamArray(order.TestPostRepackageOrder(False))
            If errorStringArray.Length > 0 Then
                ' if errors exist then show the user a warning. he/she cannot move on
                Dim errorList As New ArrayList(errorStringArray)
                ' The header is inserted at index 0 so that it appears above the listed errors.
                errorList.Insert(0, "The repackage order failed the post. The following errors were reported:")
                errorStringArray = New String(errorList.Count - 1) {}
                errorList.CopyTo(errorStringArray)
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, _
                 MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                 "Post Repackage Order", "Unable to post the repackage order", errorStringArray)
                Return False
            Else
                ' If no errors were found then check for warnings
                ' This time include warnings in the TestPostRepackageOrder call
                Dim warningStringArray() As String = CreateErrorParamArray(order.TestPostRepackageOrder(True))
                Dim warningList As New ArrayList(warningStringArray)
                If warningList.Count > 0 Then
                    warningList.Insert(0, "Please review the following warnings before posting this order:")
                End If
                ' With no warnings this array has zero length, and the next check turns it into
                ' Nothing.
                warningStringArray = New String(warningList.Count - 1) {}
                warningList.CopyTo(warningStringArray)
                ' If at the end no messages were found change the array to nothing so the 
                ' MessageForm behaves correctly
                If warningStringArray.Length <= 0 Then
                    warningStringArray = Nothing
                End If

                Select Case MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, _
                 MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2, False, 0, _
                 "Post Repackage Order", "Are you sure you want to perform this action?", warningStringArray)
                    Case DialogResult.Yes
                        ' PostDash is incremented before PostRepackageOrder runs, so the post sees
                        ' the new value.
                        order.PostDash += 1
                        order.PostRepackageOrder()

                        ' The order is saved with Update before it is added to the owner's posted
                        ' orders.
                        order.Update()
                        owner.PostedRepackageOrders.Add(order)
                        Return True
                    Case DialogResult.No
                        Return False
                End Select
            End If

        End Function
        ''' <summary>
        ''' Decides which inventory rows the pane works with. Without an argument list, rows are
        ''' loaded from the owner for the item, but only if none are loaded yet. With an argument
        ''' list, that list is used and each row's current allocated item and carton quantities are
        ''' stored as flags.
        ''' </summary>
        Private Sub RetreiveInventoryDataSource()
            If Basic.IsEmpty(_ArgsInventoryQuantities) Then
                If Basic.IsEmpty(_InventoryQuantities) Then
                    _InventoryQuantities = _Owner.GetInventoryQuantitiesByItem(_WorkOrderItem.InventoryItem)
                End If
            Else
                _InventoryQuantities = _ArgsInventoryQuantities

                For Each inv As InventoryQuantity In _InventoryQuantities
                    ' These flags are the baseline that CalculateAllocation restores in its ramax
                    ' branch, so repeated recalculation starts from the same values.
                    inv.SetFlag(COLUMN_KEY_AllocatedItemQuantity, inv.AllocatedItemQuantity)
                    inv.SetFlag("AlocatedCartonQuantity", inv.AlocatedCartonQuantity)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Binds the inventory grid to either the argument list or _InventoryQuantities. For the
        ''' argument list, it marks the row whose Id equals _InventoryQuantity's Id as
        ''' DisplaySelected. It also optionally refreshes that list's allocation and records the
        ''' selected row's grid index in _OriginalRowIndex.
        ''' </summary>
        Private Sub BindInventoryDataSource()
            ViewInventoryDataGrid.DataSource = Nothing
            If Not Basic.IsEmpty(_ArgsInventoryQuantities) Then
                For Each inv As InventoryQuantity In _ArgsInventoryQuantities
                    If inv.Id = _InventoryQuantity.Id Then
                        inv.DisplaySelected = True
                    Else
                        inv.DisplaySelected = False
                    End If

                    If _RecalcAllocated Then
                        ' The return value of GetAllocatedQuantity is not used here.
                        inv.GetAllocatedQuantity(_WorkOrderItem.Id)
                    End If
                Next
                ViewInventoryDataGrid.DataSource = _ArgsInventoryQuantities

                ' _OriginalRowIndex is set only when a selected row is found. Otherwise it keeps
                ' its earlier value, and if several rows were selected the last one wins.
                For Each row As GridEXRow In ViewInventoryDataGrid.GetRows()
                    If (CType(row.DataRow, InventoryQuantity)).DisplaySelected Then
                        _OriginalRowIndex = row.RowIndex
                    End If
                Next row

            Else
                ViewInventoryDataGrid.DataSource = _InventoryQuantities
            End If

        End Sub

        ''' <summary>
        ''' Runs only when an out entry exists, and must follow binding because it walks the bound
        ''' grid rows. The first matching row gets the entry's ActualItemQuantity as its remaining
        ''' quantity and becomes the current grid row.
        ''' </summary>
        Private Sub InitInventoryGridEntry()
            If Not Basic.IsEmpty(_OutEntry) Then
                ' Find the corresponding InventoryQuantity
                Dim inv As InventoryQuantity
                For Each row As GridEXRow In ViewInventoryDataGrid.GetRows
                    inv = CType(row.DataRow, InventoryQuantity)
                    If CompareEntryInventory(_OutEntry, inv) Then

                        inv.RemainingItemQuantity = _OutEntry.ActualItemQuantity

                        ViewInventoryDataGrid.MoveTo(row)
                        Exit For
                    End If
                Next
                ' Allocation is recalculated even if no grid row matched the out entry.
                CalculateAllocation()
            End If

        End Sub

        ''' <summary>
        ''' This is the matching key shared by most helpers here: location, the entry's MasterCarton
        ''' against the inventory Ratio, configuration and condition type. The inventory item itself
        ''' is not part of the key.
        ''' </summary>
        Private Function CompareEntryInventory(ByVal entry As WorkOrderEntryEntity, ByVal inv As InventoryQuantity) As Boolean
            If (entry.Location.Id = inv.Location.Id And _
            entry.MasterCarton.Id = inv.Ratio.Id And _
            entry.Configuration.Id = inv.Configuration.Id And _
            entry.ConditionTypeId = inv.ConditionType.Id) Then

                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Returns the index of the first matching row in _InventoryQuantities, or -1. The found
        ''' flag is needed because a finished For loop leaves Index at Count, which cannot be told
        ''' apart from a match by the index alone.
        ''' </summary>
        Private Function InventoryContainsEntry(ByVal entry As WorkOrderEntryEntity) As Integer

            ' Find the corresponding InventoryQuantity
            Dim Index As Integer = 0
            Dim found As Boolean = False
            Dim inv As InventoryQuantity
            With _InventoryQuantities
                For Index = 0 To .Count - 1
                    inv = CType(_InventoryQuantities(Index), InventoryQuantity)
                    If CompareEntryInventory(entry, inv) Then
                        found = True
                        Exit For
                    End If
                Next
            End With

            If Not found Then Index = -1
            Return Index
        End Function

        ''' <summary>
        ''' Points the out entry at the given inventory row. The out-entry collection comes from the
        ''' order type: posted repackage outs for Repackage, out transfer entries otherwise. When a
        ''' different row with remaining stock is picked and it shows allocated or remaining package
        ''' quantity, the inventory and order data are reset first. Finally, the remaining quantity
        ''' is copied as the entry's item counts, and the carton counts are derived from it.
        ''' </summary>
        Private Sub EditEntryFromInventoryQuantity(ByVal inv As InventoryQuantity)

            Dim TransferEntries As WorkOrderEntryEntityCollection
            If _WorkOrderItem.WOType.Id = WorkOrderType.OrderType.Repackage Then
                TransferEntries = _WorkOrderItem.OutPostedRepackageOrderEntries
            Else
                TransferEntries = _WorkOrderItem.OutTransferOrderEntries
            End If
            If Basic.IsEmpty(_OutEntry) Then
                _OutEntry = CreateEntryFromInventoryQuantity(inv, WorkOrderEntryEntity.Direction.DirectionOut)
            Else
                If Not CompareEntryInventory(_OutEntry, inv) _
                AndAlso inv.RemainingItemQuantity > 0 Then
                    If (inv.AllocatedItemQuantity + inv.RemainingPackageQuantity) > 0 Then
                        ResetInventoryQuantity()
                        ResetOrderData()
                    End If
                End If
            End If
            If Not TransferEntries.Contains(_OutEntry) Then
                TransferEntries.Add(_OutEntry)
            End If

            ' A row with no remaining quantity leaves the entry's quantities untouched.
            If inv.RemainingItemQuantity > 0 Then
                _OutEntry.ActualItemQuantity = inv.RemainingItemQuantity
                _OutEntry.ExpectedItemQuantity = inv.RemainingItemQuantity
                ' The / operator is floating-point division, converted on assignment. For example,
                ' 48 items at ratio 12 give 4 cartons.
                _OutEntry.ActualQuantity = inv.RemainingItemQuantity / inv.Ratio.Ratio
                _OutEntry.ExpectedQuantity = inv.RemainingItemQuantity / inv.Ratio.Ratio
            End If

        End Sub

        ''' <summary>
        ''' Builds a new active, unposted entry with the current work order type, the given
        ''' direction and the complete post type. Location, ratio, condition and configuration are
        ''' copied from the inventory row when one is given. The entry is not added to any
        ''' collection here.
        ''' </summary>
        Private Function CreateEntryFromInventoryQuantity(ByVal inv As InventoryQuantity, ByVal Direction As Integer) As WorkOrderEntryEntity
            ' Add a blank WorkOrderEntryEntity to the current work order
            Dim workOrderEntry As WorkOrderEntryEntity = _
            New WorkOrderEntryEntity(Me._Owner)
            workOrderEntry.Name = "name"
            workOrderEntry.EntryCreationDate = Date.Now
            workOrderEntry.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            workOrderEntry.IsPosted = False
            workOrderEntry.WOType = Me._WorkOrderItem.WOType
            workOrderEntry.EntryDirection = Direction
            workOrderEntry.PostType = New WorkOrderEntryPostType(POST_TYPE_Complete)

            If Not Basic.IsEmpty(inv) Then
                workOrderEntry.Location = inv.Location
                workOrderEntry.MasterCarton = inv.Ratio
                workOrderEntry.ConditionType = inv.ConditionType
                ' A new ConfigurationEntity is built from the row's ConfigurationId rather than
                ' reusing the row's Configuration object.
                workOrderEntry.Configuration = New ConfigurationEntity(inv.ConfigurationId)
            End If

            ' The creation time is stamped onto exactly one date that depends on type and
            ' direction. Repackage in sets actual arrival, repackage out sets actual departure,
            ' transfer in sets expected arrival and transfer out sets expected departure. Other
            ' types get no date.
            Dim RepackageOrderType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.Repackage)
            Dim TransferOrderType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.Transfer)
            If workOrderEntry.WOType.Equals(RepackageOrderType) AndAlso workOrderEntry.EntryDirection = WorkOrderEntryEntity.Direction.DirectionIn Then
                workOrderEntry.ActualArrivalDate = workOrderEntry.EntryCreationDate
            ElseIf workOrderEntry.WOType.Equals(RepackageOrderType) AndAlso workOrderEntry.EntryDirection = WorkOrderEntryEntity.Direction.DirectionOut Then
                workOrderEntry.ActualDepartureDate = workOrderEntry.EntryCreationDate
            ElseIf workOrderEntry.WOType.Equals(TransferOrderType) AndAlso workOrderEntry.EntryDirection = WorkOrderEntryEntity.Direction.DirectionIn Then
                workOrderEntry.ExpectedArrivalDate = workOrderEntry.EntryCreationDate
            ElseIf workOrderEntry.WOType.Equals(TransferOrderType) AndAlso workOrderEntry.EntryDirection = WorkOrderEntryEntity.Direction.DirectionOut Then
                workOrderEntry.ExpectedDepartureDate = workOrderEntry.EntryCreationDate
            End If

            Return workOrderEntry


        End Function

        ''' <summary>
        ''' Adds the items expected by the work order item's in-entries onto the inventory row that
        ''' matches _OutEntry, then refreshes the grid. Each entry contributes Ratio times
        ''' ExpectedQuantity, so entries of 2 and 3 cartons at ratio 10 give an ItemTotal of 50.
        ''' </summary>
        Private Sub CalculateAllocation()
            Dim ItemTotal As Integer = 0
            Dim CartonTotal As Integer = 0
            Dim _allocatedEntries As WorkOrderEntryEntityCollection = Nothing
            Dim ramax As Boolean
            ' Type Id "3" reads the in-transfer entries and Id "4" reads the posted repackage
            ' in-entries. For any other Id neither branch runs, and _allocatedEntries stays
            ' Nothing.
            Select Case _WorkOrderItem.WOType.Id
                Case "3"
                    _allocatedEntries = _WorkOrderItem.InTransferOrderEntries
                    ramax = False
                Case "4"
                    _allocatedEntries = _WorkOrderItem.InPostedRepackageOrderEntries
                    ramax = True
            End Select
            For Each workOrderEntry As WorkOrderEntryEntity In _allocatedEntries
                ItemTotal += workOrderEntry.Ratio * workOrderEntry.ExpectedQuantity
            Next
            ' Restoring the flags saved by RetreiveInventoryDataSource before adding keeps
            ' repeated calls from adding ItemTotal more than once.
            If ramax And IsModal Then
                For Each inv As InventoryQuantity In Me._InventoryQuantities
                    If CompareEntryInventory(_OutEntry, inv) Then
                        inv.AllocatedItemQuantity = CType(inv.GetFlag(COLUMN_KEY_AllocatedItemQuantity), Integer)
                        inv.AlocatedCartonQuantity = CType(inv.GetFlag("AlocatedCartonQuantity"), Integer)
                        Dim ratio As Integer = inv.Ratio.Ratio
                        inv.AllocatedItemQuantity += ItemTotal
                        ' The carton allocation grows by ItemTotal divided by the row's own ratio.
                        ' For example, 50 items at ratio 25 add 2 cartons.
                        inv.AlocatedCartonQuantity += ItemTotal / ratio

                    End If
                Next

            Else
                ' GetAllocatedQuantity is called on every row, not only on the matching row,
                ' before the total is added to the matching one.
                For Each inv As InventoryQuantity In Me._InventoryQuantities
                    inv.GetAllocatedQuantity(_WorkOrderItem.Id)
                    If CompareEntryInventory(_OutEntry, inv) Then
                        Dim ratio As Integer = inv.Ratio.Ratio
                        inv.AllocatedItemQuantity += ItemTotal
                        inv.AlocatedCartonQuantity += ItemTotal / ratio
                    End If
                Next
            End If
            ViewInventoryDataGrid.Refresh()
        End Sub
        ''' <summary>
        ''' Sums ExpectedQuantity, which is a carton count rather than an item count, over the
        ''' entries-grid record rows that match the inventory row. Rows with no data and rows that
        ''' are not records are skipped.
        ''' </summary>
        Private Function GetSelfAllocatedQuantitiesFromEntries(ByVal invq As InventoryQuantity) As Integer
            Dim ItemTotal As Integer = 0
            Dim entry As WorkOrderEntryEntity
            Dim row As GridEXRow
            For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
                row = Me.DataGridWorkOrdEntries.GetRow(i)
                If Not row.DataRow Is Nothing Then
                    If row.RowType = RowType.Record Then
                        entry = row.DataRow
                        If entry.Location.Id = invq.Location.Id And _
                        entry.MasterCarton.Id = invq.Ratio.Id And _
                        entry.Configuration.Id = invq.Configuration.Id And _
                        entry.ConditionTypeId = invq.ConditionType.Id Then
                            ItemTotal = ItemTotal + entry.ExpectedQuantity
                        End If

                    End If
                End If
            Next
            Return ItemTotal
        End Function

        Private Sub CheckExceedQuantity()
            Dim currentWOEntry As WorkOrderEntryEntity = Me.DataGridWorkOrdEntries.GetRow.DataRow
        End Sub

        ''' <summary>
        ''' Sums ExpectedItemQuantity, which is an item count, over the work order item's unposted
        ''' entries that match the row. This reads the entity collection rather than the grid.
        ''' </summary>
        Private Function SessionsInventoryQuantities(ByVal invq As InventoryQuantity) As Integer
            Dim ItemTotal As Integer = 0
            For Each entry As WorkOrderEntryEntity In _WorkOrderItem.UnPostedEntries
                If CompareEntryInventory(entry, invq) Then
                    ItemTotal = ItemTotal + entry.ExpectedItemQuantity
                End If
            Next
            Return ItemTotal
        End Function
        ''' <summary>
        ''' Returns the last entries-grid record row that matches the inventory row, because the
        ''' loop never exits early. If nothing matches it returns a new blank entity, which is not
        ''' added anywhere.
        ''' </summary>
        Private Function GetExistingEntry(ByVal invq As InventoryQuantity) As WorkOrderEntryEntity
            Dim entry As WorkOrderEntryEntity
            Dim row As GridEXRow
            Dim existingEntry As WorkOrderEntryEntity = Nothing
            Dim isnew As Boolean = True
            For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
                row = Me.DataGridWorkOrdEntries.GetRow(i)
                If Not row.DataRow Is Nothing Then
                    If row.RowType = RowType.Record Then
                        entry = row.DataRow
                        If CompareEntryInventory(entry, invq) Then
                            isnew = False
                            existingEntry = entry
                        End If
                    End If
                End If
            Next
            If isnew Then
                existingEntry = New WorkOrderEntryEntity(Me._Owner)
            End If

            Return existingEntry
        End Function
        ''' <summary>
        ''' Returns the first inventory-grid record row that matches the entry, or Nothing. Unlike
        ''' the entries-grid loops, it does not check DataRow for Nothing.
        ''' </summary>
        Private Function GetExsistingInventoryQuantity(ByVal entry As WorkOrderEntryEntity) As InventoryQuantity
            Dim i As Integer = 0
            Dim invq As InventoryQuantity
            Dim row As GridEXRow
            For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1
                row = Me.ViewInventoryDataGrid.GetRow(i)
                If row.RowType = RowType.Record Then
                    invq = row.DataRow
                    If CompareEntryInventory(entry, invq) Then
                        Return invq
                    End If
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Sums the carton counts of matching entries-grid rows using CompareEntryInventory. The
        ''' key and the sum are the same as in GetSelfAllocatedQuantitiesFromEntries, so both return
        ''' the same total.
        ''' </summary>
        Private Function GetEntriesGridCartonQuantites(ByVal invq As InventoryQuantity) As Integer
            Dim CartonTotal As Integer = 0
            Dim entry As WorkOrderEntryEntity
            Dim row As GridEXRow
            For i As Integer = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
                row = Me.DataGridWorkOrdEntries.GetRow(i)
                If Not row.DataRow Is Nothing Then
                    If row.RowType = RowType.Record Then
                        entry = row.DataRow
                        If CompareEntryInventory(entry, invq) Then
                            CartonTotal = CartonTotal + entry.ExpectedQuantity
                        End If
                    End If
                End If
            Next
            Return CartonTotal

        End Function

        Private Sub SetCellFormatStyle()
            If Not Basic.IsEmpty(Me.DataGridWorkOrdEntries.GetRow()) Then
                Dim gridColumn As GridEXColumn
                Dim exceed As GridEXFormatStyle = New GridEXFormatStyle
                Dim normal As GridEXFormatStyle = New GridEXFormatStyle
                exceed.FontBold = Janus.Windows.GridEX.TriState.True
                exceed.ForeColor = Color.Red

                normal.FontBold = Janus.Windows.GridEX.TriState.False
                normal.ForeColor = Color.Black
                gridColumn = Me.DataGridWorkOrdEntries.RootTable.Columns(COLUMN_KEY_LocationPath)
            End If

        End Sub
#End Region
    End Class
End Namespace
