#Region " Imports directives "

Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars

Imports System.Xml

#End Region

Namespace Forms.Panes

    Partial Public Class AddEditStorePane : Inherits GenericPane

#Region " Event handlers "

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            ' The load runs asynchronously. The controls are filled later in BindDataInternal, not
            ' here.
            IsAsyncMethod = True

            'Retrieve the store object passed from the calling pane (if any)
            Dim paneStore As WarehouseEntity = Nothing
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 OrElse loadArgs(0) Is Nothing Then
                'This pane is loaded with No data (blank addition). Initialize all 
                'required data accordingly and fillin default values where possible
                paneStore = New WarehouseEntity()

                'Set default service provider region and address information
                paneStore.MailingAddress = New AddressEntity()
                ' Only Region is checked for emptiness. The default identity's address must have a
                ' Country, or reading Country.Id below fails.
                Dim providerAddress As AddressEntity = ManagerEntity.CurrentManager.DefaultIdentity.MailingAddress

                paneStore.MailingAddress.Address = String.Copy(providerAddress.Address)
                paneStore.MailingAddress.City = String.Copy(providerAddress.City)
                paneStore.MailingAddress.ZipCode = String.Copy(providerAddress.ZipCode)
                paneStore.MailingAddress.FaxNumber = String.Copy(providerAddress.FaxNumber)
                paneStore.MailingAddress.PhoneNumber = String.Copy(providerAddress.PhoneNumber)
                paneStore.MailingAddress.MobileNumber = String.Copy(providerAddress.MobileNumber)
                If Not Basic.IsEmpty(providerAddress.Region) Then
                    ' A new StateEntity is built from the Id so the store does not hold the
                    ' provider's region object itself.
                    paneStore.MailingAddress.Region = New StateEntity(providerAddress.Region.Id)
                End If
                paneStore.MailingAddress.Country = New CountryEntity(providerAddress.Country.Id)
            ElseIf loadArgs(0) IsNot Nothing Then
                'This pane is loaded with WarehouseEntity data. Default address
                'information is only filled in for a new store.
                paneStore = DirectCast(loadArgs(0), WarehouseEntity)

                ' An IsNew store passed in has its MailingAddress replaced by the provider
                ' defaults, and any address already on it is discarded.
                If paneStore.IsNew Then

                    'Set default service provider region and address information
                    paneStore.MailingAddress = New AddressEntity()
                    Dim providerAddress As AddressEntity = ManagerEntity.CurrentManager.DefaultIdentity.MailingAddress

                    paneStore.MailingAddress.Address = String.Copy(providerAddress.Address)
                    paneStore.MailingAddress.City = String.Copy(providerAddress.City)
                    paneStore.MailingAddress.ZipCode = String.Copy(providerAddress.ZipCode)
                    paneStore.MailingAddress.FaxNumber = String.Copy(providerAddress.FaxNumber)
                    paneStore.MailingAddress.PhoneNumber = String.Copy(providerAddress.PhoneNumber)
                    paneStore.MailingAddress.MobileNumber = String.Copy(providerAddress.MobileNumber)
                    If Not Basic.IsEmpty(providerAddress.Region) Then
                        paneStore.MailingAddress.Region = New StateEntity(providerAddress.Region.Id)
                    End If
                    paneStore.MailingAddress.Country = New CountryEntity(providerAddress.Country.Id)
                End If
            End If

            'In any case other than the previous cases, no actions need be performed
            'since doing so will generate errors or at least unexpected results
            _Store = paneStore

            ' A blank new store has no name, so the title keeps its default text.
            Dim paneStoreName As String = paneStore.Name

            'If an existing store is loaded in this pane, modify the form's title to reflect name
            If Not Basic.IsEmpty(paneStoreName) Then

                Title = Title & " - " & paneStoreName
            End If

            ' This layout document is shared by the root node created in LoadStoreData. It must be
            ' valid XML, or LoadXml throws.
            _LocationLayoutDoc = New XmlDocument()
            Dim layoutXml As String = AppUser.GetControlLayout("TreeViewLocations")
            _LocationLayoutDoc.LoadXml(layoutXml)

            'Initialize the Location MultiColumnCombos
            InitMultiColumnCombo(CountryComboBox, ViewComboState.CountryView)
            InitMultiColumnCombo(StateComboBox, ViewComboState.CountryView)

            ' Country and state values are Ids because ValueMember is "Id". Setting Value later
            ' therefore expects an Id, not an entity.
            CountryComboBox.DataSource = CountryEntity.GetCountries()
            CountryComboBox.DisplayMember = "Description"
            CountryComboBox.ValueMember = "Id"
            StateComboBox.DisplayMember = "Description"
            StateComboBox.ValueMember = "Id"

            Dim storeCollection = ManagerEntity.CurrentManager.StoresAndWarehouses
        End Sub

        Public Overrides Function PerformClosePane() As Boolean

            ' _Store is the same object the caller passed in loadArgs(0). Reloading it by Id drops
            ' edits the pane wrote into it, such as added locations, before the pane closes.
            _Store.Load(_Store.Id, True)

            Return ClosePane()
        End Function

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            LoadStoreData()

            ' Validation runs after the data is loaded so error indicators reflect the store's
            ' values, not empty controls.
            ValidatePane(MainErrorTextBoxValidator)
        End Sub

        ''' <inheritdoc/>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            ' Editing a store gives "STORE_EDIT_" plus its UpdateId; for example, UpdateId 42
            ' gives "STORE_EDIT_42". A blank pane or a non-store argument gets the bare prefix, so
            ' all such panes share one identifier.
            If loadArgs IsNot Nothing AndAlso loadArgs.Length <> 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then

                If (TypeOf loadArgs(0) Is WarehouseEntity) Then
                    Dim store As WarehouseEntity = DirectCast(loadArgs(0), WarehouseEntity)
                    Return "STORE_EDIT_" + store.UpdateId.ToString()
                Else
                    Return "STORE_EDIT_"
                End If
            Else
                Return "STORE_EDIT_"
            End If
        End Function

#End Region

#Region " Methods "

        ''' <summary>Loads the data of the <see cref="WarehouseEntity"/> into this pane.</summary>
        ''' <remarks>This method assumes that <see cref="_Store"/> has been set to the
        '''     <see cref="WarehouseEntity"/> to be displayed.</remarks>
        Private Sub LoadStoreData()

            Dim store As WarehouseEntity = _Store

            '''''''''''
            '  Location
            '''''''''''

            Dim rootLocation As LocationEntity = store.RootLocation
            ' store.RootLocation must be set. The root node is always created from it, with no
            ' empty check.
            Dim rootNode As New DataBoundNode(rootLocation, _LocationLayoutDoc)
            LocationsTreeView.Nodes.Add(rootNode)

            LocationsTreeView.ExpandAll()

            rootNode.Text = rootLocation.Name
            ''''''''''''''''''''
            '  Mailing Address
            ''''''''''''''''''''
            Dim address As AddressEntity
            If Basic.IsEmpty(store.MailingAddress) = False Then

                address = store.MailingAddress

                If Not Basic.IsEmpty(address.Country) Then

                    CountryComboBox.Value = address.Country.Id
                Else
                    ' An index of -1 clears the country selection so no stale value shows for an
                    ' address without a country.
                    CountryComboBox.SelectedIndex = -1
                End If

                Dim addressRegion As StateEntity = address.Region
                If Not (addressRegion Is Nothing) Then
                    StateComboBox.Value = addressRegion.Id
                End If

                AddressEditBox.Text = address.Address

                CityEditBox.Text = address.City
                ZipEditBox.Text = address.ZipCode

                PhoneNumberEditBox.Text = address.PhoneNumber
                MobileNumberEditBox.Text = address.MobileNumber
                FaxEditBox.Text = address.FaxNumber

            End If

            '''''''''''''''''''''''''''''''''
            '  Other store general details.
            '''''''''''''''''''''''''''''''''

            NameEditBox.Text = store.Name
            ContactNameEditBox.Text = store.ContactName


            ''''''''''''''''''''''''''''''''''''''''''''''
            ' Store, Yard, Aisle, Door and Dock Dimensions
            '''''''''''''''''''''''''''''''''''''''''''''

            'Dimensions

            StoreSizeHEditBox.Value = store.SizeHeight
            StoreSizeWEditBox.Value = store.SizeWidth
            StoreSizeDEditBox.Value = store.SizeDepth

            YardSizeHNumericEditBox.Text = store.YardHeight
            YardSizeDNumericEditBox.Text = store.YardDepth
            YardSizeWNumericEditBox.Text = store.YardWidth

            AisleSizeHNumericEditBox.Text = store.AisleHeight
            AisleSizeDNumericEditBox.Text = store.AisleDepth
            AisleSizeWNumericEditBox.Text = store.AisleWidth

            DoorSizeHNumericEditBox.Text = store.DoorHeight
            DoorSizeDNumericEditBox.Text = store.DoorDepth
            DoorSizeWNumericEditBox.Text = store.DoorWidth


            DockSizeHNumericEditBox.Text = store.DockHeight
            DockSizeDNumericEditBox.Text = store.DockDepth
            DockSizeWNumericEditBox.Text = store.DockWidth

            'Total sizes
            TotalAisleSizeNumEditBox.Text = store.TotalAisleSize
            TotalDockSizeNumEditBox.Text = store.TotalDockSize
            TotalDoorSizeNumEditBox.Text = store.TotalDoorSize
            TotalStoreSizeNumEditBox.Text = store.TotalWarehouseSize
            TotalYardSizeNumEditBox.Text = store.TotalYardSize


            TotalAisleSizeNumEditBox.Text = store.TotalAisleSize
            ' The CF box is derived from the Num box's Value, so the Text assignment just above
            ' must come first. 1728 is 12 × 12 × 12; for example, 1,728,000 gives 1,000.
            TotalAisleSizeCFEditBox.Value = TotalAisleSizeNumEditBox.Value / 1728

            TotalDockSizeNumEditBox.Text = store.TotalDockSize
            TotalDockSizeCFEditBox.Value = TotalDockSizeNumEditBox.Value / 1728
            TotalDoorSizeNumEditBox.Text = store.TotalDoorSize


            TotalDoorSizeCFEditBox.Value = TotalDoorSizeNumEditBox.Value / 1728
            TotalStoreSizeNumEditBox.Text = store.TotalWarehouseSize
            TotalSizeCFEditBox.Value = TotalStoreSizeNumEditBox.Value / 1728
            TotalYardSizeNumEditBox.Text = store.TotalYardSize
            TotalYardSizeCFEditBox.Value = TotalYardSizeNumEditBox.Value / 1728

            NumberOfAislesNumericEditBox.Text = store.NumberOfAisles
            NumberOfDoorsNumericEditBox.Text = store.NumberOfDoors

            LocationsTreeView.ExpandAll()

            ' GetNodeCount(True) counts every node, including descendants. A count below 2 means
            ' only the root exists, and EditLocation ignores the root, so Edit and Remove stay
            ' disabled until a child is added.
            If LocationsTreeView.GetNodeCount(True) < 2 Then
                EditLocationButton.Enabled = False
                RemoveLocationButton.Enabled = False
            End If
            LocationsTreeView.CollapseAll()
            LocationsTreeView.ExpandAll()
            ' The root is selected so Add Location has a parent to use without the user clicking
            ' the tree first.
            LocationsTreeView.SelectedNode = LocationsTreeView.Nodes(0)


        End Sub

        ''' <summary>Persists the data in the form to the database.</summary>
        ''' <returns>A boolean value indicating whether the data was persisted correctly
        '''     (<see langword="true"/>) or not (<see langword="false"/>).</returns>
        Protected Overrides Function SaveDataInternal() As Boolean

            Dim result As Boolean = True
            Dim warehouse As WarehouseEntity = _Store
            ' address is the store's own MailingAddress, so every assignment below changes _Store
            ' in place, even when the uniqueness check then refuses the save. The Close command
            ' and PerformClosePane reload _Store by Id, which drops those values. MailingAddress
            ' must already be set here, although LoadStoreData tolerates an empty one.
            Dim address As AddressEntity = warehouse.MailingAddress

            Dim state As StateEntity = Nothing
            ' Region comes from the selected StateEntity item, while Country is rebuilt from the
            ' combo's Id value. An empty combo leaves the field Nothing.
            If Basic.IsEmpty(StateComboBox.Value) = False Then
                state = DirectCast(StateComboBox.SelectedItem, StateEntity)
            End If
            address.Region = state

            Dim country As CountryEntity = Nothing
            If Basic.IsEmpty(CountryComboBox.Value) = False Then
                country = New CountryEntity(CInt(CountryComboBox.Value))
            End If

            address.Country = country
            address.Address = AddressEditBox.Text
            address.City = CityEditBox.Text
            address.ZipCode = ZipEditBox.Text

            address.PhoneNumber = PhoneNumberEditBox.Text
            address.MobileNumber = MobileNumberEditBox.Text
            address.FaxNumber = FaxEditBox.Text

            warehouse.Name = NameEditBox.Text
            warehouse.ContactName = ContactNameEditBox.Text

            '''''''''''''''''''''''
            'Store and Yard Size
            '''''''''''''''''''''''
            'Dimensions
            warehouse.SizeHeight = CDec(StoreSizeHEditBox.Value)
            warehouse.SizeWidth = CDec(StoreSizeWEditBox.Value)
            warehouse.SizeDepth = CDec(StoreSizeDEditBox.Value)


            warehouse.YardHeight = CDec(YardSizeHNumericEditBox.Value)
            warehouse.YardDepth = CDec(YardSizeDNumericEditBox.Value)
            warehouse.YardWidth = CDec(YardSizeWNumericEditBox.Value)

            warehouse.AisleHeight = CDec(AisleSizeHNumericEditBox.Value)
            warehouse.AisleDepth = CDec(AisleSizeDNumericEditBox.Value)
            warehouse.AisleWidth = CDec(AisleSizeWNumericEditBox.Value)

            warehouse.DoorHeight = CDec(DoorSizeHNumericEditBox.Value)
            warehouse.DoorDepth = CDec(DoorSizeDNumericEditBox.Value)
            warehouse.DoorWidth = CDec(DoorSizeWNumericEditBox.Value)

            warehouse.DockHeight = CDec(DockSizeHNumericEditBox.Value)
            warehouse.DockDepth = CDec(DockSizeDNumericEditBox.Value)
            warehouse.DockWidth = CDec(DockSizeWNumericEditBox.Value)

            'Total sizes
            warehouse.TotalAisleSize = CDec(TotalAisleSizeNumEditBox.Value)
            warehouse.TotalDockSize = CDec(TotalDockSizeNumEditBox.Value)
            warehouse.TotalDoorSize = CDec(TotalDoorSizeNumEditBox.Value)
            warehouse.TotalWarehouseSize = CDec(TotalStoreSizeNumEditBox.Value)
            warehouse.TotalYardSize = CDec(TotalYardSizeNumEditBox.Value)

            warehouse.TotalAisleSize = CDec(TotalAisleSizeNumEditBox.Value)

            warehouse.TotalDockSize = CDec(TotalDockSizeNumEditBox.Value)

            warehouse.TotalDoorSize = CDec(TotalDoorSizeNumEditBox.Value)

            warehouse.TotalWarehouseSize = CDec(TotalStoreSizeNumEditBox.Value)

            warehouse.TotalYardSize = CDec(TotalYardSizeNumEditBox.Value)

            warehouse.NumberOfAisles = CInt(NumberOfAislesNumericEditBox.Value)
            warehouse.NumberOfDoors = CInt(NumberOfDoorsNumericEditBox.Value)


            ' A True result is treated as a name clash. The user is told, result becomes False,
            ' and the block below that sets the type and calls Update is skipped.
            If warehouse.CheckUniqueness Then
                MessageForm.ShowMessage( _
                        parent:=Me.ParentForm, _
                        type:=TaskBroadcaster.MessageType.Error, _
                        buttons:=MessageBoxButtons.OK, _
                        defaultButton:=MessageBoxDefaultButton.Button1, _
                        escapeButton:=MessageBoxDefaultButton.Button1, _
                        showDontShowAgain:=False, _
                        dontShowAgainId:=0, _
                        title:="Save Store", _
                        content:="Unable to save the store", _
                        additionalInfo:={"A storage location (warehouse or store) with the same name " & _
                                        "already exists.", _
                                        "Please enter a unique name for this store."})
                result = False
            End If

            '  Set the Location type.
            If result = True Then

                ' The location type is set only after a successful uniqueness check, just before
                ' Update.
                warehouse.LocationType = LocationTypeEntity.GetLocationType(LocationTypeEntity.LocationZoningType.Store)

                Dim root As DataBoundNode = DirectCast( _
                       LocationsTreeView.Nodes(0), DataBoundNode)

                ' Locations are tied to the warehouse only through RootLocation. The whole edited
                ' tree therefore reaches the store through the entity bound to the first root
                ' node.
                warehouse.RootLocation = DirectCast(root.Entity, LocationEntity)

                ' result now reflects only Update, replacing the earlier True.
                result = warehouse.Update()

                Dim stores As WarehouseEntityCollection = _
                        Obtavo.BusinessLogic.ManagerEntity.CurrentManager.Stores

                ' Editing an existing store must not add it to the manager's Stores a second time.
                If result AndAlso Not stores.Contains(warehouse) Then
                    stores.Add(warehouse)
                End If

                ' Permissions are refreshed only when at least one store exists and AppUser has no
                ' current owner.
                If result AndAlso stores.Count > 0 AndAlso Basic.IsEmpty(AppUser.CurrentOwner) Then
                    AppForm.RefreshUserPermisionsToModules()
                End If

            End If
            Return result
        End Function

        ''' <summary>Recalculates the values of sizes and updates the pane controls with the 
        ''' recalculated values.</summary>
        Private Sub CalculateTotalAisleSize()

            'Calculate and set Aisle volume
            TotalAisleSizeNumEditBox.Value = _
                    (AisleSizeHNumericEditBox.Value * AisleSizeWNumericEditBox.Value) _
                    * (AisleSizeDNumericEditBox.Value)

            TotalAisleSizeCFEditBox.Value = (TotalAisleSizeNumEditBox.Value) / 1728
        End Sub

        ''' <summary>Recalculates the values of sizes and updates the pane controls with the 
        ''' recalculated values.</summary>
        Private Sub CalculateTotalYardSize()

            'Calculate and set Yard volume
            TotalYardSizeNumEditBox.Value = _
                    (YardSizeHNumericEditBox.Value * YardSizeWNumericEditBox.Value) _
                    * (YardSizeDNumericEditBox.Value)

            TotalYardSizeCFEditBox.Value = (TotalYardSizeNumEditBox.Value) / 1728

        End Sub

        ''' <summary>Recalculates the values of sizes and updates the pane controls with the 
        ''' recalculated values.</summary>
        Private Sub CalculcateTotalStoreSize()

            'Calculate and set Store volume
            TotalStoreSizeNumEditBox.Text = _
                (StoreSizeHEditBox.Value * StoreSizeWEditBox.Value) * _
                (StoreSizeDEditBox.Value)

            TotalSizeCFEditBox.Value = (TotalStoreSizeNumEditBox.Value) / 1728

        End Sub
        ''' <summary>Recalculates the values of sizes and updates the pane controls with the 
        ''' recalculated values.</summary>
        Private Sub CalculateTotalDockSize()
            'Calculate and set Dock volume
            TotalDockSizeNumEditBox.Value = _
                    (DockSizeHNumericEditBox.Value * DockSizeWNumericEditBox.Value) _
                    * (DockSizeDNumericEditBox.Value)

            TotalDockSizeCFEditBox.Value = (TotalDockSizeNumEditBox.Value) / 1728
        End Sub
        ''' <summary>Recalculates the values of sizes and updates the pane controls with the 
        ''' recalculated values.</summary>
        Private Sub CalculateTotalDoorSize()
            'Calculate and set Door volume
            TotalDoorSizeNumEditBox.Value = _
                    (DoorSizeHNumericEditBox.Value * DoorSizeWNumericEditBox.Value) _
                    * (DoorSizeDNumericEditBox.Value)

            TotalDoorSizeCFEditBox.Value = (TotalDoorSizeNumEditBox.Value) / 1728
        End Sub

        ''' <summary>Finds the <see cref="TreeNode"/> in the pane's tree which is bound 
        ''' to the specified entity type and ID.</summary>
        ''' <param name="nodes">The <see cref="TreeNodeCollection"/> to be searched.</param>
        ''' <param name="id">The ID of the object to which the target node should be bound.
        ''' </param>
        ''' <returns>A <see cref="TreeNode"/> which is bound to an entity of the specified 
        ''' type and ID, or <see langword="null"/> if no such node can be found.</returns>
        Private Function FindNode( _
                    ByVal nodes As TreeNodeCollection, _
                    ByVal id As Integer) As TreeNode

            For Each node As TreeNode In nodes

                ' Every node in the collection must be a DataBoundNode, because a plain TreeNode
                ' makes this cast throw. Only the given level is searched, not descendants, and
                ' the first match wins.
                Dim boundNode As DataBoundNode = DirectCast(node, DataBoundNode)
                If id = boundNode.Entity.Id Then
                    Return boundNode
                End If


            Next

            Return Nothing
        End Function

        Protected Overrides Function ClosePaneInternal( _
                ByVal ParamArray args() As Object) As Boolean

            ' Nothing here blocks closing; the result is always True.
            Return True
        End Function
        ''' <summary>Edits the location selected in the pane's tree.</summary>
        Private Sub EditLocation()

            '  A location must be selected before it can be edited.
            If LocationsTreeView.SelectedNode Is Nothing Then
                ' Both editing and adding need a selected node. Without one, the user is told and
                ' nothing changes.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                        title:="Edit Location", _
                        content:="Please select a location to edit")
                Return
            End If

            'Exit sub if root location is selected
            If Basic.IsEmpty(LocationsTreeView.SelectedNode.Parent) Then
                ' The root location can't be edited, and this returns without any message.
                Exit Sub
            End If

            '  Retrieve the current location;
            Dim selectedLocation As LocationEntity
            Dim parentLocation As LocationEntity = Nothing
            Dim selectedNode = DirectCast(LocationsTreeView.SelectedNode, DataBoundNode)

            If Not Basic.IsEmpty(selectedNode.Parent) Then
                '  Retrieve the current location's parent, if applicable;
                '  Otherwise, set the parent to Nothing.
                Dim parentNode = DirectCast(selectedNode.Parent, DataBoundNode)
                parentLocation = DirectCast(parentNode.Entity, LocationEntity)
            End If
            '   Locations are only tied to a Warehouse Entity through the RootLocation property.
            selectedLocation = DirectCast(selectedNode.Entity, LocationEntity)

            'Open the LocationPane and update the various properties with
            '  the location's information.
            Dim locationEditPane As LocationPane = DirectCast( _
                GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.LocationPane", ParentPane), LocationPane)
            Dim result As DialogResult = OpenModalPane(locationEditPane, selectedLocation, parentLocation)

            If result = DialogResult.OK Then
                ' Node text is set by hand, as for the root in LoadStoreData, so it has to be
                ' refreshed from the edited name.
                selectedNode.Text = locationEditPane.TreeLocation.Name
                LocationsTreeView.SelectedNode = selectedNode
            Else
                ' Cancel reloads the location by Id so that changes the dialog made to it are not
                ' kept in the tree's entity.
                locationEditPane.TreeLocation.Load(locationEditPane.TreeLocation.Id)
            End If

        End Sub

#End Region


#Region " EventHandlers "


        Private Sub UiCommandBarStore_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
                 Handles UiCommandBarStore.CommandClick

            Dim key As String = e.Command.Key

            ' The view pane opens with the saved store only when SaveData succeeds. Otherwise this
            ' pane stays open with its edits.
            If key = COMMAND_Save_and_Close Then
                If SaveData() Then
                    OpenPane("Obtavo.Windows.Forms.Panes.StoreViewPane", ParentPane, Nothing, False, _Store)
                    ClosePane()
                End If
            ElseIf key = COMMAND_Close Then
                ' Closing without saving reloads the store so the caller's object loses the
                ' unsaved edits.
                _Store.Load(_Store.Id, True)
                ClosePane()
            ElseIf key = COMMAND_Refresh Then
                PerformManualRefresh()
            End If

        End Sub

        ''' <summary>Displays the LocationPane allowing the user to name the new location 
        ''' and starts the process of adding a shelve, bins, etc... to the new location.
        ''' </summary>
        ''' <param name="sender">The System.Object which raises this event.</param>
        ''' <param name="e">An EventArgs instance which contains the event data.</param>
        ''' <remarks>This method is called after clicking the Add Location Button</remarks>
        Private Sub AddLocationButton_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles AddLocationButton.Click

            '  Set the focus to the tree view 
            LocationsTreeView.Focus()

            'mark the pane as modified
            IsModified = True

            ' Each new node gets its own layout document read from the user settings, not the
            ' shared _LocationLayoutDoc. LoadXml throws if the stored layout is not valid XML.
            Dim layoutDocument As New XmlDocument()
            Dim layoutXml As String = AppUser.GetControlLayout("TreeViewLocations")
            layoutDocument.LoadXml(layoutXml)

            '  Retrieve the location currently selected in the tree.
            Dim selectedNode As TreeNode = LocationsTreeView.SelectedNode

            If selectedNode Is Nothing Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                        title:="Add Location", _
                        content:="Please select a target location", _
                        additionalInfo:={"An existing location must be selected as the " & _
                                "parent of the location to be added.", _
                                "Select the parent location of the new location from the tree."})
                Return
            End If

            ' The parent is expanded so the new child is visible once it is added.
            selectedNode.Expand()

            Dim treeNodes As TreeNodeCollection = selectedNode.Nodes
            Dim boundNode = DirectCast(selectedNode, DataBoundNode)
            Dim selectedLocation = DirectCast(boundNode.Entity, LocationEntity)
            Dim locations As LocationEntityCollection = selectedLocation.Locations
            Dim insertChild As Boolean = True

            '  Create the new location 
            Dim newLocation As New LocationEntity()
            ' The parent is set before the dialog opens so LocationPane sees where the new
            ' location will sit.
            newLocation.ParentLocation = selectedLocation
            Dim locationEditPane As LocationPane = DirectCast( _
                      GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.LocationPane", ParentPane), LocationPane)
            Dim result As DialogResult = OpenModalPane(locationEditPane, newLocation, selectedLocation)

            If result = DialogResult.OK Then


                ' The entity is taken back from the dialog instead of reusing newLocation, so
                ' whatever object LocationPane ended with is the one placed in the tree and the
                ' collection.
                newLocation = locationEditPane.TreeLocation

                Dim childNode As New DataBoundNode(newLocation, layoutDocument)

                treeNodes.Add(childNode)
                ' Both steps are needed. The tree node only shows the location, while adding it to
                ' the parent's Locations is what links it under RootLocation for saving.
                locations.Add(newLocation)
                LocationsTreeView.SelectedNode = childNode
                ' At least one child now exists under the root, so Edit and Remove can be used.
                EditLocationButton.Enabled = True
                RemoveLocationButton.Enabled = True
            End If

        End Sub

        ''' <summary>Edits the location selected in the tree.</summary>
        ''' <param name="sender">The System.Object which raises this event.</param>
        ''' <param name="e">An EventArgs instance which contains the event data.</param>
        ''' <remarks>This method is called after clicking the Edit Location Button</remarks>
        Private Sub EditLocationButton_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles EditLocationButton.Click

            Me.EditLocation()
        End Sub

#End Region


    End Class

End Namespace
