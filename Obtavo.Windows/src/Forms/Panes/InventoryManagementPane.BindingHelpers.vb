' Fills and synchronises the controls of the inventory item pane: price list grids and currency,
' the quantity-by-location grid, the activity grid with a running balance, the item picture, the
' item size totals and the values of the item's one-ratio carton. Most methods share pane state
' rather than passing values. `_Item` and `_OneRatioCarton` are read and written across methods.
' `GetItemsBalance` stores `_AllLocationsId`, which `RetrieveItemActivityData` then passes to
' `GetItemActivity`, so the balance must be read first. Loading and binding come in pairs:
' `LoadActivity` fills `_ActivityDateRange` before `BindActivity`,
' `LoadItemQuantityAndLocationsGrid` fills `_InventoryQuantity` before its handler binds it, and
' `RetrieveItemActivityData` fills `_woColl` before `BindItemActivityData` shows it. Pictures go
' through a local folder, where `SetItemPicture` copies or `DisplayItemPicture` downloads a file
' and `LoadPictureChanges` reads it back.
Option Explicit On

Imports Obtavo.Common
Imports Obtavo.Common.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Obtavo.Windows.Forms
Imports Janus.Windows
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX

Namespace Forms.Panes
    Partial Public Class InventoryManagementPane
        Inherits GenericPane

        ''' <summary>
        ''' Does nothing unless `_FinancialEnabled`. For a saved item it copies the `RatioPrice` of
        ''' the generic sell and buy prices into the edit boxes, mirrors them into `_OneRatioCarton`
        ''' when the same-as-default-ratio box is ticked, and selects the item's currency. For a new
        ''' or missing item it selects the owner's default currency.
        ''' </summary>
        Private Sub BindPricingGrids()
            If Me._FinancialEnabled Then
                ' If item is not loaded or if the Price Lists tab is not visible, then don't proceed
                ' to set the data sources for the grids and skip this part. This part can only be performed if the item is loaded
                If Me.PriceListTabPage.TabVisible = True Then
                    Me.PriceListBuyGrid.DataSource = Me._Item.BuyPriceLists
                    Me.PriceListSellDataGrid.DataSource = Me._Item.SellPriceLists
                End If

                ' Load the Currency combo box
                Dim lCurrencies As CurrencyEntityCollection = CurrencyEntity.GetCurrencies
                ' Currencies are bound only when at least one exists; with none, the combo keeps
                ' whatever data source it already had.
                If lCurrencies.Count > 0 Then
                    Me.GenericCurrencyComboBox.DataSource = lCurrencies
                    Me.GenericCurrencyComboBox.DisplayMember = "Name"
                    Me.GenericCurrencyComboBox.ValueMember = "Id"
                    ' Clearing the selection leaves the combo empty until one of the `Value`
                    ' assignments below picks the item's or the default currency.
                    Me.GenericCurrencyComboBox.SelectedIndex = -1
                End If

                If Not Basic.IsNull(Me.Item) AndAlso Not Me.Item.IsNew Then
                    ' If the item is not a new record (not in a add mode), then load the grids.

                    Dim lGenericCurrency As CurrencyEntity = Me._Item.GenericCurrency
                    Dim lSellPrice As PriceEntity = Me._Item.GenericSellPrice
                    Dim lBuyPrice As PriceEntity = Me._Item.GenericBuyPrice
                    Dim lSize As Boolean
                    ' Read once, so both price branches below agree on whether the carton receives
                    ' the prices.
                    lSize = Me.SizeSameAsDefaultRatioCheckBox.Checked()

                    'Sets the Sell Price, Buy Price, and Currency for the Item.
                    If Not Basic.IsNull(lSellPrice) Then
                        ' The edit boxes show `RatioPrice`, the same value that `OneRatioValues`
                        ' later copies back into the carton's price objects.
                        Me.GenericSellPriceNumericEditBox.Value = lSellPrice.RatioPrice
                        If lSize = True Then
                            ' If the Same as Default Ratio was selected Save the values For the Carton Size and
                            ' The Ratio
                            Me._OneRatioCarton.GenericSellPriceValue = lSellPrice.RatioPrice
                        End If
                    End If

                    If Not Basic.IsNull(lBuyPrice) Then
                        Me.GenericBuyPriceNumericEditBox.Value = lBuyPrice.RatioPrice
                        If lSize = True Then
                            ' If the Same as Default Ratio was selected Save the values For the Carton Size and
                            ' The Ratio
                            Me._OneRatioCarton.GenericBuyPriceValue = lBuyPrice.RatioPrice
                        End If
                    End If


                    ' If there is a Currency set the combo box to that currency.  Otherwise Make the default
                    ' the Generic Currency Value
                    If Not Basic.IsNull(lGenericCurrency) AndAlso Not lGenericCurrency.IsNew Then
                        ' A currency that is still `IsNew` counts as no currency, so the else
                        ' branch replaces it. Binding therefore changes the item's
                        ' `GenericCurrency` as a side effect.
                        Me.GenericCurrencyComboBox.Value = lGenericCurrency.Id
                    Else
                        Me.GenericCurrencyComboBox.Value = Me._Owner.DefaultCurrency.Id
                        Me._Item.GenericCurrency = Me._Owner.DefaultCurrency
                    End If

                Else
                    ' A new item always starts with the owner's default currency.
                    If Not Basic.IsNull(Me._Item) Then Me._Item.GenericCurrency = Me._Owner.DefaultCurrency
                    ' This branch covers both a Nothing `_Item` and a new one. When `_Item` is
                    ' Nothing, only the combo is set.
                    Me.GenericCurrencyComboBox.Value = Me._Owner.DefaultCurrency.Id
                End If
            End If
        End Sub

        ''' <summary>
        ''' `args` is not read. The result is kept in `_InventoryQuantity`, which the handler reads
        ''' through the `InventoryQuantity` property.
        ''' </summary>
        Private Sub LoadItemQuantityAndLocationsGrid(ByVal args() As Object)
            Me._InventoryQuantity = Me._Owner.GetInventoryQuantitiesByItem(Me._Item)
        End Sub

        ''' <summary>
        ''' Completion callback that ignores `i` and passes the binding handler to `MyBase.Invoke`
        ''' instead of calling it directly.
        ''' </summary>
        Private Sub BindItemQuantityAndLocationsGrid(ByVal i As IAsyncResult)
            Dim d As New BindItemQuantityAndLocationsGridDelegate(AddressOf BindItemQuantityAndLocationsGridHandler)
            MyBase.Invoke(d)
        End Sub
        ''' <summary>
        ''' Re-enables the edit tab and binds the quantities only when the collection has entries.
        ''' With an empty result, the grid keeps its previous data source.
        ''' </summary>
        Public Sub BindItemQuantityAndLocationsGridHandler()
            Me.UiTabInventoryEdit.Enabled = True
            If Me.InventoryQuantity.Count > 0 Then
                Me.ItemQuantityAndLocations.DataSource = Me.InventoryQuantity
                Dim ratio As PackageTypeEntity = CType(Me.InventoryQuantity(0), InventoryQuantity).RatioPackageType
            End If

            ' The empty message follows the grid's `RowCount` after binding, not the collection's
            ' count.
            If Me.ItemQuantityAndLocations.RowCount <= 0 Then
                Me.ItemQuantityAndLocations.EmptyMessage = GRID_EMPTY_MESSAGE
            Else
                Me.ItemQuantityAndLocations.EmptyMessage = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A negative combo value selects every root location, joined by commas: Ids 3, 7 and 9
        ''' give "3,7,9" after the trailing comma is cut. Otherwise the single selected value is
        ''' used. The result is stored in `_AllLocationsId` for the activity query and used here for
        ''' the total quantity over the activity date range.
        ''' </summary>
        Private Function GetItemsBalance() As Int32
            If Me.ActivityLocationsComboBox.Value < 0 Then
                Dim lLocationsId As String = ""
                For Each lLocation As LocationEntity In Me.Item.RootLocations
                    lLocationsId &= lLocation.Id & ","
                Next
                ' With no root locations the string stays empty and is passed on as such.
                If lLocationsId.Length > 0 Then
                    lLocationsId = lLocationsId.Substring(0, lLocationsId.Length - 1)
                End If
                Me._AllLocationsId = lLocationsId
            Else
                ' The combo value is stored in a String field, so one location Id takes the same
                ' form as the joined list above.
                Me._AllLocationsId = Me.ActivityLocationsComboBox.Value
            End If
            Return Me._Item.GetCurrentTotalQuantity(Me._ActivityStartDate, Me._ActivityEndDate, Me._AllLocationsId)
        End Function

        ''' <summary>
        ''' An empty path clears `PicPath`. Otherwise the file is copied under its own name into
        ''' `_TemporaryPath`, and `PicPath` keeps only the part from the last backslash on. For
        ''' example, "C:\pics\box.jpg" becomes "\box.jpg".
        ''' </summary>
        Private Sub SetItemPicture(ByVal path As String)

            Dim lPath As String = path
            Dim lAborted As Boolean = Basic.IsEmpty(lPath)

            If lAborted Then
                Me.Item.PicPath = Nothing
            Else
                ' Any older copy with the same name is deleted before copying over it.
                If System.IO.File.Exists(Me._TemporaryPath & lPath.Substring(lPath.LastIndexOf("\"))) Then
                    System.IO.File.Delete(Me._TemporaryPath & lPath.Substring(lPath.LastIndexOf("\")))
                End If
                System.IO.File.Copy(lPath, Me._TemporaryPath & lPath.Substring(lPath.LastIndexOf("\")), True)
                ' The leading backslash stays in `PicPath`, so folder paths are joined to it
                ' without adding a separator.
                Me.Item.PicPath = lPath.Substring(lPath.LastIndexOf("\"))
            End If
            ' False takes the branch that shows the local file without downloading.
            Me.DisplayItemPicture(False)
        End Sub

        ''' <summary>
        ''' With `isLoad` True on a loaded item, it downloads the file from the owner-and-item
        ''' folder on the server, writes it under the TEMP folder and shows it. With `isLoad` False
        ''' and the state -1 or Load, it only shows TEMP plus `PicPath`. Any other combination does
        ''' nothing.
        ''' </summary>
        Private Sub DisplayItemPicture(ByVal isLoad As Boolean)
            If (isLoad And Me._Item.State = DataAwareManager.LoadState.Load) Then
                Dim localPicturesPath As String = Environment.GetEnvironmentVariable("TEMP") & Me._Item.PicPath
                Dim serverPicturesFolder As String = Me._Item.Owner.Id.ToString & "\" & Me._Item.Id.ToString & "\"
                Dim fileName As String = localPicturesPath.Substring(localPicturesPath.LastIndexOf("\") + 1)
                ' Load the picture from the server
                Dim lResult() As Object = GenericEntity.LoadFileFromServer(serverPicturesFolder & fileName)
                ' An empty server result leaves the current picture untouched.
                If Basic.IsEmpty(lResult) Then Exit Sub
                ' Save the picture in the client drive to be read by the PictureBox in the next step
                Dim lFile As System.IO.FileStream = Nothing
                Try
                    lFile = New System.IO.FileStream(localPicturesPath, System.IO.FileMode.Create)
                    ' The three result elements are passed as the buffer, offset and count of
                    ' `Write`.
                    lFile.Write(CType(lResult(0), Byte()), CType(lResult(1), Int32), CType(lResult(2), Int32))
                    lFile.Flush()
                Catch ex As Exception

                Finally
                    ' Closing here releases the file before `LoadPictureChanges` opens it again.
                    If Not lFile Is Nothing Then lFile.Close()
                End Try
                ' Also reached when the write failed; `LoadPictureChanges` then falls back to its
                ' default image.
                LoadPictureChanges(localPicturesPath)
            ElseIf (Not isLoad And Me._Item.State = -1) Or (Not isLoad And Me._Item.State = DataAwareManager.LoadState.Load) Then
                ' In this case, it is called from SetItemPicture. This happens when the a new picture is set to the Item.
                LoadPictureChanges(Environment.GetEnvironmentVariable("TEMP") & Me._Item.PicPath)
            End If
        End Sub

        ''' <summary>
        ''' Must run before `BindActivity`, which binds the ranges fetched here for the current
        ''' owner.
        ''' </summary>
        Private Sub LoadActivity()
            Me._ActivityDateRange = DateRangeEntity.GetDateRanges(Me.AppUser.CurrentOwner)
        End Sub

        ''' <summary>
        ''' Resets the activity filter to "All Dates", from `MINIMUM_DATE` to now, with both
        ''' calendars disabled, then asks for new grid data. `_ActivityLoaded` stays False during
        ''' the reset and becomes True only after the refresh has been requested.
        ''' </summary>
        Private Sub BindActivity()
            Me._ActivityLoaded = False
            Me.ActivityPreDefinedDatesComboBox.DataSource = Me._ActivityDateRange
            Me.ActivityPreDefinedDatesComboBox.Text = "All Dates"
            Me._ActivityStartDate = MINIMUM_DATE
            Me._ActivityEndDate = DateTime.Now
            Me.ActivityStartDateCalendarCombo.Value = Me._ActivityStartDate
            Me.ActivityEndDateCalendarCombo.Value = Me._ActivityEndDate
            Me.ActivityStartDateCalendarCombo.Enabled = False
            Me.ActivityEndDateCalendarCombo.Enabled = False

            Me.UpdateActivityGridData()
            Me._ActivityLoaded = True
        End Sub

        Private Sub LoadActivityLocations()
        End Sub

        ''' <summary>
        ''' Puts a placeholder entry named "* All Locations *" at index 0 of the item's root
        ''' locations, unless `Contains` already finds that name, so repeated calls add it once.
        ''' `RetrieveItemActivityData` treats `_SelectedLocationIndex` 0, this entry, differently
        ''' from real locations.
        ''' </summary>
        Private Sub UpdateLocations()
            Dim lAllLocation As New LocationEntity
            lAllLocation.Name = "* All Locations *"
            Dim lLocationCollection As LocationEntityCollection = Me.Item.RootLocations
            If Not lLocationCollection.Contains(lAllLocation.Name) Then lLocationCollection.Insert(0, lAllLocation)
            Me.ActivityLocationsComboBox.DataSource = lLocationCollection
            Me.ActivityLocationsComboBox.DisplayMember = "Name"
            Me.ActivityLocationsComboBox.ValueMember = "Id"
            Me.ActivityLocationsComboBox.SelectedIndex = Me._SelectedLocationIndex
        End Sub

        ''' <summary>
        ''' Disables the edit tab while data is fetched; `BindItemActivityData` and the quantity
        ''' handler enable it again. Nothing happens when there is no item.
        ''' </summary>
        Private Sub UpdateActivityGridData()
            If Not Basic.IsEmpty(Me._Item) Then
                Me.UiTabInventoryEdit.Enabled = False
                Me.RetrieveDataForItemActivity()
            End If
        End Sub


        ''' <summary>
        ''' Re-enables the tab and binds `_woColl` only for a saved item, then picks the empty
        ''' message from the grid's row count.
        ''' </summary>
        Protected Overrides Sub BindItemActivityData(ByVal i As IAsyncResult)
            Me.UiTabInventoryEdit.Enabled = True
            Dim wo As ItemEntity = Me._Item
            If Not Basic.IsEmpty(Me._Item) AndAlso Not wo.IsNew Then
                ' Format the data grid
                Me.ActivityDataGrid.DataSource = Me._woColl
            End If

            If Me.ActivityDataGrid.RowCount <= 0 Then
                Me.ActivityDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            Else
                Me.ActivityDataGrid.EmptyMessage = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Starts from the current total quantity, fetches the activity and gives each entry the
        ''' running balance before its own quantity is applied. Only the first entry is flagged
        ''' `ActivityTopEntry`. `_TotalBalance` keeps the starting total.
        ''' </summary>
        Protected Overrides Sub RetrieveItemActivityData(ByVal args() As Object)

            Dim wo As ItemEntity = Me._Item
            If Not Basic.IsEmpty(Me._Item) AndAlso Not wo.IsNew Then
                Me.ActivityDataGrid.Refresh()
                Me._Balance = Me.GetItemsBalance
                Me._woColl = Me._Item.GetItemActivity(Me._ActivityStartDate, Me._ActivityEndDate, Me._AllLocationsId)
                Me._TotalBalance = Me._Balance

                Dim lTopEntry As Boolean = True
                Dim lWorkOrder As WorkOrderEntryEntity = Nothing

                ' An empty collection gives -1 here, so the loop never runs.
                Dim lLastIndex As Integer = Me._woColl.Count - 1
                Dim counter As Integer = 0
                Dim move As Boolean = False

                While counter <= lLastIndex

                    lWorkOrder = Me._woColl(counter)

                    If lTopEntry Then
                        lWorkOrder.ActivityTopEntry = lTopEntry
                        lTopEntry = Not lTopEntry
                    End If
                    'Rem due to issues in SQL this loop must now error check a work Orders location
                    lWorkOrder.Balance = Me._Balance

                    ' With "All Locations" selected, entries of `WOType` 3 or 4 show the balance
                    ' but do not change it. Others subtract when Out and add when In. For example,
                    ' 100 with Out 10 then In 5 shows 100 and 90, ending at 95. A negative index
                    ' changes no balance at all.
                    If Me._SelectedLocationIndex = 0 AndAlso
                       (lWorkOrder.WOType.Id <> 4 AndAlso
                         lWorkOrder.WOType.Id <> 3) Then

                        If lWorkOrder.EntryDirection = WorkOrderEntryEntity.Direction.Out Then
                            Me._Balance = Me._Balance - CInt(lWorkOrder.ActualItemQuantity)
                        Else
                            Me._Balance = Me._Balance + CInt(lWorkOrder.ActualItemQuantity)
                        End If

                    ElseIf Me._SelectedLocationIndex > 0 Then
                        ' For one location, an Out entry of type 3 or 4 followed at once by an In
                        ' entry of the same type is treated as a pair. Both show the same balance,
                        ' the balance is unchanged, and both are skipped. For example, 50 with
                        ' type 3 Out 4, type 3 In 4, then type 1 Out 6 shows 50, 50 and 50, ending
                        ' at 44.
                        If (lWorkOrder.WOType.Id = 3 AndAlso
                            counter + 1 < Me._woColl.Count AndAlso
                            Me._woColl(counter + 1).WOType.Id = 3 AndAlso
                            lWorkOrder.EntryDirection = WorkOrderEntryEntity.Direction.Out AndAlso
                            Me._woColl(counter + 1).EntryDirection = WorkOrderEntryEntity.Direction.In) _
                        OrElse
                           (lWorkOrder.WOType.Id = 4 AndAlso
                            counter + 1 < Me._woColl.Count AndAlso
                            Me._woColl(counter + 1).WOType.Id = 4 AndAlso
                            lWorkOrder.EntryDirection = WorkOrderEntryEntity.Direction.Out AndAlso
                            Me._woColl(counter + 1).EntryDirection = WorkOrderEntryEntity.Direction.In) Then

                            Me._woColl(counter + 1).Balance = Me._Balance
                            counter += 2
                            move = True
                        ElseIf lWorkOrder.EntryDirection = WorkOrderEntryEntity.Direction.Out Then
                            Me._Balance = Me._Balance - CInt(lWorkOrder.ActualItemQuantity)
                        Else
                            Me._Balance = Me._Balance + CInt(lWorkOrder.ActualItemQuantity)
                        End If
                    End If
                    ' `move` is set only by the pair branch, which already advanced `counter` by
                    ' 2, so it is cleared here for the next entry.
                    If Not move Then
                        counter = counter + 1
                    Else
                        move = False
                    End If


                End While


            End If
        End Sub

        ''' <summary>
        ''' Skipped while `IsInitializing`. It marks the total as computed rather than user-defined,
        ''' multiplies the three dimensions, and divides by 1728 for the second box: 12 x 12 x 12 =
        ''' 1728 shows 1728 and 1.
        ''' </summary>
        Private Sub CalculateTotalItemSize()
            If Not Me.IsInitializing Then
                Me._TotalItemSizeIsUserDefined = False
                Dim lTotalSize As Decimal
                lTotalSize = Me.HeightNumericEditBox.Value * Me.WidthNumericEditBox.Value * Me.DepthNumericEditBox.Value
                Me.TotalItemSizeCUInNumEditBox.Value = lTotalSize
                Me.TotalSizeCFEditBox.Value = lTotalSize / 1728
            End If
        End Sub

        ''' <summary>
        ''' Uploads the local picture copy to the owner-and-item folder. It returns False after
        ''' showing a permission warning when the upload throws, and True when there is no picture
        ''' or the upload succeeds.
        ''' </summary>
        Private Function SetFullPicPath() As Boolean

            If Not Basic.IsEmpty(Me._Item.PicPath) Then

                Dim serverPicturesFolder As String = Me._Item.Owner.Id.ToString & "\" & Me._Item.Id.ToString
                Try
                    GenericEntity.SaveFileOnServer(Me._TemporaryPath & Me._Item.PicPath, serverPicturesFolder)
                Catch ex As Exception
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Item", "Unable to save the item", "The picture could not be saved because you do not have the necessary permissions.", "Please contact your administrator or manager to ensure you have the proper permissions.")
                    Return False
                End Try
            End If
            Return True
        End Function

        ''' <summary>
        ''' Shows the image at the given path. When it cannot be read, it tries
        ''' "Images\InventoryItem.ico" relative to the working folder and disables the remove
        ''' button. If that also fails, the picture box is docked to fill the panel with a 3D border
        ''' and no image.
        ''' </summary>
        Private Sub LoadPictureChanges(ByVal picturesPath As String)
            Dim lPathWithPictureName As String = picturesPath
            Dim lPicture As Image = Nothing
            Dim lFile As System.IO.FileStream = Nothing
            Try
                lFile = New System.IO.FileStream(lPathWithPictureName, System.IO.FileMode.Open)
                ' The image is copied into a new `Bitmap` because an image made by `FromStream`
                ' needs its stream open, and the stream is closed in `Finally`.
                Using lStreamPicture As Image = Image.FromStream(lFile, True)
                    lPicture = New Bitmap(lStreamPicture)
                End Using
                Me.RemovePictureButton.Enabled = True
            Catch
                Try
                    lPicture = Image.FromFile("Images\InventoryItem.ico")
                Catch
                    lPicture = Nothing
                End Try
                Me.RemovePictureButton.Enabled = False
            Finally
                If Not Basic.IsEmpty(lFile) Then
                    lFile.Close()
                End If
            End Try

            If Not Basic.IsEmpty(lPicture) Then
                SetPictureLocationAndSize(lPicture)
            Else
                Me.ItemCatalogPicture.Dock = DockStyle.Fill
                Me.ItemCatalogPicture.BorderStyle = BorderStyle.Fixed3D
            End If
            Me.ItemCatalogPicture.Image = lPicture
        End Sub


        ''' <summary>
        ''' Scales the picture to the panel's height, keeping its aspect ratio, and centres it. A
        ''' 100 x 100 picture in a 400-wide, 200-high panel gets multiplier 2, becoming 200 x 200 at
        ''' (100, 0).
        ''' </summary>
        Private Sub SetPictureLocationAndSize(ByVal picture As Image)
            'Resize the picture to fit in the pictureboxt in original ratio
            ItemCatalogPicture.Dock = DockStyle.None
            ItemCatalogPicture.BorderStyle = BorderStyle.None
            Dim RatioMultiplier As Double
            RatioMultiplier = PicturePanel.Height / picture.Height
            ItemCatalogPicture.Height = picture.Height * RatioMultiplier
            ItemCatalogPicture.Width = picture.Width * RatioMultiplier
            ItemCatalogPicture.Location = New Point((PicturePanel.Width / 2) - (ItemCatalogPicture.Width / 2), (PicturePanel.Height / 2) - (ItemCatalogPicture.Height / 2))

        End Sub

        ''' <summary>
        ''' Validates the user changes to Activite Ratio.  If the Ratio is not empty, a certain kind message box will
        ''' appear
        ''' </summary>
        ''' <returns>True if the user wants to change the ratio.  Return False if the user does not want to change the
        ''' ratio</returns>
        ''' <remarks></remarks>
        Private Function ValidateActiveRationChanges() As Boolean

            ' Starts as True, so no prompt is shown and True is returned when the active ratio has
            ' not changed.
            Dim lChangesAreSaved As Boolean = True

            If Me._ActiveRatioChanged Then
                Dim userResponse As DialogResult =
                    MessageForm.ShowMessage(ParentForm,
                        TaskBroadcaster.MessageType.Question, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2,
                        MessageBoxDefaultButton.Button2, False, 0, "Save Item", "Are you sure you want to continue?",
                        "The initial master package configuration (ratio) for this item is associated with posted orders.",
                        "Changing the details of the ratio will affect the history of the item and is therefore not " &
                        "recommended.", String.Empty,
                        "However, you may choose to copy the dimensions of the inital master package definition " &
                        "over the unit dimensions and then keep them synchronized.", String.Empty,
                        "Click Yes to copy the initial master package definition dimensions over the unit dimensions " &
                        "or No to cancel.")
                ' Only Yes gives True; the default button of the prompt is No.
                lChangesAreSaved = userResponse = DialogResult.Yes
            End If

            Return lChangesAreSaved
        End Function


        ''' <summary>
        ''' Creates the pane from its full type name, with this pane's parent, and opens it modally
        ''' with `_DeliveryOptions`.
        ''' </summary>
        Private Sub OpenDeliverOptionsPane()

            Const DELIVERY_OPTION_PANE As String = "Obtavo.Windows.Forms.Panes.DeliveryOptionPane"
            Dim lPane As DeliveryOptionPane _
                = CType(GenericPane.CreatePane(DELIVERY_OPTION_PANE, Me.ParentPane), DeliveryOptionPane)

            Dim result As DialogResult =
                Me.OpenModalPane(lPane, ReportViewStatus.JanusReport, _DeliveryOptions)
            If result = DialogResult.OK Then

            End If
        End Sub
        ''' <summary>
        ''' An Integer first argument gives, for example, "INVENTORY_ITEM_42" for 42. A missing,
        ''' empty or non-Integer first argument gives the bare prefix, shared by every such call.
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            If Not loadArgs Is Nothing AndAlso
               loadArgs.Length <> 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then
                If TypeOf loadArgs(0) Is Integer Then
                    Dim lItemId As Integer = Basic.AsInteger(loadArgs(0))
                    Return "INVENTORY_ITEM_" & lItemId.ToString
                Else
                    Return "INVENTORY_ITEM_"
                End If
            Else
                Return "INVENTORY_ITEM_"
            End If

        End Function

        ''' <summary>
        ''' Builds an active ratio for the owner with Ratio 1, zero dimensions and weight, the
        ''' owner's default package type and the placeholder name "default name". `isDefault`
        ''' decides whether it is the default ratio.
        ''' </summary>
        Private Function SetCarton(ByVal isDefault As Boolean) As RatioEntity
            ''====== Setting Initial Ratio and Carton Size ====='
            Dim OneRatio As New RatioEntity(Me._Owner)

            OneRatio.IsDefault = isDefault
            OneRatio.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            OneRatio.Name = "default name"
            OneRatio.IsDefault = isDefault
            OneRatio.Depth = 0
            OneRatio.Height = 0
            OneRatio.Ratio = 1
            OneRatio.Weight = 0
            OneRatio.Width = 0
            Dim OneRatioType As New MasterCartonRatioType(1)
            OneRatio.PackageType = Me._Owner.DefaultPackageType
            OneRatio.Type = OneRatioType

            Return OneRatio
        End Function

        ''' <summary>
        ''' Makes rows whose `DefaultConfiguration` column equals True bold. Each call adds another
        ''' identical condition to the grid.
        ''' </summary>
        Private Sub SetDefaultCondition()
            'add on condition to make the default item bold
            Dim column As GridEXColumn = Me.ColorDataGrid.RootTable.Columns("DefaultConfiguration")
            Dim cond As GridEXFormatCondition = New GridEXFormatCondition(column, ConditionOperator.Equal, True)
            cond.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
            Me.ColorDataGrid.RootTable.FormatConditions.Add(cond)

        End Sub

        Private Sub InsertRatioIntoUnit()
            ' Fill out the Unit tab with Master Carton Ratio information if 
            ' (1) The option from the Master Carton ratio is choosen to fill the Unit Size.
            ' (2) There aren't any other values in the Unit quantity 

            Me.HeightNumericEditBox.Value = Me._OneRatioCarton.Height
            Me.WidthNumericEditBox.Value = Me._OneRatioCarton.Width
            Me.DepthNumericEditBox.Value = Me._OneRatioCarton.Depth
            Me.WeightNumericEditBox.Value = Me._OneRatioCarton.Weight
            Me.TotalItemSizeCUInNumEditBox.Value = Me._OneRatioCarton.TotalCartonSize
            ' The second size box is recomputed from the total just set rather than read from the
            ' carton.
            Me.TotalSizeCFEditBox.Value = Me.TotalItemSizeCUInNumEditBox.Value / 1728
            ' `_OneRatioCarton` must have its package type, weight unit and length unit set,
            ' because their `Id` values are read directly.
            Me.UiComboBoxPackageType.Value = Me._OneRatioCarton.PackageType.Id
            Me.WeightUnitsComboBox.Value = Me._OneRatioCarton.WeightUnit.Id
            Me.UiComboBoxMeasurmentUnits.Value = Me._OneRatioCarton.LengthUnit.Id
        End Sub

        ''' <summary>
        ''' Unticking zeroes the carton's size, weight and, when financial, prices, and clears
        ''' `IsSameAsRatioOne`. Ticking sets the flag and copies sizes from the edit boxes, or from
        ''' the item's stored values when every box is zero, plus the prices and currency. In both
        ''' cases the units come from the combos and the ratio grid is refreshed.
        ''' </summary>
        Private Sub OneRatioValues(ByVal SameAsDefaultRatio As Boolean)
            'This sub gets all the required values for the OneRatioCarton
            Dim lVal As Boolean = True

            Dim lItem As ItemEntity = Me.Item
            Dim lOneRatioCarton As RatioEntity = Me._OneRatioCarton

            'When it is unticked, set to new values
            If SameAsDefaultRatio = False Then
                lItem.IsSameAsRatioOne = False
                lOneRatioCarton.Height = Decimal.Zero
                lOneRatioCarton.Width = Decimal.Zero
                lOneRatioCarton.Depth = Decimal.Zero
                lOneRatioCarton.Weight = Decimal.Zero
                lOneRatioCarton.TotalCartonSize = Decimal.Zero
                If Me._FinancialEnabled Then
                    lOneRatioCarton.GenericSellPriceValue = Decimal.Zero
                    lOneRatioCarton.GenericBuyPriceValue = Decimal.Zero
                End If
                ' The package type is taken from the combo only when its value is an Integer;
                ' otherwise the carton gets none. The weight and length combos are converted with
                ' `CInt` unconditionally, so they must hold convertible values.
                If TypeOf (Me.UiComboBoxPackageType.Value) Is Integer Then
                    lOneRatioCarton.PackageType = New PackageTypeEntity(CInt(Me.UiComboBoxPackageType.Value), Me._Owner)
                Else
                    lOneRatioCarton.PackageType = Nothing
                End If
                lOneRatioCarton.WeightUnit = New WeightUnitEntity(CInt(Me.WeightUnitsComboBox.Value), Me._Owner)
                lOneRatioCarton.LengthUnit = New LengthUnitEntity(CInt(Me.UiComboBoxMeasurmentUnits.Value), Me._Owner)
                Me.ItemRatioDataGrid.Refresh()
            ElseIf SameAsDefaultRatio = lVal Then
                'When it is ticked, set all these values from the original Ratio Values
                Dim lHeight, lWidth, lDepth, lTotalItemSize, lWeight As Decimal

                lHeight = Me.HeightNumericEditBox.Value
                lWidth = Me.WidthNumericEditBox.Value
                lDepth = Me.DepthNumericEditBox.Value
                lTotalItemSize = Me.TotalItemSizeCUInNumEditBox.Value
                lWeight = Me.WeightNumericEditBox.Value
                ' The sum only tests whether any box is filled. With weight 2 and every other box
                ' 0 it is 2, so all box values are copied, zeros included.
                Dim itemVal As Decimal = lHeight + lWidth + lDepth + lTotalItemSize + lWeight
                Item.IsSameAsRatioOne = True
                If itemVal > 0 Then
                    lOneRatioCarton.Height = lHeight
                    lOneRatioCarton.Width = lWidth
                    lOneRatioCarton.Depth = lDepth
                    lOneRatioCarton.Weight = lWeight
                    lOneRatioCarton.TotalCartonSize = lTotalItemSize
                Else
                    lOneRatioCarton.Height = lItem.Height
                    lOneRatioCarton.Width = lItem.Width
                    lOneRatioCarton.Depth = lItem.Depth
                    lOneRatioCarton.Weight = lItem.Weight
                    lOneRatioCarton.TotalCartonSize = lItem.TotalItemSize
                End If

                If TypeOf (Me.UiComboBoxPackageType.Value) Is Integer Then
                    lOneRatioCarton.PackageType = New PackageTypeEntity(CInt(Me.UiComboBoxPackageType.Value), Me._Owner)
                Else
                    lOneRatioCarton.PackageType = Nothing
                End If
                lOneRatioCarton.WeightUnit = New WeightUnitEntity(CInt(Me.WeightUnitsComboBox.Value), Me._Owner)
                lOneRatioCarton.LengthUnit = New LengthUnitEntity(CInt(Me.UiComboBoxMeasurmentUnits.Value), Me._Owner)
                If Me._FinancialEnabled Then

                    ' Existing price objects are updated from the item's prices when the item has
                    ' them. Otherwise, the values come from the edit boxes.
                    If Not Basic.IsNull(lOneRatioCarton.GenericSellPrice) AndAlso Not Basic.IsNull(lItem.GenericSellPrice) Then
                        lOneRatioCarton.GenericSellPrice.RatioPrice = lItem.GenericSellPrice.RatioPrice
                    Else
                        lOneRatioCarton.GenericSellPriceValue = CDec(Me.GenericSellPriceNumericEditBox.Value)
                    End If
                    If Not Basic.IsNull(lOneRatioCarton.GenericBuyPrice) AndAlso Not Basic.IsNull(lItem.GenericBuyPrice) Then
                        lOneRatioCarton.GenericBuyPrice.RatioPrice = lItem.GenericBuyPrice.RatioPrice
                    Else
                        lOneRatioCarton.GenericBuyPriceValue = CDec(Me.GenericBuyPriceNumericEditBox.Value)
                    End If
                    ' The currency is the item's, which `BindPricingGrids` may already have
                    ' replaced with the owner's default.
                    lOneRatioCarton.GenericCurrency = lItem.GenericCurrency

                End If


                Me.ItemRatioDataGrid.Refresh()

            End If

        End Sub


    End Class

End Namespace
