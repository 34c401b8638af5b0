' Handles the inventory item pane's events for master package ratios, item category, collapsible
' sections, language descriptions and measurement and price fields. Ratios and categories are
' picked in modal panes created by class name; after OK, the result is written back into Item or
' ItemCategory. Each collapse handler shrinks a box to HEIGHT_COLLAPSE, and its paired expand
' handler restores it. Where a later control or the tab page's scroll size depends on that height,
' both handlers shift it by the same amount in opposite directions. While
' SizeSameAsDefaultRatioCheckBox is checked, the value handlers copy each edit into
' _OneRatioCarton and record in _ActiveRatioChanged whether an active ratio now differs from
' _Item.
#Region " Imports "

Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports System.Resources
Imports Obtavo.BusinessLogic.StatusType


#End Region

Namespace Forms.Panes

    Partial Public Class InventoryManagementPane
        Inherits GenericPane

#Region " Methods "

#Region " Ratio "

        ''' <summary>
        ''' Adds a master package ratio.
        ''' </summary>
        Private Sub AddRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonAddRatio.Click
            ' The pane is marked modified as soon as the button is clicked, so cancelling the
            ' dialog still leaves IsModified True.
            Me.IsModified = True
            Dim emptyRatio As New BusinessLogic.RatioEntity(_Owner)
            Dim pane As MasterCartonRatioPane
            Dim className As String
            Dim result As System.Windows.Forms.DialogResult
            Dim currentPackageType As String
            ' The package type passed to the dialog is "Carton" unless the size checkbox is
            ' checked and nothing is selected in the combo. In that case it is the typed combo
            ' text, or the prompt string when that text is empty. For example, checked with the
            ' text "Pallet" and no selection gives "Pallet"; unchecked always gives "Carton".
            currentPackageType = "Carton"
            If Me.SizeSameAsDefaultRatioCheckBox.Checked Then
                If UiComboBoxPackageType.SelectedIndex = -1 Then
                    If UiComboBoxPackageType.Text = String.Empty Then
                        currentPackageType = "Please Select a Package Type"
                    Else
                        currentPackageType = UiComboBoxPackageType.Text
                    End If
                End If
            End If

            ' The new ratio starts out with an active system status before the user edits it.
            emptyRatio.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)
            className = "Obtavo.Windows.Forms.Panes.MasterCartonRatioPane"
            ' The pane is built from its full class name by GenericPane.CreatePane, and the CType
            ' cast requires the returned object to be a MasterCartonRatioPane.
            pane = CType(GenericPane.CreatePane(className, ParentPane), MasterCartonRatioPane)
            result = Me.OpenModalPane(pane, emptyRatio, False, Item, currentPackageType, True)

            If result = System.Windows.Forms.DialogResult.OK Then
                ' Update the item.
                emptyRatio = pane.MasterCarton
                ' The ratio from pane.MasterCarton replaces the empty one and is the object added
                ' to the item, so later edits act on what the dialog returned.
                Item.MasterCartonRatios.Add(emptyRatio)
                If _FinancialEnabled Then
                    ' In financial mode, the IndexOf check keeps _RatioPricesArr from holding the
                    ' same ratio twice when it is already listed.
                    If _RatioPricesArr.IndexOf(emptyRatio) < 0 Then
                        _RatioPricesArr.Add(emptyRatio)
                    End If
                End If

                ' Clearing DataSource before reassigning it forces the combo to rebind to a
                ' freshly fetched list of the owner's package types, rather than keeping its
                ' current binding.
                UiComboBoxPackageType.DataSource = Nothing
                UiComboBoxPackageType.DataSource = PackageTypeEntity.GetPackageTypes(_Owner)
                ' Refresh.
                Me.Refetch()
            End If
        End Sub

        ''' <summary>
        ''' Deletes a master package ratio.
        ''' </summary>
        Private Sub DeleteRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButtonDeleteRatio.Click
            Me.IsModified = True
            ' A blank grid row yields Nothing; otherwise the row's bound object is cast to
            ' RatioEntity and kept in _CurrentMasterCartonRatio.
            If Basic.IsEmpty(ItemRatioDataGrid.GetRow()) Then
                _CurrentMasterCartonRatio = Nothing
            Else
                _CurrentMasterCartonRatio = CType(ItemRatioDataGrid.GetRow().DataRow, RatioEntity)
            End If
            ' There are three outcomes: no selection only shows a message, the default ratio is
            ' refused with a warning, and any other ratio is removed.
            If Basic.IsEmpty(_CurrentMasterCartonRatio) Then
                ' Empty item was selected.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Master Package Ratio", _
                    "Please select a master package ratio to remove")
            ElseIf _CurrentMasterCartonRatio.IsDefault Then
                ' Prompt the user to mark a different master package as the default ratio.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Remove Master Package Ratio", "The master package ratio cannot be removed", _
                    "The selected ratio is the default ratio for the item and cannot be removed.", "Mark a different ratio as the default ratio before trying to remove the selected ratio.")
            Else ' Remove the selected master package ratio.
                ' Only the item's MasterCartonRatios collection is changed here; _RatioPricesArr
                ' is not touched by this handler.
                Item.MasterCartonRatios.Remove(_CurrentMasterCartonRatio)
            End If
        End Sub

#End Region

#End Region

#Region " Event Handlers "

#Region " Button Click "


        ''' <summary>
        ''' Launches a treeview for selecting an Inventory Item Category.
        ''' </summary>
        Private Sub EditBoxItemCategory_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditBoxItemCategory.ButtonClick
            Me.IsModified = True
            Me.IsModified = True
            Dim pane As InventoryItemCategoryPane
            Dim className As String
            Dim result As System.Windows.Forms.DialogResult
            className = "Obtavo.Windows.Forms.Panes.InventoryItemCategoryPane"
            pane = CType(GenericPane.CreatePane(className, ParentPane), InventoryItemCategoryPane)
            ' The category pane is opened with no extra arguments, and its chosen Category is read
            ' only when the result is OK.
            result = Me.OpenModalPane(pane)
            ' On cancel ItemCategory keeps whatever value it had before, and the text shows it again.
            If result = System.Windows.Forms.DialogResult.OK Then
                ' Set the current inventory item category in the editbox.
                Me.ItemCategory = pane.Category
                ' The edit box shows the category's FullPath, not its name alone.
                EditBoxItemCategory.Text = pane.Category.FullPath
            Else
                ' Show the stored category in the editbox.
                If Basic.IsNull(Me.ItemCategory) Then
                    ' A null ItemCategory is shown as an empty edit box instead of a path.
                    EditBoxItemCategory.Text = String.Empty
                Else
                    EditBoxItemCategory.Text = Me.ItemCategory.FullPath
                End If

            End If
        End Sub
#End Region

#Region " Expand And Collapse "

        Private Sub CollapseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton.Click
            ' ColorGroupBox sits below the picture box, so it moves up by HEIGHT_GROUPBOX minus
            ' HEIGHT_COLLAPSE. ExpandButton_Click moves it back by the same amount. Because only
            ' one of the two buttons is enabled at a time, the moves alternate and the position
            ' does not drift.
            ColorGroupBox.Location = New System.Drawing.Point(ColorGroupBox.Location.X, ColorGroupBox.Location.Y - HEIGHT_GROUPBOX + HEIGHT_COLLAPSE)
            PictureGroupBox.Height = HEIGHT_COLLAPSE

            AddPictureButton.Visible = False
            RemovePictureButton.Visible = False

            CollapseButton.Enabled = False
            ExpandButton.Enabled = True

            ' The newly enabled button is brought to the front of the z-order, above its
            ' counterpart.
            ExpandButton.BringToFront()

            ' TabStop follows Visible for the hidden picture buttons, and the expand handler
            ' restores both together.
            AddPictureButton.TabStop = False
            RemovePictureButton.TabStop = False
            Exit Sub

        End Sub


        Private Sub ExpandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton.Click
            ' This is the exact inverse of the shift in CollapseButton_Click, which keeps
            ' ColorGroupBox aligned under the restored picture box.
            ColorGroupBox.Location = New System.Drawing.Point(ColorGroupBox.Location.X, ColorGroupBox.Location.Y + HEIGHT_GROUPBOX - HEIGHT_COLLAPSE)
            AddPictureButton.Visible = True
            RemovePictureButton.Visible = True

            PictureGroupBox.Height = HEIGHT_GROUPBOX

            ExpandButton.Enabled = False
            CollapseButton.Enabled = True

            CollapseButton.BringToFront()

            AddPictureButton.TabStop = True
            RemovePictureButton.TabStop = True

            Exit Sub
        End Sub



        Private Sub CollapseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click
            AddColorUiButton.Visible = False
            EditColorUiButton.Visible = False
            RemoveColorUiButton.Visible = False
            DefaultColorUiButton.Visible = False
            ' Collapsing the color box changes only its own height and buttons; no other control
            ' is moved.
            ColorGroupBox.Height = HEIGHT_COLLAPSE
            CollapseButton1.Enabled = False
            ExpandButton1.Enabled = True

            AddColorUiButton.TabStop = False
            EditColorUiButton.TabStop = False
            RemoveColorUiButton.TabStop = False
            DefaultColorUiButton.TabStop = False
            ExpandButton1.BringToFront()
            Exit Sub

        End Sub

        Private Sub ExpandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click
            AddColorUiButton.Visible = True
            EditColorUiButton.Visible = True
            RemoveColorUiButton.Visible = True
            DefaultColorUiButton.Visible = True
            ' The color box is restored to HEIGHT_DESCRIPTION, and no other control is moved.
            ColorGroupBox.Height = HEIGHT_DESCRIPTION
            ExpandButton1.Enabled = False
            CollapseButton1.Enabled = True

            AddColorUiButton.TabStop = True
            EditColorUiButton.TabStop = True
            RemoveColorUiButton.TabStop = True
            DefaultColorUiButton.TabStop = True

            CollapseButton1.BringToFront()
            Exit Sub
        End Sub

        Private Sub CollapseButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click

            ' MovingPanel moves up by HEIGHT_DESCRIPTION minus HEIGHT_COLLAPSE, the same amount
            ' the description box shrinks. ExpandButton2_Click applies the opposite offset.
            MovingPanel.Location = New System.Drawing.Point(MovingPanel.Location.X, MovingPanel.Location.Y - HEIGHT_DESCRIPTION + HEIGHT_COLLAPSE)
            AddLanguageUiButton.Visible = False
            EditLanguageUiButton.Visible = False
            RemoveLanguageUiButton.Visible = False
            OtherLanguageDescriptionGroupBox.Height = HEIGHT_COLLAPSE
            CollapseButton2.Enabled = False
            ExpandButton2.Enabled = True
            ExpandButton2.BringToFront()

            AddLanguageUiButton.TabStop = False
            EditLanguageUiButton.TabStop = False
            RemoveLanguageUiButton.TabStop = False
            Exit Sub
        End Sub

        Private Sub ExpandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
            ' This reverses the MovingPanel shift made in CollapseButton2_Click.
            MovingPanel.Location = New System.Drawing.Point(MovingPanel.Location.X, MovingPanel.Location.Y + HEIGHT_DESCRIPTION - HEIGHT_COLLAPSE)
            AddLanguageUiButton.Visible = True
            EditLanguageUiButton.Visible = True
            RemoveLanguageUiButton.Visible = True
            OtherLanguageDescriptionGroupBox.Height = HEIGHT_DESCRIPTION
            ExpandButton2.Enabled = False
            CollapseButton2.Enabled = True
            CollapseButton2.BringToFront()

            AddLanguageUiButton.TabStop = True
            EditLanguageUiButton.TabStop = True
            RemoveLanguageUiButton.TabStop = True
            Exit Sub

        End Sub

        Private Sub RemoveLanguageUiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveLanguageUiButton.Click
            ' Only a real record row can be removed; an empty selection or a non-record row falls
            ' through to the message.
            If Not Basic.IsEmpty(LanguageDataGrid.GetRow()) AndAlso LanguageDataGrid.GetRow().RowType = RowType.Record Then
                Dim i As Integer
                Dim stringValues As ArrayList
                Dim newArr As ArrayList
                Dim obj As Object
                Dim selectedLanguage As StringValueType = CType(LanguageDataGrid.GetRow().DataRow, StringValueType)
                ' Only descriptions with a positive Id are queued in _DeletedStringValues. Any
                ' others are simply dropped from the list.
                If selectedLanguage.Id > 0 Then
                    _DeletedStringValues.Add(selectedLanguage)
                End If
                stringValues = CType(LanguageDataGrid.DataSource, ArrayList)
                i = 0
                newArr = New ArrayList
                ' The list is rebuilt, skipping every entry whose CultureId matches the selection.
                ' If two rows share culture 3 and one of them is selected, both are removed.
                For i = 0 To stringValues.Count - 1
                    obj = stringValues.Item(i)
                    If CType(obj, StringValueType).CultureId = selectedLanguage.CultureId Then
                        Continue For
                    End If
                    newArr.Add(obj)
                Next
                ' Assigning a new ArrayList rebinds the grid; the previous list object itself is
                ' left unchanged.
                LanguageDataGrid.DataSource = newArr
            Else
                ' Inform the user nothing is selected.
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                    "Remove Description", "Please select a description to remove.")
            End If
        End Sub

#Region " Dimensions Expand/Collapse "

        Private Sub DimensionsCollapseButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsCollapseButton1.Click
            ' The tab page's minimum scroll height shrinks by the same amount as the group box, so
            ' the scroll range follows the collapsed layout. The paired expand handler adds it
            ' back.
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height - HEIGHT_GROUPBOX_Dimensions + HEIGHT_COLLAPSE)
            UiGroupBoxMeasurmentDifinition.Height = HEIGHT_COLLAPSE
            DimensionsCollapseButton1.Enabled = False
            DimensionsExpandButton1.Enabled = True

            DimensionsExpandButton1.BringToFront()
            Exit Sub
        End Sub


        Private Sub DimensionsExpandButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsExpandButton1.Click
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height + HEIGHT_GROUPBOX_Dimensions - HEIGHT_COLLAPSE)
            UiGroupBoxMeasurmentDifinition.Height = HEIGHT_GROUPBOX_Dimensions
            DimensionsExpandButton1.Enabled = False
            DimensionsCollapseButton1.Enabled = True

            DimensionsCollapseButton1.BringToFront()
            Exit Sub

        End Sub


        Private Sub DimensionsCollapseButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsCollapseButton2.Click
            ' The pricing box uses HEIGHT_GROUPBOX_Pricing for both the resize and the scroll-size
            ' adjustment, so collapse and expand cancel out.
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height - HEIGHT_GROUPBOX_Pricing + HEIGHT_COLLAPSE)
            GenericPricesGroupBox.Height = HEIGHT_COLLAPSE
            DimensionsCollapseButton2.Enabled = False
            DimensionsExpandButton2.Enabled = True

            DimensionsExpandButton2.BringToFront()
            Exit Sub
        End Sub

        Private Sub DimensionsExpandButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsExpandButton2.Click
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height + HEIGHT_GROUPBOX_Pricing - HEIGHT_COLLAPSE)
            GenericPricesGroupBox.Height = HEIGHT_GROUPBOX_Pricing
            DimensionsExpandButton2.Enabled = False
            DimensionsCollapseButton2.Enabled = True


            DimensionsCollapseButton2.BringToFront()

            Exit Sub


        End Sub


        Private Sub DimensionsCollapseButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsCollapseButton3.Click
            ' The ratio box uses HEIGHT_GROUPBOX_Ratios in the same way and also hides the add and
            ' edit ratio buttons while collapsed.
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height - HEIGHT_GROUPBOX_Ratios + HEIGHT_COLLAPSE)
            UiGroupBoxMasterCartonDefinition.Height = HEIGHT_COLLAPSE
            DimensionsCollapseButton3.Enabled = False
            DimensionsExpandButton3.Enabled = True

            DimensionsExpandButton3.BringToFront()

            UiButtonAddRatio.Visible = False
            UiButtonEditRatio.Visible = False


            Exit Sub

        End Sub
        Private Sub DimensionsExpandButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DimensionsExpandButton3.Click
            UiTabPageDimensions.AutoScrollMinSize = New Size(UiTabPageDimensions.AutoScrollMinSize.Width, UiTabPageDimensions.AutoScrollMinSize.Height + HEIGHT_GROUPBOX_Ratios - HEIGHT_COLLAPSE)
            UiGroupBoxMasterCartonDefinition.Height = HEIGHT_GROUPBOX_Ratios
            DimensionsExpandButton3.Enabled = False
            DimensionsCollapseButton3.Enabled = True

            DimensionsCollapseButton3.BringToFront()

            ' The add and edit ratio buttons become visible again together with the expanded ratio
            ' box.
            UiButtonAddRatio.Visible = True
            UiButtonEditRatio.Visible = True


            Exit Sub


        End Sub
#End Region

#End Region

#Region " Value Changed Events "

        ''' <summary>
        ''' Refresh the total size when one of the dimensions is changed.
        ''' </summary>
        Private Sub HeightNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeightNumericEditBox.ValueChanged
            ' The total size is recalculated before the height is mirrored, on every change,
            ' whether or not the checkbox is checked.
            CalculateTotalItemSize()

            Dim currentHeight As Decimal
            currentHeight = CType(HeightNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                ' The flag is sticky: OrElse keeps it True once it is set. It becomes True only
                ' when the new height differs from _Item.Height and RatioActivityFlag is True. For
                ' example, _Item.Height 10, a new value of 12 and RatioActivityFlag True set it.
                _ActiveRatioChanged = _ActiveRatioChanged OrElse (_Item.Height <> HeightNumericEditBox.Value AndAlso RatioActivityFlag)
                ' The height is copied into _OneRatioCarton, and the grid is refreshed so the
                ' ratio row shows the new value.
                _OneRatioCarton.Height = currentHeight
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Refresh the total size when one of the dimensions is changed.
        ''' </summary>
        Private Sub WidthNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WidthNumericEditBox.ValueChanged
            CalculateTotalItemSize()

            Dim currentWidth As Decimal
            currentWidth = CType(WidthNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                ' This follows the same sticky rule as height, compared against _Item.Width.
                _ActiveRatioChanged = _ActiveRatioChanged OrElse (_Item.Width <> WidthNumericEditBox.Value AndAlso RatioActivityFlag)
                _OneRatioCarton.Width = currentWidth
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Refresh the total size when one of the dimensions is changed.
        ''' </summary>
        Private Sub DepthNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DepthNumericEditBox.ValueChanged
            CalculateTotalItemSize()

            Dim currentDepth As Decimal
            currentDepth = CType(DepthNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                ' This follows the same sticky rule, compared against _Item.Depth.
                _ActiveRatioChanged = _ActiveRatioChanged OrElse (_Item.Depth <> DepthNumericEditBox.Value AndAlso RatioActivityFlag)
                _OneRatioCarton.Depth = currentDepth
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        ''' <summary>
        ''' Weight does not affect the total size, so unlike the dimension handlers this one does
        ''' not call CalculateTotalItemSize.
        ''' </summary>
        Private Sub WeightNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WeightNumericEditBox.ValueChanged
            Dim currentWeight As Decimal
            currentWeight = CType(WeightNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                _ActiveRatioChanged = _ActiveRatioChanged OrElse (_Item.Weight <> WeightNumericEditBox.Value AndAlso RatioActivityFlag)
                _OneRatioCarton.Weight = currentWeight
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        Private Sub GenericBuyPriceNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenericBuyPriceNumericEditBox.ValueChanged
            ' Price edits are ignored entirely unless financial mode is enabled.
            If Not _FinancialEnabled Then Exit Sub
            Dim currentBuyPrice As Decimal
            currentBuyPrice = CType(GenericBuyPriceNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                ' When the carton has no GenericBuyPrice object yet, the value is stored through
                ' SetFlag and GenericBuyPriceValue. Otherwise the existing price object's
                ' RatioPrice is updated.
                If Basic.IsNull(_OneRatioCarton.GenericBuyPrice) Then
                    'Set flag for buyprice
                    _OneRatioCarton.SetFlag("BuyPrice", GenericBuyPriceNumericEditBox.Value)
                    _OneRatioCarton.GenericBuyPriceValue = CType(GenericBuyPriceNumericEditBox.Value, Decimal)
                Else
                    _OneRatioCarton.GenericBuyPrice.RatioPrice = currentBuyPrice
                End If
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        Private Sub GenericSellPriceNumericEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenericSellPriceNumericEditBox.ValueChanged
            If Not _FinancialEnabled Then Exit Sub
            Dim currentSellPrice As Decimal
            currentSellPrice = CType(GenericSellPriceNumericEditBox.Value, Decimal)

            If SizeSameAsDefaultRatioCheckBox.Checked Then
                If Basic.IsNull(_OneRatioCarton.GenericSellPrice) Then
                    ' When no GenericSellPrice object exists, the value goes to
                    ' GenericSellPriceValue; otherwise the existing object's RatioPrice is
                    ' updated.
                    _OneRatioCarton.GenericSellPriceValue = CType(GenericSellPriceNumericEditBox.Value, Decimal)
                Else
                    _OneRatioCarton.GenericSellPrice.RatioPrice = currentSellPrice
                End If

                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        Private Sub TotalItemSizeNumEditBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalItemSizeCUInNumEditBox.ValueChanged
            Dim totalCUInches As Decimal
            totalCUInches = CType(TotalItemSizeCUInNumEditBox.Value, Decimal)

            ' A cubic foot is 12×12×12 = 1728 cubic inches, so 3456 cubic inches shows as 2 cubic
            ' feet.
            TotalSizeCFEditBox.Value = totalCUInches / 1728


            If SizeSameAsDefaultRatioCheckBox.Checked Then
                _ActiveRatioChanged = _ActiveRatioChanged OrElse (_Item.TotalItemSize <> TotalItemSizeCUInNumEditBox.Value AndAlso RatioActivityFlag)
                ' The carton's TotalCartonSize is kept in cubic inches, the same unit as the
                ' source box.
                _OneRatioCarton.TotalCartonSize = totalCUInches
                ItemRatioDataGrid.Refresh()
            End If
        End Sub

        Private Sub MaskedEditBoxEntryDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaskedEditBoxEntryDate.ValueChanged
            ' Changes made while _IsPostBack is True do not mark the pane as modified.
            If Not _IsPostBack Then
                Me.IsModified = True
            End If
        End Sub


#End Region

#Region " Key Down "

        Private Sub EditBoxItemCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EditBoxItemCategory.KeyDown
            ' Pressing Space in the category box opens the same picker as its button, passing the
            ' key event as the event arguments.
            If e.KeyCode = Keys.Space Then
                EditBoxItemCategory_ButtonClick(EditBoxItemCategory, e)
            End If
        End Sub
#End Region

#End Region

    End Class

End Namespace
