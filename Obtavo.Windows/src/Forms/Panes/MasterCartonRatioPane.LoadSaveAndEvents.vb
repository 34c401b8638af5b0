' Edits one ratio entity as a carton ratio in a pane and saves the edits back to it.
' LoadPaneInternal takes the entity and optional context from the load arguments, and must run
' before BindDataInternal. BindDataInternal reads the entity and the package-type data source that
' LoadPaneInternal sets up, then fills the controls: dimensions, units, prices and currency.
' Changing a dimension recalculates the total carton size. Saving through the command bar runs
' SaveDataInternal, which asks for confirmation when the ratio has activity, copies the controls
' into the entity, may create a package type, rejects duplicates and keeps only one default ratio
' on the parent item.
Option Explicit On

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Janus.Windows
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes

    Partial Public Class MasterCartonRatioPane
        Inherits GenericPane

#Region "Properties"

        ''' <summary>
        ''' Exposes the entity that LoadPaneInternal takes from loadArgs(0). LoadData and
        ''' SaveDataInternal read and write through this property.
        ''' </summary>
        Public Property MasterCarton() As RatioEntity
            Get
                Return _MasterCarton
            End Get
            Set(ByVal value As RatioEntity)
                _MasterCarton = value
            End Set
        End Property
        ''' <summary>
        ''' Property only used in One Ratio Management
        ''' </summary>
        Public Property OneRatioChanged() As Boolean
            Get
                ' Shares the _FieldsEnabled backing field with IsSameToOneRatio. DisableFields
                ' sets it to True and FieldsEnabled sets it to False.
                Return _FieldsEnabled
            End Get
            Set(ByVal value As Boolean)
                _FieldsEnabled = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the same _FieldsEnabled field as OneRatioChanged, so setting either
        ''' property changes both.
        ''' </summary>
        Public Property IsSameToOneRatio() As Boolean
            Get
                Return _FieldsEnabled
            End Get
            Set(ByVal value As Boolean)
                _FieldsEnabled = value
            End Set
        End Property

        Public Property GenericCurrency() As CurrencyEntity
            Get
                Return _GenericCurrency
            End Get
            Set(ByVal value As CurrencyEntity)
                _GenericCurrency = value
            End Set
        End Property

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Caption, icon and other initializations.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            ' Set to TRUE to enable Async
            IsAsyncMethod = True
            ' loadArgs(0) must be a non-null RatioEntity, because its Name is read below.
            ' loadArgs(1) must also be present. Arguments 2 to 4 are optional and each is checked
            ' for length or type first.
            Dim paneName As String = String.Empty
            _FinancialEnabled = LicenseManager.CurrentLicense.IsLegal("Financial")
            Dim isDialog As Boolean = CType(loadArgs(1), Boolean)
            _Owner = AppUser.CurrentOwner
            _MasterCarton = CType(loadArgs(0), RatioEntity)
            paneName = _MasterCarton.Name

            ' A ratio with activity gets restricted controls and sets _ActiveRatio. That flag
            ' later triggers the save confirmation and the warning on ratio key presses.
            If _MasterCarton.HasActivity Then
                DisableForm()
                _ActiveRatio = True
            End If

            If loadArgs.Length >= 3 AndAlso loadArgs(2) IsNot Nothing Then
                _ParentItem = CType(loadArgs(2), ItemEntity)
                _MasterCarton.InventoryItem = _ParentItem

                ' When this ratio is the parent item's ratio-one, its ratio value is made
                ' read-only through DisableFields.
                If _MasterCarton.Id = _ParentItem.RatioOneId Then
                    DisableFields()
                End If
            End If

            ' Sorts the package types by name and binds them to the combo. BindDataInternal reads
            ' this collection back through DataSource to match the incoming package name.
            Dim masterPackage As PackageTypeEntityCollection = PackageTypeEntity.GetPackageTypes(_Owner)
            masterPackage.Sort("Name", System.ComponentModel.ListSortDirection.Ascending)
            PackageTypeCombo.SelectedIndex = -1

            PackageTypeCombo.DataSource = masterPackage
            PackageTypeCombo.DisplayMember = "Name"
            PackageTypeCombo.ValueMember = "Id"

            ' loadArgs(3) is used only when it is a String. It holds the package name that
            ' BindDataInternal later puts into the combo.
            If loadArgs.Length > 3 AndAlso TypeOf loadArgs(3) Is String Then
                _ComboText = CType(loadArgs(3), String)
            End If

            ' One Boolean in loadArgs(4) shows or hides both the default check box and the message
            ' box together.
            If loadArgs.Length > 4 AndAlso loadArgs(4) IsNot Nothing AndAlso TypeOf (loadArgs(4)) Is Boolean Then
                DefaultCheckBox.Visible = CType(loadArgs(4), Boolean)
                MessageEditBox.Visible = CType(loadArgs(4), Boolean)
            End If

            ' Appends the parent item's name to the title, for example "Ratio - Widget" when the
            ' item is named Widget.
            If Not Basic.IsNull(_ParentItem) AndAlso _ParentItem.Name <> String.Empty Then
                Title &= " - " & _ParentItem.Name
            End If
        End Sub

        ''' <summary>
        ''' Retrieves data from the database is operation is too time consuming.
        ''' Note: this should be enclosed in a Try-Catch block.
        ''' </summary>
        ''' <param name="args">Data that is passed to the task.</param>
        ''' <remarks>Replace GetData() with this override to call code asynchronously.</remarks>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' Runs as the asynchronous retrieval step. BindDataInternal uses this list only to
            ' check that it is not empty before matching the package name.
            _PackageList = PackageTypeEntity.GetPackageTypes(AppUser.CurrentOwner)
        End Sub

        ''' <summary>
        ''' Binds the retrieved data to controls.
        ''' Note: this should be enclosed in a Try-Catch block.
        ''' </summary>
        ''' <param name="i">Object that contains the result of the asynchronous call.</param>
        ''' <remarks>Replace BindData() with this override to call code asynchronously.</remarks>
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            ' A passed-in package name is matched against the combo's package list by exact name. With no
            ' match the index stays -1 and the text is kept, so SaveDataInternal treats it as a
            ' new package type.
            If Not Basic.IsEmpty(_ComboText) Then
                PackageTypeCombo.Text = _ComboText

                ' will set to the cb box to the right index only if comes from another form.
                If _PackageList.Count > 0 Then
                    Dim inputText As String = PackageTypeCombo.Text
                    Dim selectedIndex As Integer = -1

                    Dim comboList As PackageTypeEntityCollection = CType(PackageTypeCombo.DataSource, PackageTypeEntityCollection)
                    Dim j As Integer
                    ' Scans the bound list for an exact, case-sensitive name match and stops at
                    ' the first one. For example, "Box" matches an entry named "Box" but not one
                    ' named "box".
                    For j = 0 To comboList.Count - 1
                        If inputText = comboList(j).Name Then
                            selectedIndex = j
                            Exit For
                        End If
                    Next
                    PackageTypeCombo.SelectedIndex = selectedIndex
                    PackageTypeCombo.Text = inputText
                End If
            End If
            ' Copies the entity's values into the controls. FillDesc at the end of this method
            ' then overwrites the description that LoadData loads.
            LoadData()

            Dim masterCartonRatioType As New MasterCartonRatioType
            ' Assigns type 1 to the entity on every bind. SaveDataInternal sets the type again
            ' from RatioTypes.MasterCartonRatio.
            masterCartonRatioType.Load(1)
            _MasterCarton.Type = masterCartonRatioType

            ' Each unit combo is bound with no selection and then set to its first entry when the
            ' list has any items. The value that SaveDataInternal reads therefore depends on this
            ' default.
            Dim weightUnits As WeightUnitEntityCollection = WeightUnitEntity.GetWeightUnits(_Owner)
            WeightUnitsComboBox.DataSource = weightUnits
            WeightUnitsComboBox.DisplayMember = "Name"
            WeightUnitsComboBox.ValueMember = "Id"
            WeightUnitsComboBox.SelectedIndex = -1

            If weightUnits.Count > 0 Then
                WeightUnitsComboBox.SelectedIndex = 0
            End If

            Dim measureUnits As LengthUnitEntityCollection = LengthUnitEntity.GetLengthUnits(_Owner)
            UiComboBoxMeasurmentUnits.DataSource = measureUnits
            UiComboBoxMeasurmentUnits.DisplayMember = "Name"
            UiComboBoxMeasurmentUnits.ValueMember = "Id"
            UiComboBoxMeasurmentUnits.SelectedIndex = -1

            If measureUnits.Count > 0 Then
                UiComboBoxMeasurmentUnits.SelectedIndex = 0
            End If

            ' Currency and price controls are filled only when the license allows the financial
            ' feature. Otherwise the prices group is not made visible here.
            If _FinancialEnabled Then

                Dim currencyList As CurrencyEntityCollection = CurrencyEntity.GetCurrencies
                ' The currency combo gets a data source only when the currency list is non-empty.
                ' With no currencies, the Value assignments below have no item to select.
                If currencyList.Count > 0 Then

                    GenericCurrencyComboBox.DataSource = currencyList
                    GenericCurrencyComboBox.DisplayMember = "Name"
                    GenericCurrencyComboBox.ValueMember = "Id"
                    GenericCurrencyComboBox.SelectedIndex = -1
                End If
                If Not Basic.IsNull(_MasterCarton) Then
                    Dim spr As PriceEntity = _MasterCarton.GenericSellPrice
                    Dim bpr As PriceEntity = _MasterCarton.GenericBuyPrice

                    ' Shows the price entity's RatioPrice when one exists. Otherwise it shows the
                    ' plain value stored on the ratio. SaveDataInternal writes back along the same
                    ' two paths.
                    If Basic.IsNull(spr) Then
                        GenericSellPriceNumericEditBox.Value = _MasterCarton.GenericSellPriceValue
                    Else
                        GenericSellPriceNumericEditBox.Value = spr.RatioPrice
                    End If
                    If Basic.IsNull(bpr) Then
                        GenericBuyPriceNumericEditBox.Value = _MasterCarton.GenericBuyPriceValue
                    Else
                        GenericBuyPriceNumericEditBox.Value = bpr.RatioPrice
                    End If
                    Dim cur As CurrencyEntity = _MasterCarton.GenericCurrency
                    ' Uses the ratio's own currency when it is set and already saved. Otherwise it
                    ' falls back to the owner's default currency and also assigns that currency to
                    ' the ratio, so the entity changes during binding.
                    If Not (Basic.IsNull(cur) OrElse cur.IsNew) Then
                        GenericCurrencyComboBox.Value = cur.Id
                    Else
                        Dim curr As CurrencyEntity = _Owner.DefaultCurrency
                        If Not Basic.IsNull(curr) Then
                            GenericCurrencyComboBox.Value = _Owner.DefaultCurrency.Id
                            _MasterCarton.GenericCurrency = curr
                        End If
                    End If
                End If

                GenericPricesGroupBox.Visible = True
            End If
            FillDesc()
        End Sub

        ''' <summary>
        ''' Binds the retrieved data to controls.
        ''' Note: this should be enclosed in a Try-Catch block.
        ''' </summary>
        ''' <param name="result">Object that contains the result of the asynchronous call.</param>
        ''' <remarks>Replace BindData() with this override to call code asynchronously.</remarks>
        Protected Overrides Sub BindDataForEditInternal(ByVal result As IAsyncResult)
            ' The edit path only reloads the control values from the entity. It does not rebind
            ' the combos.
            LoadData()
        End Sub


        ''' <summary>
        ''' Saves data to the database.
        ''' </summary>
        ''' <returns>True if data was saved successfully.</returns>
        ''' <remarks>Note: this should be enclosed in a Try-Catch block.</remarks>
        Protected Overrides Function SaveDataInternal() As Boolean
            ' The confirmation appears only when the ratio has activity and the pane is modified.
            ' Answering No reloads the data and returns False, so nothing below runs.
            If _ActiveRatio AndAlso IsModified Then
                Dim diag As DialogResult = MessageForm.ShowMessage(Me.ParentForm,
                                                                   TaskBroadcaster.MessageType.Warning,
                                                                   MessageBoxButtons.YesNo,
                                                                   MessageBoxDefaultButton.Button2,
                                                                   MessageBoxDefaultButton.Button1,
                                                                   False,
                                                                   0,
                                                                   "Save Ratio",
                                                                   "Are you sure you want to continue?",
                                                                   "This ratio is associated with posted orders.",
                                                                   "Changing the details of the ratio will affect the history of the item.",
                                                                   "Modifying the ratio therefore is not recommended.")

                If diag = DialogResult.No Then
                    RefreshData()
                    Return False
                End If
            End If

            'Took the _MasterCarton and added your new changes to it.
            Dim MasterCarton As RatioEntity = Me.MasterCarton
            MasterCarton.Ratio = CInt(RatioNumericBox.Value)
            MasterCarton.Description = DescriptionEditBox.Text
            MasterCarton.Width = CDec(WidthNumericEditBox.Value)
            MasterCarton.Height = CDec(HeightNumericEditBox.Value)
            MasterCarton.Depth = CDec(DepthNumericEditBox.Value)
            MasterCarton.Weight = CDec(WeightNumericEditBox.Value)
            MasterCarton.TotalCartonSize = CDec(TotalCartonSizeNumEditBox.Value)
            ' Saves whether the total size was typed by the user (True) or computed from the
            ' dimensions (False), as tracked by the ValueChanged handlers.
            MasterCarton.TotalCartonSizeIsUserDefined = _TotalCartonSizeIsUserDefined
            MasterCarton.IsDefault = DefaultCheckBox.Checked

            'this will add genericsellprice:
            If _FinancialEnabled Then
                Dim sp As PriceEntity = MasterCarton.GenericSellPrice
                Dim bp As PriceEntity = MasterCarton.GenericBuyPrice

                ' With no price entity, the price is recorded as a flag plus a plain value. With a
                ' price entity, only its RatioPrice is updated. This mirrors how BindDataInternal
                ' chose what to display.
                If Basic.IsNull(sp) Then
                    MasterCarton.SetFlag("SellPrice", GenericSellPriceNumericEditBox.Value)
                    MasterCarton.GenericSellPriceValue = CDec(GenericSellPriceNumericEditBox.Value)
                Else
                    sp.RatioPrice = CDec(GenericSellPriceNumericEditBox.Value)
                End If

                If Basic.IsNull(bp) Then
                    MasterCarton.SetFlag("BuyPrice", GenericBuyPriceNumericEditBox.Value)
                    MasterCarton.GenericBuyPriceValue = CDec(GenericBuyPriceNumericEditBox.Value)
                Else
                    bp.RatioPrice = CDec(GenericBuyPriceNumericEditBox.Value)
                End If

                Dim cur As CurrencyEntity = Nothing
                ' When no CurrencyEntity is selected in the combo, the owner's default currency is
                ' used, so the ratio is always given a currency here.
                If TypeOf GenericCurrencyComboBox.SelectedItem Is CurrencyEntity Then
                    cur = CType(GenericCurrencyComboBox.SelectedItem, CurrencyEntity)
                Else
                    cur = _Owner.DefaultCurrency
                End If
                MasterCarton.GenericCurrency = cur
            End If
            ' Builds the unit entities from the combo values. The default first selection in
            ' BindDataInternal keeps these values populated.
            MasterCarton.WeightUnit = New WeightUnitEntity(CInt(WeightUnitsComboBox.Value), _Owner)
            MasterCarton.LengthUnit = New LengthUnitEntity(CInt(UiComboBoxMeasurmentUnits.Value), _Owner)

            Dim ratioType As MasterCartonRatioType.RatioTypes = MasterCartonRatioType.RatioTypes.MasterCartonRatio
            MasterCarton.Type = New MasterCartonRatioType(CInt(ratioType))

            ' Save the package type.
            Dim newPtype As PackageTypeEntity

            ' A package name typed into the combo without selecting an item means a package type
            ' that is not in the list. A new entity is built from the text.
            If PackageTypeCombo.SelectedIndex = -1 AndAlso Not Basic.IsEmpty(PackageTypeCombo.Text) Then
                'create new package type and save it
                newPtype = New PackageTypeEntity(AppUser.CurrentOwner)
                newPtype.Name = PackageTypeCombo.Text

                ' When CheckUniqueness returns True, the list is reloaded and the entry with the
                ' same name is selected and used instead of the new entity. When it returns False,
                ' the new unsaved entity is assigned as is.
                If newPtype.CheckUniqueness() Then

                    Dim masterPackage As PackageTypeEntityCollection = PackageTypeEntity.GetPackageTypes(AppUser.CurrentOwner)
                    Dim counter As Integer
                    counter = 0

                    ' Resets the combo before rebinding it to the reloaded list, so that counter
                    ' lines up with the new data source's indexes.
                    InitMultiColumnCombo(PackageTypeCombo, CStr(0))

                    PackageTypeCombo.DataSource = masterPackage
                    Dim currentPackage As Object
                    Dim currentPt As PackageTypeEntity

                    For Each currentPackage In masterPackage

                        currentPt = CType(currentPackage, PackageTypeEntity)

                        If newPtype.Name = currentPt.Name Then
                            PackageTypeCombo.SelectedIndex = counter
                            newPtype = currentPt
                            Exit For
                        End If
                        counter += 1
                    Next
                End If

                MasterCarton.PackageType = newPtype

            Else
                ' With an item selected, or with empty text, the package type comes straight from
                ' the selection, which may be Nothing.
                MasterCarton.PackageType = CType(PackageTypeCombo.SelectedItem, PackageTypeEntity)
            End If

            ' A True result here counts as a duplicate: the warning is shown and the save is
            ' refused by returning False.
            If MasterCarton.CheckUniqueness Then

                MessageForm.ShowMessage(Me.ParentForm,
                                               TaskBroadcaster.MessageType.Warning,
                                               MessageBoxButtons.OK,
                                               MessageBoxDefaultButton.Button1,
                                               MessageBoxDefaultButton.Button1,
                                               False,
                                               0,
                                               "Save Ratio",
                                               "The ratio cannot be saved", _
                                               "A ratio with the same paramaters already exists.", _
                                               "Please enter unique paramaters for this ratio or use the existing one.")
                Return False
            End If
            ' Keeps a single default ratio among the parent item's carton ratios. Every default in
            ' the list is cleared first, then this ratio is set again, in case it was in the list
            ' and got cleared.
            If Not Basic.IsEmpty(_ParentItem) Then
                If MasterCarton.IsDefault Then

                    For Each CCratio As RatioEntity In _ParentItem.MasterCartonRatios
                        If CCratio.IsDefault Then
                            CCratio.IsDefault = False
                        End If
                    Next
                    MasterCarton.IsDefault = True
                End If
            End If
            Return True
        End Function

        ''' <summary>
        ''' Gets the identifier for a task.
        ''' </summary>
        ''' <param name="loadArgs">Package ratio for this pane.</param>
        ''' <returns>The identifier string for this pane.</returns>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' package ratio; use this for uniqueness
            Dim packageRatio As RatioEntity = CType(loadArgs(0), RatioEntity)
            ' Builds the task key from the ratio's UpdateId. For example, UpdateId 42 gives
            ' "RATIO_42", so panes for different ratios get different identifiers.
            Return "RATIO_" & packageRatio.UpdateId.ToString()
        End Function

#End Region

#Region "Methods"
        ''' <summary>
        ''' Points the base pane's error box, provider and validator at this pane's controls, and
        ''' makes the ratio value required with the display name "Ratio".
        ''' </summary>
        Protected Overrides Sub BackUpValidation()
            PaneErrorBox = MainErrorBox
            PaneErrorProvider = MainErrorProvider
            PaneValidator = MainErrorTextBoxValidator

            MainErrorTextBoxValidator.SetRequired(RatioNumericBox, True)

            MainErrorTextBoxValidator.SetDisplayName(RatioNumericBox, "Ratio")
        End Sub
        ''' <summary>
        ''' Copies the entity into the controls. A stored ratio of 0 is shown as 1, so a new ratio
        ''' starts at 1.
        ''' </summary>
        Private Sub LoadData()
            Dim ratio As RatioEntity
            ratio = MasterCarton
            RatioNumericBox.Value = ratio.Ratio
            If RatioNumericBox.Value = 0 Then
                RatioNumericBox.Value = 1
            End If
            WidthNumericEditBox.Value = ratio.Width
            HeightNumericEditBox.Value = ratio.Height
            DepthNumericEditBox.Value = ratio.Depth
            WeightNumericEditBox.Value = ratio.Weight
            DefaultCheckBox.Checked = ratio.IsDefault
            DescriptionEditBox.Text = ratio.Description
            ' The flag is copied before the total is set. Setting the total can raise the total
            ' box's ValueChanged handler, which sets the flag to True.
            _TotalCartonSizeIsUserDefined = ratio.TotalCartonSizeIsUserDefined
            TotalCartonSizeNumEditBox.Text = CStr(ratio.TotalCartonSize)
            ' The second box shows the total divided by 1728. For example, 3456 shows as 2.
            TotalCartonSizeCFEditBox.Value = TotalCartonSizeNumEditBox.Value / 1728
        End Sub
        ''' <summary>
        ''' Disable all parent fields when if it is the same as one ratio
        ''' </summary>
        Private Sub DisableFields()
            ' Makes the ratio value read-only and sets the shared _FieldsEnabled flag to True.
            ' FieldsEnabled reverses both.
            RatioNumericBox.ReadOnly = True
            _FieldsEnabled = True
        End Sub

        Private Sub FieldsEnabled()
            RatioNumericBox.ReadOnly = False
            _FieldsEnabled = False
        End Sub

        ''' <summary>
        ''' Computes the total as height times width times depth. For example, 12 x 12 x 12 gives
        ''' 1728, and the second box shows 1.
        ''' </summary>
        Private Sub CalculateTotalCartonSize()
            'When a value is set while initializing, a value changed event is raised;
            'the total must not be recalculated then.
            If IsInitializing Then Exit Sub
            Dim tcs As Decimal = CDec(HeightNumericEditBox.Value * WidthNumericEditBox.Value * DepthNumericEditBox.Value)
            ' The flag is reset after this assignment because the assignment can raise the total
            ' box's ValueChanged handler, which marks the total as user-defined.
            TotalCartonSizeNumEditBox.Value = tcs
            _TotalCartonSizeIsUserDefined = False
            TotalCartonSizeCFEditBox.Value = tcs / 1728

        End Sub

        ''' <summary>
        ''' Called for ratios with activity. The units and the second total box become read-only,
        ''' and the ratio box and _AllowEditRatio both follow the inverse of the CanEdit feature
        ''' state.
        ''' </summary>
        Private Sub DisableForm()

            RatioNumericBox.ReadOnly = Not FeatureManager.IsEnabled(AppConfig, FeatureManager.FeatureState.CanEdit)
            _AllowEditRatio = Not FeatureManager.IsEnabled(AppConfig, FeatureManager.FeatureState.CanEdit)
            UiComboBoxMeasurmentUnits.ReadOnly = True
            TotalCartonSizeCFEditBox.ReadOnly = True
            WeightUnitsComboBox.ReadOnly = True
            MainErrorBox.Caption = "This ratio has activity and should not be edited."
        End Sub
#End Region

#Region "EventHandlers"
        Private Sub MasterCartonCommandBar_CommandClick(ByVal sender As Object, _
                                                        ByVal e As CommandEventArgs) _
                                                        Handles UiCommandBar1.CommandClick

            ' Save closes the form with an OK result only when SaveData succeeds. Close always
            ' closes with Cancel.
            Select Case e.Command.Key
                Case COMMAND_Save
                    If SaveData() Then
                        ' After a successful save, the entity's package type is replaced with
                        ' whatever UpdateComboData returns for the package combo.
                        MasterCarton.PackageType = CType(UpdateComboData(PackageTypeCombo, New PackageTypeEntity(AppUser.CurrentOwner)), PackageTypeEntity)
                        CType(Me.ParentForm, TaskForm).SetModalResult(DialogResult.OK)
                        CType(Me.ParentForm, TaskForm).Close()

                    End If
                Case COMMAND_Close
                    CType(Me.ParentForm, TaskForm).SetModalResult(DialogResult.Cancel)
                    CType(Me.ParentForm, TaskForm).Close()

            End Select
        End Sub

        Private Sub DefaultCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultCheckBox.CheckedChanged
            ' Unchecking the box for a ratio that is already the default shows a warning and
            ' checks the box again. That raises this handler once more, but with Checked True it
            ' does nothing.
            If Not DefaultCheckBox.Checked AndAlso _MasterCarton.IsDefault Then
                'default master must be deleted first 
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                      MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                      False, 0, "Edit Master Package Ratio", _
                       "The default master package ratio cannot be edited.", _
                       "Please mark a different ratio as default before modifying the selected ratio.", _
                       "Any changes made to the selected ratio will not be saved.")
                DefaultCheckBox.Checked = True
                Exit Sub
            End If
        End Sub

        ''' <summary>
        ''' Each dimension change recalculates the total, except while the pane is initializing.
        ''' </summary>
        Private Sub HeightNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeightNumericEditBox.ValueChanged
            CalculateTotalCartonSize()
        End Sub

        Private Sub WidthNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthNumericEditBox.ValueChanged
            CalculateTotalCartonSize()
        End Sub

        Private Sub DepthNumericEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepthNumericEditBox.ValueChanged
            CalculateTotalCartonSize()
        End Sub

        ''' <summary>
        ''' Any change to the total, typed or computed, sets the user-defined flag and updates the
        ''' second box. CalculateTotalCartonSize clears the flag again after its own assignment.
        ''' </summary>
        Private Sub TotalCartonSizeNumEditBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalCartonSizeNumEditBox.ValueChanged
            _TotalCartonSizeIsUserDefined = True
            Dim totalCartonConvert As Decimal = CType(TotalCartonSizeNumEditBox.Value, Decimal)
            TotalCartonSizeCFEditBox.Value = totalCartonConvert / 1728
        End Sub

        Private Sub PackageTypeCombo_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PackageTypeCombo.ImageClicked
            ' Opens the editor for package type items from the combo's image button.
            EditComboBoxItems(PackageTypeCombo, GetType(PackageTypeEntity), "Package Type", "Package Types")
        End Sub

        Private Sub PackageTypeCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PackageTypeCombo.ValueChanged
            FillDesc()
        End Sub

        ''' <summary>
        ''' Builds the description from the package name and the ratio text. For example, "Box" and
        ''' "12" give "Box of 12".
        ''' </summary>
        Private Sub FillDesc()
            DescriptionEditBox.Text = PackageTypeCombo.Text & " of " & RatioNumericBox.Text
        End Sub

        Private Sub RatioNumericBox_EKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RatioNumericBox.EKeyUp
            ' Any key release marks the pane as modified, which is what lets the active-ratio
            ' confirmation run during save.
            IsModified = True
            If Basic.IsNumericKey(e.KeyCode) Then
                'calls validation only if numeric key is pressed
                ValidatePane(MainErrorTextBoxValidator)
            End If

            ' Shows the warning on every key release while the ratio has activity and
            ' _AllowEditRatio is False.
            If Not (_AllowEditRatio) AndAlso _ActiveRatio Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                                      MessageBoxButtons.OK, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1, _
                                      False, 0, "Change Ratio", _
                      "Changing the ratio is very dangerous.", _
                      "It will cause discrepancies.")

            End If
            FillDesc()
        End Sub

#End Region

    End Class

End Namespace
