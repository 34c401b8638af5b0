' Fills the filter controls and price boxes of a report pane, then copies the user's choices into
' report parameters. Loading resets the filter flags and delivery options. RetrieveDataInternal
' then collects the owner's lookup lists into fields, and BindDataInternal later binds those
' fields to combos, each headed by a "* All ... *" entry. Report output follows the same
' retrieve-then-bind split, with the viewer passed in the argument array. The combo helpers keep
' the item, manufacturer and location selections consistent with each other.
Imports System.Data

Imports Obtavo.BusinessLogic.ReportsData
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms.Panes
Imports Obtavo.WinControls

Imports Obtavo.BusinessLogic.AppEnums
Imports Obtavo.Windows.Helpers
Imports System.Windows.Forms
Imports Obtavo.Windows.Forms.Components
Imports Obtavo.Windows.Forms

Namespace Forms.Panes

    Partial Public Class InventoryReportMonthlyVolumePane
        Inherits GenericPane



#Region "Load Data Handling"

        ''' <summary>
        ''' _IsPostBack stays True only while InitFiltersData rebuilds the filter table, and both
        ''' selection flags start False. BindDataInternal later sets _IsDatesRangeSelected back to
        ''' True once the combos are bound.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True
            _Owner = AppUser.CurrentOwner
            _DeliveryOptions.InitDeliveryOptions(REPORT_NAME)
            _IsPostBack = True

            Call InitFiltersData()
            _IsDatesRangeSelected = False

            Dim errors1 As New ArrayList

            _IsPostBack = False

            _ComboPerDefinedClicked = False

        End Sub

        ''' <summary>
        ''' A stored value of -1 means no price is set, so the box shows the default text instead.
        ''' For Price that is DEFAULT_PRICE, and for the other three boxes it is empty. Any other
        ''' value is shown as its decimal text.
        ''' </summary>
        Private Sub CheckPricesDataToLoad(ByVal combo As Janus.Windows.GridEX.EditControls.EditBox, ByVal dbData As Decimal, ByVal defaultData As String)
            If dbData = -1 Then
                combo.Text = defaultData
            Else
                combo.Text = dbData
            End If
        End Sub

        ''' <summary>
        ''' The box text is copied back only when the main error box holds no messages; otherwise
        ''' the ByRef target keeps its earlier value.
        ''' </summary>
        Private Sub CheckPricesDataToSave(ByVal combo As Janus.Windows.GridEX.EditControls.EditBox, ByRef data As Decimal)
            If MainErrorBox.Messages.Count = 0 Then
                data = AsDecimal(combo.Text)
            End If
        End Sub

        ''' <summary>
        ''' Loads the price record for the given id and shows its four values, with Price as the
        ''' only box given a non-empty default.
        ''' </summary>
        Private Sub LoadPriceData(ByVal id As Integer)
            _PricesData.Load(id)

            CheckPricesDataToLoad(Me.PriceEditBox, _PricesData.Price, DEFAULT_PRICE)
            CheckPricesDataToLoad(Me.MaxPriceEditBox, _PricesData.ChargeMaximum, String.Empty)
            CheckPricesDataToLoad(Me.MinPriceEditBox, _PricesData.ChargeMinimum, String.Empty)
            CheckPricesDataToLoad(Me.DiscountEditBox, _PricesData.Discount, String.Empty)
        End Sub

        Private Sub SavePricesData()
            CheckPricesDataToSave(Me.PriceEditBox, _PricesData.Price)
            CheckPricesDataToSave(Me.MaxPriceEditBox, _PricesData.ChargeMaximum)
            CheckPricesDataToSave(Me.MinPriceEditBox, _PricesData.ChargeMinimum)
            CheckPricesDataToSave(Me.DiscountEditBox, _PricesData.Discount)
            ' Update runs even when validation errors blocked every copy, so it then writes the
            ' values that were already loaded.
            _PricesData.Update()
        End Sub

        ''' <summary>
        ''' Runs as the retrieval half of the asynchronous load, since LoadPaneInternal sets
        ''' IsAsyncMethod. It only fills the list fields, and BindDataInternal later reads them to
        ''' build the combos.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            With _Owner
                _Manufacturers = .Manufacturers
                _PakageTypes = PackageTypeEntity.GetPackageTypes(_Owner).Select(Nothing)

                _Colors = ColorEntity.GetColors.Select(Nothing)

                _Conditions = WorkOrderEntryConditionType.GetWorkOrderEntryConditionTypes.Clone
                _Ratios = RatioEntity.GetWorkOrderEntryRatioTypes(_Owner).Clone

                _Items = _Owner.Items.Select(Nothing)

                _Locations = _Owner.Warehouses.Select(Nothing)

                _Dates = DateRangeEntity.GetDateRanges(_Owner).Select(Nothing)
            End With

        End Sub

        ''' <summary>
        ''' Each combo gets a placeholder entry at index 0, which is also selected, so every filter
        ''' starts as "all". Only the items combo is initialised with view state "1". After the
        ''' dates and prices are shown, the pane is validated and marked as modified.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            With _Owner
                SetDefaultValueInCombo(New ItemEntity(_Owner), Me.ItemsMultiColumnCombo, _Items, "All Items", 0, 0, CStr(1))
                SetDefaultValueInCombo(New ManufacturerEntity(_Owner), Me.ManufacturerComboBox, _Manufacturers, "All Manufacturers", 0, 0, CStr(0))
                SetDefaultValueInCombo(New PackageTypeEntity(_Owner), Me.PackageTypeComboBox, _PakageTypes, "All Packages", 0, 0, CStr(0))
                SetDefaultValueInCombo(New RatioEntity(_Owner), Me.RatioComboBox, _Ratios, "All Ratio", 0, 0, CStr(0))
                SetDefaultValueInCombo(New ColorEntity, Me.ColorComboBox, _Colors, "All Colors", 0, 0, CStr(0))
                SetDefaultValueInCombo(New WorkOrderEntryConditionType(0), Me.ConditionTypeComboBox, _Conditions, "All Conditions", 0, 0, CStr(0))
                SetDefaultValueInCombo(New WarehouseEntity, Me.LocationComboBox, _Locations, "All Locations", 0, 0, CStr(0))
                _IsDatesRangeSelected = True

                Me.StartDateCalendarCombo.Value = _ReportStartDate
                Me.EndDateCalendarCombo.Value = _ReportEndDate

                ' .Id is the current owner's id, so the price boxes show that owner's price
                ' record.
                LoadPriceData(.Id)

            End With

            ValidatePane(Me.MainErrorTextBoxValidator)

            Me.IsModified = True
            _ComboObjectSelection = ComboObjectSelection.Any

        End Sub

#End Region

#Region "Get ReportData"

        ''' <summary>
        ''' args(0) must be the ReportViewer and args(1) the ReportTypeEntity. ReportResultView is
        ''' hooked to the viewer's Disposed event before the report is built, so it runs whenever
        ''' the viewer is disposed.
        ''' </summary>
        Protected Overrides Sub RetrieveReportDataInternal(ByVal args() As Object)
            Dim _reportViewer As ReportViewer = args(0)
            Dim _reportTypeEntity As ReportTypeEntity = args(1)
            AddHandler _reportViewer.Disposed, AddressOf Me.ReportResultView

            Call ReportDataViewer(_reportViewer, _reportTypeEntity)

        End Sub

        Protected Overrides Sub BindReportData(ByVal i As IAsyncResult)
            _IAsyncResult = i

            ' The viewer is read from AsyncState(3), which must be an object array whose first
            ' element is the viewer.
            Dim _reportViewer As ReportViewer = CType(_IAsyncResult.AsyncState(3), Object())(0)

            AppForm.SuspendProgressBar()

            _reportViewer.SetReportDataSource()

        End Sub

        ''' <summary>
        ''' Email path: it expects the viewer in args(0), and its bind counterpart
        ''' BindDataBySendEmail does nothing.
        ''' </summary>
        Private Sub RetriveDataBySendEmail(ByVal args() As Object)
            Dim _reportViewer As ReportViewer = args(0)
            SendReportByEmail(_reportViewer)

        End Sub

        Private Sub BindDataBySendEmail(ByVal i As IAsyncResult)
        End Sub

#End Region

#Region "Manipulate Combos"

        ''' <summary>
        ''' Rebinds the location combo to the selected item's root locations, with an "* All
        ''' Locations *" entry inserted first if no entry of that name is already present.
        ''' </summary>
        Private Sub LoadDefaultLocations()
            Dim _itemEntity As ItemEntity = Me.ItemsMultiColumnCombo.SelectedItem
            Dim _allLocationEntity As New LocationEntity
            _allLocationEntity.Name = "* All Locations *"

            Dim _locations = _itemEntity.RootLocations
            If Not _locations.Contains(_allLocationEntity.Name) Then
                _locations.Insert(0, _allLocationEntity)
            End If

            Me.LocationComboBox.DataSource = _locations
            Me.LocationComboBox.DisplayMember = "Name"
            Me.LocationComboBox.ValueMember = "Id"
            Me.LocationComboBox.SelectedIndex = SELECTED_INDEX


            ' The item filter counts as active only when something other than the placeholder is
            ' selected.
            If Me.ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX Then
                _FilterTable(FILTER_ITEM) = False
            Else
                _FilterTable(FILTER_ITEM) = True
            End If
        End Sub

        ''' <summary>
        ''' Selecting a specific item locks the manufacturer combo to that item's manufacturer,
        ''' found by name. Selecting the placeholder unlocks it and resets it to "all".
        ''' </summary>
        Private Sub LoadManufacturerPerItem()
            If Me.ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX Then
                Me.ManufacturerComboBox.SelectedIndex = SELECTED_INDEX
                Me.ManufacturerComboBox.Enabled = True

            Else
                Dim _itemEntity = CType(Me.ItemsMultiColumnCombo.SelectedItem, ItemEntity)

                Dim counter As Integer = 0
                ' counter ends as the index of the first row whose manufacturer name matches. If
                ' no row matches, it equals the row count.
                For Each row As Janus.Windows.GridEX.GridEXRow In CType(Me.ManufacturerComboBox.DropDownList, Janus.Windows.GridEX.GridEX).GetRows
                    If _itemEntity.Manufacturer.Name.Equals(CType(row.DataRow, ManufacturerEntity).Name) Then
                        Exit For
                    End If

                    counter += 1

                Next

                Me.ManufacturerComboBox.SelectedIndex = counter
                Me.ManufacturerComboBox.Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds the item list for the chosen manufacturer, or restores the full list when the
        ''' "all" entry is chosen. The list is then rebound with its placeholder and the selection
        ''' is reset.
        ''' </summary>
        Private Sub LoadItemsPerManufacturer()

            If Me.ManufacturerComboBox.SelectedIndex > SELECTED_INDEX Then

                _Items = _Owner.Items.Select(Nothing)

                Dim i As Integer = 0
                Dim manufacturer = CType(Me.ManufacturerComboBox.SelectedObject, ManufacturerEntity)
                ' i only advances when an item is kept, because RemoveAt shifts the next item into
                ' slot i. Example: [A(m1), B(m2), C(m1)] filtered by m1 keeps A (i=1), removes B
                ' so C moves to slot 1, keeps C (i=2), and the loop stops.
                While i < _Items.Count
                    If Not _Items(i).Manufacturer.Equals(manufacturer) Then
                        _Items.RemoveAt(i)
                    Else
                        i += 1
                    End If
                End While

            ElseIf Not IsEmpty(_Items) Then
                If Me.ManufacturerComboBox.SelectedIndex = SELECTED_INDEX Then
                    _Items = _Owner.Items.Select(Nothing)
                End If

            End If

            SetDefaultValueInCombo(New ItemEntity(_Owner), Me.ItemsMultiColumnCombo, _Items, _
                                  "All Items", 0, 0, CStr(1))

            Me.ItemsMultiColumnCombo.DataSource = _Items
            Me.ItemsMultiColumnCombo.SelectedIndex = SELECTED_INDEX

        End Sub

#End Region

        ''' <summary>
        ''' Sets the pane title as a side effect and returns a fixed task key, whatever loadArgs
        ''' holds.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Me.Title = REPORT_NAME

            Return "MONTHLY_VOLUME_REPORTS_OPTIONS"
        End Function



        ''' <summary>
        ''' When nothing beyond the placeholder is selected, the caller's value is passed unchanged.
        ''' Otherwise a MultiColumnCombo supplies the selected Name for "RatioType" and the selected
        ''' Id for any other filter, while other controls supply SelectedItem.Value. Nothing is set
        ''' when filter is empty.
        ''' </summary>
        Private Sub SetFilterValue(ByVal filterName As String, ByVal filter As Object, ByVal value As Object, ByVal _reportTypeEntity As ReportTypeEntity)
            If Not IsEmpty(filter) Then
                If filter.SelectedIndex > SELECTED_INDEX Then
                    If TypeOf filter Is Janus.Windows.GridEX.EditControls.MultiColumnCombo Then
                        If filterName = "RatioType" Then
                            value = filter.SelectedItem.Name
                        Else
                            value = filter.SelectedItem.Id
                        End If
                    Else
                        value = filter.SelectedItem.Value
                    End If
                End If

                _reportTypeEntity.SetParameterValue(filterName, value)

            End If
        End Sub

        ''' <summary>
        ''' The placeholder selection sends Nothing as the parameter value. A real selection sends
        ''' the Id of the selected entry's root location.
        ''' </summary>
        Private Sub SetLocationFilter(ByVal filterName As String, ByVal filter As Object, ByVal _reportTypeEntity As ReportTypeEntity)
            If Not IsEmpty(filter) Then
                Dim value As Object = Nothing
                If filter.SelectedIndex > SELECTED_INDEX Then
                    value = filter.SelectedItem.RootLocation.Id
                End If

                _reportTypeEntity.SetParameterValue(filterName, value)
            End If
        End Sub


        ''' <summary>
        ''' comboItems becomes a new entity loaded with id -1 and renamed "* text *", and it is
        ''' inserted only when the list does not already contain that text. This keeps repeated
        ''' binds from adding a second placeholder. Callers pass 0 for both indexes, so the
        ''' placeholder sits first and is selected.
        ''' </summary>
        Private Sub SetDefaultValueInCombo(ByVal comboItems As Object, ByVal combo As Object, _
       ByVal itemsList As Object, ByVal strInCombo As String, ByVal insertedIndex As Integer, _
       ByVal selectedIndex As Integer, ByVal comboViewState As String)

            InitMultiColumnCombo(combo, comboViewState)
            comboItems.Load(-1, DataAwareManager.LoadState.NewItem)

            If Not itemsList.Contains("* " + strInCombo + " *") Then
                comboItems.Name = "* " + strInCombo + " *"
                itemsList.Insert(insertedIndex, comboItems)
            End If
            combo.DisplayMember = "name"
            combo.ValueMember = "Id"
            combo.DataSource = itemsList
            combo.SelectedIndex = selectedIndex
        End Sub



        ''' <summary>
        ''' Builds a new table on every load, with only the date filter starting active.
        ''' Hashtable.Add throws if two of these keys are equal.
        ''' </summary>
        Private Sub InitFiltersData()
            _FilterTable = New Hashtable(12) ' for 12 filters
            _FilterTable.Add(FILTER_COLOR, False)
            _FilterTable.Add(FILTER_CONDITION, False)
            _FilterTable.Add(FILTER_DATE, True)
            _FilterTable.Add(FILTER_ITEM, False)
            _FilterTable.Add(FILTER_LOCATION, False)
            _FilterTable.Add(FILTER_MANUFACTURER, False)
            _FilterTable.Add(FILTER_PACKAGETYPE, False)
            _FilterTable.Add(FILTER_RATIO, False)
            _FilterTable.Add(FILTER_PRICE, False)
            _FilterTable.Add(FILTER_MIN_CHARGE, False)
            _FilterTable.Add(FILTER_MAX_CHARGE, False)
            _FilterTable.Add(FILTER_DISCOUNT, False)

        End Sub

    End Class
End Namespace
