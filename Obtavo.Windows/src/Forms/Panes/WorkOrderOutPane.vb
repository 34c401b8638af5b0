' Edits one outgoing work order item. The user picks a stock item and sees its inventory rows,
' split by location, package, configuration and condition. The remaining quantity of those rows is
' turned into outgoing entries that are handed back to the parent work order. LoadPaneInternal
' stores the work order item and the parent's unposted item collection, and RefreshDataInternal
' binds the item combo, the entries grid and the inventory grid from them. The two grids share
' state through a four-part key (location, package, configuration, condition), and each inventory
' row's allocation is the amount held by other orders plus the packages of matching entries in
' this grid. Click handlers in both grids snapshot quantities that are written back when an edit
' is rejected, so a Click on a row has to come before its edit, while Save and Close commits the
' current cell and hands the item to the parent and Close reloads saved objects.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX

Namespace Forms.Panes
Partial Public Class WorkOrderOutPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane


#Region "Constants"
    ''' <summary>
    ''' Column keys shared by the two grids. Cells, columns and sort keys are looked up by these
    ''' strings, so each one must equal a column key defined in the grid layouts.
    ''' </summary>
    Protected Const COLUMN_KEY_ItemsQuantity As String = "ItemsQuantity"
    Protected Const COLUMN_KEY_CartonQuantity As String = "CartonQuantity"
    Protected Const COLUMN_KEY_Quantity As String = "Quantity"
    Protected Const COLUMN_KEY_AllocatedCartonQuantity As String = "AllocatedCartonQuantity"
    Protected Const COLUMN_KEY_AllocatedItemQuantity As String = "AllocatedItemQuantity"
    ''' <summary>
    ''' The key string is ConditionType even though the constant is named Condition. DropDownHide
    ''' matches on this value to write the chosen condition to the entry.
    ''' </summary>
    Protected Const COLUMN_KEY_Condition As String = "ConditionType"
    Protected Const COLUMN_KEY_PostType As String = "PostType"
    Protected Const COLUMN_KEY_ActualQuantity As String = "ActualQuantity"
    Protected Const COLUMN_KEY_ActualItemQuantity As String = "ActualItemQuantity"
    Protected Const COLUMN_KEY_ExpectedQuantity As String = "ExpectedQuantity"
    Protected Const COLUMN_KEY_ExpectedItemQuantity As String = "ExpectedItemQuantity"
    ''' <summary>
    ''' Friend rather than Protected, so other code in the same assembly can read this key.
    ''' </summary>
    Friend Const COLUMN_KEY_LocationPath As String = "LocationPath"
    Protected Const COLUMN_KEY_Ratio As String = "Ratio"
    ''' <summary>
    ''' Both grids need a column with this key. SetErrorCondition builds red-text rules on it, and
    ''' RefreshDataInternal searches it for the first flagged entry.
    ''' </summary>
    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"
    ''' <summary>
    ''' Values stored in _EditMethod by the toolbar's edit-method commands: True for the modal mode
    ''' and False for the grid mode.
    ''' </summary>
    Protected Const EDIT_MODE_Modal As Boolean = True
    Protected Const EDIT_MODE_Grid As Boolean = False
    ''' <summary>
    ''' Ids of WorkOrderEntryPostType rows. New entries get Complete, and Posted is never copied to
    ''' an entry from the drop-down.
    ''' </summary>
    Protected Const POST_TYPE_Complete As Integer = 1
    Protected Const POST_TYPE_InComplete As Integer = 2
    Protected Const POST_TYPE_Posted As Integer = 3
    Protected Const CONDITION_TYPE_COMPLETE As Integer = 1
    Protected Const CONDITION_TYPE_DAMAGED As Integer = 2
    Protected Const CONDITION_TYPE_LOOSE As Integer = 3

#End Region

#Region "Private member variables"

    Private _InventoryQuantity As InventoryQuantity
    ''' <summary>
    ''' Inventory rows of the current item, bound to ViewInventoryDataGrid. The list is reloaded on
    ''' refresh, after a confirmed repackage and when another item is picked. IsGridQuantityValid
    ''' searches this list directly instead of the grid rows.
    ''' </summary>
    Private _InventoryQuantities As ArrayList
    ''' <summary>
    ''' The work order item passed in by the caller. Its UnPostedEntries collection is the entries
    ''' grid's DataSource, so entries added, edited or removed here change that same collection.
    ''' </summary>
    Private _WorkOrderItem As WorkOrderItemEntity
    Private _EditMethod As Boolean ' True: Inline edit mode---one viewer per entry. And, False: Embedded edit mode.
    Private _CurrentEntry As WorkOrderEntryEntity
    ''' <summary>
    ''' Collection that the work order item joins on Save and Close. It is matched by Id, so the
    ''' item is added only once.
    ''' </summary>
    Private _ParentUnPostedWorkOrderItems As WorkOrderItemEntityCollection
    ''' <summary>
    ''' Snapshots taken on Click in each grid and written back when an edit is rejected.
    ''' </summary>
    Dim _OriginalItemQuantity As Integer = 0
    ''' <summary>
    ''' These four belong to the entries grid, and _OriginalItemQuantity belongs to the inventory
    ''' grid. Until the first Click they keep their initial 0, so a rejection before any Click
    ''' writes zeros back.
    ''' </summary>
    Dim _OriginalExpectedItemQuantity As Integer = 0
    Dim _OriginalActualItemQuantity As Integer = 0
    Dim _OriginalExpectedPackageQuantity As Integer = 0
    Dim _OriginalActualPackageQuantity As Integer = 0
    Dim _SavedItemIndex As Integer
    ''' <summary>
    ''' Combo value to return to when the user declines an item switch.
    ''' </summary>
    Dim _SavedItemValue As Object
    Dim _PerformComboEvent As Boolean = True
    Dim _RadioClicked As Boolean = False

#End Region

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so it must run before any handler or
    ''' override touches the grids or the combo.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Load Pane"

    ''' <summary>
    ''' RefreshDataInternal dereferences _WorkOrderItem, so this must have run first. The pane loads
    ''' synchronously, starts marked as modified, and starts in grid edit mode (_EditMethod False,
    ''' the value of EDIT_MODE_Grid).
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

        Me.IsAsyncMethod = False
        Me.IsModified = True
        _EditMethod = False


        ' loadArgs(0) is the work order item edited here. loadArgs(1) is the parent's unposted
        ' item collection it joins on save.
        Me._WorkOrderItem = CType(loadArgs(0), WorkOrderItemEntity)
        Me._ParentUnPostedWorkOrderItems = CType(loadArgs(1), WorkOrderItemEntityCollection)
    End Sub

#End Region

#Region "Pane Closing"

    ''' <summary>
    ''' Closes with the True argument, the same as the Close command, so saved entries and the item
    ''' are reloaded and in-memory edits are dropped.
    ''' </summary>
    Public Overrides Function PerformClosePane() As Boolean
        Return Me.ClosePane(True)
    End Function

#End Region

#Region "Refresh Data"

    ''' <summary>
    ''' For a new item, the inventory grid is not bound here; it is filled only once an item is
    ''' picked in the combo (ItemsMultiColumnCombo_ValueSelected). For an existing item, both grids
    ''' are bound and the allocation is computed at once.
    ''' </summary>
    Protected Overrides Sub RefreshDataInternal(ByVal ParamArray args() As Object)

        ' A new item gets an editable combo listing unused items. An existing item is shown
        ' read-only, with its inventory rows and allocation loaded.
        If Me._WorkOrderItem.InventoryItem.IsNew Then
            ' Lists only active items that are not already used by another unposted item of the
            ' parent work order.
            SetItemComboBoxDataSource()
            Me.ItemsMultiColumnCombo.DisplayMember = "Name"
            Me.ItemsMultiColumnCombo.ValueMember = "Id"

            ' EMPTYCOMBO_TEXT is shown until the user picks an item.
            Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT

            ' An item in the NewLoaded state leaves the combo with no selection. Any other state
            ' of a new item preselects the entry whose value equals its Id.
            If _WorkOrderItem.InventoryItem.State = DataAwareManager.LoadState.NewLoaded Then
                Me.ItemsMultiColumnCombo.SelectedIndex = -1

            Else
                Me.ItemsMultiColumnCombo.Value = _WorkOrderItem.InventoryItem.Id

            End If

            ' Gives the combo focus, so the user can start choosing an item at once.
            Me.ItemsMultiColumnCombo.Select()

            Me.DataGridWorkOrdEntries.DataSource = Me._WorkOrderItem.UnPostedEntries
            ' The post-type and condition drop-downs are bound in both branches, so entry cells
            ' can be edited either way.
            CreateDropDowns()

            ' Enables or disables the entry buttons from the grid row counts (see SetButtones).
            SetButtones()

        Else
            ' An existing item cannot be switched, so the combo only displays its name.
            Me.ItemsMultiColumnCombo.ReadOnly = True


            Me.ItemsMultiColumnCombo.Text = Me._WorkOrderItem.InventoryItem.Name

            Me.DataGridWorkOrdEntries.DataSource = Me._WorkOrderItem.UnPostedEntries

            If Me._WorkOrderItem.UnPostedEntries.Count > 0 Then
                ' The column object is taken from the HasErrors cell of row 0. That is why the
                ' search runs only when at least one entry exists.
                Dim column As GridEXColumn = DataGridWorkOrdEntries.GetRow(0).Cells.Item(COLUMN_KEY_HasErrors).Column
                ' Moves to the first entry whose HasErrors is True, searching forward from row 0.
                Me.DataGridWorkOrdEntries.Find(column, ConditionOperator.Equal, True, 0, 1)
            End If


            ' Fetches the current owner's inventory rows for this item. These hold the totals that
            ' CalculateAllocation adds this grid's entries to.
            Me._InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(Me._WorkOrderItem.InventoryItem)


            ' Both grids must be bound before CalculateAllocation runs. It reads inventory rows
            ' from this grid and matching entries from the entries grid.
            Me.ViewInventoryDataGrid.DataSource = Me._InventoryQuantities

            Me.CalculateAllocation()

            CreateDropDowns()


        End If

        ' Refreshing both grids shows the allocations and HasErrors flags computed above.
        Me.DataGridWorkOrdEntries.Refresh()
        Me.ViewInventoryDataGrid.Refresh()
        ' Adds red-text rules to both grids for rows whose HasErrors is True.
        Me.SetErrorCondition()

        ' The selection is set again after the grids are bound: cleared for a new item, and set to
        ' the item's Id for an existing one.
        If Me._WorkOrderItem.InventoryItem.IsNew Then

            Me.ItemsMultiColumnCombo.SelectedIndex = -1
        Else
            Me.ItemsMultiColumnCombo.SelectedItem = _WorkOrderItem.InventoryItem.Id
        End If


        ' Fills the two read-only boxes. The manufacturer box is left as it is when the item has
        ' no manufacturer.
        If Not Basic.IsEmpty(Me._WorkOrderItem.InventoryItem) Then
            If Not Basic.IsEmpty(Me._WorkOrderItem.InventoryItem.Manufacturer) Then
                Me.InventoryItemManufacturerEditBox.Text = _WorkOrderItem.InventoryItem.Manufacturer.Name
            End If
            Me.InventoryItemNameEditBox.Text = Me._WorkOrderItem.InventoryItem.Description
        End If

    End Sub

#End Region

#Region "Retrieve Data"

    ''' <summary>
    ''' Left empty. The pane's data is loaded in RefreshDataInternal, and IsAsyncMethod is set to
    ''' False in LoadPaneInternal.
    ''' </summary>
    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

    End Sub

    ''' <summary>
    ''' Left empty, like RetrieveDataInternal.
    ''' </summary>
    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

    End Sub


#End Region

#Region "Save Data"

    ''' <summary>
    ''' Writes nothing to storage in this code. It brings the item in line with the combo and checks
    ''' that there is something to save. It returns False, after a warning, only when there are no
    ''' unposted entries; otherwise it returns True.
    ''' </summary>
    Protected Overrides Function SaveDataInternal() As Boolean

        ' When another item was picked, the existing InventoryItem object is loaded with the
        ' picked item's Id rather than replaced.
        If Not Basic.IsEmpty(ItemsMultiColumnCombo.SelectedItem) AndAlso _
           _WorkOrderItem.InventoryItem.Id <> DirectCast(ItemsMultiColumnCombo.SelectedItem, ItemEntity).Id Then
            ' DirectCast requires the combo's selected object to be an ItemEntity. The Id
            ' comparison above uses the same cast.
            Me._WorkOrderItem.InventoryItem.Load(DirectCast(ItemsMultiColumnCombo.SelectedItem, ItemEntity).Id)


        End If

        ' A work order item with no unposted entries is never saved.
        If Me._WorkOrderItem.UnPostedEntries.Count <= 0 Then
            MessageForm.ShowMessage( _
                    Me.ParentForm, _
                    TaskBroadcaster.MessageType.Warning, _
                        MessageBoxButtons.OK, _
                        MessageBoxDefaultButton.Button1, _
                        MessageBoxDefaultButton.Button1, _
                        False, _
                    0, _
                    "Save Work Order", _
                    "The work order cannot be saved", _
                    "The work order cannot be saved because there are no entries to save.", _
                    "Please add at least one entry.")
            Return False

        End If
        Return True

    End Function

#End Region

#Region "Close Pane"
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        ' loadArgs(0) must be the WorkOrderItemEntity, as in LoadPaneInternal, so the key is built
        ' from the same item the pane edits.
        Dim workOrderItem As WorkOrderItemEntity = CType(loadArgs(0), WorkOrderItemEntity)
        ' One task key per work order item. Example: UpdateId 7 gives WORKORDER_OUT_ITEM_7.
        Return "WORKORDER_OUT_ITEM_" & workOrderItem.UpdateId.ToString()

    End Function

    ''' <summary>
    ''' Always returns True, so closing is never refused here; this method only decides what is
    ''' reloaded. An empty args array reloads nothing.
    ''' </summary>
    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
        If args.Length > 0 Then
            ' Only saved entries (Id > 0) and their locations are reloaded. Entries added in this
            ' session are left as they are.
            If TypeOf args(0) Is Boolean AndAlso CType(args(0), Boolean) = True Then

                Dim unpostedWorkOrderEntry As WorkOrderEntryEntity
                For Each unpostedWorkOrderEntry In Me._WorkOrderItem.UnPostedEntries
                    If unpostedWorkOrderEntry.Id > 0 Then
                        unpostedWorkOrderEntry.Load(unpostedWorkOrderEntry.Id, True)
                        If Not Basic.IsEmpty(unpostedWorkOrderEntry.Location) Then
                            unpostedWorkOrderEntry.Location.Load(unpostedWorkOrderEntry.Location.Id, True)
                        End If

                    End If
                Next

            End If

            ' Reloaded whenever any argument is passed, even False.
            If Me._WorkOrderItem.Id > 0 Then
                Me._WorkOrderItem.Load(Me._WorkOrderItem.Id, True)
            End If
        End If
        Return True
    End Function

#End Region

#Region "Repackage"

    ''' <summary>
    ''' Opens the transfer pane as a modal dialog to repackage stock from the selected inventory
    ''' row. If the user confirms with OK, the inventory view is refreshed.
    ''' </summary>
    Private Sub Repackage()
        ' Needs a current row in the inventory grid whose DataRow is an InventoryQuantity.
        If Not Basic.IsEmpty(ViewInventoryDataGrid.GetRow) Then

            Dim invq As InventoryQuantity = CType(ViewInventoryDataGrid.GetRow.DataRow, InventoryQuantity)


            ' The same repackage order type is set on both the draft order and its item.
            Dim repackageOrderType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.Repackage)


            ' A draft repackage order and item are built in memory for the selected row's item.
            ' They are handed to the transfer pane and are not saved here.
            Dim originalTransferOrder As New WorkOrderItemEntity(AppUser.CurrentOwner)

            Dim originalWorkOrder As New WorkOrderEntity(AppUser.CurrentOwner)

            ' Draft order fields: active status, a fixed name, the current user, and the current
            ' time as both the creation date and the post date.
            originalWorkOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            originalWorkOrder.Name = "Name"

            originalWorkOrder.EnteredBy = AppUser.Id
            originalWorkOrder.CreationDate = DateTime.Now
            originalWorkOrder.CustomPostDate = DateTime.Now

            originalWorkOrder.WOType = repackageOrderType

            originalTransferOrder.Name = "Name"
            originalTransferOrder.WOType = repackageOrderType
            ' The selected row's item becomes the item to repackage.
            originalTransferOrder.InventoryItem = invq.Item

            originalTransferOrder.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            ' The pane type is given by its full name as a string, so renaming or moving
            ' TransferOrderPane must be matched here.
            Dim namespaceName As String = "Obtavo.Windows.Forms.Panes.TransferOrderPane"

            Dim workOrderPane As TransferOrderPane

            workOrderPane = CType(GenericPane.CreatePane(namespaceName, Me.ParentPane), Panes.TransferOrderPane)
            ' A one-element list holding only the selected inventory row is passed alongside the
            ' row itself.
            Dim parentInventoriesquantity As New ArrayList
            parentInventoriesquantity.Add(invq)

            Dim editForItem As Boolean = False
            ' Passes, in order: the draft item, the draft order's unposted item collection,
            ' Nothing, the selected row, the one-row list, the draft order and editForItem False.
            Dim dlgResult As DialogResult = OpenModalPane(workOrderPane, originalTransferOrder, originalWorkOrder.UnPostedTransferOrderItems, Nothing, invq, parentInventoriesquantity, originalWorkOrder, editForItem)

            ' On OK the inventory rows are reloaded and the allocation recomputed, since the
            ' repackaging may have changed the stock shown.
            If dlgResult = DialogResult.OK Then
                Me._InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(Me._WorkOrderItem.InventoryItem)

                Me.ViewInventoryDataGrid.DataSource = Me._InventoryQuantities

                Me.CalculateAllocation()
            End If

        Else
            ' Shown when the inventory grid has no current row.
            MessageForm.ShowMessage( _
                                       Me.ParentForm, _
                                           TaskBroadcaster.MessageType.Exclamation, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, 0, _
                                               "Repackage Order", _
                                               "The repackage order cannot be added", _
                                               "Please select an item to repackge again.")


        End If

    End Sub

#End Region

#Region "Errors"

    ''' <summary>
    ''' Checks every record row of the inventory grid for over-requests. It sets or clears each
    ''' checked row's HasErrors flag and returns True when at least one row is over. Add Entry uses
    ''' the result to refuse adding, and the inventory CellEdited handler reruns it to clear a row
    ''' that has been corrected.
    ''' </summary>
    Private Function InventoryErrors() As Boolean

        Dim errors As Boolean = False
        Dim invq As InventoryQuantity
        Dim itemsQuantity As Integer
        Dim requestedItem As Integer
        Dim i As Integer = 0
        For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1
            With Me.ViewInventoryDataGrid.GetRow(i)
                If .DataRow IsNot Nothing Then

                    ' The requested amount is the Quantity cell that the user types into in the
                    ' inventory grid.
                    requestedItem = CType(.Cells(COLUMN_KEY_Quantity).Value, Integer)

                    If .RowType = Janus.Windows.GridEX.RowType.Record And requestedItem > 0 Then
                        If TypeOf .DataRow Is InventoryQuantity Then

                            invq = CType(.DataRow, InventoryQuantity)
                            ' Stock is read from the row's ItemsQuantity cell, while the
                            ' allocation comes from the object's AllocatedItemQuantity.
                            itemsQuantity = CType(.Cells(COLUMN_KEY_ItemsQuantity).Value, Integer)

                            ' A row is in error when it asks for more than is still unallocated.
                            ' Example: 100 items with 40 allocated leave 60, so asking for 70
                            ' flags the row and asking for 60 does not. Rows asking for zero or
                            ' less are skipped and keep their previous flag.
                            If requestedItem > itemsQuantity - invq.AllocatedItemQuantity Then

                                errors = True
                                invq.HasErrors = True
                            Else
                                invq.HasErrors = False

                            End If
                        End If
                    End If
                End If
            End With
        Next


        Return errors

    End Function

#End Region

#Region "Calculate Allocation"

    ''' <summary>
    ''' Sets each inventory row's allocation from other orders plus the entries shown in this pane.
    ''' RefreshDataInternal and a confirmed repackage call it right after binding a freshly loaded
    ''' list.
    ''' </summary>
    Private Sub CalculateAllocation()


        Dim invq As InventoryQuantity

        Dim i As Integer = 0
        ' Walks the grid rows rather than _InventoryQuantities, so the grid's DataSource must
        ' already be set. Group and total rows are skipped by the RowType test.
        For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1
            With Me.ViewInventoryDataGrid.GetRow(i)

                If .DataRow IsNot Nothing Then
                    If .RowType = Janus.Windows.GridEX.RowType.Record Then
                        If TypeOf .DataRow Is InventoryQuantity Then


                            invq = CType(.DataRow, InventoryQuantity)
                            invq.GetAllocatedQuantity(Me._WorkOrderItem.Id)
                            ' Adds this screen's own entries on top of the allocation invq holds
                            ' after GetAllocatedQuantity. These are += updates, so running the
                            ' loop again without that call counts the entries twice. Example:
                            ' entries totalling 3 packages at a ratio of 12 add 36 items and 3
                            ' cartons.
                            invq.AllocatedItemQuantity += Me.GetSelfAllocatedQuantitiesFromEntries(invq) * invq.Ratio.Ratio
                            ' Each call walks the whole entries grid again and returns the same
                            ' package count. One result becomes items and the other cartons.
                            invq.AlocatedCartonQuantity += Me.GetSelfAllocatedQuantitiesFromEntries(invq)

                        End If

                    End If

                End If
            End With
        Next


    End Sub

#End Region

#Region "Get Allocated Quantity From Entries"

    ''' <summary>
    ''' Returns the package total of entries in the entries grid that share the inventory row's
    ''' four-part key. It reads grid rows, so entries added in this session count once the grid
    ''' shows them. Example: two matching entries of 2 and 4 packages return 6.
    ''' </summary>
    Private Function GetSelfAllocatedQuantitiesFromEntries(ByVal invq As InventoryQuantity) As Integer

        Dim totalSameAllocatedEntry As Integer = 0
        Dim entry As WorkOrderEntryEntity

        Dim i As Integer = 0
        For i = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            With Me.DataGridWorkOrdEntries.GetRow(i)
                If .DataRow IsNot Nothing Then


                    If .RowType = Janus.Windows.GridEX.RowType.Record Then

                        ' Every record row of this grid is expected to carry a
                        ' WorkOrderEntryEntity.
                        entry = CType(.DataRow, WorkOrderEntryEntity)


                        ' Entries and inventory rows are tied by location, package (MasterCarton
                        ' against Ratio), configuration and condition. And evaluates every
                        ' comparison, so all four must be set on both sides. The same key is used
                        ' by the lookups below.
                        If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then

                            ' Sums packages (ExpectedQuantity), not items. Callers multiply by the
                            ' ratio where item counts are needed.
                            totalSameAllocatedEntry += entry.ExpectedQuantity

                        End If

                    End If

                End If
            End With
        Next


        Return totalSameAllocatedEntry

    End Function

#End Region

#Region "Inventory Quantity Has Entries"

    ''' <summary>
    ''' Returns True at the first entry in the grid with the same four-part key as the inventory
    ''' row. It returns False when none matches or the grid is empty.
    ''' </summary>
    Private Function InventoryQuantityHasEntries(ByVal invq As InventoryQuantity) As Boolean
        Dim entry As WorkOrderEntryEntity

        Dim i As Integer = 0
        For i = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            With Me.DataGridWorkOrdEntries.GetRow(i)

                If .RowType = Janus.Windows.GridEX.RowType.Record Then
                    entry = CType(.DataRow, WorkOrderEntryEntity)


                    If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then

                        Return True

                    End If

                End If
            End With
        Next


        Return False


    End Function

#End Region

#Region "Exceed Quantity"

    Private Sub CheckExceedQuantity()
        Dim entry As WorkOrderEntryEntity
        entry = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

    End Sub

#End Region

#Region "Is Grid Quantity Valid"

    ''' <summary>
    ''' Checks the current entry of the entries grid against stock. The package total of all
    ''' unposted entries sharing its key, counted in items, must not exceed the matched inventory
    ''' row's items minus what other orders hold. It is used after a cell edit and after the edit
    ''' dialog, and both revert the entry on False.
    ''' </summary>
    Private Function IsGridQuantityValid() As Boolean

        Dim maxGridQuantity As Integer = 0
        Dim workOrderEntry As WorkOrderEntryEntity
        ' Reads the entries grid's current row, so a current record row is required.
        workOrderEntry = CType(DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
        ' Stays Nothing unless a row matches, which makes the method return False.
        Dim invq As InventoryQuantity = Nothing

        For Each invq1 As Obtavo.BusinessLogic.InventoryQuantity In Me._InventoryQuantities
            ' Matches on location, package and configuration only, without condition, and keeps
            ' the last match. With no match the method returns False.
            If invq1.Location.Id = workOrderEntry.Location.Id And invq1.Ratio.Id = workOrderEntry.MasterCarton.Id And invq1.Configuration.Id = workOrderEntry.Configuration.Id Then
                invq = invq1

            End If
        Next


        ' Walks the collection rather than the grid, and here condition is part of the match.
        For Each entry As WorkOrderEntryEntity In Me._WorkOrderItem.UnPostedEntries
            If entry.Location.Id = workOrderEntry.Location.Id And CType(entry.ConditionType, DataAwareManager).Id = CType(workOrderEntry.ConditionType, DataAwareManager).Id And entry.Configuration.Id = workOrderEntry.Configuration.Id And entry.MasterCarton.Id = workOrderEntry.MasterCarton.Id Then

                ' Sums every entry in the collection with the same location, condition,
                ' configuration and package, the edited one included. The total is converted to
                ' items using the edited row's ratio. Example: entries of 2 and 3 packages at
                ' ratio 6 give 30 items.
                maxGridQuantity += (entry.ExpectedQuantity) * workOrderEntry.Ratio

            End If

        Next


        If Basic.IsEmpty(invq) Then
            Return False
        Else
            ' Valid while the summed items fit into what is not allocated elsewhere. Example: 30
            ' requested against 50 items with 3 cartons of 5 allocated (35 free) passes.
            If maxGridQuantity > invq.ItemsQuantity - invq.GetAllocatedQuantity(Me._WorkOrderItem.Id) * invq.Ratio.Ratio Then

                Return False
            End If
        End If
        Return True

    End Function

#End Region

#Region "Sessions Inventory Quantities"

    ''' <summary>
    ''' Returns the items (ExpectedItemQuantity, not packages) already entered for an inventory row.
    ''' It matches on location, item, package, configuration and condition. Example: matching
    ''' entries of 24 and 12 items return 36.
    ''' </summary>
    Private Function SessionsInventoryQuantities(ByVal invq As InventoryQuantity) As Integer

        Dim alreadyEnteredQuantity As Integer = 0
        Dim workOrderEntry As WorkOrderEntryEntity
        For Each workOrderEntry In Me._WorkOrderItem.UnPostedEntries
            If invq.Location.Id = workOrderEntry.Location.Id And invq.Item.Id = workOrderEntry.InventoryItem.Id And invq.Ratio.Id = workOrderEntry.MasterCarton.Id And invq.Configuration.Id = workOrderEntry.Configuration.Id And invq.ConditionType.Id = workOrderEntry.ConditionType.Id Then
                alreadyEnteredQuantity = CInt(alreadyEnteredQuantity + workOrderEntry.ExpectedItemQuantity)

            End If
        Next
        Return alreadyEnteredQuantity

    End Function

#End Region

#Region "Get Existing Entry"
    ''' <summary>
    ''' Looks for an entry in the entries grid with the inventory row's four-part key, keeping the
    ''' last match.
    ''' </summary>
    Private Function GetExistingEntry(ByVal invq As InventoryQuantity) As WorkOrderEntryEntity
        Dim entry As WorkOrderEntryEntity

        Dim existingEntry As WorkOrderEntryEntity = Nothing
        ' Stays True only while no grid row has matched, so it decides whether a new entry is
        ' created.
        Dim addnewEntry As Boolean = True

        Dim i As Integer = 0
        For i = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            With Me.DataGridWorkOrdEntries.GetRow(i)
                If .DataRow IsNot Nothing Then
                    If .RowType = Janus.Windows.GridEX.RowType.Record Then
                        entry = CType(.DataRow, WorkOrderEntryEntity)

                        If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then
                            addnewEntry = False

                            existingEntry = entry

                        End If

                    End If

                End If
            End With
        Next


        ' When no entry matches, a new unsaved entry is returned and is not added to any
        ' collection here. With several matches the last one wins.
        If addnewEntry = True Then
            existingEntry = New WorkOrderEntryEntity(AppUser.CurrentOwner)
        End If

        Return existingEntry

    End Function

#End Region

#Region "Gat existing inventory quantity"

    ''' <summary>
    ''' Returns the first record row matching the four-part key, or Nothing.
    ''' </summary>
    Private Function GetExsistingInventoryQuantity(ByVal entry As WorkOrderEntryEntity) As InventoryQuantity
        ' Callers pass the current entry of the entries grid. The cell-edit, edit-dialog and
        ' remove paths skip their allocation update when this returns Nothing.
        Dim invq As InventoryQuantity
        Dim i As Integer = 0
        For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1
            With Me.ViewInventoryDataGrid.GetRow(i)


                If .RowType = Janus.Windows.GridEX.RowType.Record Then

                    invq = CType(.DataRow, InventoryQuantity)

                    If entry.Location.Id = invq.Location.Id And entry.MasterCarton.Id = invq.Ratio.Id And entry.Configuration.Id = invq.Configuration.Id And entry.ConditionTypeId = invq.ConditionType.Id Then

                        Return invq

                    End If

                End If

            End With
        Next


        Return Nothing

    End Function

#End Region

#Region "Get Total Quantity From Work Order Entries"

    ''' <summary>
    ''' Sums the packages (ExpectedQuantity) of grid entries sharing the row's four-part key. Added
    ''' to GetAllocatedQuantity, it gives the carton allocation assigned by the cell-edit and
    ''' edit-dialog paths. Example: entries of 2 and 3 packages return 5.
    ''' </summary>
    Private Function GetEntriesGridCartonQuantites(ByVal invq As InventoryQuantity) As Integer


        Dim alreadyEnteredGridQuantity As Integer = 0
        Dim workOrderEntry As WorkOrderEntryEntity


        Dim i As Integer = 0
        For i = 0 To Me.DataGridWorkOrdEntries.RowCount - 1
            With Me.DataGridWorkOrdEntries.GetRow(i)

                If .DataRow IsNot Nothing Then

                    If .RowType = Janus.Windows.GridEX.RowType.Record Then

                        workOrderEntry = CType(.DataRow, WorkOrderEntryEntity)

                        If workOrderEntry.Location.Id = invq.Location.Id And workOrderEntry.MasterCarton.Id = invq.Ratio.Id And workOrderEntry.Configuration.Id = invq.Configuration.Id And workOrderEntry.ConditionTypeId = invq.ConditionType.Id Then
                            alreadyEnteredGridQuantity += workOrderEntry.ExpectedQuantity

                        End If

                    End If

                End If
            End With
        Next

        Return alreadyEnteredGridQuantity


    End Function

#End Region

#Region "Create Drop Downs"

    Private Sub CreateDropDowns()

        ' DropDowns(0) supplies post types and DropDowns(1) condition types. These indexes must
        ' match the drop-downs the grid layout gives those columns.
        Me.DataGridWorkOrdEntries.DropDowns(0).DataBindings.Clear()
        Me.DataGridWorkOrdEntries.DropDowns(1).DataBindings.Clear()

        ' Turns off drag-and-drop onto the entries grid.
        Me.DataGridWorkOrdEntries.AllowDrop = False

        ' Post types come from the ForDisplay list. A Posted type picked there is still kept off
        ' the entry by DropDownHide.
        Me.DataGridWorkOrdEntries.DropDowns(0).SetDataBinding(WorkOrderEntryPostType.GetWorkOrderEntryPostTypesForDisplay, "")
        Me.DataGridWorkOrdEntries.DropDowns(1).SetDataBinding(WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes, "")

    End Sub
#End Region

#Region "Set Buttones"

    ''' <summary>
    ''' Add Entry needs inventory rows to draw from, and Edit and Remove need an entry to act on.
    ''' Example: a new item with no inventory rows ends with Add Entry disabled, even though the
    ''' first block enabled it.
    ''' </summary>
    Private Sub SetButtones()

        If Me._WorkOrderItem.InventoryItem.IsNew Then

            Me.RemoveEntryButton.Enabled = False
            Me.EditEntryButton.Enabled = False
            Me.AddEntryButton.Enabled = True
        End If

        ' These row-count checks run after the new-item block and decide the final state of all
        ' three buttons.
        If Me.ViewInventoryDataGrid.RowCount > 0 Then

            AddEntryButton.Enabled = True

        Else
            AddEntryButton.Enabled = False

        End If

        If Me.DataGridWorkOrdEntries.RowCount > 0 Then
            RemoveEntryButton.Enabled = True
            EditEntryButton.Enabled = True
        Else

            RemoveEntryButton.Enabled = False
            EditEntryButton.Enabled = False
        End If

    End Sub

#End Region

#Region "Set Error Condition"

    ''' <summary>
    ''' Builds one format condition per grid that shows rows whose HasErrors cell equals True in
    ''' red, not bold.
    ''' </summary>
    Private Sub SetErrorCondition()


        Dim column As GridEXColumn = Me.DataGridWorkOrdEntries.RootTable.Columns(COLUMN_KEY_HasErrors)

        Dim formatConditoin As GridEXFormatCondition = New GridEXFormatCondition(column, ConditionOperator.Equal, True)
        formatConditoin.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        formatConditoin.FormatStyle.ForeColor = Color.Red

        Me.DataGridWorkOrdEntries.RootTable.FormatConditions.Add(formatConditoin)

        column = Me.ViewInventoryDataGrid.RootTable.Columns(COLUMN_KEY_HasErrors)

        formatConditoin = New GridEXFormatCondition(column, ConditionOperator.Equal, True)
        formatConditoin.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        formatConditoin.FormatStyle.ForeColor = Color.Red

        Me.ViewInventoryDataGrid.RootTable.FormatConditions.Add(formatConditoin)

    End Sub

#End Region

#Region "Set Item Combo Box Data Source"

    ''' <summary>
    ''' Builds the combo's item list for a new work order item: the owner's active inventory minus
    ''' the items already used by another unposted item of the parent work order.
    ''' </summary>
    Private Sub SetItemComboBoxDataSource()

        ' itemList is only enumerated. addArrayList starts as the same items and becomes the
        ' combo's DataSource after the removals.
        Dim itemList As New ArrayList
        Dim addArrayList As New ArrayList

        Dim workOrderItem As Obtavo.BusinessLogic.WorkOrderItemEntity
        Dim existItem As Object

        ' Entries are removed from addArrayList while itemList is enumerated. Removing from the
        ' list being walked would throw InvalidOperationException.
        For Each newItem As Obtavo.BusinessLogic.ItemEntity In AppUser.CurrentOwner.ActiveInventory
            itemList.Add(newItem)
            addArrayList.Add(newItem)

        Next

        Dim unPostedWorkOrderItems As Obtavo.BusinessLogic.WorkOrderItemEntityCollection
        Dim activeInventory As ItemEntityCollection = Me.AppUser.CurrentOwner.ActiveInventory

        ' ParentPane must be a WorkOrderAddEditPane, or this cast fails. Items already used by
        ' another unposted work order item are left out, while items with an Id of 0 or less
        ' exclude nothing.
        unPostedWorkOrderItems = CType(Me.ParentPane, WorkOrderAddEditPane).WorkOrder.UnPostedWorkOrderItems

        For Each workOrderItem In unPostedWorkOrderItems
            If workOrderItem.InventoryItem.Id > 0 Then
                For Each existItem In itemList


                    If (DirectCast(existItem, Obtavo.BusinessLogic.ItemEntity).Id = workOrderItem.InventoryItem.Id) Then

                        ' ArrayList.Remove removes the first equal element and does nothing when
                        ' the element is no longer there.
                        addArrayList.Remove(existItem)

                    End If

                Next

            End If

        Next

        Me.ItemsMultiColumnCombo.DataSource = addArrayList

    End Sub

#End Region

#Region "Set Item Multicombo Datasource"

    ''' <summary>
    ''' Rebinds the item combo to active items whose Name starts with the typed text, ignoring case.
    ''' When the box is empty, it binds all of them.
    ''' </summary>
    Private Sub SetItemMultiComboboxDatasource(ByVal itemCode As String)

        Dim originalText As String = Me.ItemsMultiColumnCombo.Text
        ' Works on a separately loaded OwnerEntity, found by the current owner's Id, rather than
        ' on AppUser.CurrentOwner.
        Dim owner As New OwnerEntity
        owner.Load(AppUser.CurrentOwner.Id)
        Dim clearItems As ItemEntityCollection = owner.ActiveInventory
        Dim itemCollection As New ItemEntityCollection(AppUser.CurrentOwner)


        Dim nameList As New ArrayList

        If Basic.IsEmpty(Me.ItemsMultiColumnCombo.Text) Then
            ' Empty text binds the whole list without filtering.
            Me.ItemsMultiColumnCombo.DataSource = clearItems
        Else

            For i As Integer = 0 To clearItems.Count - 1
                With clearItems.Item(i)
                    ' Case-insensitive prefix match on Name. Example: typing "ab" keeps "ABC" but
                    ' not "Cab". Empty text shows the full list.
                    If .Name.ToLower().StartsWith(Me.ItemsMultiColumnCombo.Text.ToLower()) Then
                        nameList.Add(clearItems.Item(i))
                    End If

                End With
            Next

            ' Matches are collected into nameList first, so clearing the freshly loaded owner's
            ' list does not lose them.
            clearItems.Clear()
            Dim item As ItemEntity
            For Each item2 As Object In nameList
                item = CType(item2, Obtavo.BusinessLogic.ItemEntity)
                item.SetParent(Nothing)
                itemCollection.Add(item)
            Next
            Me.ItemsMultiColumnCombo.DataSource = itemCollection

        End If
        ' The text is captured at the start and put back after rebinding, so the user's typing
        ' stays in the box.
        Me.ItemsMultiColumnCombo.Text = originalText

    End Sub

#End Region

#Region "Inventory Quantity grid edited"

    ''' <summary>
    ''' Validates a quantity typed into the inventory grid, and only positive amounts are checked. A
    ''' fully allocated row, or an amount that is not a whole number of packages, is rejected and
    ''' reset to the value captured on the last Click. Other columns are ignored.
    ''' </summary>
    Private Sub ViewInventoryDataGrid_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles ViewInventoryDataGrid.CellEdited
        Select Case e.Column.Key

            Case COLUMN_KEY_Quantity

                Dim invq As InventoryQuantity
                invq = CType(Me.ViewInventoryDataGrid.GetRow.DataRow, InventoryQuantity)


                Dim requestedQuantity As Integer = CType(Me.ViewInventoryDataGrid.GetRow.Cells.Item(COLUMN_KEY_Quantity).Value, Integer)

                If requestedQuantity > 0 Then

                    Dim itemsQunatity As Integer = invq.ItemsQuantity
                    Dim cartonQuantity As Integer = invq.CartonQuantity
                    ' RatioValue, the items per package used for the multiple check, is read from
                    ' the row object.
                    Dim ratio As Integer = invq.RatioValue


                    ' Rejects only when nothing at all is left. Example: 100 items with 100
                    ' allocated is refused. 100 with 90 allocated passes this check even if more
                    ' than 10 was typed, and InventoryErrors flags that excess when Add Entry
                    ' runs.
                    If itemsQunatity - invq.AllocatedItemQuantity = 0 Then

                        MessageForm.ShowMessage( _
                                         Me.ParentForm, _
                                             TaskBroadcaster.MessageType.Exclamation, _
                                                 MessageBoxButtons.OK, _
                                                 MessageBoxDefaultButton.Button1, _
                                                 MessageBoxDefaultButton.Button1, _
                                                 False, 0, _
                                                 "Add Item Entries", _
                                                 "There are no available items", _
                                                 "All the items in the inventory have already been allocated.")

                        ' Puts back the quantity captured by the last Click on this grid (see
                        ' ViewInventoryDataGrid_Click).
                        Me.ViewInventoryDataGrid.GetRow.BeginEdit()
                        Me.ViewInventoryDataGrid.GetRow.Cells.Item(COLUMN_KEY_Quantity).Value = _OriginalItemQuantity
                        Me.ViewInventoryDataGrid.GetRow.EndEdit()


                    ElseIf requestedQuantity Mod ratio <> 0 Then
                        Me.ViewInventoryDataGrid.GetRow.BeginEdit()
                        MessageForm.ShowMessage( _
                                        Me.ParentForm, _
                                            TaskBroadcaster.MessageType.Exclamation, _
                                                MessageBoxButtons.OK, _
                                                MessageBoxDefaultButton.Button1, _
                                                MessageBoxDefaultButton.Button1, _
                                                False, 0, _
                                                "Quantity Mismatch", _
                                                "The item quantity and the ratio are inconsistent", _
                                                "The item quantity must be a multiple of the ratio.")
                        Me.ViewInventoryDataGrid.GetRow.Cells.Item(COLUMN_KEY_Quantity).Value = _OriginalItemQuantity
                        Me.ViewInventoryDataGrid.GetRow.EndEdit()
                    End If

                    ' The check is rerun only for a row already flagged, so its red highlight
                    ' clears once the quantity fits.
                    If invq.HasErrors = True Then
                        InventoryErrors()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Captures the row's Quantity before the user edits it, so CellEdited can put it back on
    ''' rejection.
    ''' </summary>
    Private Sub ViewInventoryDataGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewInventoryDataGrid.Click
        If Not Basic.IsEmpty(ViewInventoryDataGrid.GetRow) Then

            _OriginalItemQuantity = CType(ViewInventoryDataGrid.GetRow.Cells(COLUMN_KEY_Quantity).Value, Integer)

        End If
    End Sub

#End Region

#Region "Data Grid Work Order Entries Cell Edited"

    ''' <summary>
    ''' Runs after any cell of the entries grid is edited. It clears a resolved error flag and
    ''' checks the entry's total against stock with IsGridQuantityValid. Then it either reverts the
    ''' entry's four quantities or recomputes the matched inventory row's allocation.
    ''' </summary>
    Private Sub DataGridWorkOrdEntries_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles DataGridWorkOrdEntries.CellEdited

        Dim availableItemPerMasterCarton As Integer = 0
        Dim availableCartonPerMastercarton As Integer = 0

        Dim entry As WorkOrderEntryEntity

        ' The current row's object is the entry that was just edited.
        entry = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)
        ' A flagged entry is cleared once TestPostWorkOrderEntry(False) returns an empty message.
        If entry.HasErrors Then
            Dim errorMessage = entry.TestPostWorkOrderEntry(False)
            If Basic.IsEmpty(errorMessage) Then
                entry.HasErrors = False

            End If
        End If
        ' Entries without a positive ratio skip the quantity check and the allocation update.
        If entry.Ratio <= 0 Then Return

        ' Every column, listed or not, continues to the same check below.
        Select Case e.Column.Key
            Case COLUMN_KEY_Ratio

            Case COLUMN_KEY_ExpectedQuantity

            Case COLUMN_KEY_ActualQuantity

            Case COLUMN_KEY_ExpectedItemQuantity

            Case COLUMN_KEY_ActualItemQuantity

        End Select


        If Me.IsGridQuantityValid = False Then

            MessageForm.ShowMessage( _
                                       Me.ParentForm, _
                                           TaskBroadcaster.MessageType.Exclamation, _
                                               MessageBoxButtons.OK, _
                                               MessageBoxDefaultButton.Button1, _
                                               MessageBoxDefaultButton.Button1, _
                                               False, 0, _
                                               "Quantity Mismatch", _
                                               "The entered quantity is too large", _
                                               "The entered quantity is greater than the available quantity in the inventory.")


            ' The edit is rejected by putting back the four values captured by the last Click on
            ' the entries grid.
            entry.ExpectedItemQuantity = _OriginalExpectedItemQuantity
            entry.ExpectedQuantity = _OriginalExpectedPackageQuantity
            entry.ActualItemQuantity = _OriginalActualItemQuantity
            entry.ActualQuantity = _OriginalActualPackageQuantity


            ' The refresh shows the restored values.
            Me.DataGridWorkOrdEntries.Refresh()



        Else


            Dim invq As InventoryQuantity

            invq = Me.GetExsistingInventoryQuantity(entry)
            ' Recomputed from scratch and assigned rather than added, so repeated edits of the
            ' same entry do not pile up. Example: 2 packages allocated elsewhere plus 3 in this
            ' grid give 5 cartons, which is 60 items at a ratio of 12.
            If Not Basic.IsEmpty(invq) Then
                Dim alreadyAllocatedQuantity As Integer = invq.GetAllocatedQuantity(Me._WorkOrderItem.Id) + GetEntriesGridCartonQuantites(invq)
                invq.AlocatedCartonQuantity = alreadyAllocatedQuantity
                invq.AllocatedItemQuantity = alreadyAllocatedQuantity * invq.Ratio.Ratio
            End If

            ' Refreshes so the inventory grid shows the new allocation.
            Me.ViewInventoryDataGrid.Refresh()


        End If

    End Sub

#End Region

#Region "DataGridWorkOrdEntries_DropDownHide"

    ''' <summary>
    ''' Acts only when a drop-down closes with a value chosen. It writes the chosen row's first cell
    ''' into the entries grid's cell and the chosen object onto the current entry.
    ''' </summary>
    Private Sub DataGridWorkOrdEntries_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.DropDownHideEventArgs) Handles DataGridWorkOrdEntries.DropDownHide

        If e.ValueSelected Then

            If Not Basic.IsEmpty(e.Column.DropDown) Then


                Dim row As GridEXRow = e.Column.DropDown.GetRow
                If Not Basic.IsEmpty(row) Then
                    Dim entry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

                    Dim value As Object = Nothing

                    Select Case e.Column.Key
                        Case COLUMN_KEY_PostType

                            Me.DataGridWorkOrdEntries.SetValue(COLUMN_KEY_PostType, row.Cells.Item(0).Value)
                            Dim postType As WorkOrderEntryPostType = CType(row.DataRow, WorkOrderEntryPostType)

                            ' A Posted type is written to the cell but not to the entry, so the
                            ' entry keeps its previous post type.
                            If (CType(postType, DataAwareManager).Id <> POST_TYPE_Posted) Then

                                entry.PostType = postType
                            End If

                        Case COLUMN_KEY_Condition

                            Me.DataGridWorkOrdEntries.SetValue(COLUMN_KEY_Condition, row.Cells.Item(0).Value)

                            Dim condition As WorkOrderEntryConditionType = CType(row.DataRow, WorkOrderEntryConditionType)
                            ' Condition has no exclusion, so whatever is picked becomes the
                            ' entry's condition. This also changes the four-part key that ties the
                            ' entry to an inventory row.
                            entry.ConditionType = condition


                    End Select

                    Me.DataGridWorkOrdEntries.Refresh()
                End If
            End If

        End If

        ' Runs whether or not a value was chosen, leaving no current column.
        Me.DataGridWorkOrdEntries.Col = -1

    End Sub
#End Region

#Region "DataGridWorkOrderEntries_click"

    ''' <summary>
    ''' Captures the four quantities of the clicked entry before any edit. Both rejection paths
    ''' write these back, so they match the edited entry only when that entry was the last one
    ''' clicked.
    ''' </summary>
    Private Sub DataGridWorkOrdEntries_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridWorkOrdEntries.Click
        If Not Basic.IsEmpty(DataGridWorkOrdEntries.GetRow) Then
            _OriginalExpectedItemQuantity = CType(DataGridWorkOrdEntries.GetRow.Cells(COLUMN_KEY_ExpectedItemQuantity).Value, Integer)
            _OriginalActualItemQuantity = CType(Me.DataGridWorkOrdEntries.GetRow.Cells(COLUMN_KEY_ActualItemQuantity).Value, Integer)
            _OriginalExpectedPackageQuantity = CType(Me.DataGridWorkOrdEntries.GetRow.Cells(COLUMN_KEY_ExpectedQuantity).Value, Integer)
            _OriginalActualPackageQuantity = CType(Me.DataGridWorkOrdEntries.GetRow.Cells(COLUMN_KEY_ActualQuantity).Value, Integer)

        End If
    End Sub

#End Region

#Region "Data Grid Work Order Entries Row Doube Click"

    ''' <summary>
    ''' A double-click does what the Edit Entry button does, by raising its Click.
    ''' </summary>
    Private Sub DataGridWorkOrdEntries_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs)
        Me.EditEntryButton.PerformClick()

    End Sub

#End Region

#Region "Show Message No Entry Selected"

    ''' <summary>
    ''' Shared by Edit Entry and Remove Entry when no entry row is current.
    ''' </summary>
    Private Sub ShowMessageNoEntrySelected()
        MessageForm.ShowMessage( _
                             Me.ParentForm, _
                       TaskBroadcaster.MessageType.Exclamation, _
                       MessageBoxButtons.OK, _
                       MessageBoxDefaultButton.Button1, _
                       MessageBoxDefaultButton.Button1, _
                       False, 0, _
                       "No Entry Selected", "Please select an entry from the list")
    End Sub

#End Region

#Region "Ui Button Add Entry"

    ''' <summary>
    ''' Turns inventory rows into outgoing entries in three stages. First it refuses while any entry
    ''' has no expected quantity, then it refuses while any inventory row asks for more than is
    ''' free. Finally it creates one entry per record row that still has items remaining, and
    ''' afterwards the entries grid is sorted, refreshed and rebound.
    ''' </summary>
    Private Sub UiButtonAddEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEntryButton.Click
        Me.IsModified = True

        Dim alreadyEnteredInventoryQuantity As Integer = 0
        Dim invq As InventoryQuantity
        Dim Entries As WorkOrderEntryEntity

        For Each workOrderEntry As WorkOrderEntryEntity In Me._WorkOrderItem.UnPostedEntries
            ' No new entries are added while any existing entry has an expected quantity of zero
            ' or less.
            If workOrderEntry.ExpectedQuantity <= 0 Then

                MessageForm.ShowMessage( _
                                Me.ParentForm, _
                                    TaskBroadcaster.MessageType.Exclamation, _
                                        MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, 0, _
                                        "Quantity Mismatch", _
                                        "Every entry must have an expected quantity", _
                                        "Please ensure every entry has an expected quantity before adding additional entries.")

                Exit Sub
            End If
        Next

        ' InventoryErrors also sets HasErrors on each row it checks, so the refresh below shows
        ' the offending rows in red.
        If Me.InventoryErrors Then

            MessageForm.ShowMessage( _
                                Me.ParentForm, _
                                    TaskBroadcaster.MessageType.Exclamation, _
                                        MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, 0, _
                                        "Quantity Mismatch", _
                                        "There are not enough available items", _
                                        "The requested item quantity exceeds the available quantity", _
                                        "Please examine the highlighted rows and correct the discrepancy.")
            Me.ViewInventoryDataGrid.Refresh()
            Exit Sub

        End If



        Dim i As Integer = 0
        ' Entries is reset for each row, so only a row that produced a new entry adds one to the
        ' collection.
        For i = 0 To Me.ViewInventoryDataGrid.RowCount - 1

            Entries = Nothing
            Dim grRow As GridEXRow = Me.ViewInventoryDataGrid.GetRow(i)
            If Not Basic.IsEmpty(grRow.DataRow) Then

                invq = CType(grRow.DataRow, InventoryQuantity)

                ' Rows with nothing remaining are skipped.
                Dim remainingQuantity As Integer = invq.RemainingItemQuantity

                If grRow.RowType = Janus.Windows.GridEX.RowType.Record And remainingQuantity > 0 Then
                    If TypeOf grRow.DataRow Is InventoryQuantity Then
                        ' The new entry copies the row's location, package, condition and
                        ' configuration, so the four-part key lookups tie it back to this row.
                        Entries = New WorkOrderEntryEntity(AppUser.CurrentOwner)
                        Entries.EntryDirection = WorkOrderEntryEntity.Direction.Outgoing
                        Entries.Name = "name"
                        Entries.EntryCreationDate = DateTime.Now
                        Entries.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
                        Entries.IsPosted = False


                        Entries.WOType = Me._WorkOrderItem.WOType
                        Entries.Location = invq.Location
                        Entries.MasterCarton = invq.Ratio
                        Entries.ConditionType = invq.ConditionType

                        Entries.PostType = New WorkOrderEntryPostType(POST_TYPE_Complete)

                        Entries.Configuration = invq.Configuration



                        ' Each inventory row with items remaining becomes one outgoing draft entry
                        ' for the whole remaining amount. The row's remaining quantities are then
                        ' zeroed, so a second click adds nothing for it.
                        Entries.ExpectedItemQuantity += remainingQuantity

                        invq.RemainingPackageQuantity = 0
                        invq.RemainingItemQuantity = 0
                        invq.AllocatedItemQuantity += remainingQuantity
                        ' VB's / operator divides as Double, and the result is converted when
                        ' stored. Example: 36 remaining items at 12 per package add 3 cartons.
                        invq.AlocatedCartonQuantity += remainingQuantity / Entries.Ratio

                        If Me._WorkOrderItem.InventoryItem.IsNew Then

                            ' The first entry added sets the item when the work order item has
                            ' none yet.
                            Me._WorkOrderItem.InventoryItem = invq.Item
                        End If

                    End If
                End If
            End If
            If Not Basic.IsEmpty(Entries) Then
                ' Membership is checked by Id, not by reference.
                If Not Me._WorkOrderItem.UnPostedEntries.Contains(Entries.Id) Then
                    Me._WorkOrderItem.UnPostedEntries.Add(Entries)

                End If

            End If
        Next

        ' Shown only when no entries existed before and no row produced one.
        If Me._WorkOrderItem.UnPostedEntries.Count = 0 Then
            MessageForm.ShowMessage( _
                                    Me.ParentForm, _
                                        TaskBroadcaster.MessageType.Exclamation, _
                                            MessageBoxButtons.OK, _
                                            MessageBoxDefaultButton.Button1, _
                                            MessageBoxDefaultButton.Button1, _
                                            False, 0, _
                                            "Unable To Add Entry", _
                                            "please select your required Item Quantity first.")


        End If

        ' Replaces any previous sort with expected quantity, descending.
        Dim column As GridEXColumn = Me.DataGridWorkOrdEntries.Tables(0).Columns(COLUMN_KEY_ExpectedQuantity)
        Dim sortKey As GridEXSortKey = New GridEXSortKey(column, Janus.Windows.GridEX.SortOrder.Descending)
        Me.DataGridWorkOrdEntries.Tables(0).SortKeys.Clear()
        Me.DataGridWorkOrdEntries.Tables(0).SortKeys.Add(sortKey)

        Me.ViewInventoryDataGrid.Refresh()
        Me.DataGridWorkOrdEntries.Refresh()
        Me.DataGridWorkOrdEntries.Focus()
        ' Buttons are reset from the new row counts before the grid is rebound.
        SetButtones()
        ' RebindDataSource makes the grid pick up entries added to the same collection.
        RebindDataSource()

    End Sub

#End Region

#Region "RebindDataSource"
    Private Sub RebindDataSource()

        ' Setting Nothing first makes the grid rebind even though the same collection is assigned
        ' again.
        Me.DataGridWorkOrdEntries.DataSource = Nothing
        Me.DataGridWorkOrdEntries.DataSource = Me._WorkOrderItem.UnPostedEntries
    End Sub
#End Region

#Region "Ui Button Edit Entry"

    ''' <summary>
    ''' Opens the quantity dialog for the current entry, then checks the result against stock with
    ''' IsGridQuantityValid. A failure writes back the values captured on the last Click. Success
    ''' recomputes the matched inventory row's allocation.
    ''' </summary>
    Private Sub UiButtonEditEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditEntryButton.Click
        Me.IsModified = True
        ' With no current row, or a current row whose index is -1, the no-selection message is
        ' shown instead.
        If Basic.IsEmpty(Me.DataGridWorkOrdEntries.GetRow) OrElse Me.DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then
            Me.ShowMessageNoEntrySelected()

        Else
            Dim workOrderEntry As WorkOrderEntryEntity
            workOrderEntry = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

            ' The pane type is named by its full name as a string, so it must follow any rename of
            ' WorkOrderOutQuantityPane.
            Dim namespaceName As String = "Obtavo.Windows.Forms.Panes.WorkOrderOutQuantityPane"

            Dim workOrderPane As WorkOrderOutQuantityPane

            workOrderPane = CType(GenericPane.CreatePane(namespaceName, Me.ParentPane), Panes.WorkOrderOutQuantityPane)

            ' The entry is checked after the dialog closes whether or not it returned OK.
            Dim dlgResult As DialogResult = OpenModalPane(workOrderPane, workOrderEntry)

            If dlgResult = DialogResult.OK Then
            End If

            ' Repaints the whole pane after the dialog closes.
            Me.Refresh()

            If Not Me.IsGridQuantityValid() Then
                MessageForm.ShowMessage( _
                                    Me.ParentForm, _
                                        TaskBroadcaster.MessageType.Exclamation, _
                                        MessageBoxButtons.OK, _
                                        MessageBoxDefaultButton.Button1, _
                                        MessageBoxDefaultButton.Button1, _
                                        False, 0, _
                                        "Quantity Mismatch", _
                   "The entered quantity is too large", _
                   "The entered quantity is greater than the quantity of items available in the inventory.", _
                   "Please enter a smaller quantity.")


                ' Reverts with the snapshot from the last Click on the entries grid, the same
                ' values that DataGridWorkOrdEntries_CellEdited uses.
                workOrderEntry.ExpectedItemQuantity = _OriginalExpectedItemQuantity
                workOrderEntry.ExpectedQuantity = _OriginalExpectedPackageQuantity
                workOrderEntry.ActualItemQuantity = _OriginalActualItemQuantity
                workOrderEntry.ActualQuantity = _OriginalActualPackageQuantity
                Me.DataGridWorkOrdEntries.Refresh()

            Else
                Dim invq As InventoryQuantity
                invq = Me.GetExsistingInventoryQuantity(workOrderEntry)

                If Not Basic.IsEmpty(invq) Then
                    ' The row's allocation is recomputed from other orders and the entries in this grid.
                    Dim alreadyAllocatedQuantity As Integer = invq.GetAllocatedQuantity(Me._WorkOrderItem.Id) + GetEntriesGridCartonQuantites(invq)
                    invq.AlocatedCartonQuantity = alreadyAllocatedQuantity
                    invq.AllocatedItemQuantity = alreadyAllocatedQuantity * invq.Ratio.Ratio
                    Me.ViewInventoryDataGrid.Refresh()
                End If

            End If
            Me.DataGridWorkOrdEntries.Focus()
        End If

    End Sub

#End Region

#Region "Ui Button Remove Entry"

    ''' <summary>
    ''' Acts only after a Yes confirmation. It releases the current entry's allocation from its
    ''' inventory row and removes the entry from the collection, then refreshes both grids and the
    ''' buttons.
    ''' </summary>
    Private Sub UiButtonRemoveEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveEntryButton.Click
        Me.IsModified = True
        If Basic.IsEmpty(Me.DataGridWorkOrdEntries.GetRow) OrElse Me.DataGridWorkOrdEntries.GetRow.RowIndex = -1 Then

            Me.ShowMessageNoEntrySelected()

        Else
            Dim dlgResult As DialogResult = MessageForm.ShowMessage( _
                                              Me.ParentForm, _
                                              TaskBroadcaster.MessageType.Question, _
                                            MessageBoxButtons.YesNo, _
                                            MessageBoxDefaultButton.Button1, _
                                            MessageBoxDefaultButton.Button2, _
                                            False, _
                                             0, _
                                            "Remove Entry", _
                                            "Are you sure you want to perform this action?", _
                                            "This action cannot be undone.")

            ' Cancel is tested as well as No, so only Yes continues.
            If dlgResult = DialogResult.Cancel Or dlgResult = DialogResult.No Then Exit Sub

            Dim workOrderEntry As WorkOrderEntryEntity = CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity)

            ' Looks up the inventory row with the same four-part key as the entry being removed.
            Dim invq As InventoryQuantity = Me.GetExsistingInventoryQuantity(CType(Me.DataGridWorkOrdEntries.GetRow.DataRow, WorkOrderEntryEntity))

            ' The entry's allocation is released before the entry leaves the collection.
            If Not Basic.IsEmpty(invq) Then
                ' Subtracts items and packages separately. Example: a row with 60 items and 5
                ' cartons allocated that loses an entry of 36 items and 3 packages keeps 24 and 2.
                invq.AllocatedItemQuantity -= workOrderEntry.ExpectedItemQuantity
                invq.AlocatedCartonQuantity -= workOrderEntry.ExpectedQuantity
            End If

            ' Contains and Remove take the entry's Id, not the object.
            If Me._WorkOrderItem.UnPostedEntries.Contains(workOrderEntry.Id) Then


                Me._WorkOrderItem.UnPostedEntries.Remove(workOrderEntry.Id)
            End If


            Me.DataGridWorkOrdEntries.Refresh()
            Me.ViewInventoryDataGrid.Refresh()
            Me.DataGridWorkOrdEntries.Focus()
            ' Once the last entry is gone, Edit and Remove become disabled.
            SetButtones()
        End If

    End Sub

#End Region

#Region "Item Code Radio button checked changed"
    ''' <summary>
    ''' Shows items in the combo by Name. The handler runs on every change of this button, so
    ''' DisplayMember changes only when the button becomes checked, but the text is reset either
    ''' way.
    ''' </summary>
    Private Sub ItemCodeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemCodeRadioButton.CheckedChanged
        _RadioClicked = True
        If Not Basic.IsEmpty(Me._WorkOrderItem) Then
            With CType(sender, Janus.Windows.EditControls.UIRadioButton)
                If .Checked Then
                    Me.ItemsMultiColumnCombo.DisplayMember = "Name"
                End If
            End With
            ' The text follows the chosen display: the current item's name, or EMPTYCOMBO_TEXT for
            ' a new item.
            If Not _WorkOrderItem.InventoryItem.IsNew Then
                Me.ItemsMultiColumnCombo.Text = Me._WorkOrderItem.InventoryItem.Name
            Else
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If

        End If
    End Sub

#End Region

#Region "UPC Number Radio"

    ''' <summary>
    ''' Same pattern as the item-code button, but it displays and fills in UpcNumber.
    ''' </summary>
    Private Sub UPCNumberRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UPCNumberRadioButton.CheckedChanged

        _RadioClicked = True
        If Not Basic.IsEmpty(Me._WorkOrderItem) Then
            With CType(sender, Janus.Windows.EditControls.UIRadioButton)
                If .Checked Then
                    Me.ItemsMultiColumnCombo.DisplayMember = "UpcNumber"

                End If
            End With

            If Not _WorkOrderItem.InventoryItem.IsNew Then
                Me.ItemsMultiColumnCombo.Text = Me._WorkOrderItem.InventoryItem.UpcNumber
            Else
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If
        End If

    End Sub

#End Region

#Region "Item Number Radio button checked changed"


    ''' <summary>
    ''' Same pattern, showing the Counter property while the text is filled from CounterText.
    ''' </summary>
    Private Sub ItemNumberRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemNumberRadioButton.CheckedChanged
        _RadioClicked = True
        If Not Basic.IsEmpty(Me._WorkOrderItem) Then
            With CType(sender, Janus.Windows.EditControls.UIRadioButton)
                If .Checked Then
                    Me.ItemsMultiColumnCombo.DisplayMember = "Counter"

                End If
            End With

            If Not _WorkOrderItem.InventoryItem.IsNew Then
                Me.ItemsMultiColumnCombo.Text = Me._WorkOrderItem.InventoryItem.CounterText
            Else
                Me.ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
            End If

        End If

    End Sub


#End Region

#Region "Items MultiColumn Combo ValueSelected"

    ''' <summary>
    ''' Loads the picked item into the pane. It first confirms when entries would be lost. It then
    ''' sets the work order item's item, loads and binds that item's inventory rows, and records the
    ''' selection for a later revert.
    ''' </summary>
    Private Sub ItemsMultiColumnCombo_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ItemsMultiColumnCombo.ValueSelected
        Me.IsModified = True

        Dim isValueSelected As Boolean = True
        ' Confirmation is needed only when the entries grid has rows.
        If Me.DataGridWorkOrdEntries.RowCount > 0 Then
            Dim dlgResult As DialogResult = MessageForm.ShowMessage( _
                                                       Me.ParentForm, _
                                                       TaskBroadcaster.MessageType.Question, _
                                                       MessageBoxButtons.YesNo, _
                              MessageBoxDefaultButton.Button1, _
                              MessageBoxDefaultButton.Button2, _
                              False, 0, _
                              "Are you sure you want to perform this action?", _
                              "Switching items may result in data loss.", _
                              "Please note that selecting an item will irrevocably remove all the entries that were already entered for this item.", _
                              "This actionc annot be undone.")
            Select Case dlgResult
                Case DialogResult.Yes
                    ' Yes discards every unposted entry before the new item is loaded. No puts the
                    ' combo back to _SavedItemValue and skips the load below.
                    Me._WorkOrderItem.UnPostedEntries.Clear()
                    Me.DataGridWorkOrdEntries.DataSource = Me._WorkOrderItem.UnPostedEntries
                    Me.DataGridWorkOrdEntries.Refresh()
                    isValueSelected = True
                Case DialogResult.No
                    isValueSelected = False
                    ' SelectedObject is set from the restored SelectedItem, so both point at the
                    ' last item actually loaded.
                    Me.ItemsMultiColumnCombo.SelectedItem = _SavedItemValue
                    Me.ItemsMultiColumnCombo.SelectedObject = Me.ItemsMultiColumnCombo.SelectedItem

                Case Else

            End Select
        End If

        ' Loads only when the drop-down has a current data row and the user did not answer No.
        If Not Basic.IsEmpty(Me.ItemsMultiColumnCombo.DropDownList.GetRow) Then

            If isValueSelected = True And Me.ItemsMultiColumnCombo.DropDownList.GetRow.RowIndex >= 0 Then
                Dim item As ItemEntity = CType(Me.ItemsMultiColumnCombo.DropDownList.GetRow.DataRow, ItemEntity)
                If Not Basic.IsEmpty(item) Then
                    Me._WorkOrderItem.InventoryItem = item

                    ' Fresh inventory rows for the picked item replace the previous list.
                    Me._InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(item)

                    For Each invq As InventoryQuantity In Me._InventoryQuantities
                        ' Called for each row before the grid is bound. The return values are not
                        ' used.
                        invq.GetAllocatedQuantity(Me._WorkOrderItem.Id)
                    Next

                    ' ManufacturerName is read directly here, unlike RefreshDataInternal, which
                    ' checks Manufacturer first.
                    InventoryItemNameEditBox.Text = item.Description
                    InventoryItemManufacturerEditBox.Text = item.ManufacturerName

                    ' Entries were cleared or absent above, so the rows carry only the allocation
                    ' they got from GetAllocatedQuantity.
                    Me.ViewInventoryDataGrid.DataSource = Me._InventoryQuantities
                    ' Recorded only after a successful switch, so a later No reverts to the last
                    ' item actually loaded.
                    _SavedItemIndex = ItemsMultiColumnCombo.SelectedIndex
                    _SavedItemValue = ItemsMultiColumnCombo.SelectedObject
                    _RadioClicked = False
                    SetButtones()
                End If

            End If
        End If


        ' Focus moves on the timer tick, 200 ms later, after this handler has returned. The tick
        ' stops the timer, so it fires only once.
        ComboFocusTimer.Start()
    End Sub

    ''' <summary>
    ''' Moves focus to the inventory grid's first column, so the user can type quantities right
    ''' after picking an item. The timer is then stopped.
    ''' </summary>
    Private Sub ComboFocusTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFocusTimer.Tick
        Me.ViewInventoryDataGrid.Focus()
        Me.ViewInventoryDataGrid.Col = 0
        ComboFocusTimer.Stop()
    End Sub

#End Region

#Region "Ui Toolbar Click"
    Private Sub UiCommandBarWorkOrderOut_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarWorkOrderOut.CommandClick
        Select Case e.Command.Key

            Case COMMAND_Repackage
                Repackage()

            Case COMMAND_Save_and_Close
                ' Moving the current column commits the cell being edited, because the grid
                ' updates when validating. This must happen before SaveData reads the entries.
                If Not Basic.IsEmpty(DataGridWorkOrdEntries.GetRow) AndAlso DataGridWorkOrdEntries.GetRow.RowType = RowType.Record Then
                    Me.DataGridWorkOrdEntries.GetRow.BeginEdit()
                    ' Example: with column 7 current the cell moves to column 4, and with column 2
                    ' current it moves to column 5.
                    If Me.DataGridWorkOrdEntries.Col > 5 Then
                        Me.DataGridWorkOrdEntries.Col = 4
                    Else
                        Me.DataGridWorkOrdEntries.Col = 5
                    End If
                    Me.DataGridWorkOrdEntries.GetRow.EndEdit()
                End If
                ' The item is handed to the parent and the pane closed only when SaveData returns
                ' True.
                If Me.SaveData Then
                    ' Added to the parent's collection only once, matched by Id, and only when an
                    ' item is selected in the combo.
                    If Not Me._ParentUnPostedWorkOrderItems.Contains(Me._WorkOrderItem.Id) And _
                       Me.ItemsMultiColumnCombo.SelectedIndex >= 0 Then

                        Me._ParentUnPostedWorkOrderItems.Add(Me._WorkOrderItem)

                    End If

                    ' Called with no arguments, so ClosePaneInternal reloads nothing and the edits
                    ' stay in memory for the parent.
                    Me.ClosePane()

                End If

            Case COMMAND_Close
                ' True makes ClosePaneInternal reload the saved entries and the item from storage,
                ' dropping unsaved changes.
                Me.ClosePane(True)

            ' Shows or hides the inventory grid's group-by box on each click.
            Case "CommandGroupByCurrentInventory"

                Me.ViewInventoryDataGrid.GroupByBoxVisible = Not Me.ViewInventoryDataGrid.GroupByBoxVisible

            Case "CommandGroupByWorkOrder"

            ' The two edit-method commands act as a pair, and this one flips both check marks and
            ' _EditMethod. Example: with Modal checked, Grid becomes checked and _EditMethod
            ' becomes False.
            Case COMMAND_EditModal
                If Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True

                    Me._EditMethod = EDIT_MODE_Grid

                Else
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me._EditMethod = EDIT_MODE_Modal


                End If

            ' Mirror of the Modal command. When Grid is checked, it switches to Modal and sets
            ' _EditMethod True; otherwise it does the reverse.
            Case COMMAND_Edit_Grid
                If Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True Then
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.True
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me._EditMethod = EDIT_MODE_Modal
                Else
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_EditModal).Checked = Janus.Windows.UI.InheritableBoolean.False
                    Me.UiCommandBarWorkOrderOut.Commands(COMMAND_Edit_Method).Commands(COMMAND_Edit_Grid).Checked = Janus.Windows.UI.InheritableBoolean.True

                    Me._EditMethod = EDIT_MODE_Grid
                End If

            ' Prints the inventory grid with the title Inventory.
            Case "CommandPrintInventory"

                Me.PrintGrid(Me.ViewInventoryDataGrid, "Inventory")

            ' Prints the entries grid with the title Work Order.
            Case COMMAND_PendingWorkOrder

                Me.PrintGrid(Me.DataGridWorkOrdEntries, "Work Order")


            Case COMMAND_Refresh
                Me.PerformManualRefresh()

            Case COMMAND_Calculator
                MainAppForm.OpenWindowsCalculator()

        End Select

    End Sub

#End Region

#Region "Tab"

    Protected Overrides Function ProcessTabKey(ByVal forward As Boolean) As Boolean

        ' Records the combo index on every Tab and returns False without calling the base method,
        ' so no focus change is made here.
        _SavedItemIndex = Me.ItemsMultiColumnCombo.SelectedIndex

        Return False

    End Function

#End Region

End Class
End Namespace
