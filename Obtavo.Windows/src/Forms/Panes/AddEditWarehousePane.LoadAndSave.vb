' Backs the warehouse add/edit pane: it loads a warehouse into the form, writes the form back into
' the entity on save, and edits the warehouse's tree of locations. LoadPaneInternal picks or
' creates the entity and stores it with a tree layout document in _Warehouse and
' _LocationLayoutDoc. LoadWarehouseData then fills the tree and fields from those fields, and
' SaveDataInternal copies the fields back and updates the entity. The location buttons change the
' tree and the entity's location collections in memory. Detached locations are written from
' DeletedLocations during save, before the warehouse itself is updated.
Imports System.Xml
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms

Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars


Namespace Forms.Panes
    Partial Public Class AddEditWarehousePane
        Inherits GenericPane


        ''' <summary>
        ''' Lazily created list of locations to detach on save; SaveDataInternal casts each item to
        ''' LocationEntity, so only LocationEntity objects may be stored in it.
        ''' </summary>
        Private ReadOnly Property DeletedLocations() As ArrayList
            Get
                ' The same list is cached in _DeletedLocations, so every caller sees one shared
                ' instance once it exists.
                Dim list As ArrayList = _DeletedLocations
                If IsEmpty(list) Then
                    list = New ArrayList()
                    _DeletedLocations = list
                End If
                Return list
            End Get
        End Property


#Region "Loading and Saving Data"

        ''' <summary>
        ''' Prepares the entity and static form setup; LoadWarehouseData depends on the _Warehouse
        ''' and _LocationLayoutDoc values set here.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True

            Dim warehouse As WarehouseEntity = Nothing
            ' No argument, or a Nothing first argument, means adding a brand-new warehouse;
            ' otherwise the first argument must be a WarehouseEntity or the DirectCast below
            ' throws.
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse loadArgs(0) Is Nothing Then
                warehouse = New WarehouseEntity()
                warehouse.MailingAddress = New AddressEntity()

                ' Initialize the Warehouse with the owner's default address.
                Dim defaultAddress As AddressEntity = ManagerEntity.CurrentManager.DefaultIdentity.MailingAddress
                ' String.Copy gives the new address its own string instances instead of sharing
                ' the default identity's strings.
                warehouse.MailingAddress.Address = String.Copy(defaultAddress.Address)
                warehouse.MailingAddress.City = String.Copy(defaultAddress.City)
                warehouse.MailingAddress.ZipCode = String.Copy(defaultAddress.ZipCode)
                warehouse.MailingAddress.FaxNumber = String.Copy(defaultAddress.FaxNumber)
                warehouse.MailingAddress.PhoneNumber = String.Copy(defaultAddress.PhoneNumber)
                warehouse.MailingAddress.MobileNumber = String.Copy(defaultAddress.MobileNumber)
                ' Region is optional on the default address and is only copied when present;
                ' Country is always copied, so the default address must have a Country or the Id
                ' access fails.
                If (Not IsEmpty(defaultAddress.Region)) Then
                    ' A new StateEntity is built from the Id rather than assigning the default
                    ' identity's own object.
                    warehouse.MailingAddress.Region = New StateEntity(defaultAddress.Region.Id)
                End If
                warehouse.MailingAddress.Country = New CountryEntity(defaultAddress.Country.Id)
            ElseIf (Not loadArgs(0) Is Nothing) Then

                warehouse = DirectCast(loadArgs(0), WarehouseEntity)

                ' A passed-in entity that is still new gets a fresh address from the owner's
                ' defaults, replacing whatever address it carried; an existing warehouse keeps its
                ' own address.
                If warehouse.IsNew Then

                    warehouse.MailingAddress = New AddressEntity()
                    ' Initialize the Warehouse with the owner's default address.
                    Dim defaultAddress As AddressEntity = ManagerEntity.CurrentManager.DefaultIdentity.MailingAddress
                    warehouse.MailingAddress.Address = String.Copy(defaultAddress.Address)
                    warehouse.MailingAddress.City = String.Copy(defaultAddress.City)
                    warehouse.MailingAddress.ZipCode = String.Copy(defaultAddress.ZipCode)
                    warehouse.MailingAddress.FaxNumber = String.Copy(defaultAddress.FaxNumber)
                    warehouse.MailingAddress.PhoneNumber = String.Copy(defaultAddress.PhoneNumber)
                    warehouse.MailingAddress.MobileNumber = String.Copy(defaultAddress.MobileNumber)
                    If (Not IsEmpty(defaultAddress.Region)) Then
                        warehouse.MailingAddress.Region = New StateEntity(defaultAddress.Region.Id)
                    End If
                    warehouse.MailingAddress.Country = New CountryEntity(defaultAddress.Country.Id)
                End If
            End If
            Me._Warehouse = warehouse

            ' Update the title to show that we're editing or adding an warehouse.
            Dim warehouseName As String = warehouse.Name
            ' A new warehouse usually has no name yet, so the title stays unchanged until it is
            ' reopened after saving.
            If (Not IsEmpty(warehouseName)) Then
                Me.Title &= " - " & warehouseName
            End If

            ' Parsed once here and reused by LoadWarehouseData for the root node;
            ' AddLocationButton_Click parses its own copy on each click.
            Me._LocationLayoutDoc = New XmlDocument()
            Dim layoutDocTxt As String = AppUser.GetControlLayout("TreeViewLocations")
            Me._LocationLayoutDoc.LoadXml(layoutDocTxt)

            Dim countries As CountryEntityCollection = CountryEntity.GetCountries()
            ' The country list is bound here, but the selected value is only set later in
            ' LoadWarehouseData; the state combo gets display and value members without a data
            ' source in this code.
            CountryComboBox.DataSource = countries
            ' Update the Combo Layouts.
            CountryComboBox.DisplayMember = "Description"
            CountryComboBox.ValueMember = "Id"
            StateComboBox.DisplayMember = "Description"
            StateComboBox.ValueMember = "Id"

            Me.PaneErrorBox = Me.MainErrorBox
            Me.PaneErrorProvider = Me.MainErrorProvider
            Me.PaneValidator = Me.MainErrorTextBoxValidator

            ' Name, address, city, zip and country are the only required inputs; contact, phone
            ' and size fields may be left blank.
            Me.MainErrorTextBoxValidator.SetRequired(Me.NameEditBox, True)
            Me.MainErrorTextBoxValidator.SetRequired(Me.AddressEditBox, True)
            Me.MainErrorTextBoxValidator.SetRequired(Me.CityEditBox, True)
            Me.MainErrorTextBoxValidator.SetRequired(Me.ZipEditBox, True)
            Me.MainErrorTextBoxValidator.SetRequired(Me.CountryComboBox, True)
            Me.NameEditBox.Focus()

            Dim data As Object = ManagerEntity.CurrentManager.StoresAndWarehouses
        End Sub

        ''' <summary>
        ''' Performs the same reload-then-close that COMMAND_Close does, so both ways of closing
        ''' without saving leave the entity in the same state.
        ''' </summary>
        Public Overrides Function PerformClosePane() As Boolean

            Me._Warehouse.Load(Me._Warehouse.Id, True)

            Return Me.ClosePane()
        End Function

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            'Do nothing.
        End Sub

        ''' <summary>
        ''' Runs the form fill that LoadPaneInternal prepared for, then returns focus to the name
        ''' box.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            Me.LoadWarehouseData()
            Me.NameEditBox.Focus()
        End Sub

        ''' <summary>
        ''' Key made of a fixed prefix plus the warehouse's UpdateId, e.g. UpdateId 42 gives
        ''' "WHAREHOUSE_EDIT_42"; any call without a WarehouseEntity as first argument gets the bare
        ''' prefix, so all such calls share one key.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            If (Not loadArgs Is Nothing AndAlso loadArgs.Length <> 0 AndAlso Not IsEmpty(loadArgs(0))) Then
                If (TypeOf (loadArgs(0)) Is WarehouseEntity) Then
                    Dim warehouse As WarehouseEntity = DirectCast(loadArgs(0), WarehouseEntity)
                    Return "WHAREHOUSE_EDIT_" & warehouse.UpdateId.ToString()
                Else
                    Return "WHAREHOUSE_EDIT_"
                End If
            Else
                Return "WHAREHOUSE_EDIT_"
            End If
        End Function

        Private Sub LoadWarehouseData()
            Dim warehouse As WarehouseEntity = Me._Warehouse
            Dim location As LocationEntity = warehouse.RootLocation
            ' The root location becomes the only top-level node; its child nodes come from the
            ' DataBoundNode built with the layout document.
            Dim rootNode As New DataBoundNode(location, Me._LocationLayoutDoc)
            Me.LocationsTreeView.Nodes.Add(rootNode)
            Me.LocationsTreeView.ExpandAll()
            ' The root text is set explicitly after expansion, showing the location's Name.
            rootNode.Text = location.Name

            ' Update the Warehouses Information.
            Dim mailing As AddressEntity = warehouse.MailingAddress
            ' With no country the combo text is cleared; a missing region leaves the state combo
            ' as it was.
            If (mailing.Country Is Nothing = False) Then
                Me.CountryComboBox.Value = mailing.Country.Id
            Else
                Me.CountryComboBox.Text = String.Empty
            End If
            Dim state As StateEntity = mailing.Region
            If (state Is Nothing = False) Then
                Me.StateComboBox.Value = state.Id
            End If

            Me.NameEditBox.Text = warehouse.Name
            Me.ContactNameEditBox.Text = warehouse.ContactName
            Me.AddressEditBox.Text = mailing.Address
            Me.CityEditBox.Text = mailing.City
            Me.ZipEditBox.Text = mailing.ZipCode
            Me.PhoneNumberEditBox.Text = mailing.PhoneNumber
            Me.MobileNumberEditBox.Text = mailing.MobileNumber
            Me.FaxEditBox.Text = mailing.FaxNumber
            ' Warehouse dimensions go through Value, while the yard, aisle, door and dock figures
            ' are set as Text and parsed by the numeric boxes.
            Me.WarehouseSizeHEditBox.Value = warehouse.SizeHeight
            Me.WarehouseSizeWEditBox.Value = warehouse.SizeWidth
            Me.WarehouseSizeDEditBox.Value = warehouse.SizeDepth

            'Details
            Me.YardSizeHNumericEditBox.Text = warehouse.YardHeight
            Me.YardSizeDNumericEditBox.Text = warehouse.YardDepth
            Me.YardSizeWNumericEditBox.Text = warehouse.YardWidth

            Me.AisleSizeHNumericEditBox.Text = warehouse.AisleHeight
            Me.AisleSizeDNumericEditBox.Text = warehouse.AisleDepth
            Me.AisleSizeWNumericEditBox.Text = warehouse.AisleWidth

            Me.DoorSizeHNumericEditBox.Text = warehouse.DoorHeight
            Me.DoorSizeDNumericEditBox.Text = warehouse.DoorDepth
            Me.DoorSizeWNumericEditBox.Text = warehouse.DoorWidth

            Me.DockSizeHNumericEditBox.Text = warehouse.DockHeight
            Me.DockSizeDNumericEditBox.Text = warehouse.DockDepth
            Me.DockSizeWNumericEditBox.Text = warehouse.DockWidth

            ' Each cubic figure is read back from the box's Value after its Text is set, then
            ' divided by 1728; e.g. a total of 3456 shows 2 in the matching CF box.
            Me.TotalAisleSizeNumEditBox.Text = warehouse.TotalAisleSize
            Me.TotalAisleSizeCFEditBox.Value = Me.TotalAisleSizeNumEditBox.Value / 1728
            Me.TotalDockSizeNumEditBox.Text = warehouse.TotalDockSize
            Me.TotalDockSizeCFEditBox.Value = Me.TotalDockSizeNumEditBox.Value / 1728
            Me.TotalDoorSizeNumEditBox.Text = warehouse.TotalDoorSize
            Me.TotalDoorSizeCFEditBox.Value = Me.TotalDoorSizeNumEditBox.Value / 1728
            Me.TotalWarehouseSizeNumEditBox.Text = warehouse.TotalWarehouseSize
            Me.TotalSizeCFEditBox.Value = Me.TotalWarehouseSizeNumEditBox.Value / 1728
            Me.TotalYardSizeNumEditBox.Text = warehouse.TotalYardSize
            Me.TotalYardSizeCFEditBox.Value = Me.TotalYardSizeNumEditBox.Value / 1728
            Me.NumberOfAislesNumericEditBox.Text = warehouse.NumberOfAisles
            Me.NumberOfDoorsNumericEditBox.Text = warehouse.NumberOfDoors

            ' GetNodeCount(True) counts every node in all subtrees, so a count under 2 means only
            ' the root exists, and the root cannot be edited or removed.
            If Me.LocationsTreeView.GetNodeCount(True) < 2 Then
                Me.EditLocationButton.Enabled = False
                Me.RemoveLocationButton.Enabled = False
            End If

            ' Selects the root so AddLocationButton has a parent to add under straight away.
            Me.LocationsTreeView.SelectedNode = Me.LocationsTreeView.Nodes(0)
        End Sub

        ''' <summary>
        ''' Copies every field into the entity first, then refuses to save on a duplicate name; the
        ''' entity keeps the copied values even when the save is refused.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Dim saveSuccess As Boolean = True

            Dim warehouse As WarehouseEntity = Me._Warehouse

            '------------------------------
            ' Save information about the warehouse.
            'Save data from Warehouse Tab
            Dim mailing As AddressEntity = warehouse.MailingAddress
            Dim state As StateEntity = Nothing
            ' An empty state selection clears the region, and the chosen item is cast directly to
            ' StateEntity, so the combo's items must be StateEntity objects.
            If (Not IsEmpty(Me.StateComboBox.Value)) Then
                state = DirectCast(Me.StateComboBox.SelectedItem, StateEntity)
            End If
            mailing.Region = state
            Dim country As CountryEntity = Nothing
            If (Not IsEmpty(Me.CountryComboBox.Value)) Then
                ' The country is rebuilt from the combo's Id value, and set to Nothing when none
                ' is chosen.
                country = New CountryEntity(CInt(Me.CountryComboBox.Value))
            End If
            mailing.Country = country
            mailing.Address = Me.AddressEditBox.Text
            mailing.City = Me.CityEditBox.Text
            mailing.ZipCode = Me.ZipEditBox.Text
            mailing.PhoneNumber = Me.PhoneNumberEditBox.Text
            mailing.MobileNumber = Me.MobileNumberEditBox.Text
            mailing.FaxNumber = Me.FaxEditBox.Text

            warehouse.Name = Me.NameEditBox.Text
            warehouse.ContactName = Me.ContactNameEditBox.Text
            ' The CType and CInt conversions assume each numeric box holds a value convertible to
            ' Decimal or Integer.
            warehouse.SizeHeight = CType(Me.WarehouseSizeHEditBox.Value, Decimal)
            warehouse.SizeWidth = CType(Me.WarehouseSizeWEditBox.Value, Decimal)
            warehouse.SizeDepth = CType(Me.WarehouseSizeDEditBox.Value, Decimal)

            warehouse.YardHeight = CType(Me.YardSizeHNumericEditBox.Value, Decimal)
            warehouse.YardDepth = CType(Me.YardSizeDNumericEditBox.Value, Decimal)
            warehouse.YardWidth = CType(Me.YardSizeWNumericEditBox.Value, Decimal)

            warehouse.AisleHeight = CType(Me.AisleSizeHNumericEditBox.Value, Decimal)
            warehouse.AisleDepth = CType(Me.AisleSizeDNumericEditBox.Value, Decimal)
            warehouse.AisleWidth = CType(Me.AisleSizeWNumericEditBox.Value, Decimal)

            warehouse.DoorHeight = CType(Me.DoorSizeHNumericEditBox.Value, Decimal)
            warehouse.DoorDepth = CType(Me.DoorSizeDNumericEditBox.Value, Decimal)
            warehouse.DoorWidth = CType(Me.DoorSizeWNumericEditBox.Value, Decimal)

            warehouse.DockHeight = CType(Me.DockSizeHNumericEditBox.Value, Decimal)
            warehouse.DockDepth = CType(Me.DockSizeDNumericEditBox.Value, Decimal)
            warehouse.DockWidth = CType(Me.DockSizeWNumericEditBox.Value, Decimal)

            warehouse.TotalAisleSize = CType(Me.TotalAisleSizeNumEditBox.Value, Decimal)
            warehouse.TotalDockSize = CType(Me.TotalDockSizeNumEditBox.Value, Decimal)
            warehouse.TotalDoorSize = CType(Me.TotalDoorSizeNumEditBox.Value, Decimal)
            warehouse.TotalWarehouseSize = CType(Me.TotalWarehouseSizeNumEditBox.Value, Decimal)
            warehouse.TotalYardSize = CType(Me.TotalYardSizeNumEditBox.Value, Decimal)

            warehouse.NumberOfAisles = CInt(Me.NumberOfAislesNumericEditBox.Value)
            warehouse.NumberOfDoors = CInt(Me.NumberOfDoorsNumericEditBox.Value)

            ' A True result shows the duplicate-name error and skips all location and warehouse
            ' updates, making the save return False.
            If (warehouse.CheckUniqueness()) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                        "Save Warehouse", "Unable to save the warehouse", _
                        "A storage location (warehouse or store) with the same name already exists.", _
                        "Please enter a unique name for this warehouse.")
                saveSuccess = False
            End If


            If (saveSuccess = True) Then

                ' Now, add all the locations required editing.
                ' Create the Warehouse's root location.
                warehouse.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.Zone)
                ' The tree root's entity becomes the warehouse's root location, so locations added
                ' in the tree are saved through it.
                Dim rootNode As DataBoundNode = DirectCast(Me.LocationsTreeView.Nodes(0), DataBoundNode)
                Dim rootLocation As LocationEntity = DirectCast(rootNode.Entity, LocationEntity)
                warehouse.RootLocation = rootLocation

                Dim location As LocationEntity

                ' Each deleted location is detached by clearing its parent and updated on its own,
                ' before the warehouse update below.
                For Each deletedLocation As Object In Me.DeletedLocations
                    location = DirectCast(deletedLocation, LocationEntity)

                    location.ParentLocation = Nothing

                    location.Update()
                Next

                ' The return value of Update decides the pane's result and the two follow-up
                ' steps.
                saveSuccess = warehouse.Update()

                Dim warehouseCollection As WarehouseEntityCollection = ManagerEntity.CurrentManager.Warehouses
                ' The manager's collection receives the saved warehouse only once, even on repeated
                ' saves.
                If (saveSuccess AndAlso warehouseCollection.Contains(warehouse) = False) Then
                    warehouseCollection.Add(warehouse)
                End If

                ' Module permissions are refreshed only after a successful save, when the manager
                ' has at least one warehouse and no current owner is set.
                If (saveSuccess AndAlso warehouseCollection.Count > 0 AndAlso IsEmpty(AppUser.CurrentOwner)) Then
                    Me.AppForm.RefreshUserPermisionsToModules()
                End If

            End If

            Return saveSuccess
        End Function

        ''' <summary>
        ''' Volume is height × width × depth, then divided by 1728; e.g. 24 × 12 × 6 = 1728 gives 1
        ''' in the CF box. The other Calculate methods below follow the same pattern.
        ''' </summary>
        Private Sub CalculateTotalAisleSize()
            Me.TotalAisleSizeNumEditBox.Value = Me.AisleSizeHNumericEditBox.Value * Me.AisleSizeWNumericEditBox.Value * Me.AisleSizeDNumericEditBox.Value
            Me.TotalAisleSizeCFEditBox.Value = Me.TotalAisleSizeNumEditBox.Value / 1728
        End Sub

        ''' <summary>
        ''' Same product and division as CalculateTotalAisleSize, using the yard boxes.
        ''' </summary>
        Private Sub CalculateTotalYardSize()
            Me.TotalYardSizeNumEditBox.Value = Me.YardSizeHNumericEditBox.Value * Me.YardSizeWNumericEditBox.Value * Me.YardSizeDNumericEditBox.Value
            Me.TotalYardSizeCFEditBox.Value = Me.TotalYardSizeNumEditBox.Value / 1728
        End Sub

        ''' <summary>
        ''' Same calculation using the warehouse's own dimension boxes.
        ''' </summary>
        Private Sub CalculateTotalWarehouseSize()
            Me.TotalWarehouseSizeNumEditBox.Value = Me.WarehouseSizeHEditBox.Value * Me.WarehouseSizeWEditBox.Value * Me.WarehouseSizeDEditBox.Value
            Me.TotalSizeCFEditBox.Value = Me.TotalWarehouseSizeNumEditBox.Value / 1728
        End Sub

        ''' <summary>
        ''' Same calculation using the dock dimension boxes.
        ''' </summary>
        Private Sub CalculateTotalDockSize()
            Me.TotalDockSizeNumEditBox.Value = Me.DockSizeHNumericEditBox.Value * Me.DockSizeWNumericEditBox.Value * Me.DockSizeDNumericEditBox.Value
            Me.TotalDockSizeCFEditBox.Value = Me.TotalDockSizeNumEditBox.Value / 1728
        End Sub

        ''' <summary>
        ''' Same calculation using the door dimension boxes.
        ''' </summary>
        Private Sub CalculateTotalDoorSize()
            Me.TotalDoorSizeNumEditBox.Value = Me.DoorSizeHNumericEditBox.Value * Me.DoorSizeWNumericEditBox.Value * Me.DoorSizeDNumericEditBox.Value
            Me.TotalDoorSizeCFEditBox.Value = Me.TotalDoorSizeNumEditBox.Value / 1728
        End Sub

        Private Sub WarehouseCommandBar_CommandClick(ByVal sender As Object, ByVal e As CommandEventArgs) Handles UiCommandBarWarehouse.CommandClick
            Dim commandKey As String = e.Command.Key
            Select Case commandKey

                ' Save the information about this warehouse and close the pane.
                Case COMMAND_Save_and_Close
                    ' Nothing after this runs unless SaveData reports success, so a duplicate name
                    ' keeps the pane open with the user's input.
                    If (Me.SaveData() = True) Then
                        ' The data has been saved successfully, close this pane and open the view pane
                        Dim user As OwnerEntity = AppUser.CurrentOwner
                        If (Not IsEmpty(user)) Then
                            ' The current owner's warehouse list is cleared after a successful
                            ' save; without an owner this step is skipped.
                            AppUser.CurrentOwner.ClearWarehouses()
                        End If

                        ' The view pane is opened with the saved warehouse before this pane
                        ' closes.
                        Me.OpenPane("Obtavo.Windows.Forms.Panes.WarehousesViewPane", Me.ParentPane, Nothing, False, Me._Warehouse)
                        ' Only a warehouse that is no longer new is reloaded by its Id, here with
                        ' False, unlike the True used when closing without saving.
                        If (Me._Warehouse.IsNew = False) Then
                            Me._Warehouse.Load(Me._Warehouse.Id, False)
                        End If
                        Me.ClosePane()
                    End If

                    ' Close the pane without saving it.
                Case COMMAND_Close
                    ' Closing without saving reloads the warehouse by Id before closing, the same
                    ' as PerformClosePane.
                    Me._Warehouse.Load(Me._Warehouse.Id, True)
                    Me.ClosePane()

                ' Refresh the information.
                Case COMMAND_Refresh
                    Me.PerformManualRefresh()

            End Select
        End Sub

        ''' <summary>
        ''' Adds a child location under the selected tree node through a modal LocationPane; the
        ''' tree and the parent's Locations collection only change when the dialog returns OK.
        ''' </summary>
        Private Sub AddLocationButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddLocationButton.Click
            Me.LocationsTreeView.Focus()

            ' The pane is flagged modified before any check, so even a cancelled or rejected add
            ' marks it changed.
            Me.IsModified = True

            ' A fresh layout document is parsed for each added node instead of reusing
            ' _LocationLayoutDoc.
            Dim layoutdoc As New XmlDocument()
            Dim layoutdocTxt As String = AppUser.GetControlLayout("TreeViewLocations")
            layoutdoc.LoadXml(layoutdocTxt)

            Dim parentNode As TreeNode = Me.LocationsTreeView.SelectedNode

            If parentNode Is Nothing Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                        False, 0, "Add Location", "Please select a target location", _
                        "An existing location must be selected as the parent of the location to be added.", _
                        "Select the parent location of the new location from the tree.")
                Exit Sub
            End If
            parentNode.Expand()

            Dim childNodes As TreeNodeCollection = parentNode.Nodes
            ' Every node in the tree is assumed to be a DataBoundNode holding a LocationEntity.
            Dim parentDBNode As DataBoundNode = CType(parentNode, DataBoundNode)
            Dim parentLocation As LocationEntity = CType(parentDBNode.Entity, LocationEntity)
            Dim locations As LocationEntityCollection = parentLocation.Locations

            Dim addLocationPane As LocationPane
            Dim addedLocation As LocationEntity

            Dim accepted As Boolean = True

            addedLocation = New LocationEntity()
            ' The parent is set before the dialog opens, and the parent location is passed too.
            addedLocation.ParentLocation = parentLocation
            addLocationPane = DirectCast(GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.LocationPane", Me.ParentPane), LocationPane)

            Dim dr As DialogResult = Me.OpenModalPane(addLocationPane, addedLocation, parentLocation)
            ' If the dialog result is OK, the item has been added/edited
            If (dr = DialogResult.OK) Then
                ' The pane's TreeLocation replaces the entity created above, so the location the
                ' pane returns is the one that gets added.
                addedLocation = addLocationPane.TreeLocation

                ' Create a New Data Bound Node
                Dim newNode As New DataBoundNode(addedLocation, layoutdoc)
                ' SortedAdd places the node in order among its siblings, while the entity is
                ' appended to the parent's collection.
                parentDBNode.SortedAdd(newNode)

                parentLocation.Locations.Add(addedLocation)
                ' Select the node just added.
                Me.LocationsTreeView.SelectedNode = newNode

                ' At least two nodes now exist, so the buttons disabled for a root-only tree are
                ' enabled again.
                Me.EditLocationButton.Enabled = True
                Me.RemoveLocationButton.Enabled = True

                ' The new location marks all its parent locations as modified.
                addedLocation.MarkAllParentLocationModified(True)
            End If
        End Sub

        ''' <summary>
        ''' Edits the selected location in a modal LocationPane; the root node has no parent and is
        ''' skipped with no message.
        ''' </summary>
        Private Sub EditLocationButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditLocationButton.Click
            Me.IsModified = True

            If (Me.LocationsTreeView.SelectedNode Is Nothing) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                        False, 0, "Edit Location", "Please select a location to edit")
                Exit Sub
            End If

            ' Root node check: editing stops silently here, so the parent lookup below always
            ' finds a parent.
            If IsEmpty(Me.LocationsTreeView.SelectedNode.Parent) Then
                Exit Sub
            End If

            Dim parentLocation As LocationEntity = Nothing
            Dim selectedNode As DataBoundNode = CType(Me.LocationsTreeView.SelectedNode, DataBoundNode)

            If Not IsEmpty(selectedNode.Parent) Then
                Dim parentDBNode As DataBoundNode = CType(selectedNode.Parent, DataBoundNode)
                parentLocation = CType(parentDBNode.Entity, LocationEntity)
            End If

            Dim locationToEdit As LocationEntity = CType(selectedNode.Entity, LocationEntity)
            Dim editLocationPane As LocationPane = DirectCast( _
                    GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.LocationPane", Me.ParentPane), LocationPane)
            Dim dr As DialogResult = Me.OpenModalPane(editLocationPane, locationToEdit, parentLocation)
            ' On OK only the node's text is refreshed from the edited entity; any other result
            ' reloads the pane's location by its Id and leaves the node text as it was.
            If (dr = DialogResult.OK) Then
                selectedNode.Text = editLocationPane.TreeLocation.Name
                Me.LocationsTreeView.SelectedNode = selectedNode
            Else
                editLocationPane.TreeLocation.Load(editLocationPane.TreeLocation.Id)
            End If
        End Sub

#End Region


    End Class
End Namespace
