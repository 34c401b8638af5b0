' Keeps an inventory item's generic buy and sell prices, the prices of its default one-ratio
' carton and the prices of its other ratios in step with the pane's controls, and handles the
' pane's combo box and button events. Control values flow into _Item, _OneRatioCarton or ratio
' entries collected in _RatioPricesArr, then into PriceEntity objects that are saved with Update
' and, for ratios, linked through PriceListItemEntity objects to the owner's generic buy and sell
' price lists. When the size-same checkbox is ticked, SetOneRatioPrices copies the values
' SetItemPrices last stored on _Item. EditRatio_Click is what adds an edited ratio to
' _RatioPricesArr, where SetRatioPrices and SetOneRatioPrices look it up. Most handlers also set
' IsModified so the pane knows it holds unsaved changes.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Obtavo.WinControls

Imports System.ComponentModel

Imports CrystalDecisions.CrystalReports.Engine

Imports System.Web.Services.Protocols

Namespace Forms.Panes


    Partial Public Class InventoryManagementPane
        Inherits GenericPane

#Region " Private Methods "

        ''' <summary>
        ''' Writes the two generic price editors onto _Item. When both of the item's prices are
        ''' unsaved, fresh prices tied to _OneRatioCarton are built. Otherwise both existing price
        ''' objects are reused and only their RatioPrice is overwritten.
        ''' </summary>
        Private Sub SetItemPrices()
            Dim buyPrice As PriceEntity = Me._Item.GenericBuyPrice
            Dim sellPrice As PriceEntity = Me._Item.GenericSellPrice
            Dim currency As CurrencyEntity
            currency = CType(Me.GenericCurrencyComboBox.SelectedItem, CurrencyEntity)
            ' An unsaved currency entry is treated like no selection, so the owner's default
            ' currency is used.
            If IsEmpty(currency) OrElse (currency.IsNew) Then
                currency = Me._Owner.DefaultCurrency
            End If
            Dim gBuyPrice As PriceEntity
            Dim gSellPrice As PriceEntity
            ' Both prices must be new to build fresh objects. If only one is new, the else branch
            ' still reuses both, and the reused prices keep their own name, ratio and currency.
            If (buyPrice.IsNew) AndAlso (sellPrice.IsNew) Then
                gBuyPrice = New PriceEntity
                gSellPrice = New PriceEntity
                gBuyPrice.RatioPrice = CType(Me.GenericBuyPriceNumericEditBox.Value, Decimal)
                gBuyPrice.Name = "Item Generic Buy Price"
                gBuyPrice.Description = "Item Generic Buy Price"
                gBuyPrice.ItemRatio = Me._OneRatioCarton
                gBuyPrice.Currency = currency
                gSellPrice.RatioPrice = CType(Me.GenericSellPriceNumericEditBox.Value, Decimal)
                gSellPrice.Name = "Item Generic Sell Price"
                gSellPrice.Description = "Item Generic Sell Price"
                gSellPrice.ItemRatio = Me._OneRatioCarton
                gSellPrice.Currency = currency
            Else
                gBuyPrice = buyPrice
                gSellPrice = sellPrice
                gBuyPrice.RatioPrice = CType(Me.GenericBuyPriceNumericEditBox.Value, Decimal)
                gSellPrice.RatioPrice = CType(Me.GenericSellPriceNumericEditBox.Value, Decimal)
            End If

            ' Both prices are saved before they are assigned back, so _Item ends up pointing at
            ' the saved objects.
            gBuyPrice.Update()
            gSellPrice.Update()


            Me._Item.GenericBuyPrice = gBuyPrice
            Me._Item.GenericSellPrice = gSellPrice

            ' The item's currency takes the selection even in the reuse branch, where the price
            ' objects themselves keep their earlier currency.
            Me._Item.GenericCurrency = currency

        End Sub

        ''' <summary>
        ''' Makes sure the default one-ratio carton has generic buy and sell prices. Missing prices
        ''' are created and attached to the owner's generic price lists. Existing ones only have
        ''' their currency refreshed.
        ''' </summary>
        Private Sub SetOneRatioPrices()

            Dim buyPrice As PriceEntity
            Dim sellPrice As PriceEntity = Me._OneRatioCarton.GenericSellPrice
            buyPrice = Me._OneRatioCarton.GenericBuyPrice

            Dim currency As CurrencyEntity
            ' The item currency is the one SetItemPrices stored, with the owner default when it is
            ' null.
            currency = Me._Item.GenericCurrency
            If IsNull(currency) Then
                currency = Me._Owner.DefaultCurrency
            End If


            ' new ratio for the item
            If IsNull(sellPrice) OrElse IsNull(buyPrice) OrElse ((sellPrice.IsNew) AndAlso (buyPrice.IsNew)) Then
                ' Both prices are rebuilt when either one is null or both are unsaved. Two saved
                ' prices, or one saved and one new, go to the update branch instead.
                Dim gBuyPrice As New PriceEntity(Me._Owner)
                Dim gSellPrice As New PriceEntity(Me._Owner)
                ' Each new price gets its own new price list item that ties _Item to the matching
                ' generic list. The link runs both ways: the price's PriceListItem is set, and the
                ' price is also added to the item's Prices collection.
                Dim buyListItem As New PriceListItemEntity(Me._Owner)
                Dim sellListItem As New PriceListItemEntity(Me._Owner)


                buyListItem.Name = "PriceListBuyItem"
                buyListItem.Description = "PriceListBuyItem"
                buyListItem.InventoryItem = Me._Item
                buyListItem.PriceList = Me._Owner.GenericBuyPriceList

                sellListItem.Name = "PriceListSellItem"
                sellListItem.Description = "PriceListSellItem"
                sellListItem.InventoryItem = Me._Item
                sellListItem.PriceList = Me._Owner.GenericSellPriceList

                ' Chooses the starting values. When ticked, the carton copies the item's generic
                ' prices; for example, an item buy price of 12.50 becomes a carton buy price of
                ' 12.50. When not ticked, the prices are 0 if the carton was never collected in
                ' _RatioPricesArr, or otherwise come from the carton's "BuyPrice" and "SellPrice"
                ' flags.
                If Me.SizeSameAsDefaultRatioCheckBox.Checked = True Then
                    gBuyPrice.RatioPrice = Me._Item.GenericBuyPrice.RatioPrice
                    gBuyPrice.Name = "Ratio Generic Buy Price"
                    gBuyPrice.ItemRatio = Me._OneRatioCarton
                    gBuyPrice.Currency = currency
                    gBuyPrice.PriceListItem = buyListItem

                    gSellPrice.RatioPrice = Me._Item.GenericSellPrice.RatioPrice
                    gSellPrice.Name = "Ratio Generic Sell Price"
                    gSellPrice.ItemRatio = Me._OneRatioCarton
                    gSellPrice.Currency = currency
                    gSellPrice.PriceListItem = sellListItem


                Else
                    ' IndexOf below zero means the carton is not among the ratios collected in
                    ' _RatioPricesArr; EditRatio_Click adds a ratio there after its dialog returns
                    ' OK.
                    If Me._RatioPricesArr.IndexOf(Me._OneRatioCarton) < 0 Then
                        gBuyPrice.RatioPrice = 0
                        gBuyPrice.Name = "Ratio Generic Buy Price"
                        gBuyPrice.ItemRatio = Me._OneRatioCarton
                        gBuyPrice.Currency = currency
                        gBuyPrice.PriceListItem = buyListItem

                        gSellPrice.RatioPrice = 0
                        gSellPrice.Name = "Ratio Generic Sell Price"
                        gSellPrice.ItemRatio = Me._OneRatioCarton
                        gSellPrice.Currency = currency
                        gSellPrice.PriceListItem = sellListItem

                    Else
                        gBuyPrice.RatioPrice = CType((Me._OneRatioCarton.GetFlag("BuyPrice")), Decimal)
                        gBuyPrice.Name = "Ratio Generic Buy Price"
                        gBuyPrice.ItemRatio = Me._OneRatioCarton
                        gBuyPrice.Currency = currency
                        gBuyPrice.PriceListItem = buyListItem

                        gSellPrice.RatioPrice = CType((Me._OneRatioCarton.GetFlag("SellPrice")), Decimal)
                        gSellPrice.Name = "Raito Generic Sell Price"
                        gSellPrice.ItemRatio = Me._OneRatioCarton
                        gSellPrice.Currency = currency
                        gSellPrice.PriceListItem = sellListItem
                    End If

                End If

                ' The Contains checks keep each price and list item from appearing twice in its
                ' collection.
                If Not buyListItem.Prices.Contains(gBuyPrice) Then
                    buyListItem.Prices.Add(gBuyPrice)
                End If
                If Not sellListItem.Prices.Contains(gSellPrice) Then
                    sellListItem.Prices.Add(gSellPrice)
                End If

                If Not Me._Owner.GenericBuyPriceList.PriceListItems.Contains(buyListItem) Then
                    Me._Owner.GenericBuyPriceList.PriceListItems.Add(buyListItem)
                End If
                If Not Me._Owner.GenericSellPriceList.PriceListItems.Contains(sellListItem) Then
                    Me._Owner.GenericSellPriceList.PriceListItems.Add(sellListItem)
                End If

                ' Updating the two owner lists saves the newly added list items together with
                ' their prices.
                Me._Owner.GenericSellPriceList.Update()
                Me._Owner.GenericBuyPriceList.Update()

                ' update the existing ratio
            Else
                ' Only the currency is refreshed here. The stored RatioPrice is left as it is, so
                ' editor values do not reach an existing carton price through this method.
                Dim gBuyPrice As PriceEntity = buyPrice
                Dim gSellPrice As PriceEntity = sellPrice
                gBuyPrice.Currency = currency
                gSellPrice.Currency = currency
                gBuyPrice.Update()
                gSellPrice.Update()
            End If

        End Sub

        ' method to execute to update prices for each ratio
        Private Sub SetRatioPrices(ByVal ratio As RatioEntity)

            ' Finds the matching entry in _RatioPricesArr by Id, and the last match wins. When
            ' nothing matches, ratioData stays Nothing and the method does nothing.
            Dim ratioData As RatioEntity = Nothing
            Dim currencyR As CurrencyEntity = Nothing
            Dim currencyI As CurrencyEntity = Me._Owner.DefaultCurrency
            Dim ratioAvailable As Boolean = False
            Dim sellAvailable As Boolean = False


            ' get the currency of the selected ratio stored in arraylist
            For Each rat As RatioEntity In Me._RatioPricesArr
                ' The Id comparison matches the entry even when it is a different instance from
                ' the ratio passed in, such as the copy returned by the edit dialog.
                If rat.Id = ratio.Id Then
                    ratioData = rat
                    currencyR = ratioData.GenericCurrency
                End If
            Next

            ' When no entry matched, or its currency is empty or unsaved, currencyR becomes the
            ' owner's default currency.
            If IsEmpty(currencyR) OrElse currencyR.IsNew Then
                currencyR = currencyI
            End If


            ' check if the ratio is new or if there is no generic prices assigned to the ratio
            If Not IsNull(ratioData) Then
                ' A new ratio, or one with neither price, gets fresh price objects. A saved ratio
                ' that has exactly one price fails both this test and the ElseIf below, so it is
                ' left unchanged.
                If (ratioData.IsNew) OrElse (IsNull(ratioData.GenericSellPrice) AndAlso IsNull(ratioData.GenericBuyPrice)) Then
                    Dim buyPrice As New PriceEntity(Me._Owner)
                    Dim sellPrice As New PriceEntity(Me._Owner)
                    Dim priceListItemBuy As New PriceListItemEntity(Me._Owner)
                    Dim priceListItemSell As New PriceListItemEntity(Me._Owner)

                    priceListItemBuy.Name = "PriceListBuyItem"
                    priceListItemBuy.Description = "PriceListBuyItem"
                    priceListItemBuy.InventoryItem = Me._Item
                    priceListItemBuy.PriceList = Me._Owner.GenericBuyPriceList

                    priceListItemSell.Name = "PriceListSellItem"
                    priceListItemSell.Description = "PriceListSellItem"
                    priceListItemSell.InventoryItem = Me._Item
                    priceListItemSell.PriceList = Me._Owner.GenericSellPriceList


                    ' A price value typed in the ratio dialog sits in GenericBuyPriceValue when no
                    ' price entity exists yet; otherwise the existing entity's RatioPrice is
                    ' copied. For example, a new ratio with a value of 5 and no entity gets a buy
                    ' price of 5.
                    If IsNull(ratioData.GenericBuyPrice) Then
                        buyPrice.RatioPrice = ratioData.GenericBuyPriceValue
                    Else
                        buyPrice.RatioPrice = ratioData.GenericBuyPrice.RatioPrice
                    End If
                    buyPrice.Name = "Ratio Generic Buy Price"
                    buyPrice.Description = "Ratio Generic Buy Price"
                    buyPrice.ItemRatio = ratio
                    buyPrice.Currency = currencyR
                    buyPrice.PriceListItem = priceListItemBuy

                    If IsNull(ratioData.GenericSellPrice) Then
                        sellPrice.RatioPrice = ratioData.GenericSellPriceValue
                    Else
                        sellPrice.RatioPrice = ratioData.GenericSellPrice.RatioPrice
                    End If
                    sellPrice.Name = "Ratio Generic Sell Price"
                    sellPrice.Description = "Ratio Generic Sell Price"
                    sellPrice.ItemRatio = ratio
                    sellPrice.Currency = currencyR
                    sellPrice.PriceListItem = priceListItemSell

                    ' update if the item exist in pricelistitem of pricelist but don't have generic price for current item
                    For Each plItemB As PriceListItemEntity In Me._Owner.GenericBuyPriceList.PriceListItems
                        ' Every entry in the buy list that belongs to this item receives the same
                        ' buyPrice object and is saved. The price's PriceListItem ends up pointing
                        ' at the last matching entry, and ratioAvailable records that at least one
                        ' entry matched.
                        If plItemB.InventoryItem.Id = Me._Item.Id Then
                            buyPrice.PriceListItem = plItemB
                            If Not plItemB.Prices.Contains(buyPrice) Then
                                plItemB.Prices.Add(buyPrice)
                            End If
                            plItemB.Update()
                            ratioAvailable = True
                        End If
                    Next

                    ' update if the item exist in pricelistitem of pricelist but don't have generic price for current item
                    For Each plItemS As PriceListItemEntity In Me._Owner.GenericSellPriceList.PriceListItems
                        ' Same as the buy loop, against the sell list, recording the result in
                        ' sellAvailable.
                        If plItemS.InventoryItem.Id = Me._Item.Id Then
                            sellPrice.PriceListItem = plItemS
                            If Not plItemS.Prices.Contains(sellPrice) Then
                                plItemS.Prices.Add(sellPrice)
                            End If
                            plItemS.Update()
                            sellAvailable = True
                        End If
                    Next

                    ' Each fresh price list item is attached only when no existing entry for the
                    ' item was found in its own list.
                    If Not ratioAvailable Then
                        ' In this path buyPrice.PriceListItem still refers to priceListItemBuy
                        ' from its setup above, so the link matches the list item being added.
                        priceListItemBuy.Prices.Add(buyPrice)
                        Me._Owner.GenericBuyPriceList.PriceListItems.Add(priceListItemBuy)
                    End If
                    If Not sellAvailable Then
                        priceListItemSell.Prices.Add(sellPrice)
                        Me._Owner.GenericSellPriceList.PriceListItems.Add(priceListItemSell)
                    End If

                    ' Saving both owner lists stores any new list items. Entries found in the
                    ' loops were already saved by their own Update calls.
                    Me._Owner.GenericSellPriceList.Update()
                    Me._Owner.GenericBuyPriceList.Update()
                    'Update if item is exist.
                ElseIf Not IsNull(ratioData.GenericSellPrice) AndAlso Not IsNull(ratioData.GenericBuyPrice) Then
                    ' Both prices already exist, so only their currency is chosen and saved.
                    Dim buyPrice As PriceEntity = ratioData.GenericBuyPrice
                    Dim sellPrice As PriceEntity = ratioData.GenericSellPrice

                    ' The currency comes from the ratio first, then the item, then the owner
                    ' default. Unlike currencyR, a ratio currency that is present but unsaved is
                    ' used as it is.
                    If Not IsNull(ratioData.GenericCurrency) Then
                        buyPrice.Currency = ratioData.GenericCurrency
                        sellPrice.Currency = ratioData.GenericCurrency
                    ElseIf Not IsNull(Me._Item.GenericCurrency) Then
                        buyPrice.Currency = Me._Item.GenericCurrency
                        sellPrice.Currency = Me._Item.GenericCurrency
                    Else
                        buyPrice.Currency = currencyI
                        sellPrice.Currency = currencyI
                    End If

                    buyPrice.Update()
                    sellPrice.Update()
                End If
            End If
        End Sub

#End Region

#Region " Control events "

        Private Sub ManufacturerComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not IsEmpty(ManufacturerComboBox.DisplayMember) Then
            End If
        End Sub

        Private Sub CountryOfOriginComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub AssembledInComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub StatusUiComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The combo value is cast to the SystemStatus enumeration, and a matching status
            ' object is built from it.
            Item.Status = StatusType.CreateSystemStatus(CType(UiComboBoxStatus.Value, StatusType.SystemStatus))
        End Sub

        Private Sub LanguagesComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub ManufacturerComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not IsEmpty(ManufacturerComboBox.DisplayMember) Then
            End If
        End Sub

        Private Sub PackageTypeUiComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The carton follows the item's package type only while the size-same checkbox is
            ' ticked.
            If Me.SizeSameAsDefaultRatioCheckBox.Checked = True Then
                If UiComboBoxPackageType.Value IsNot Nothing Then
                    ' The combo value is the package type Id, and a new entity is built from that
                    ' Id and the owner.
                    Me._OneRatioCarton.PackageType = New PackageTypeEntity(CType(UiComboBoxPackageType.Value, Integer), Me._Owner)
                End If
            End If
        End Sub

        Private Sub MeasurmentUnitsUiComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            If UiComboBoxMeasurmentUnits.Value IsNot Nothing Then
                ' Unlike the package type, the length unit is copied to the carton whether or not
                ' the checkbox is ticked.
                Me._OneRatioCarton.LengthUnit = New LengthUnitEntity(CType(UiComboBoxMeasurmentUnits.Value, Integer), Me._Owner)
            End If
        End Sub

        Private Sub WeightUnitsComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

            If WeightUnitsComboBox.Value IsNot Nothing Then
                Me._OneRatioCarton.WeightUnit = New WeightUnitEntity(CType(WeightUnitsComboBox.Value, Integer), Me._Owner)
            End If
        End Sub

        Private Sub ManufacturerComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ManufacturerComboBox.ValueSelected
            ' The pane is marked modified only when the combo has a display member set.
            If Not IsEmpty(Me.ManufacturerComboBox.DisplayMember) Then
                Me.IsModified = True
            End If
        End Sub

        Private Sub CountryOfOriginComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles CountryOfOriginComboBox.ValueSelected
            Me.IsModified = True
        End Sub

        Private Sub AssembledInComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles AssembledInComboBox.ValueSelected
            Me.IsModified = True
        End Sub
        Private Sub StatusUiComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxStatus.ValueSelected
            Me.IsModified = True
            ' Repeats the status assignment made on index change, and also marks the pane
            ' modified.
            Me.Item.Status = StatusType.CreateSystemStatus(CType(UiComboBoxStatus.Value, StatusType.SystemStatus))
        End Sub
        Private Sub UiComboBoxPackageType_ImageClicked(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxPackageType.ImageClicked
            ' Passes the combo, the entity type and a singular and a plural caption to
            ' EditComboBoxItems.
            EditComboBoxItems(UiComboBoxPackageType, GetType(PackageTypeEntity), "Package Type", "Package Types")
        End Sub

        Private Sub PackageTypeUiComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxPackageType.ValueSelected
            If Me.SizeSameAsDefaultRatioCheckBox.Checked = True Then
                Me.IsModified = True
                If UiComboBoxPackageType.Value IsNot Nothing Then
                    Me._OneRatioCarton.PackageType = New PackageTypeEntity(CType(UiComboBoxPackageType.Value, Integer), Me._Owner)
                    ' The carton description is rebuilt from the package type name and the ratio;
                    ' for example, "Box" with a ratio of 12 gives "Box of 12". The grid is then
                    ' refreshed so the row shows the new text.
                    Me._OneRatioCarton.Description = Me._OneRatioCarton.PackageTypeName & " of " & Me._OneRatioCarton.Ratio.ToString
                    Me.ItemRatioDataGrid.Refresh()
                End If
            End If

            ' Once _ActiveRatioChanged is True it stays True. While it is False, it becomes True
            ' only if the checkbox is ticked, the item's package type Id differs from the selected
            ' Id, and RatioActivityFlag is set. For example, an item type of 3 with 5 selected
            ' sets it, and choosing 3 again later does not clear it.
            Me._ActiveRatioChanged = If((Not Me._ActiveRatioChanged), Me.SizeSameAsDefaultRatioCheckBox.Checked AndAlso CType((Me._Item.PackageType.Id <> UiComboBoxPackageType.Value), Boolean) AndAlso Me.RatioActivityFlag, True)
        End Sub

        Private Sub MeasurmentUnitsUiComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles UiComboBoxMeasurmentUnits.ValueSelected
            If UiComboBoxMeasurmentUnits.Value IsNot Nothing Then
                Me.IsModified = True
                Me._OneRatioCarton.LengthUnit = New LengthUnitEntity(CType(UiComboBoxMeasurmentUnits.Value, Integer), Me._Owner)
            End If
        End Sub

        Private Sub WeightUnitsComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles WeightUnitsComboBox.ValueSelected
            If WeightUnitsComboBox.Value IsNot Nothing Then
                Me.IsModified = True
                ' Mirrors the length-unit handler for the weight unit, marking the pane modified
                ' and writing through the OneRatioCarton property.
                Me.OneRatioCarton.WeightUnit = New WeightUnitEntity(CType(WeightUnitsComboBox.Value, Integer), Me._Owner)
            End If
        End Sub

        Private Sub ManufacturerComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ManufacturerComboBox.ImageClicked
            EditComboBoxItems(Me.ManufacturerComboBox, GetType(ManufacturerEntity), "Manufacturer", "Manufacturers")
        End Sub

        Private Sub MainDescriptionComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles MainDescriptionComboBox.ImageClicked
            EditComboBoxItems(Me.MainDescriptionComboBox, GetType(DescriptionEntity), "Item Description", "Item Descriptions")

        End Sub

        Private Sub ActivityLocationsComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ActivityLocationsComboBox.ValueSelected
            ' Selecting a location only records its index; the activity grid is refreshed when
            ' ActivityButton_Click calls UpdateActivityGridData.
            Me._SelectedLocationIndex = Me.ActivityLocationsComboBox.SelectedIndex
        End Sub

        Private Sub ActivityButton_Click(sender As Object, e As EventArgs) Handles ActivityButton.Click

            UpdateActivityGridData()

        End Sub

#Region " ----------- Main General ------------"

        Private Sub AddPictureButton_Click(sender As Object, e As EventArgs) Handles AddPictureButton.Click
            Dim result As DialogResult
            ' The pane is marked modified before the dialog opens, so it stays modified even if
            ' the dialog is cancelled.
            Me.IsModified = True
            If Not IsEmpty(Me.Item.PicPath) Then
                ' The dialog is preset to the text after the last backslash of the stored path;
                ' for example, "C:\pics\chair.jpg" gives "chair.jpg". A path with no backslash
                ' gives -1 + 1 = 0, so the whole path is used.
                Me.AddPictureDialog.FileName = Me.Item.PicPath.Substring(Me.Item.PicPath.LastIndexOf("\") + 1)
            End If
            result = Me.AddPictureDialog.ShowDialog()

            If result = DialogResult.OK Then
                ' Separators are turned into backslashes, matching the backslash split used when
                ' the dialog is preset.
                Me.SetItemPicture(Me.AddPictureDialog.FileName.Replace(IO.Path.DirectorySeparatorChar, "\"c))
            End If

        End Sub

        Private Sub RemovePictureButton_Click(sender As Object, e As EventArgs) Handles RemovePictureButton.Click
            Me.IsModified = True
            ' Passing Nothing clears the item's picture.
            Me.SetItemPicture(Nothing)
        End Sub
#End Region

#Region "----------------------Item Ratio ---------------------------"

        ''' <summary>
        ''' Opens the master carton ratio pane for the selected grid row. When financial features
        ''' are on, the ratio is first primed with price values, and on OK the pane's results are
        ''' copied back into this pane.
        ''' </summary>
        Private Sub EditRatio_Click(sender As Object, e As EventArgs) Handles UiButtonEditRatio.Click

            Dim pane As MasterCartonRatioPane
            Dim master As Boolean
            Dim ratio As RatioEntity

            Dim title As String
            Dim paneType As String

            Dim result As DialogResult


            ' IsModified is set before the selection check, so clicking with no row selected still
            ' marks the pane modified.
            Me.IsModified = True
            If ItemRatioDataGrid.RowCount <= 0 OrElse IsEmpty(ItemRatioDataGrid.GetRow.DataRow) Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Master Package Ratio", "Please select a master package ratio to edit")
                Exit Sub
            End If
            ratio = ItemRatioDataGrid.GetRow.DataRow

            ' Create the master carton ratio maintenence pane
            title = ratio.PackageTypeName
            master = ratio.IsDefault
            paneType = "Obtavo.Windows.Forms.Panes.MasterCartonRatioPane"
            pane = CType(CreatePane(paneType, Me.ParentPane), MasterCartonRatioPane)

            ' Only the default one-ratio carton is primed; other ratios go to the dialog
            ' unchanged. With the checkbox ticked, each price comes from the editor while the item
            ' price is unsaved, or from the saved RatioPrice otherwise.
            If Me._FinancialEnabled Then
                If ratio.Id = Me._OneRatioCarton.Id AndAlso Me.SizeSameAsDefaultRatioCheckBox.Checked Then
                    If Me.Item.GenericBuyPrice.IsNew Then
                        ratio.GenericBuyPriceValue = CType(Me.GenericBuyPriceNumericEditBox.Value, Decimal)
                    Else
                        ratio.GenericBuyPriceValue = Me.Item.GenericBuyPrice.RatioPrice
                    End If
                    If Me.Item.GenericSellPrice.IsNew Then
                        ratio.GenericSellPriceValue = CType(Me.GenericSellPriceNumericEditBox.Value, Decimal)
                        ' The currency is taken from the combo's selected entity when there is
                        ' one, then from a positive Integer Id in its Value, and otherwise from
                        ' the owner default.
                        If TypeOf Me.GenericCurrencyComboBox.SelectedItem Is CurrencyEntity Then
                            ratio.GenericCurrency = AsObject(CType(Me.GenericCurrencyComboBox.SelectedItem, CurrencyEntity), New CurrencyEntity(Me._Owner.DefaultCurrency.Id))
                        ElseIf TypeOf Me.GenericCurrencyComboBox.Value Is Integer AndAlso (Me.GenericCurrencyComboBox.Value > 0) Then
                            ratio.GenericCurrency = New CurrencyEntity(CType(Me.GenericCurrencyComboBox.Value, Integer))
                        Else
                            ratio.GenericCurrency = Me._Owner.DefaultCurrency
                        End If
                    Else
                        ratio.GenericSellPriceValue = Me.Item.GenericSellPrice.RatioPrice
                        If Not IsNull(Me.Item.GenericCurrency) Then
                            ratio.GenericCurrency = Me.Item.GenericCurrency
                        Else
                            ratio.GenericCurrency = Me._Owner.DefaultCurrency
                        End If
                    End If
                ElseIf ratio.Id = Me._OneRatioCarton.Id Then
                    ' When the checkbox is not ticked, a carton with no price entities starts the
                    ' dialog at 0 and always uses the default currency.
                    If IsNull(ratio.GenericBuyPrice) Then
                        ratio.GenericBuyPriceValue = 0
                    End If
                    If IsNull(ratio.GenericSellPrice) Then
                        ratio.GenericSellPriceValue = 0
                    End If
                    ratio.GenericCurrency = Me._Owner.DefaultCurrency
                End If
            End If

            ' The ratio is opened modally together with the item and the package type name as the
            ' title.
            result = OpenModalPane(pane, ratio, False, Me.Item, title, True)

            If result = DialogResult.OK Then
                ratio = pane.MasterCarton

                ' reset the package type combo box
                UiComboBoxPackageType.DataSource = Nothing
                ' The DataSource is cleared and then reloaded so the combo rebinds to the package
                ' types fetched from storage.
                UiComboBoxPackageType.DataSource = PackageTypeEntity.GetPackageTypes(_Owner)


                ' The dialog's carton is copied back into the main size, weight and price fields
                ' only when it reports that it matches the one-ratio carton and the checkbox is
                ' ticked.
                If pane.IsSameToOneRatio AndAlso Me.SizeSameAsDefaultRatioCheckBox.Checked Then
                    Me.HeightNumericEditBox.Value = pane.MasterCarton.Height
                    Me.WidthNumericEditBox.Value = pane.MasterCarton.Width
                    Me.DepthNumericEditBox.Value = pane.MasterCarton.Depth
                    Me.WeightNumericEditBox.Value = pane.MasterCarton.Weight
                    Me.TotalItemSizeCUInNumEditBox.Value = pane.MasterCarton.TotalCartonSize
                    ' Converts cubic inches to cubic feet using 12 × 12 × 12 = 1728; for example,
                    ' 3456 cubic inches gives 2 cubic feet.
                    Me.TotalSizeCFEditBox.Value = Me.TotalItemSizeCUInNumEditBox.Value / 1728

                    UiComboBoxPackageType.Value = pane.MasterCarton.PackageType.Id
                    WeightUnitsComboBox.Value = pane.MasterCarton.WeightUnit.Id
                    UiComboBoxMeasurmentUnits.Value = pane.MasterCarton.LengthUnit.Id

                    If Me._FinancialEnabled Then
                        ' The price entity's RatioPrice is preferred, with the plain value used
                        ' when no entity exists.
                        If IsNull(pane.MasterCarton.GenericBuyPrice) Then
                            Me.GenericBuyPriceNumericEditBox.Value = pane.MasterCarton.GenericBuyPriceValue
                        Else
                            Me.GenericBuyPriceNumericEditBox.Value = pane.MasterCarton.GenericBuyPrice.RatioPrice
                        End If
                        If IsNull(pane.MasterCarton.GenericSellPrice) Then
                            Me.GenericSellPriceNumericEditBox.Value = pane.MasterCarton.GenericSellPriceValue
                        Else
                            Me.GenericSellPriceNumericEditBox.Value = pane.MasterCarton.GenericSellPrice.RatioPrice
                        End If
                        If Not IsNull(pane.MasterCarton.GenericCurrency) Then
                            Me.GenericCurrencyComboBox.Value = pane.MasterCarton.GenericCurrency.Id
                        End If
                    End If

                End If
                ' Adding the returned ratio makes it visible to SetRatioPrices and
                ' SetOneRatioPrices. The IndexOf check keeps the same entry from being added
                ' twice.
                If Me._RatioPricesArr.IndexOf(ratio) < 0 Then
                    Me._RatioPricesArr.Add(ratio)
                End If
            Else
                ' Reload the ratio as the new ratio is not successfully updated
                ratio.Load(ratio.Id)
            End If

            ' The pane is refetched whether the dialog returned OK or not.
            Me.Refetch()
        End Sub


#End Region

#End Region

    End Class


End Namespace
