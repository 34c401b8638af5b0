' Drives the inventory grid pane: it fetches the current owner's inventory quantities, binds them
' to the grid and adds per-package-type sum totals to its group headers. Loading sets up sorting
' and the loading message. RetrieveDataInternal fills the shared _InventoryQuantities list, and
' BindDataInternal then binds it and resets the row-selection flag. Command bar clicks open the
' edit, add, transfer, repackage, delivery-options and print actions, or run an inventory repair.
' Repackage and Repair both re-fetch _InventoryQuantities and rebind it once they finish. A
' double-click opens the edit pane only after MouseDown has marked a record row as selected.
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.DataAwareManager
Imports Obtavo.BusinessLogic.LicenseManager
Imports Obtavo.BusinessLogic.StatusType
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Common
Imports Obtavo.Windows.Forms.Common.FontColorConstants
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.Windows.MessageForm
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DialogResult = System.Windows.Forms.DialogResult

Namespace Forms.Panes

    Partial Public Class InventoryViewPane
        Inherits GenericPane

        ''' <summary>
        ''' Sort key handed to the grid's ByWhichColumnToSort when the pane loads; COLUMN_TO_SORT
        ''' below is handed to ColumnToSort.
        ''' </summary>
        Private Const BY_WHICH_COLUMN_TO_SORT As String = "Number"
        Private Const COLUMN_TO_SORT As String = "CounterText"

        ''' <summary>
        ''' Ids of the units a new default ratio is measured in: the first rows, as ItemsListPane's
        ''' default ratio loads them.
        ''' </summary>
        Private Enum EnumLengthUnit
            Centimeter = 1
        End Enum
        ''' <summary>
        ''' Id passed to WeightUnitEntity.Load by SetCarton, alongside EnumLengthUnit.Centimeter for
        ''' the length unit.
        ''' </summary>
        Private Enum EnumWeightUnit
            Kilogram = 1
        End Enum

#Region " Pane-specific Functions "

        ''' <summary>
        ''' Prepares the pane before any data is bound. The grid shows GRID_LOADING_MESSAGE until
        ''' LoadInventoryGrid finds no rows and swaps in GRID_EMPTY_MESSAGE.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            ' Starts the delivery options with an empty string; OpenDeliverOptionsPane later
            ' passes this same object to the options dialog.
            _DeliveryOptions.InitDeliveryOptions(String.Empty)
            IsAsyncMethod = True
            InventoryViewDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
            EndEdit()
            UiCommandBarSearch.Location = New System.Drawing.Point(0, 0)
            InventoryViewDataGrid.ColumnToSort = COLUMN_TO_SORT
            InventoryViewDataGrid.ByWhichColumnToSort = BY_WHICH_COLUMN_TO_SORT

            ' Owners without the "Order Management" module get no Add Order drop-down, so the
            ' transfer order command under it is not reachable.
            If Not AppUser.OwnerModules.Contains("Order Management") Then
                CommandAddOrder.Visible = Janus.Windows.UI.InheritableBoolean.False
            End If

        End Sub

        ''' <summary>
        ''' Opens a pane under ParentPane with no extra owner argument and returns OpenPane's
        ''' result.
        ''' </summary>
        Private Overloads Function ExecuteCommand(ByVal paneName As String, ByVal forEdit As Boolean, ByVal ParamArray loadArgs() As Object) As Boolean

            Return OpenPane(paneName, ParentPane, Nothing, forEdit, loadArgs)

        End Function

        ''' <summary>
        ''' Builds an unsaved repackage work order and a transfer order item for the selected
        ''' inventory row, then lets the transfer order pane edit them modally. All three refusals
        ''' use the same warning, and nothing is built unless a record row holding an
        ''' InventoryQuantity is selected.
        ''' </summary>
        Private Sub Repackage()

            Dim gridRow As GridEXRow = InventoryViewDataGrid.GetRow()
            If Not IsEmpty(gridRow) Then
                ' A group header has no single item, so the group is expanded to show its rows and
                ' the user is asked to pick one.
                If gridRow.RowType = RowType.GroupHeader Then
                    gridRow.Expanded = True

                    ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Repackage Order", "The repackage order cannot be added", "Please select an item to repackge.")

                Else

                    ' DataRow is assigned straight into an InventoryQuantity variable, and the
                    ' TypeOf test below then guards against Nothing.
                    Dim selectedInventoryQuantity As InventoryQuantity = InventoryViewDataGrid.GetRow().DataRow
                    If TypeOf selectedInventoryQuantity Is InventoryQuantity Then
                        Dim repackageOrderType As WorkOrderType = WorkOrderType.GetWorkOrderType(WorkOrderType.OrderType.RPKG)

                        Dim TransferOrderItemEntity As New WorkOrderItemEntity(AppUser.CurrentOwner)

                        ' The work order is created in memory with placeholder name "Name", the
                        ' current user and the current time. Both the order and its item get the
                        ' RPKG work order type.
                        Dim workOrder As New WorkOrderEntity(AppUser.CurrentOwner)
                        workOrder.Status = CreateSystemStatus(SystemStatus.Active)
                        workOrder.Name = "Name"
                        workOrder.EnteredBy = AppUser.Id
                        workOrder.CreationDate = DateTime.Now
                        workOrder.CustomPostDate = DateTime.Now
                        workOrder.WOType = repackageOrderType

                        TransferOrderItemEntity.Name = "Name"
                        TransferOrderItemEntity.WOType = repackageOrderType

                        ' The item is looked up in the owner's cached item list by id. It is
                        ' reloaded with Load(id, True) only when it is found; otherwise
                        ' InventoryItem receives the empty lookup result.
                        Dim foundItem As Object = AppUser.CurrentOwner.Items.FindObject(selectedInventoryQuantity.Item.Id)
                        Dim itemToRepackage As ItemEntity = foundItem
                        If Not IsEmpty(foundItem) Then
                            itemToRepackage.Load(itemToRepackage.Id, True)
                        End If
                        'set transfer order item values
                        TransferOrderItemEntity.InventoryItem = itemToRepackage
                        TransferOrderItemEntity.Status = CreateSystemStatus(SystemStatus.Active)


                        Dim transServiceTab As TransferOrderPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.TransferOrderPane", ParentPane)
                        Dim isRepackage As Boolean = True
                        Dim InventoryQuantities As New ArrayList
                        InventoryQuantities.Add(selectedInventoryQuantity)

                        ' The pane receives the order item, the work order's unposted transfer
                        ' items, the selected quantity, a one-element list of it, the work order
                        ' and the repackage flag, in the order it expects them as load arguments.
                        Dim result As DialogResult = OpenModalPane(transServiceTab, TransferOrderItemEntity, workOrder.UnPostedTransferOrderItems, Nothing, selectedInventoryQuantity, InventoryQuantities, workOrder, isRepackage)

                        ' On OK the grid's list is fetched again and rebound, so quantities
                        ' changed by the repackage show up.
                        If result = DialogResult.OK Then

                            _InventoryQuantities = Nothing

                            ' When the row has an item, _InventoryQuantities is replaced by that
                            ' item's quantities only, and the grid narrows to those rows until the
                            ' next full fetch.
                            If Not IsEmpty(selectedInventoryQuantity.Item) Then
                                _InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(selectedInventoryQuantity.Item)

                            Else
                                _InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(Nothing)

                            End If

                            ' Clearing DataSource first makes the grid drop its current binding
                            ' before the new list is attached.
                            InventoryViewDataGrid.DataSource = Nothing
                            InventoryViewDataGrid.DataSource = _InventoryQuantities
                        Else
                            ' If the dialog is cancelled, the selected quantity's
                            ' RemainingItemQuantity is set to 0.
                            selectedInventoryQuantity.RemainingItemQuantity = 0
                        End If
                    Else

                        ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Repackage Order", "The repackage order cannot be added", "Please select an item to repackge again.")
                    End If
                End If
            Else
                ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Repackage Order", "The repackage order cannot be added", "Please select an item to repackge.")

            End If
        End Sub

        ''' <summary>
        ''' Runs as the data-fetch step of the pane load; passing Nothing asks for the quantities of
        ''' every item of the current owner.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            _InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(Nothing)

        End Sub

        ''' <summary>
        ''' Runs after RetrieveDataInternal has filled _InventoryQuantities. It binds that list and
        ''' clears _IsRowSelected, so a double-click needs a fresh MouseDown before it opens an
        ''' item.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)


            LoadInventoryGrid()

            _IsRowSelected = False

        End Sub

        Private Sub LoadInventoryGrid()

            InventoryViewDataGrid.DataSource = _InventoryQuantities
            ' Group header totals are rebuilt from the newly bound list, so they match the package
            ' types present in it.
            GridGroupHeaderTotals()

            If InventoryViewDataGrid.RowCount <= 0 Then
                InventoryViewDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If

        End Sub

        ''' <summary>
        ''' Returns the fixed identifier "INVENTORY_VIEW" whatever loadArgs holds.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Return "INVENTORY_VIEW"
        End Function

        ''' <summary>
        ''' Returns a new, unsaved active ratio named "default name" of the permanent master-carton
        ''' type. It is measured in centimetres and kilograms, has zero depth, height, width and
        ''' weight, and a ratio of 1; isDefault is copied into IsDefault.
        ''' </summary>
        Private Function SetCarton(ByVal isDefault As Boolean) As RatioEntity
            Dim ratio As New RatioEntity(AppUser.CurrentOwner)
            ratio.Status = CreateSystemStatus(SystemStatus.Active)
            ratio.Name = "default name"
            If isDefault Then
                ratio.IsDefault = True
            Else
                ratio.IsDefault = False
            End If


            Dim masterCartonType As New MasterCartonRatioType
            masterCartonType.Load(MasterCartonRatioType.RatioTypes.Permanent)


            Dim lengthUnit As New LengthUnitEntity(AppUser.CurrentOwner)
            lengthUnit.Load(EnumLengthUnit.Centimeter)

            Dim weightUnit As New WeightUnitEntity(AppUser.CurrentOwner)
            weightUnit.Load(EnumWeightUnit.Kilogram)

            ratio.Type = masterCartonType
            ratio.LengthUnit = lengthUnit
            ratio.WeightUnit = weightUnit
            ratio.Depth = 0
            ratio.Height = 0
            ratio.Ratio = 1
            ratio.Weight = 0
            ratio.Width = 0

            Return ratio
        End Function

        ''' <summary>
        ''' Rejects a missing row, RowIndex -1 or an empty DataRow with an information message.
        ''' Otherwise it opens the inventory management pane for editing with the selected item's id
        ''' and category.
        ''' </summary>
        Private Sub LoadInventoryManagementPane()
            If IsEmpty(InventoryViewDataGrid.GetRow()) OrElse InventoryViewDataGrid.GetRow().RowIndex = -1 OrElse IsEmpty(InventoryViewDataGrid.GetRow().DataRow) Then
                ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Item", "Please select an item to edit")
                Exit Sub
            End If
            Dim selectedInventoryQuantity As InventoryQuantity = InventoryViewDataGrid.GetRow().DataRow
            OpenSubPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", True, selectedInventoryQuantity.Item.Id, selectedInventoryQuantity.Item.Category)

        End Sub

        Private Sub SearchFunction()

            ' Matches rows whose Item.Name contains the typed text. It runs again on every change
            ' of the text box value.
            ' The grid's layout does not ship: its Name column, which the search reads, is the item's name.
            InventoryViewDataGrid.RootTable.Columns("Name").DataMember = "ItemName"
            InventoryViewDataGrid.PerformSearch("Item", "Name", ConditionOperator.Contains, CommandTextBoxItem.ControlValue)

        End Sub

        ''' <summary>
        ''' Fires on a grid row double-click, but opens the editor only when _IsRowSelected was set
        ''' by InventoryViewDataGrid_MouseDown and the row is an InventoryQuantity.
        ''' </summary>
        Private Sub EditItem() Handles InventoryViewDataGrid.RowDoubleClick
            If (InventoryViewDataGrid.RowCount > 0) AndAlso Not IsEmpty(InventoryViewDataGrid.GetRow().DataRow) Then
                If (TypeOf InventoryViewDataGrid.GetRow().DataRow Is InventoryQuantity) And (_IsRowSelected) Then
                    Dim selectedInventoryQuantity As InventoryQuantity = InventoryViewDataGrid.GetRow().DataRow
                    OpenSubPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", True, selectedInventoryQuantity.Item.Id, selectedInventoryQuantity.Item.Category)
                End If

            End If
        End Sub


        ''' <summary>
        ''' Builds a sum total and a greater-than filter on the eighth column of the first table.
        ''' When group is empty, it calls itself once for each group of that table.
        ''' </summary>
        Public Sub AggregateGroupTotals(ByVal grid As GridEX, ByVal group As GridEXGroup)
            'add total column
            Dim groupHeaderTotal As New GridEXGroupHeaderTotal
            groupHeaderTotal.AggregateFunction = AggregateFunction.Sum
            groupHeaderTotal.Column = grid.Tables(0).Columns(7)
            Dim filterCondition As New GridEXFilterCondition
            filterCondition.ConditionOperator = ConditionOperator.GreaterThan
            filterCondition.ValueColumn1 = grid.Tables(0).Columns(7)
            filterCondition.Value2 = 0


            If IsEmpty(group) Then
                For Each childGroup As GridEXGroup In grid.Tables(0).Groups
                    AggregateGroupTotals(grid, childGroup)
                Next
            End If

        End Sub

        ''' <summary>
        ''' Adds one group header total per package type found in _InventoryQuantities: a sum of the
        ''' eighth column, filtered to rows whose seventh column equals the package type name and
        ''' keyed by that name.
        ''' </summary>
        Public Sub GridGroupHeaderTotals()
            Dim filterCondition As GridEXFilterCondition

            With InventoryViewDataGrid
                For i As Integer = 0 To _InventoryQuantities.Count - 1
                    ' Package types are fetched again for every inventory row, and only the type
                    ' whose name matches the row's RatioPackageType name yields a total.
                    For Each packageType As PackageTypeEntity In PackageTypeEntity.GetPackageTypes(AppUser.CurrentOwner)
                        If packageType.Name = CType(_InventoryQuantities(i), InventoryQuantity).RatioPackageType.Name Then
                            Dim groupHeaderTotal As New GridEXGroupHeaderTotal
                            groupHeaderTotal.AggregateFunction = AggregateFunction.Sum
                            groupHeaderTotal.Column = .Tables(0).Columns(7)
                            filterCondition = New GridEXFilterCondition(.Tables(0).Columns(6), ConditionOperator.Equal, packageType.Name)
                            groupHeaderTotal.FilterCondition = filterCondition
                            groupHeaderTotal.Key = packageType.Name
                            groupHeaderTotal.TotalPrefix = " "
                            groupHeaderTotal.TotalSuffix = " " & packageType.Name
                            ' The first row clears the old totals, so nothing from a previous
                            ' binding remains. For example, with rows Box, Box, Pallet: row 0
                            ' clears and adds Box, row 1 finds the Box key and skips it, and row 2
                            ' adds Pallet, leaving two totals.
                            If i = 0 Then
                                .Tables(0).GroupHeaderTotals.Clear()
                                .Tables(0).GroupHeaderTotals.Add(groupHeaderTotal)
                            End If
                            ' The key scan below keeps a package type from being added twice when
                            ' several rows share it, including the total just added for row 0.
                            Dim isAdded As Boolean = False
                            For count As Integer = 0 To .Tables(0).GroupHeaderTotals.Count - 1
                                If .Tables(0).GroupHeaderTotals(count).Key = groupHeaderTotal.Key Then
                                    isAdded = True
                                End If
                            Next
                            If isAdded = False Then
                                .Tables(0).GroupHeaderTotals.Add(groupHeaderTotal)
                            End If
                        End If
                    Next
                Next
            End With
        End Sub

        ''' <summary>
        ''' Shows the delivery options dialog modally for a Janus report over the shared
        ''' _DeliveryOptions; the dialog result is not used further.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()
            Dim optionsPane As DeliveryOptionPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane)

            Dim result As DialogResult = OpenModalPane(optionsPane, GenericPane.ReportViewStatus.JanusReport, _DeliveryOptions)
        End Sub

        ''' <summary>
        ''' Rebuilds the owner's inventory after a Yes/No confirmation whose default button is No.
        ''' Afterwards it re-fetches every item's quantities and rebinds the grid.
        ''' </summary>
        Private Sub Repair()
            Dim result As DialogResult = ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button2, False, 0, "Repair Inventory", "Are you sure you want to perform this action?", _
            "It is not recommended to repair the inventory unless you are confident there are discrepancies between the item activity data and the inventory data.", _
            "Use this feature with care.", _
            "The current state of the inventory will be backed up, but it may not be possible or practical to restore it at a later date.")
            ' Only a Yes answer reaches RepairInventory.
            If result = DialogResult.Cancel Or result = DialogResult.No Then
                Exit Sub
            End If
            Dim owner As OwnerEntity = AppUser.CurrentOwner
            ItemEntity.RepairInventory(owner)

            _InventoryQuantities = owner.GetInventoryQuantitiesByItem(Nothing)
            InventoryViewDataGrid.DataSource = Nothing
            InventoryViewDataGrid.DataSource = _InventoryQuantities
        End Sub

#End Region

#Region " DataGrid Functions "



#End Region

#Region " DataGrid Events "

        ''' <summary>
        ''' Each applied filter replaces the bound list with a fresh fetch of all the owner's
        ''' quantities and rebinds the grid.
        ''' </summary>
        Private Sub InventoryViewDataGrid_FilterApplied(ByVal sender As Object, ByVal e As EventArgs) Handles InventoryViewDataGrid.FilterApplied

            _InventoryQuantities = AppUser.CurrentOwner.GetInventoryQuantitiesByItem(Nothing)
            InventoryViewDataGrid.DataSource = _InventoryQuantities

        End Sub

        ''' <summary>
        ''' Sets _IsRowSelected only for a left-button double click with e.Y above 24 on a record
        ''' row. Other buttons, group or other row types and an empty position leave the flag
        ''' unchanged.
        ''' </summary>
        Private Sub InventoryViewDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InventoryViewDataGrid.MouseDown
            If e.Button = System.Windows.Forms.MouseButtons.Left Then

                If CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow() IsNot Nothing Then

                    If Not CType(sender, Obtavo.Windows.Forms.DataGrid).GetRow().RowType = RowType.Record Then
                        Exit Sub
                    Else
                        If e.Clicks = 2 And e.Y > 24 Then
                            _IsRowSelected = True
                        End If

                    End If
                Else
                    Exit Sub
                End If
            End If
        End Sub

#End Region

#Region " Command Bar Events "

        ''' <summary>
        ''' Dispatches command bar clicks by key. COMMAND_Save has no action.
        ''' </summary>
        Private Sub SearchCommandBar_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles UiCommandBarSearch.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Save


                Case COMMAND_Add

                    ' The add pane opens only when the owner has at least one item category;
                    ' otherwise the click does nothing.
                    If AppUser.CurrentOwner.ItemCategories.Count > 0 Then
                        OpenSubPane("Obtavo.Windows.Forms.Panes.InventoryManagementPane", True, Nothing, Nothing)
                    End If

                Case "CommandEditItem"
                    ' LoadInventoryManagementPane repeats this row check and also rejects rows
                    ' with no index or data.
                    If Not IsEmpty(InventoryViewDataGrid.GetRow()) Then

                        LoadInventoryManagementPane()
                    End If

                Case COMMAND_Close
                    ClosePane()

                Case COMMAND_Refresh
                    PerformManualRefresh()

                Case COMMAND_PrintGrid
                    PrintGrid(InventoryViewDataGrid, "Inventory")

                Case COMMAND_DeliverOptions
                    OpenDeliverOptionsPane()

                ' Add Order only expands its drop-down; the transfer order entry in it is handled
                ' by the next case.
                Case "CommandAddOrder"
                    e.Command.Expand()

                Case "CommandAddTransaferOrder"
                    ' Transfer and repackage orders both rely on the license allowing "AddOrder",
                    ' and show an upgrade message when it does not.
                    If CurrentLicense.IsLegal("AddOrder") Then
                        ExecuteCommand("Obtavo.Windows.Forms.Panes.TransferOrderAddEditPane", True, -1, "3")
                    Else
                        ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Adding Transfer Order", "You are not premitted to add another transfer order", "to add another transfer order you will have to upgrade your license.")
                    End If

                Case COMMAND_Repackage
                    If CurrentLicense.IsLegal("AddOrder") Then
                        Repackage()
                    Else
                        ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Adding Repackage Order", "You are not premitted to add another repackage order", "to add another repackage order you will have to upgrade your license.")
                    End If
                Case COMMAND_Repair
                    Repair()
            End Select

        End Sub

        ''' <summary>
        ''' Runs the search again each time the search text box value changes.
        ''' </summary>
        Private Sub TextBoxCommand_ControlValueChanged(ByVal sender As Object, ByVal e As CommandEventArgs) Handles CommandTextBoxItem.ControlValueChanged
            SearchFunction()
        End Sub

        Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick
            Select Case e.Command.Key

                ' Toggles whether the group-by box is shown; the collapse and expand commands act
                ' on the grid's records.
                Case COMMAND_GroupBy
                    InventoryViewDataGrid.GroupByBoxVisible = Not InventoryViewDataGrid.GroupByBoxVisible
                Case COMMAND_Collapse_All
                    InventoryViewDataGrid.CollapseRecords()
                Case COMMAND_Expand_All
                    InventoryViewDataGrid.ExpandRecords()

            End Select
        End Sub


#End Region

    End Class

End Namespace
