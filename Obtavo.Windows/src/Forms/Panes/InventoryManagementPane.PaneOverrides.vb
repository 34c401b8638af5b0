' Edits one inventory item: it picks or creates the item, loads lookup lists and master carton
' ratios, binds them to the pane's controls, and copies the edited control values back into the
' item entity on save. LoadPaneInternal sets the shared fields (_Owner, _Item, _OneRatioCarton,
' _FinancialEnabled). RetrieveDataInternal then fills the lookup and carton fields that
' BindDataInternal binds, so the fetch must run before the bind. SaveDataInternal can refuse a
' save after a warning about posted orders or a duplicate item code. On close, an unsaved new item
' is detached from its category, and a stored item can be reloaded from its source.
Imports Obtavo.Common
Imports Obtavo.Common.BusinessHelper
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Obtavo.WinControls.EditControls
Imports Obtavo.WinControls.ValidationControls
Imports Obtavo.Windows.Forms.Reports
Imports Obtavo.BusinessLogic.KitEntity
Imports Janus.Windows.CalendarCombo.FormatStyle
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Janus.Windows.GridEX
Imports Obtavo.Common.ServiceAgentDistributionCenterService
Imports Obtavo.WinControls.MessageBoxTools

Namespace Forms.Panes
    Partial Public Class InventoryManagementPane
        Inherits GenericPane

#Region " Properties "
        ''' <summary>
        ''' Holds whatever list SaveDataInternal last fetched from GetInventoryQuantitiesByItem. It
        ''' is refreshed only when the item code has been changed.
        ''' </summary>
        Public ReadOnly Property InventoryQuantity() As ArrayList
            Get
                Return _InventoryQuantity
            End Get
        End Property

        ''' <summary>
        ''' True when the item has zero or one configuration.
        ''' </summary>
        Private ReadOnly Property IsOnlyDefaultConfiguration() As Boolean
            Get
                Return Item.Configurations.Count <= 1
            End Get
        End Property

        ''' <summary>
        ''' The getter never returns Nothing. On the first read after _Item is cleared it builds a
        ''' new ItemEntity for whatever _Owner holds at that moment, so reads before
        ''' LoadPaneInternal sets _Owner get an entity with no owner.
        ''' </summary>
        Protected Property Item() As ItemEntity
            Get
                If _Item Is Nothing Then
                    _Item = New ItemEntity(_Owner)
                End If
                Return _Item
            End Get
            Set(ByVal value As ItemEntity)
                _Item = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same lazy pattern as Item: the first read creates an empty RatioEntity for
        ''' _Owner when none has been assigned.
        ''' </summary>
        Protected Property OneRatioCarton() As RatioEntity
            Get
                If _OneRatioCarton Is Nothing Then
                    _OneRatioCarton = New RatioEntity(_Owner)
                End If
                Return _OneRatioCarton
            End Get
            Set(ByVal value As RatioEntity)
                _OneRatioCarton = value
            End Set
        End Property

        ''' <summary>
        ''' The Item getter never yields Nothing, so this getter in practice returns the item's own
        ''' category, not _ItemCategory. The setter only stores _ItemCategory, which
        ''' SaveDataInternal later writes back into the item.
        ''' </summary>
        Protected Property ItemCategory() As CategoryEntity
            Get
                Dim itemCategoryTmp As CategoryEntity = _ItemCategory
                Dim itemTmp As ItemEntity = Item
                If Not itemTmp Is Nothing Then
                    itemCategoryTmp = itemTmp.Category
                End If
                Return itemCategoryTmp
            End Get
            Set(ByVal value As CategoryEntity)
                _ItemCategory = value
                Dim itemTmp As ItemEntity = Item
            End Set
        End Property

        Private ReadOnly Property RatioActivityFlag() As Boolean
            Get
                ' True only when the RatioHasActivity flag is non-null and converts to True. A
                ' null or False flag gives False. It reads the _OneRatioCarton field directly, so
                ' the carton must already be set.
                Return If(IsNull(_OneRatioCarton.GetFlag("RatioHasActivity")) OrElse Not CBool(_OneRatioCarton.GetFlag("RatioHasActivity")), False, True)
            End Get
        End Property
#End Region

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            BeginEdit()

            ' Setting this flag together with the Retrieve/Bind overrides below splits loading
            ' into a fetch step and a later bind step that receives an IAsyncResult.
            IsAsyncMethod = True
            _DeliveryOptions.InitDeliveryOptions(String.Empty)
            ' The Financial license decides the price list tab, the generic price box and the
            ' price columns of the ratio grid.
            _FinancialEnabled = LicenseManager.CurrentLicense.IsLegal("Financial")

            _User = AppUser
            _Owner = _User.CurrentOwner
            PriceListTabPage.TabVisible = _FinancialEnabled

            ItemQuantityAndLocations.EmptyMessage = GRID_LOADING_MESSAGE
            ActivityDataGrid.EmptyMessage = GRID_LOADING_MESSAGE

            _TemporaryPath = System.Environment.GetEnvironmentVariable("TEMP")

            ' Cleared so that the argument branches below, or the lazy Item getter, decide which
            ' entity this pane edits.
            _Item = Nothing

            CommandViewGroupBy.Enabled = Janus.Windows.UI.InheritableBoolean.False

            _ActivityEndDate = DateTime.Now
            ' The activity range starts at MINIMUM_DATE and ends now, so by default all recorded
            ' activity falls inside it.
            _ActivityStartDate = CDate(MINIMUM_DATE)
            ActivityStartDateCalendarCombo.Value = _ActivityStartDate

            InitMultiColumnCombo(UiComboBoxPackageType, 0)
            Dim currentCategory As CategoryEntity = Nothing
            ' An Integer first argument opens a stored item by id. Missing or empty arguments
            ' create a new item instead.
            If Not loadArgs Is Nothing AndAlso loadArgs.Length <> 0 AndAlso Not IsEmpty(loadArgs(0)) Then
                If TypeOf loadArgs(0) Is Integer Then
                    'Loads the item with the id = loadargs(0)
                    Dim itemId As Integer = Basic.AsInteger(loadArgs(0))
                    _Item = _Owner.Items.FindObject(itemId)
                    ' The item's RatioOneId picks which of its master carton ratios becomes the
                    ' pane's one-ratio carton.
                    OneRatioCarton = _Item.MasterCartonRatios.FindObject(_Item.RatioOneId)
                End If
            Else
                ' A new item gets the current user as creator, today's date, and a loose carton
                ' from SetCarton(True). The carton is added to the item's ratios and updated
                ' before its Id is copied into RatioOneId.
                _Item = New ItemEntity(_Owner)
                _Item.Creator = _User
                _Item.ItemCreationDate = Date.Today
                Dim carton As RatioEntity = SetCarton(True)
                _Item.LooseMasterCartonRatio = carton
                _Item.MasterCartonRatios.Add(carton)
                carton.Update()
                _OneRatioCarton = carton
                _Item.RatioOneId = _OneRatioCarton.Id
            End If
            currentCategory = Nothing
            ' A CategoryEntity second argument is assigned to the item. Otherwise an existing,
            ' already stored category is kept, and a missing or new category is replaced by the
            ' root category.
            If Not loadArgs Is Nothing AndAlso loadArgs.Length > 1 Then
                If TypeOf loadArgs(1) Is CategoryEntity Then
                    currentCategory = loadArgs(1)
                    Item.Category = currentCategory
                Else
                    If Not Basic.IsEmpty(Item.Category) AndAlso Not Item.Category.IsNew Then
                        currentCategory = Item.Category
                    Else
                        currentCategory = _Owner.ItemCategories(CategoryEntity.BuiltinCategoryType.Root)
                        Item.Category = currentCategory
                    End If
                End If
            End If
            ' Covers calls with fewer than two arguments. Here only the local falls back to the
            ' root category, and Item.Category is left as it is.
            If currentCategory Is Nothing Then
                currentCategory = _Owner.ItemCategories(CategoryEntity.BuiltinCategoryType.Root)
            End If

            If Not Basic.IsEmpty(_Item.Name) Then
                Me.Title = Me.Title + " - " + _Item.Name
            End If

            ' A newly loaded item hides the activity, quantity/locations and price list tabs. A
            ' stored item shows the first two, and shows the price list only under the Financial
            ' license.
            If Item.State = DataAwareManager.LoadState.NewLoaded Then

                _ItemNewLOaded = True
                UiTabPageActivity.TabVisible = False
                UiTabPageQuantityAdndLocations.TabVisible = False
                PriceListTabPage.TabVisible = False

            Else
                UiTabPageActivity.TabVisible = True
                UiTabPageQuantityAdndLocations.TabVisible = True
                PriceListTabPage.TabVisible = _FinancialEnabled

            End If

            '*****************************************************
            'Hide Financial Fields

            GenericPricesGroupBox.Visible = _FinancialEnabled
            ' These grid columns carry prices, so they follow the same license check as the
            ' generic price box.
            ItemRatioDataGrid.RootTable.Columns("GenericSellPriceValue").Visible = _FinancialEnabled
            ItemRatioDataGrid.RootTable.Columns("GenericBuyPriceValue").Visible = _FinancialEnabled
            ItemRatioDataGrid.RootTable.Columns("GenericCurrencyName").Visible = _FinancialEnabled

            ' Goes through the ItemCategory getter, so the box shows the item's own category path.
            EditBoxItemCategory.Text = ItemCategory.FullPath


            _IsPostBack = False
        End Sub

        ''' <summary>
        ''' Copies the item's current category into _ItemCategory so that SaveDataInternal, which
        ''' writes _ItemCategory back, keeps the category that is on screen.
        ''' </summary>
        Protected Overrides Sub RefreshEditInternal()

            Dim catTmp As CategoryEntity = Item.Category
            ItemCategory = catTmp
            EditBoxItemCategory.Text = catTmp.FullPath

        End Sub

        ''' <summary>
        ''' Returning False cancels the save. Any warnings come before anything is copied, and the
        ''' item code uniqueness check comes before the remaining fields are written.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean

            Dim itemTmp As ItemEntity = Item

            Dim checkInventoyQuantity As Boolean = False

            ' Only a changed item code triggers the posted-order lookup. Both sides are trimmed,
            ' so "AB-1 " against "AB-1" counts as unchanged.
            If itemTmp.Name.Trim <> EditBoxItemCode.Text.Trim Then
                checkInventoyQuantity = True
            End If

            If checkInventoyQuantity Then
                _InventoryQuantity = _Owner.GetInventoryQuantitiesByItem(_Item)
                ' An empty result, or a list with no entries, skips the warning and saving goes
                ' on.
                If Not Basic.IsEmpty(_InventoryQuantity) Then
                    If _InventoryQuantity.Count > 0 Then
                        Dim userResponse As DialogResult

                        userResponse = MessageForm.ShowMessage(Me.ParentForm, _
                                                   TaskBroadcaster.MessageType.Warning, _
                                                   MessageBoxButtons.YesNo, _
                                                   MessageBoxDefaultButton.Button2, _
                                                   MessageBoxDefaultButton.Button2, _
                                                   False, 0, _
                                                   "Save Item", _
                                                   "Are you sure you want to continue?", _
                                                   "This item is associated with posted orders.", _
                                                   "Changing the details of the item will affect the history of the item.", _
                                                   "Modifying the item therefore is not recommended.", _
                                                   String.Empty, _
                                                   "Choose Yes to save the changes anyway (this is highly unrecommended), or No to cancel saving the item and review the changes.")


                        ' No, which is also the default button, cancels the whole save before any
                        ' control value reaches the entity.
                        If userResponse = DialogResult.No Then
                            Return False
                        End If

                    End If
                End If

            End If

            ' The new code is set on the entity first so that CheckUniqueness tests it. A True
            ' result means another item already uses the code, and the save stops.
            itemTmp.Name = EditBoxItemCode.Text
            If itemTmp.CheckUniqueness() Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                            MessageBoxDefaultButton.Button1, _
                            MessageBoxDefaultButton.Button1, False, 0, _
                            "Save Item", _
                            "The item cannot be saved", _
                            "An item with the same item code already exists.", _
                            "Please enter a unique item code for this item.")
                Return False
            End If
            ' Uses the field kept by RefreshEditInternal and InitControls rather than the
            ' ItemCategory getter.
            itemTmp.Category = _ItemCategory
            itemTmp.UpcNumber = EditBoxUPCNumber.Text

            ' Unit entities are rebuilt from the ids held in the unit combo boxes.
            itemTmp.WeightUnit = New WeightUnitEntity( _
            CType(WeightUnitsComboBox.Value, Integer), _Owner)
            itemTmp.LengthUnit = New LengthUnitEntity( _
           CType(UiComboBoxMeasurmentUnits.Value, Integer), _Owner)

            itemTmp.Height = HeightNumericEditBox.Value
            itemTmp.Width = WidthNumericEditBox.Value
            itemTmp.Depth = DepthNumericEditBox.Value
            itemTmp.Weight = WeightNumericEditBox.Value
            itemTmp.TotalItemSize = TotalItemSizeCUInNumEditBox.Value

            itemTmp.TotalItemSizeIsUserDefined = _TotalItemSizeIsUserDefined

            ' Requires _OneRatioCarton to have been set in LoadPaneInternal. The lazy property is
            ' not consulted here.
            itemTmp.RatioOneId = _OneRatioCarton.Id
            itemTmp.IsSameAsRatioOne = SizeSameAsDefaultRatioCheckBox.Checked

            ' A country is only overwritten when its combo has a value, so clearing the combo
            ' keeps the previous country.
            If Not Basic.IsEmpty(CountryOfOriginComboBox.Value) Then
                itemTmp.CountryOfOrigin = CType(CountryOfOriginComboBox.SelectedItem, CountryEntity)
            End If

            If Not Basic.IsEmpty(AssembledInComboBox.Value) Then
                itemTmp.CountryAssembled = CType(AssembledInComboBox.SelectedItem, CountryEntity)
            End If

            If Not Basic.IsEmpty(CountryOfOriginComboBox.Value) Then
                itemTmp.CountryOfOrigin = CType(CountryOfOriginComboBox.SelectedItem, CountryEntity)
            End If

            If Not Basic.IsEmpty(AssembledInComboBox.Value) Then
                itemTmp.CountryAssembled = CType(AssembledInComboBox.SelectedItem, CountryEntity)
            End If

            ' The manufacturer is always replaced, using the integer form of the combo value.
            itemTmp.Manufacturer = New ManufacturerEntity( _
                Basic.AsInteger(ManufacturerComboBox.Value), _Owner)
            ' Unlike the countries, an empty description selection clears the item's description.
            If Not Basic.IsEmpty(MainDescriptionComboBox.SelectedItem) Then
                itemTmp.ItemDescription = CType(MainDescriptionComboBox.SelectedItem, DescriptionEntity)
            Else
                itemTmp.ItemDescription = Nothing
            End If
            ''''''''' Financials '''''''''
            If _FinancialEnabled Then
                ' Prices are written back only under the Financial license, matching the fields
                ' that are visible.
                SetItemPrices()
            End If

            Return True
        End Function

        ''' <summary>
        ''' Fetch step: fills the lookup fields and _MasterCartons that BindDataInternal reads.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            LoadItemData()
            LoadMasterCartonDataGrid()
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal iar As System.IAsyncResult)

            ' The combo data sources must be bound before InitControls selects entries by Id, or
            ' those selections would not match any row.
            BindItemData()
            BindMasterCartonDataGrid()

            BindPricingGrids()
            InitControls()

            SetDefaultCondition()

            ' Runs the validator once the controls hold the item's values, so the initial state is
            ' checked too.
            ValidatePane(MainTextBoxValidator)

            _IsRowSelected = False

            EditBoxItemCode.Focus()

        End Sub

        Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)

        End Sub

        ''' <summary>
        ''' When the CategoryEntity change flag is set, the category box is cleared and the flag
        ''' reset, so this happens once per change.
        ''' </summary>
        Protected Overrides Sub BindDataForEditInternal(ByVal iar As System.IAsyncResult)
            If CategoryEntity.ChangeCategoryCollection Then

                EditBoxItemCategory.Text = String.Empty

                CategoryEntity.ChangeCategoryCollection = False
            End If
        End Sub



#Region "PrivateFunctions"

        Private Sub InitControls()

            With Item
                ' An item without a counter, or one not yet stored, shows a placeholder instead of
                ' a number.
                If IsEmpty(.Counter) OrElse .IsNew Then

                    EditBoxItemNumber.Text = "To be assigned"
                Else
                    EditBoxItemNumber.Text = Item.CounterText
                End If

                MaskedEditBoxEnteredBy.Text = .Creator.FullName
                EditBoxItemCode.Text = .Name
                WeightNumericEditBox.Value = .Weight
                HeightNumericEditBox.Value = .Height
                WidthNumericEditBox.Value = .Width
                DepthNumericEditBox.Value = .Depth
                _TotalItemSizeIsUserDefined = .TotalItemSizeIsUserDefined
                TotalItemSizeCUInNumEditBox.Text = .TotalItemSize
                ' The stored total size is in cubic inches. Dividing by 1728 (12 × 12 × 12) gives
                ' cubic feet, so 3456 shows as 2.
                TotalSizeCFEditBox.Text = .TotalItemSize / 1728
                ' Goes through the setter, so _ItemCategory now matches the item for the next
                ' save.
                ItemCategory = .Category
                If Not .Manufacturer Is Nothing Then
                    ManufacturerComboBox.Value = .Manufacturer.Id
                Else
                    ManufacturerComboBox.Text = EMPTYCOMBO_TEXT
                End If
                ' A country is selected only when it is set and already stored. Otherwise the
                ' combo shows the empty text.
                If Not Basic.IsEmpty(.CountryOfOrigin) AndAlso Not .CountryOfOrigin.IsNew Then
                    CountryOfOriginComboBox.Value = .CountryOfOrigin.Id
                Else
                    CountryOfOriginComboBox.Text = EMPTYCOMBO_TEXT
                End If
                If Not Basic.IsEmpty(.CountryAssembled) AndAlso Not .CountryAssembled.IsNew Then
                    AssembledInComboBox.Value = .CountryAssembled.Id
                Else
                    AssembledInComboBox.Text = EMPTYCOMBO_TEXT
                End If

                ' A missing unit falls back to the first entry of the bound list.
                If Not .WeightUnit Is Nothing Then
                    WeightUnitsComboBox.Value = .WeightUnit.Id
                Else
                    WeightUnitsComboBox.SelectedIndex = 0
                End If
                If Not .LengthUnit Is Nothing Then
                    UiComboBoxMeasurmentUnits.Value = .LengthUnit.Id
                Else
                    UiComboBoxMeasurmentUnits.SelectedIndex = 0
                End If
                If Not .PackageType Is Nothing Then
                    UiComboBoxPackageType.Value = .PackageType.Id
                Else
                    ' Without a package type, the entry named "Carton" is picked; the last match
                    ' wins if there are several. With no match the index stays -1, which clears
                    ' the selection.
                    Dim cartonIndex As Integer = -1
                    Dim countryCollection As PackageTypeEntityCollection = UiComboBoxPackageType.DataSource
                    Dim ii As Integer
                    For ii = 0 To countryCollection.Count - 1
                        If countryCollection(ii).Name = "Carton" Then
                            cartonIndex = ii
                        End If
                    Next
                    UiComboBoxPackageType.SelectedIndex = cartonIndex
                End If
                ' New items start with the box checked. Stored items follow IsSameAsRatioOne.
                SizeSameAsDefaultRatioCheckBox.Checked = If(.IsSameAsRatioOne OrElse .IsNew, True, False)

            End With

        End Sub


        ''' <summary>
        ''' A new item that was placed in its category's item collection is removed and unloaded so
        ''' it does not remain there after closing. The pane always agrees to close.
        ''' </summary>
        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

            Dim itemTmp As ItemEntity = _Item

            If itemTmp.IsNew Then
                'Remove the transient row from the collection.
                If itemTmp.Category.Items.Contains(itemTmp.Id) Then
                    itemTmp.Category.Items.Remove(itemTmp)
                    itemTmp.Unload(itemTmp.Id)
                End If
            End If

            Return True

        End Function

        ''' <summary>
        ''' Reloads a stored item only when close arguments are passed. A single Boolean False
        ''' argument also reloads every master carton ratio. The item's category is reloaded
        ''' whenever one is set.
        ''' </summary>
        Protected Overrides Function PostClosePaneInternal(ByVal ParamArray args() As System.Object) As Boolean
            If Not _Item Is Nothing AndAlso _
               Not _Item.IsNew AndAlso _
               args.Length > 0 Then
                _Item.Load(_Item.Id, True)
                ' Reload the Ratio collection.
                If args.Length = 1 AndAlso TypeOf args(0) Is Boolean AndAlso CType(args(0), Boolean) = False Then
                    For Each ratio As GenericEntity In _Item.MasterCartonRatios
                        ratio.Load(ratio.Id, True)
                    Next
                End If
                If Not IsEmpty(_Item.Category) Then
                    _Item.Category.Load(_Item.Category.Id, True)
                End If
            End If
            Return True
        End Function

#End Region

#Region "Private Fucntions for Item"

        ''' <summary>
        ''' Fills the lookup fields read by BindItemData. It binds nothing itself.
        ''' </summary>
        Private Sub LoadItemData()


            _ManufacturersList = _Owner.Manufacturers
            _Countries = CountryEntity.GetCountries()
            _WeightUnits = WeightUnitEntity.GetWeightUnits(_Owner)
            _LengthUnits = LengthUnitEntity.GetLengthUnits(_Owner)
            _PackageTypes = PackageTypeEntity.GetPackageTypes(_Owner)
            _ItemsDescriptions = _Owner.ItemsDescriptions

        End Sub

        Private Sub BindItemData()
            Dim manufacturerList As ManufacturerEntityCollection = _ManufacturersList
            ' Clearing the selection before swapping the data source avoids keeping an index from
            ' the previous list.
            ManufacturerComboBox.SelectedIndex = -1
            ManufacturerComboBox.DataSource = manufacturerList
            ManufacturerComboBox.DisplayMember = "Description"
            ManufacturerComboBox.ValueMember = "Id"
            If manufacturerList.Count = 0 Then
                ManufacturerComboBox.Text = EMPTYCOMBO_TEXT
            End If

            CountryOfOriginComboBox.DataSource = _Countries
            CountryOfOriginComboBox.DisplayMember = "Description"
            CountryOfOriginComboBox.ValueMember = "Id"


            ' An item with an Id of zero or more gets a read-only, greyed entry date. A negative
            ' Id leaves the date editable.
            If Item.Id >= 0 Then
                MaskedEditBoxEntryDate.ReadOnly = True
                MaskedEditBoxEntryDate.TabStop = False
                MaskedEditBoxEntryDate.BackColor = Color.FromArgb(241, 239, 226)
            Else
                MaskedEditBoxEntryDate.ReadOnly = False
                MaskedEditBoxEntryDate.TabStop = True
                MaskedEditBoxEntryDate.BackColor = Color.White

            End If

            MaskedEditBoxEntryDate.Value = Item.ItemCreationDate
            AssembledInComboBox.DataSource = _Countries
            AssembledInComboBox.DisplayMember = "Description"
            AssembledInComboBox.ValueMember = "Id"

            EditBoxUPCNumber.Text = Item.UpcNumber

            UiComboBoxStatus.DataSource = StatusType.VisibleStatuses
            UiComboBoxStatus.DisplayMember = "Description"
            UiComboBoxStatus.ValueMember = "Id"

            UiComboBoxStatus.Value = Item.Status.Id

            DisplayItemPicture(True)

            Dim wunitList As WeightUnitEntityCollection = _WeightUnits
            WeightUnitsComboBox.SelectedIndex = -1
            ' Unit and package lists are bound only when they have entries. Otherwise the combo
            ' keeps any earlier data source.
            If wunitList.Count > 0 Then
                WeightUnitsComboBox.DataSource = wunitList
                WeightUnitsComboBox.DisplayMember = "Name"
                WeightUnitsComboBox.ValueMember = "Id"
            End If

            Dim lengthList As LengthUnitEntityCollection = _LengthUnits

            UiComboBoxMeasurmentUnits.SelectedIndex = -1
            If lengthList.Count > 0 Then
                UiComboBoxMeasurmentUnits.DataSource = lengthList
                UiComboBoxMeasurmentUnits.DisplayMember = "Name"
                UiComboBoxMeasurmentUnits.ValueMember = "Id"
            End If

            Dim packageList As PackageTypeEntityCollection = _PackageTypes
            UiComboBoxPackageType.SelectedIndex = -1
            If packageList.Count > 0 Then
                UiComboBoxPackageType.DataSource = packageList
                UiComboBoxPackageType.DisplayMember = "Description"
                UiComboBoxPackageType.ValueMember = "Id"
            End If

            MainDescriptionComboBox.DataSource = _ItemsDescriptions
            MainDescriptionComboBox.DisplayMember = "Description"
            MainDescriptionComboBox.ValueMember = "Id"

            ' With no description set, the combo shows the empty text instead of selecting an
            ' entry.
            If Not IsNull(Item.ItemDescription) Then
                MainDescriptionComboBox.Value = Item.ItemDescription.Id
            Else
                MainDescriptionComboBox.Text = EMPTYCOMBO_TEXT
            End If

        End Sub


        ''' <summary>
        ''' Adds the first element, then each element whose Description differs from the element
        ''' just before it, so only adjacent repeats are dropped: A, A, B, A becomes A, B, A. Every
        ''' element must be a StringValueType, and an empty list throws at arr(0).
        ''' </summary>
        Private Sub CopySkippingRepeatedDescriptions(ByVal arr As ArrayList, ByVal noRepitArr As ArrayList)
            Dim i As Integer = 0
            noRepitArr.Add(arr(0))
            For i = 1 To arr.Count - 1
                Dim itemVT As StringValueType = CType(arr(i), StringValueType)
                Dim itemVT2 As StringValueType = CType(arr(i - 1), StringValueType)
                If itemVT.Description <> itemVT2.Description Then
                    noRepitArr.Add(arr(i))
                End If
            Next
        End Sub

        Private Sub EditItemData()
            Dim strAtt As String
            strAtt = EditBoxUPCNumber.Text
        End Sub


        ''' <summary>
        ''' When the item has no ratios, _MasterCartons keeps its previous value.
        ''' </summary>
        Private Sub LoadMasterCartonDataGrid()
            If Not Basic.IsEmpty(Item.MasterCartonRatios) Then
                _MasterCartons = Item.MasterCartonRatios
            End If
        End Sub

        ''' <summary>
        ''' An empty carton collection leaves the grid's current data source untouched.
        ''' </summary>
        Private Sub BindMasterCartonDataGrid()
            If Not Basic.IsEmpty(_MasterCartons) Then
                ItemRatioDataGrid.DataSource = _MasterCartons
            End If
        End Sub

#End Region

    End Class
End Namespace
