' Fills the purchase-order entry pane's lookup controls from the current owner's data and reacts
' to clicks and selections on that pane. LoadPaneInternal runs the setup in order: it builds the
' search-option table, binds the search and currency combos, then hands off to the item, contact
' and price-list binding helpers. The click handlers collapse or restore four sections and keep
' the tab page's scroll height in step. The selection handlers copy the chosen contact's formatted
' address into the matching edit box. The Search By choice decides which item column the item
' combo displays.
#Region "Imports"

Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls

#End Region

Namespace Forms.Panes

    Partial Public Class PurchaseOrderAddPane
        Inherits GenericPane

#Region "Constants"

        ' Groupbox Constants

#End Region

#Region "Fields"

#End Region

#Region "Load Methods"

        ''' <summary>
        ''' Load method
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            'Set so no automatic initialization in GenericPane
            IsAsyncMethod = False

            'Initializes Singleton
            Dim currencies As CurrencyEntity
            currencies = New CurrencyEntity
            'Data Load
            CreateSearchOptionsTable()
            SearchByComboBox.DataSource = Me._SearchOptionsTable
            SearchByComboBox.ValueMember = "SearchType"
            SearchByComboBox.DisplayMember = "SearchType"
            SearchByComboBox.SelectedIndex = 0
            CurrencyComboBox.DataSource = CurrencyEntity.GetCurrencies()
            CurrencyComboBox.DisplayMember = "Symbol"
            CurrencyComboBox.ValueMember = "Id"
            ' An index of -1 leaves the currency combo bound but with nothing selected.
            CurrencyComboBox.SelectedIndex = -1

            Me.SetItemMultiComboBoxDataSource()
            Me.SetShippingInfoDataSource()
            Me.SetPriceListComboBoxDataSource()

            'Sets focus to first uicontrol
            CalendarComboCompletedDate.Focus()

        End Sub

        ''' <summary>
        ''' Builds a new one-column "SearchOptions" table on every call, with three rows in a fixed
        ''' order. The strings must match the Case labels in SearchByComboBox_ValueChanged exactly,
        ''' or picking that option has no effect.
        ''' </summary>
        Private Sub CreateSearchOptionsTable()

            Dim searchBy As DataColumn = New DataColumn("SearchType")
            ' New String(2) declares upper bound 2, which gives three slots, indices 0 to 2.
            Dim option_ As String() = New String(2) {}
            Dim row As DataRow
            Dim i As Integer = 0

            Me._SearchOptionsTable = New DataTable("SearchOptions")
            Me._SearchOptionsTable.Columns.Add(searchBy)

            option_(0) = "Item Code"
            option_(1) = "Item Number"
            option_(2) = "Item Description"
            i = 0

            ' The loop runs with i = 0, 1, 2 and stops once i reaches 3, so it adds one row for
            ' each array slot. Growing the array means changing both bounds.
            Do
                row = Me._SearchOptionsTable.NewRow()
                row(0) = option_(i)
                Me._SearchOptionsTable.Rows.Add(row)

                i += 1
            Loop Until i > 2

        End Sub
        ''' <summary>
        ''' Sets Items datasource
        ''' </summary>
        Private Sub SetItemMultiComboBoxDataSource()
            ' The combo lists the current owner's Ratios collection and stores each entry's Id as
            ' its value.
            Dim ratios As RatioEntityCollection = AppUser.CurrentOwner.Ratios
            ItemsMultiColumnCombo.DataSource = ratios
            ItemsMultiColumnCombo.DisplayMember = "ItemName" ' the default search option, chosen before the list is bound
            ItemsMultiColumnCombo.ValueMember = "Id"
            ' The Text is set after binding so the combo opens showing the EMPTYCOMBO_TEXT
            ' placeholder instead of an item.
            ItemsMultiColumnCombo.Text = EMPTYCOMBO_TEXT
        End Sub

        ''' <summary>
        ''' Sets shipping info datasource
        ''' </summary>
        Private Sub SetShippingInfoDataSource()
            ' All four contact combos share this single collection, and it is also kept in the
            ' _Contacts field. Each combo's Value is the contact's RealIdentity, and the
            ' ValueSelected handlers cast that value to IdentityEntity.
            _Contacts = AppUser.CurrentOwner.Contacts
            BillToComboBox.DataSource = _Contacts
            BillToComboBox.DisplayMember = "Name"
            BillToComboBox.ValueMember = "RealIdentity"

            ShipFromComboBox.DataSource = _Contacts
            ShipFromComboBox.DisplayMember = "Name"
            ShipFromComboBox.ValueMember = "RealIdentity"

            ShipToComboBox.DataSource = _Contacts
            ShipToComboBox.DisplayMember = "Name"
            ShipToComboBox.ValueMember = "RealIdentity"

            VendorComboBox.DataSource = _Contacts
            VendorComboBox.DisplayMember = "Name"
            VendorComboBox.ValueMember = "RealIdentity"
        End Sub

        ''' <summary>
        ''' All four ValueSelected handlers format addresses through this wrapper, so changing the
        ''' address format here changes every address box.
        ''' </summary>
        Private Function SetAddressString(ByVal address As AddressEntity) As String
            Return address.GetCompleteAddress()
        End Function

        Private Sub SetPriceListComboBoxDataSource()
            Dim priceListCollection As PriceListEntityCollection = AppUser.CurrentOwner.PriceLists
            PriceListComboBox.DataSource = priceListCollection
            PriceListComboBox.DisplayMember = "Name"
            PriceListComboBox.ValueMember = "Id"
            ' As with the item combo, the Text is set after binding to show the placeholder.
            PriceListComboBox.Text = EMPTYCOMBO_TEXT
        End Sub

#End Region

#Region "UI Methods"

        ''' <summary>
        ''' Collapses the groupbox containing general info
        ''' </summary>
        Private Sub CollapseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton1.Click
            ' Collapsing lowers the scroll minimum height by the difference between the section's
            ' full and collapsed heights. For example, with HEIGHT_GENERAL_INFO 200,
            ' HEIGHT_COLLAPSE 25 and a minimum height of 900, the new minimum is 725.
            ' ExpandButton1_Click adds the same 175 back. Collapse and expand must alternate so
            ' the scroll height stays consistent.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_GENERAL_INFO + HEIGHT_COLLAPSE)
            GeneralInfoGroupBox.Height = HEIGHT_COLLAPSE
            ' Raises the expand button above the collapse button in z-order, so expand is the
            ' button in front next time.
            ExpandButton1.BringToFront()
        End Sub

        ''' <summary>
        ''' Sets height of groupbox containing general info to original
        ''' </summary>
        Private Sub ExpandButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton1.Click
            ' Reverses the change made in CollapseButton1_Click, adding back the
            ' full-minus-collapsed difference.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_GENERAL_INFO - HEIGHT_COLLAPSE)
            GeneralInfoGroupBox.Height = HEIGHT_GENERAL_INFO
            CollapseButton1.BringToFront()
        End Sub

        ''' <summary>
        ''' Collapses the groupbox containing po info
        ''' </summary>
        Private Sub CollapseButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton2.Click
            ' Uses the same arithmetic as the general-info pair but with HEIGHT_PO_INFO. Every
            ' section adjusts GeneralInfoTabPage's scroll size, so the changes from collapsed
            ' sections add up.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_PO_INFO + HEIGHT_COLLAPSE)
            PurchaseOrderInfoGroupBox.Height = HEIGHT_COLLAPSE
            ExpandButton2.BringToFront()
        End Sub
        ''' <summary>
        ''' Sets height of groupbox containing po info to original
        ''' </summary>
        Private Sub ExpandButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton2.Click
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_PO_INFO - HEIGHT_COLLAPSE)
            PurchaseOrderInfoGroupBox.Height = HEIGHT_PO_INFO
            CollapseButton2.BringToFront()
        End Sub
        ''' <summary>
        ''' Collapses the panel containing work order and shipping references
        ''' </summary>
        Private Sub CollapseButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton13.Click
            ' The CollapseButton13 and ExpandButton3 pair works the work-order and shipping
            ' reference panel with HEIGHT_WO_REF, using the same subtract-then-add arithmetic.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_WO_REF + HEIGHT_COLLAPSE)
            WOandShippRefPanel.Height = HEIGHT_COLLAPSE
            ExpandButton3.BringToFront()
        End Sub
        ''' <summary>
        ''' Sets height of panel containing work order and shipping references to original
        ''' </summary>
        Private Sub ExpandButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton3.Click
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_WO_REF - HEIGHT_COLLAPSE)
            WOandShippRefPanel.Height = HEIGHT_WO_REF
            CollapseButton13.BringToFront()
        End Sub
        ''' <summary>
        ''' Collapses the groupbox containing shipping info
        ''' </summary>
        Private Sub CollapseButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseButton4.Click
            ' The shipping-info pair follows the same pattern with HEIGHT_SHIPPING_INFO.
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height - HEIGHT_SHIPPING_INFO + HEIGHT_COLLAPSE)
            ShippingInfoGroupBox.Height = HEIGHT_COLLAPSE
            ExpandButton4.BringToFront()
        End Sub
        ''' <summary>
        ''' Sets height of groupbox containing shipping info to original
        ''' </summary>
        Private Sub ExpandButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandButton4.Click
            GeneralInfoTabPage.AutoScrollMinSize = New Size(GeneralInfoTabPage.AutoScrollMinSize.Width, GeneralInfoTabPage.AutoScrollMinSize.Height + HEIGHT_SHIPPING_INFO - HEIGHT_COLLAPSE)
            ShippingInfoGroupBox.Height = HEIGHT_SHIPPING_INFO
            CollapseButton4.BringToFront()
        End Sub

        Private Sub SearchByComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchByComboBox.ValueChanged
            ' Value is the SearchType string because that column is the ValueMember. "Item Code"
            ' maps to the ItemName column, and any other value leaves DisplayMember as it was.
            Select Case SearchByComboBox.Value
                Case "Item Code"
                    ItemsMultiColumnCombo.DisplayMember = "ItemName"
                Case "Item Number"
                    ItemsMultiColumnCombo.DisplayMember = "ItemNumber"
                Case "Item Description"
                    ItemsMultiColumnCombo.DisplayMember = "ItemDescription"
            End Select
        End Sub

        Private Sub ShipFromComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ShipFromComboBox.ValueSelected
            ' The CType cast expects the RealIdentity value to be an IdentityEntity, and throws
            ' InvalidCastException otherwise. The Ship From box uses the contact's shipping
            ' address.
            Dim contact As IdentityEntity = CType(ShipFromComboBox.Value, IdentityEntity)
            ShipFromEditBox.Text = SetAddressString(contact.ShippingAddress)
        End Sub

        Private Sub BillToComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles BillToComboBox.ValueSelected
            Dim contact As IdentityEntity = CType(BillToComboBox.Value, IdentityEntity)
            ' Bill To is the only handler that uses the billing address. The other three use
            ' ShippingAddress.
            BillToEditBox.Text = SetAddressString(contact.BillingAddress)
        End Sub

        Private Sub UiComboBoxShipTo_ValueSelected_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ShipToComboBox.ValueSelected
            Dim contact As IdentityEntity = CType(ShipToComboBox.Value, IdentityEntity)
            ShipToEditBox.Text = SetAddressString(contact.ShippingAddress)
        End Sub

        Private Sub VendorComboBox_ValueSelected_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles VendorComboBox.ValueSelected
            Dim contact As IdentityEntity = CType(VendorComboBox.Value, IdentityEntity)
            ' The vendor box shows the vendor contact's shipping address, not its billing address.
            VendorEditBox.Text = SetAddressString(contact.ShippingAddress)
        End Sub

#End Region

    End Class

End Namespace
