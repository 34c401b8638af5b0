' Fills this invoice pane's combo boxes at load time and reacts to the user afterwards. Price
' lists, contacts and ratios come from AppUser.CurrentOwner, currencies come from CurrencyEntity,
' and the search modes come from a small local table. The collapse and expand handlers resize each
' section and move the tab page's scroll area by the same amount. Choosing a search mode changes
' which ratio field the item combo shows. Choosing a contact copies one of that contact's
' addresses into the matching edit box. The handlers depend on the data sources and members that
' LoadPaneInternal sets.
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
    Partial Public Class InvoiceAddPane
        Inherits GenericPane

#Region " Fields "
        'Variables

#End Region

#Region " Base Class Implementation "

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = False
            Dim CurrencyFields As New CurrencyEntity

            ' _SearchOptionsTable must be built before it is bound. Index 0 then selects "Item
            ' Code", the first row added.
            Call CreateSearchOptionsTable()
            SearchByComboBox.DataSource = _SearchOptionsTable
            SearchByComboBox.ValueMember = "SearchType"
            SearchByComboBox.DisplayMember = "SearchType"
            SearchByComboBox.SelectedIndex = 0

            CurrencyComboBox.DataSource = CurrencyEntity.GetCurrencies
            CurrencyComboBox.DisplayMember = "Symbol"
            CurrencyComboBox.ValueMember = "Id"
            ' An index of -1 leaves no currency selected, so the user has to pick one.
            CurrencyComboBox.SelectedIndex = -1

            Call SetItemMultiComboBoxDataSource()
            Call SetShippingInfoDataSource()
            Call SetPriceListComboBoxDataSource()


        End Sub


        ''' <summary>
        ''' Each call replaces _SearchOptionsTable with a new one-column table. That column,
        ''' "SearchType", serves as both value and display text. Its three strings must match the
        ''' literals in SearchByComboBox_ValueChanged exactly, or a mode will not change the item
        ''' display.
        ''' </summary>
        Private Sub CreateSearchOptionsTable()
            _SearchOptionsTable = New DataTable("SearchOptions")

            Dim ColumnDataType As New DataColumn("SearchType")
            Dim SearchType(2) As String
            Dim Counter As Integer = 0

            Dim row As DataRow
            _SearchOptionsTable.Columns.Add(ColumnDataType)

            SearchType(0) = "Item Code"
            SearchType(1) = "Item Number"
            SearchType(2) = "Item Description"

            ' SearchType(2) declares upper bound 2, which gives three elements, so the loop runs
            ' over indexes 0, 1 and 2.
            For Counter = 0 To 2
                row = _SearchOptionsTable.NewRow()
                row(0) = SearchType(Counter)
                _SearchOptionsTable.Rows.Add(row)
            Next Counter
        End Sub

        ''' <summary>
        ''' Setting Text to EMPTYCOMBO_TEXT shows placeholder text instead of selecting a price
        ''' list.
        ''' </summary>
        Private Sub SetPriceListComboBoxDataSource()
            Dim currentOwner As OwnerEntity = AppUser.CurrentOwner
            Dim pricelists As PriceListEntityCollection = currentOwner.PriceLists
            PriceListComboBox.DataSource = pricelists
            PriceListComboBox.DisplayMember = "Name"
            PriceListComboBox.ValueMember = "Id"
            PriceListComboBox.Text = EMPTYCOMBO_TEXT

        End Sub

        ''' <summary>
        ''' The one _Contacts collection feeds all four contact combos. ValueMember "RealIdentity"
        ''' makes each combo's Value the object that the ValueSelected handlers cast to
        ''' IdentityEntity.
        ''' </summary>
        Private Sub SetShippingInfoDataSource()
            _Contacts = AppUser.CurrentOwner.Contacts
            BilltoComboBox.DataSource = _Contacts
            BilltoComboBox.DisplayMember = "Name"
            BilltoComboBox.ValueMember = "RealIdentity"

            ShipFromComboBox.DataSource = _Contacts
            ShipFromComboBox.DisplayMember = "Name"
            ShipFromComboBox.ValueMember = "RealIdentity"

            ShipToComboBox.DataSource = _Contacts
            ShipToComboBox.DisplayMember = "Name"
            ShipToComboBox.ValueMember = "RealIdentity"

            CustomerComboBox.DataSource = _Contacts
            CustomerComboBox.DisplayMember = "Name"
            CustomerComboBox.ValueMember = "RealIdentity"
        End Sub


        ''' <summary>
        ''' If address is Nothing, the member call throws a NullReferenceException.
        ''' </summary>
        Private Function SetAddressString(ByVal address As AddressEntity) As String
            Return address.GetCompleteAddress
        End Function

        ''' <summary>
        ''' The ratios become the rows of the item combo. SearchByComboBox_ValueChanged later
        ''' switches the DisplayMember among ItemName, ItemNumber and ItemDescription.
        ''' </summary>
        Private Sub SetItemMultiComboBoxDataSource()
            Dim ratios As RatioEntityCollection = AppUser.CurrentOwner.Ratios
            ItemsMultiColumnCombo.DataSource = ratios
            ItemsMultiColumnCombo.DisplayMember = "ItemName" ' the default search option, chosen before the list is bound
            ItemsMultiColumnCombo.ValueMember = "Id"
            ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT

        End Sub

#End Region

#Region " BillTo "

        Private Sub CollapseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click

            ' The scroll height shrinks by the difference between the full and collapsed heights.
            ' For example, with a scroll height of 900, HEIGHT_GENERAL_INFO of 200 and
            ' HEIGHT_COLLAPSE of 30, it becomes 900 - 200 + 30 = 730, and expanding adds the 170
            ' back. This only balances if collapse and expand alternate, and BringToFront on the
            ' other button serves that pairing.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + HEIGHT_COLLAPSE)
            Me.GeneralInfoGroupBox.Height = HEIGHT_COLLAPSE
            Me.ExpandButton1.BringToFront()

        End Sub
        Private Sub ExpandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click

            ' This reverses the collapse adjustment and restores the group box to
            ' HEIGHT_GENERAL_INFO.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - HEIGHT_COLLAPSE)
            GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO
            CollapseButton1.BringToFront()

        End Sub

#End Region

#Region " Purchase Order Information "

        Private Sub CollapseButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click

            ' The same collapse pattern applies here with HEIGHT_PO_INFO as the full height of the
            ' purchase order group box.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_PO_INFO + HEIGHT_COLLAPSE)
            Me.PurchaseOrderInfoGroupBox.Height = HEIGHT_COLLAPSE
            Me.ExpandButton2.BringToFront()

        End Sub

        Private Sub ExpandButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_PO_INFO - HEIGHT_COLLAPSE)
            PurchaseOrderInfoGroupBox.Height = HEIGHT_PO_INFO
            CollapseButton2.BringToFront()

        End Sub

#End Region

#Region " WO and Shipping References "

        Private Sub CollapseButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton3.Click

            ' Here the section is a panel, WOandShippRefPanel, and its full height is
            ' HEIGHT_WO_REF.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_REF + HEIGHT_COLLAPSE)
            Me.WOandShippRefPanel.Height = HEIGHT_COLLAPSE
            Me.ExpandButton3.BringToFront()

        End Sub

        Private Sub ExpandButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click
            ' Expanding adds back HEIGHT_WO_REF - HEIGHT_COLLAPSE, which undoes the matching
            ' collapse.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_REF - HEIGHT_COLLAPSE)
            WOandShippRefPanel.Height = HEIGHT_WO_REF
            CollapseButton3.BringToFront()

        End Sub

#End Region

#Region " Shipping Information "

        Private Sub CollapseButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton4.Click

            ' The shipping section uses HEIGHT_SHIPPING_INFO as its full height in the same
            ' calculation.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_SHIPPING_INFO + HEIGHT_COLLAPSE)
            Me.ShippingInfoGroupBox.Height = HEIGHT_COLLAPSE
            Me.ExpandButton4.BringToFront()

        End Sub
        Private Sub ExpandButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandButton4.Click
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_SHIPPING_INFO - HEIGHT_COLLAPSE)
            ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO
            CollapseButton4.BringToFront()

        End Sub
#End Region

#Region " Item "

        ''' <summary>
        ''' Value is an Object compared with strings through late binding. A value that matches none
        ''' of the three literals leaves the DisplayMember as it was. "Item Code" maps to ItemName,
        ''' the same member set during load.
        ''' </summary>
        Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
            Dim Value As Object = SearchByComboBox.Value


            If Value = "Item Code" Then
                ItemsMultiColumnCombo.DisplayMember = "ItemName"
            ElseIf Value = "Item Number" Then
                ItemsMultiColumnCombo.DisplayMember = "ItemNumber"
            ElseIf Value = "Item Description" Then
                ItemsMultiColumnCombo.DisplayMember = "ItemDescription"
            End If

        End Sub

#End Region

#Region " Shipping Info Tab "

        ''' <summary>
        ''' Value holds the contact's RealIdentity, cast here to IdentityEntity. Its shipping
        ''' address fills ShipFromEditBox.
        ''' </summary>
        Private Sub ShipFromComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ShipFromComboBox.ValueSelected
            Dim shipFromContact As IdentityEntity = ShipFromComboBox.Value
            ShipFromEditBox.Text = SetAddressString(shipFromContact.ShippingAddress)
        End Sub

        ''' <summary>
        ''' The bill-to box uses the contact's BillingAddress, while the ship-from and ship-to boxes
        ''' use ShippingAddress.
        ''' </summary>
        Private Sub BillToComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles BilltoComboBox.ValueSelected
            Dim billToContact As IdentityEntity = BilltoComboBox.Value
            BillToEditBox.Text = SetAddressString(billToContact.BillingAddress)
        End Sub

        Private Sub UiComboBoxShipTo_ValueSelected_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ShipToComboBox.ValueSelected
            Dim shipToContact As IdentityEntity = ShipToComboBox.Value
            ShipToEditBox.Text = SetAddressString(shipToContact.ShippingAddress)
        End Sub

        ''' <summary>
        ''' The selected customer's ShippingAddress is written into VendorEditBox.
        ''' </summary>
        Private Sub CustomerComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles CustomerComboBox.ValueSelected
            Dim CustomerContact As IdentityEntity = CustomerComboBox.Value
            VendorEditBox.Text = SetAddressString(CustomerContact.ShippingAddress)
        End Sub


#End Region

    End Class


End Namespace
