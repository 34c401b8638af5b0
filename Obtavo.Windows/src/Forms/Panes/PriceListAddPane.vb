' Provides the pane for creating or editing a price list: its header fields, currency, type,
' validity dates, item rows and the contacts linked to it. Loading runs in three steps.
' LoadPaneInternal picks the user, owner and price list and fills the combo lists,
' RetrieveDataInternal splits the owner's contacts into linked and available sets, and
' BindDataInternal pushes all of this into the controls. Removing grid rows only records them in
' two lists; SaveDataInternal deletes the recorded items from the store, while ClosePaneInternal,
' on a Close with True, puts them back into the in-memory list. Saving also writes the contact
' links from both sides.
#Region " Namespaces "

Imports Obtavo.BusinessLogic
Imports Obtavo.Common

#End Region

Namespace Forms.Panes

    Public Class PriceListAddPane

#Region " Constants "

        ''' <summary>
        ''' Shown in the number box while the price list is new and has no counter yet.
        ''' </summary>
        Protected Const EMPTYTEXT_COUNTER As String = "To be assigned"
        ''' <summary>
        ''' Category names looked up in the owner's first price list category group; type Id 1 maps
        ''' to Buy and Id 2 to Sell.
        ''' </summary>
        Protected Const CATEGORY_SELL As String = "Sell"
        Protected Const CATEGORY_BUY As String = "Buy"

#End Region 'Constants

#Region " Fields "

        Private _PriceList As PriceListEntity
        ''' <summary>
        ''' Owner's contacts not linked to the list; RetrieveDataInternal takes the linked ones out,
        ''' and on save any of these still pointing at the list are unlinked.
        ''' </summary>
        Private _AvailableContacts As ContactEntityCollection
        ''' <summary>
        ''' Contacts linked to the list; on save each one gets a link to the list if it lacks one.
        ''' </summary>
        Private _PriceListContacts As ContactEntityCollection

        Private _Owner As OwnerEntity
        Private _User As UserEntity

        ''' <summary>
        ''' Prices removed from item rows, each flagged with ParentEntityId so ClosePaneInternal can
        ''' return it to its item.
        ''' </summary>
        Private _DeletedEntries As New ArrayList()
        ''' <summary>
        ''' Items removed from the list, plus the items that owned removed prices; the same item can
        ''' be recorded more than once.
        ''' </summary>
        Private _DeletedParentEntries As New ArrayList()

#End Region 'Fields

#Region " Constructors "

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

#End Region 'Constructors

#Region " Methods "

#Region " Properties "

        Public Property PriceList() As PriceListEntity
            Get
                Return _PriceList
            End Get
            Set(ByVal value As PriceListEntity)
                _PriceList = value
            End Set
        End Property

#End Region 'Properties

#Region " LoadPane "

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True

            _User = AppUser
            _Owner = _User.CurrentOwner

            ' A PriceListEntity in the first argument means editing that list; anything else, or
            ' no arguments, starts a new list for the current owner.
            If loadArgs.Length > 0 AndAlso TypeOf (loadArgs(0)) Is PriceListEntity Then
                _PriceList = CType(loadArgs(0), PriceListEntity)
            Else
                _PriceList = New PriceListEntity(_Owner)
            End If

            ' Starts as the owner's full contact list; RetrieveDataInternal then removes the
            ' linked ones from it.
            _AvailableContacts = _Owner.Contacts

            RetrieveComboBoxesData()

            ' Always is the default validity; BindPriceListFields switches to Duration when a
            ' stored date is set.
            AllwaysRadioButton.Checked = True

            PaneErrorBox = MainErrorBox
            PaneErrorProvider = MainErrorProvider
            PaneValidator = MainErrorTextBoxValidator
        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            ' A price list in the arguments replaces the one chosen at load.
            If args.Length > 0 AndAlso TypeOf (args(0)) Is PriceListEntity Then
                _PriceList = CType(args(0), PriceListEntity)
            End If

            _PriceListContacts = _PriceList.SearchContacts(Nothing, Nothing)

            Dim pric As Integer
            Dim avlb As Integer

            ' Removes each linked contact from the available set by Id; Exit For stops after the
            ' first match, which also keeps the inner index valid after RemoveAt. For example,
            ' available Ids 3, 5, 8 with linked Id 5 leave 3 and 8.
            For pric = 0 To _PriceListContacts.Count - 1
                For avlb = 0 To _AvailableContacts.Count - 1
                    If _AvailableContacts(avlb).Id = _PriceListContacts(pric).Id Then
                        _AvailableContacts.RemoveAt(avlb)
                        Exit For
                    End If
                Next
            Next

        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            ' Needs _User from LoadPaneInternal and both contact sets from RetrieveDataInternal.
            BindPriceListFields()
            BindComboBoxiesData()

            PriceListItemsDataGrid.DataSource = _PriceList.PriceListItems

            ContactsDataBoundListboxes.SourceDataGrid.ShowEmptyMessage = False
            ContactsDataBoundListboxes.TargetDataGrid.ShowEmptyMessage = False
            ' The dual list box moves contacts between these two collections; SaveDataInternal
            ' reads them back to decide which links to add or remove.
            ContactsDataBoundListboxes.SourceCollection = _AvailableContacts
            ContactsDataBoundListboxes.TargetCollection = _PriceListContacts

            ValidatePane(MainErrorTextBoxValidator)
            NameEditBox.Focus()

            PriceListItemsDataGrid.Refresh()

        End Sub

#End Region 'LoadPane

#Region " SaveData "

        Protected Overrides Function SaveDataInternal() As Boolean

            Dim pricecategories As CategoryEntityCollection

            Dim pricecurrency As CurrencyEntity = CurrencyComboBox.SelectedItem

            ' With no currency chosen, or an unsaved one, the owner's default currency Id is used
            ' instead when the owner has one.
            If (IsEmpty(pricecurrency) OrElse pricecurrency.IsNew) AndAlso _
               Not IsEmpty(AppUser.CurrentOwner.DefaultCurrency) Then
                pricecurrency = New CurrencyEntity(AppUser.CurrentOwner.DefaultCurrency.Id)
            End If

            Dim pricecategoryindex As Integer = 0

            ' Only the owner's first category group is used; with no groups an empty collection
            ' stands in.
            If (_Owner.PriceListCategories.Count > 0) Then
                pricecategories = _Owner.PriceListCategories(0).Categories
            Else
                pricecategories = New CategoryEntityCollection(_Owner)
            End If

            Dim selectedtype As PriceListType

            ' With type Id 2 and categories present, Sell is looked up; an Id other than 1 or 2
            ' keeps index 0, the first category. With no type chosen or no categories, the type
            ' falls back to Id 1 and Buy is looked up, even if a type was picked.
            If Not IsEmpty(PriceListTypeComboBox.SelectedItem) AndAlso Not IsEmpty(pricecategories) AndAlso _
               pricecategories.Count > 0 Then

                selectedtype = PriceListTypeComboBox.SelectedItem
                If selectedtype.Id = 1 Then
                    pricecategoryindex = pricecategories.IndexOf(CATEGORY_BUY)

                ElseIf selectedtype.Id = 2 Then
                    pricecategoryindex = pricecategories.IndexOf(CATEGORY_SELL)

                End If
            Else
                pricecategoryindex = pricecategories.IndexOf(CATEGORY_BUY)
                selectedtype = New PriceListType(1)

            End If

            ' Any index below zero leaves the list without a category.
            If pricecategoryindex >= 0 Then
                PriceList.Category = pricecategories(pricecategoryindex)
            Else
                PriceList.Category = Nothing
            End If

            _PriceList.Name = NameEditBox.Text
            _PriceList.Type = selectedtype
            _PriceList.Remarks = RemarkBox.Text
            ' Always stores Date.MinValue for both ends, the value BindPriceListFields reads back
            ' as no date.
            If AllwaysRadioButton.Checked Then
                _PriceList.StartDate = Date.MinValue
                _PriceList.EndDate = Date.MinValue
            Else
                _PriceList.StartDate = StartDateCombo.Value
                _PriceList.EndDate = EndDateCombo.Value
            End If
            _PriceList.DefaultCurrency = pricecurrency
            If _PriceList.IsGeneric Then
                _PriceList.IsGeneric = True
            Else
                _PriceList.IsGeneric = False
            End If

            ' A True result from CheckUniqueness stops the save with a warning and returns False,
            ' so nothing below runs and Save and Close keeps the pane open.
            If _PriceList.CheckUniqueness Then
                MessageForm.ShowMessage( _
                    ParentForm, _
                    TaskBroadcaster.MessageType.Invalid, _
                    MessageBoxButtons.OK, _
                    MessageBoxDefaultButton.Button1, _
                    0, _
                    False, _
                    0, _
                    "Save Warehouse", _
                    "A price list with the same name already exists.", _
                    "Please enter a unique name for this price list." _
                )
                Return False
            Else
                ' Items removed from the list while editing are deleted from the store here.
                Dim removeditem As PriceListItemEntity
                Dim deleteditemids As New ArrayList()
                ' An entry still in the list, such as the owner of a removed price, is skipped.
                ' deleteditemids keeps an item from being deleted twice when it was recorded more
                ' than once.
                For Each removeditem In _DeletedParentEntries
                    If Not _PriceList.PriceListItems.Contains(removeditem.Id) AndAlso _
                       Not deleteditemids.Contains(removeditem.Id) Then
                        removeditem.Delete(removeditem.Id)
                        deleteditemids.Add(removeditem.Id)
                    End If
                Next

                _PriceList.Update()
                If Not _PriceList.Category Is Nothing Then
                    _PriceList.Category.Load(_PriceList.Category.Id, True)
                End If
            End If

            Dim conts As ContactEntity
            ' Contacts the user left on the available side lose any link to this list.
            For Each conts In _AvailableContacts
                If conts.PriceLists.Contains(_PriceList.Id) Then
                    conts.PriceLists.Remove(_PriceList)
                    conts.Update()
                End If
            Next

            Dim contsPriceList As ContactEntity
            For Each contsPriceList In _PriceListContacts
                ' A fresh entity built from the Id as it stands after Update is what gets linked
                ' to each contact.
                Dim linkedpricelist As New PriceListEntity(_PriceList.Id)
                If Not IsEmpty(linkedpricelist) AndAlso Not contsPriceList.PriceLists.Contains(linkedpricelist) Then
                    contsPriceList.PriceLists.Add(linkedpricelist)
                    contsPriceList.Update()
                End If
            Next

            Return True

        End Function
#End Region 'SaveData

#Region " ClosePane "

        Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean

            ' Runs on every close, whether or not the pane saved.
            _Owner.ClearAllContacts()

            Dim fromsave As Boolean
            ' Only a Boolean first argument counts. The Close command passes True, while Save and
            ' Close calls ClosePane with no arguments, so removals that were saved are not
            ' restored.
            If args.Length > 0 AndAlso TypeOf (args(0)) Is Boolean Then
                fromsave = True
            Else
                fromsave = False
            End If

            If fromsave AndAlso CBool(args(0)) Then
                Dim ParentPList As PriceListItemEntity
                Dim ChildPList As PriceEntity
                Dim pricelistitem As PriceListItemEntityCollection = _PriceList.PriceListItems

                If _DeletedParentEntries.Count > 0 Then
                    ' For each recorded item, prices whose ParentEntityId flag matches its Id go
                    ' back into Prices, then the item goes back into the list if absent; the
                    ' Contains checks keep repeated records from adding duplicates.
                    For Each ParentPList In _DeletedParentEntries
                        For Each ChildPList In _DeletedEntries
                            If AsInteger(ChildPList.GetFlag("ParentEntityId")) = ParentPList.Id Then
                                If Not ParentPList.Prices.Contains(ChildPList.Id) Then
                                    ParentPList.Prices.Add(ChildPList)
                                End If
                            End If
                        Next

                        If Not pricelistitem.Contains(ParentPList.Id) Then
                            pricelistitem.Add(ParentPList)
                        End If
                    Next
                End If

            End If

            Return True

        End Function

#End Region 'ClosePane

#Region " Other Methods "

        Private Sub RetrieveComboBoxesData()

            Dim pricelisttypedata As New PriceListType
            Dim pricecurrencydata As New CurrencyEntity
            Dim pricelisttypelist As ArrayList = PriceListType.GetPriceListTypes
            Dim pricecurrencylist As CurrencyEntityCollection = CurrencyEntity.GetCurrencies

            ' An empty list leaves the combo unbound; SelectedIndex -1 leaves nothing chosen until
            ' BindComboBoxiesData sets a value.
            If pricecurrencylist.Count > 0 Then
                CurrencyComboBox.DataSource = pricecurrencylist
                CurrencyComboBox.DisplayMember = "Name"
                CurrencyComboBox.ValueMember = "Id"
                CurrencyComboBox.SelectedIndex = -1
            End If

            If pricelisttypelist.Count > 0 Then
                PriceListTypeComboBox.DataSource = pricelisttypelist
                PriceListTypeComboBox.DisplayMember = "Name"
                PriceListTypeComboBox.ValueMember = "Id"
                PriceListTypeComboBox.SelectedIndex = -1
            End If

        End Sub

        Private Sub BindComboBoxiesData()

            ' The type is shown only for saved lists, so a new list starts with no type and
            ' SaveDataInternal defaults it to Id 1.
            If Not IsEmpty(_PriceList.Type) AndAlso Not _PriceList.IsNew Then
                PriceListTypeComboBox.Value = _PriceList.Type.Id
            End If

            ' Currency order is the owner's saved default for a new list, then the list's own
            ' saved currency, then the global default, else none. For example, an existing list
            ' with currency 4 shows 4 even when the owner's default differs.
            If _PriceList.IsNew AndAlso Not IsEmpty(_Owner.DefaultCurrency) AndAlso Not _Owner.DefaultCurrency.IsNew Then
                CurrencyComboBox.Value = _Owner.DefaultCurrency.Id
            ElseIf Not IsEmpty(_PriceList.DefaultCurrency) AndAlso Not _PriceList.DefaultCurrency.IsNew Then
                CurrencyComboBox.Value = _PriceList.DefaultCurrency.Id
            ElseIf Not IsEmpty(CurrencyEntity.GetDefaultCurrency) AndAlso Not CurrencyEntity.GetDefaultCurrency.IsNew Then
                CurrencyComboBox.Value = CurrencyEntity.GetDefaultCurrency.Id
            Else
                CurrencyComboBox.SelectedIndex = -1
            End If

        End Sub

        Private Sub BindPriceListFields()

            EnteredByEditBox.Text = _User.Name

            ' Name, remarks and dates are filled in only for saved lists.
            If _PriceList.IsNew Then
                NumberEditBox.Text = EMPTYTEXT_COUNTER
            Else
                NumberEditBox.Text = _PriceList.CounterText
                NameEditBox.Text = _PriceList.Name
                RemarkBox.Text = _PriceList.Remarks

                ' Either date being set switches to Duration, whose handler enables both date
                ' pickers; when both are MinValue, Always stays checked.
                If _PriceList.StartDate = Date.MinValue Then

                    StartDateCombo.IsNullDate = True
                Else

                    StartDateCombo.Value = _PriceList.StartDate
                    DurationRadioButton.Checked = True
                End If

                If _PriceList.EndDate = Date.MinValue Then

                    EndDateCombo.IsNullDate = True
                Else
                    EndDateCombo.Value = _PriceList.EndDate
                    DurationRadioButton.Checked = True
                End If
            End If

        End Sub


        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' The same identifier is returned whatever the arguments.
            Return "PRICE_LIST_"
        End Function

        Private Sub AddPrices()
            OpenSubPane( _
            "Obtavo.Windows.Forms.Panes.PriceListItemAddPane", True, _
                _PriceList)
        End Sub


        Private Sub EditPrices()

            ' A missing row or RowIndex -1 means nothing is selected.
            If IsEmpty(PriceListItemsDataGrid.GetRow) OrElse PriceListItemsDataGrid.GetRow.RowIndex = -1 Then
                MessageForm.ShowMessage( _
                 ParentForm, _
                 TaskBroadcaster.MessageType.Warning, _
                 MessageBoxButtons.OK, _
                 MessageBoxDefaultButton.Button1, _
                 0, _
                 False, _
                 0, _
                 "Edit Items", _
                 "No Item Selected", _
                 "Please select an Item from the list" _
                 )
                Exit Sub

            ElseIf PriceListItemsDataGrid.GetRow.Selected Then

                ' Only item and price rows open the pane, and it receives the whole price list
                ' rather than the chosen row.
                If TypeOf (PriceListItemsDataGrid.GetRow.DataRow) Is PriceListItemEntity OrElse _
                    TypeOf (PriceListItemsDataGrid.GetRow.DataRow) Is PriceEntity Then

                    OpenSubPane( _
                    "Obtavo.Windows.Forms.Panes.PriceListItemAddPane", True, _
                        _PriceList)

                End If
            End If

        End Sub


        Private Sub RemovePrices()

            If IsEmpty(PriceListItemsDataGrid.GetRow) OrElse PriceListItemsDataGrid.GetRow.RowIndex = -1 Then
                MessageForm.ShowMessage( _
                 ParentForm, _
                 TaskBroadcaster.MessageType.Warning, _
                 MessageBoxButtons.OK, _
                 MessageBoxDefaultButton.Button1, _
                 0, _
                 False, _
                 0, _
                 "Remove Item", _
                 "No Item Selected", _
                 "Please select an Item from the list" _
                 )
                Exit Sub

            ElseIf PriceListItemsDataGrid.GetRow.Selected Then

                Dim priceitems As PriceListItemEntityCollection = _PriceList.PriceListItems
                Dim pricelistitem As PriceListItemEntity
                Dim pricefromgrid As PriceEntity
                Dim mainpricelistitem As PriceListItemEntity

                ' Removing an item row records it so a cancel can put it back, then takes it out
                ' of the list; it is deleted on save.
                If TypeOf (PriceListItemsDataGrid.GetRow.DataRow) Is PriceListItemEntity Then

                    pricelistitem = PriceListItemsDataGrid.GetRow.DataRow

                    ' Only rows still in the list are recorded, so removing the same item twice
                    ' records it once.
                    If priceitems.Count > 0 AndAlso priceitems.Contains(pricelistitem.Id) Then

                        _DeletedParentEntries.Add(pricelistitem)
                        priceitems.Remove(pricelistitem)

                    End If

                ElseIf TypeOf (PriceListItemsDataGrid.GetRow.DataRow) Is PriceEntity Then

                    pricefromgrid = PriceListItemsDataGrid.GetRow.DataRow
                    ' A price row's grandparent is its item; the removal goes ahead only when that
                    ' item is still in the list.
                    mainpricelistitem = pricefromgrid.Parent.Parent

                    If priceitems.Count > 0 AndAlso priceitems.Contains(mainpricelistitem.Id) Then

                        ' Removing a price row records both the price and its grandparent item. It
                        ' then takes the price out of its item;
                        ' ClosePaneInternal puts the price back from these records on cancel.
                        _DeletedEntries.Add(pricefromgrid)

                        If Not IsEmpty(pricefromgrid.Parent) Then
                            If Not IsEmpty(pricefromgrid.Parent.Parent) Then
                                Dim parentID As PriceListItemEntity = pricefromgrid.Parent.Parent

                                pricefromgrid.SetFlag("ParentEntityId", parentID.Id)

                                _DeletedParentEntries.Add(parentID)
                            End If
                        End If

                        mainpricelistitem.Prices.Remove(pricefromgrid)

                    End If

                End If

            End If
        End Sub


#End Region 'Other Methods

#End Region 'Methods

#Region " Event Handlers "

        Private Sub PriceListCommandBar_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles PriceListCommandBar.CommandClick

            ' Save and Close opens the view pane and closes only when SaveData succeeds; ClosePane
            ' with no arguments skips the restore in ClosePaneInternal.
            Select Case e.Command.Key
                Case COMMAND_Save_and_Close
                    If SaveData() Then

                        OpenSubPane( _
                            "Obtavo.Windows.Forms.Panes.PriceListViewPane", False, _
                            _PriceList, True)

                        ClosePane()
                    End If

                Case COMMAND_Close
                    ' True makes ClosePaneInternal put removed items and prices back.
                    ClosePane(True)

                Case COMMAND_Refresh
                    Exit Sub

                Case COMMAND_Add
                    AddPrices()
                Case COMMAND_Edit
                    EditPrices()
            End Select

        End Sub

        Private Sub EditBoxCategories_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

            Dim categorypane As PriceListCategoryPane
            ' Opens the category pane modally; on OK its category is set on the list, though
            ' SaveDataInternal assigns Category again from the type.
            categorypane = CreatePane( _
                "Obtavo.Windows.Forms.Panes.PriceListCategoryPane", _
                ParentPane)

            ' Opens the Pane as a Modal Dialog
            Dim result As DialogResult = OpenModalPane(categorypane)

            If result = System.Windows.Forms.DialogResult.OK Then
                PriceList.Category = categorypane.PriceListCategory

            End If

        End Sub

        Private Sub AllwaysRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllwaysRadioButton.CheckedChanged

            ' Both radio handlers act only for the button being checked, because clearing a button
            ' fires the same event.
            If AllwaysRadioButton.Checked = True Then
                StartDateCombo.Enabled = False
                EndDateCombo.Enabled = False
            Else
                Exit Sub
            End If

        End Sub

        Private Sub DurationRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DurationRadioButton.CheckedChanged

            If DurationRadioButton.Checked = True Then
                StartDateCombo.Enabled = True
                EndDateCombo.Enabled = True
            Else
                Exit Sub
            End If

        End Sub

        Private Sub AddItemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddItemButton.Click

            AddPrices()

        End Sub

        Private Sub EditItemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditItemButton.Click

            EditPrices()

        End Sub

        Private Sub RemoveItemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveItemButton.Click

            RemovePrices()

        End Sub

        ''' <summary>
        ''' Double-clicking a row edits it, with the same selection checks as the Edit button.
        ''' </summary>
        Private Sub ItemsDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles PriceListItemsDataGrid.RowDoubleClick

            EditPrices()

        End Sub

#End Region 'Event Handlers

    End Class 'PriceListAddPane

End Namespace 'Obtavo.Windows.Forms.Panes
