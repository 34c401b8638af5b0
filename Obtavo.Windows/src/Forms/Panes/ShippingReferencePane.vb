' Lets the user edit one shipping reference entity: carrier, shipping and payment methods, and
' free-text bill of lading fields. LoadPaneInternal stores the entity passed in and marks the pane
' as async. RetrieveDataInternal then pulls the current owner's contact lists. BindDataInternal
' fills the combos and text boxes from the entity and those lists. SaveDataInternal copies the
' controls back into the same entity object. The ValueChanged handlers raise IsModified, which
' gates saving, and the command bar turns a successful save into an OK close of the parent
' TaskForm.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Panes.ComboBox

Namespace Forms.Panes

    Public Class ShippingReferencePane

        ''' <summary>
        ''' Set once from the first load argument and mutated in place by SaveDataInternal, so
        ''' callers that kept the entity see the edits through ShippingReference.
        ''' </summary>
        Private _ShippingReference As ShippingReferenceEntity
        ''' <summary>
        ''' Filled in RetrieveDataInternal from the current owner's contacts;
        ''' LoadShippingReferenceData reads its Count, so it must be set before binding.
        ''' </summary>
        Private _Carriers As ContactEntityCollection
        Private _CustomBrokersContacts As ContactEntityCollection
        ''' <summary>
        ''' Only set when a WorkOrderEntity is the second load argument; otherwise it stays Nothing.
        ''' </summary>
        Private _WorkOrder As WorkOrderEntity

        Public ReadOnly Property ShippingReference() As ShippingReferenceEntity
            Get
                Return _ShippingReference
            End Get
        End Property

        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            'This line is needed to make the combo box appear blank
            CarrierMultiColumnCombo.BindingContext = New BindingContext()

        End Sub

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            'Sets the Async Flag, as this form utilizes multiple threads
            IsAsyncMethod = True

            Dim sTitle As String = String.Empty


            'Gets the initial data for the form
            'Handles the issue of editing the text of the combo boxes, shouldn't be edited
            AddHandler CarrierMultiColumnCombo.DropDownList.LoadingRow, AddressOf OnComboLoadingRow
            ' The entity must be the first argument; binding, saving and GetTaskIdentifier all use
            ' it without null checks.
            If loadArgs.Length > 0 AndAlso TypeOf loadArgs(0) Is ShippingReferenceEntity Then

                Dim reference As ShippingReferenceEntity
                reference = CType(loadArgs(0), ShippingReferenceEntity)
                sTitle = reference.Name

                ' The title is suffixed only for a real name, e.g. "Shipping Reference" with name
                ' "Dock 4" becomes "Shipping Reference - Dock 4". An empty name or the literal
                ' "ShippingReference" leaves it unchanged.
                If sTitle <> String.Empty AndAlso sTitle <> "ShippingReference" Then
                    Title = Title & " - " & sTitle
                End If

                _ShippingReference = reference

                If loadArgs.Length > 1 AndAlso TypeOf loadArgs(1) Is Obtavo.BusinessLogic.WorkOrderEntity Then
                    _WorkOrder = CType(loadArgs(1), Obtavo.BusinessLogic.WorkOrderEntity)
                End If


            End If

        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

            ' Both lists come from the owner of the signed-in user, so the carrier choices are
            ' scoped to that owner.
            Dim owner As OwnerEntity = AppUser.CurrentOwner
            _Carriers = owner.Contacts
            _CustomBrokersContacts = owner.CustomBrokersContacts


            'End Of RetrieveDataInternal
        End Sub

        ''' <summary>
        ''' Combos are populated first so their values are in place before the plain text fields are
        ''' copied from the entity.
        ''' </summary>
        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)

            Dim reference As ShippingReferenceEntity

            reference = _ShippingReference


            'Performs Data Binding
            LoadShippingReferenceData()
            BillOfLadingInstructionsEditBox.Text = reference.Instructions
            SealNumberEditBox.Text = reference.SealNumber
            TrailerNumberEditBox.Text = reference.TrailerNumber
            DriverNameEditBox.Text = reference.DriverName

            Dim carrier As ContactEntity = reference.Carrier

            ' Both the carrier and its RealIdentity are checked, so with no carrier the initials
            ' box keeps whatever text it already had.
            If Not Basic.IsEmpty(carrier) AndAlso Not Basic.IsEmpty(carrier.RealIdentity) Then
                CarrierInitialsEditBox.Text = reference.Carrier.RealIdentity.InitialsName
            End If
            

            CarrierBillOfLadingEditBox.Text = reference.CarrierBillOfLading
            RemarksEditBox.Text = reference.Remarks

            'End Of BindDataInternal
        End Sub

        ''' <summary>
        ''' Each combo follows the same pattern: attach the list, clear the automatic first-row
        ''' selection, then select the entity's current item by Id.
        ''' </summary>
        Private Sub LoadShippingReferenceData()

            Dim owner As OwnerEntity = AppUser.CurrentOwner
            Dim reference As ShippingReferenceEntity = ShippingReference


            Dim paymentMethod As PaymentMethodEntity
            Dim paymentMethods As PaymentMethodEntityCollection

            paymentMethod = _ShippingReference.PaymentMethod
            paymentMethods = PaymentMethodEntity.GetPaymentMethods(owner)


            Dim shippingMethod As ShippingMethodEntity
            Dim shippingMethods As ShippingMethodEntityCollection

            shippingMethod = _ShippingReference.ShippingMethod
            shippingMethods = ShippingMethodEntity.GetShippingMethods(owner)


            Dim realCarrier As ContactEntity
            Dim carrierContacts As ContactEntityCollection
            Dim customBrokersContacts As ContactEntityCollection

            realCarrier = _ShippingReference.Carrier
            carrierContacts = _Carriers
            customBrokersContacts = _CustomBrokersContacts


            ShippingMethodComboBox.DataSource = shippingMethods
            ' With an empty list the combo gets a source but no column setup or selection.
            If shippingMethods.Count > 0 Then
                InitMultiColumnCombo(ShippingMethodComboBox, CStr(0))
                ShippingMethodComboBox.SelectedIndex = -1

                ' Only a persisted entity (not IsNew) is selected, because an unsaved one has no
                ' Id present in the fetched list.
                If Not Basic.IsEmpty(shippingMethod) AndAlso Not shippingMethod.IsNew Then
                    ShippingMethodComboBox.Value = shippingMethod.Id
                End If
            End If

            PaymentMethodComboBox.DataSource = paymentMethods
            If paymentMethods.Count > 0 Then
                InitMultiColumnCombo(PaymentMethodComboBox, CStr(0))
                PaymentMethodComboBox.SelectedIndex = -1

                If Not Basic.IsEmpty(paymentMethod) AndAlso Not paymentMethod.IsNew Then
                    PaymentMethodComboBox.Value = paymentMethod.Id
                End If
            End If

            ' Unlike the other two combos, the carrier combo receives no DataSource at all when
            ' the owner has no contacts.
            If carrierContacts.Count > 0 Then
                CarrierMultiColumnCombo.DataSource = carrierContacts
                CarrierMultiColumnCombo.SelectedIndex = -1

                If Not Basic.IsEmpty(realCarrier) AndAlso Not realCarrier.IsNew Then
                    CarrierMultiColumnCombo.Value = realCarrier.Id
                End If
            End If

            'End Of LoadShippingReferenceData
        End Sub

        ''' <summary>
        ''' Returns False with a warning when no ValueChanged handler has raised IsModified;
        ''' otherwise it writes every field back and returns True.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean

            If Not IsModified Then
                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, _
                   MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, _
                   "Unable To Save", "No data to save", _
                   "Please fill in at least one field on the form.")
                Return False
            End If

            Dim owner As OwnerEntity
            owner = AppUser.CurrentOwner


            Dim reference As ShippingReferenceEntity
            reference = _ShippingReference

            reference.Instructions = BillOfLadingInstructionsEditBox.Text
            reference.SealNumber = SealNumberEditBox.Text
            reference.TrailerNumber = TrailerNumberEditBox.Text
            reference.DriverName = DriverNameEditBox.Text
            reference.CarrierBillOfLading = CarrierBillOfLadingEditBox.Text

            ' With no row selected the carrier is cleared to Nothing rather than left as it was.
            If CarrierMultiColumnCombo.SelectedIndex > -1 Then
                reference.Carrier = CType(CarrierMultiColumnCombo.SelectedItem, ContactEntity)
            Else
                reference.Carrier = Nothing
            End If

            reference.Remarks = RemarksEditBox.Text

            ' SelectedIndex -1 with non-empty text means the user typed a name that matches no
            ' list row. A new entity is built from that text, and when CheckUniqueness returns
            ' True the list is reloaded and the selection reset. The Value is reassigned only once
            ' the new entity is no longer IsNew.
            If ShippingMethodComboBox.SelectedIndex = -1 AndAlso Not Basic.IsEmpty(ShippingMethodComboBox.Text) Then
                Dim shippingMethod As ShippingMethodEntity
                Dim shippingMethods As ShippingMethodEntityCollection

                shippingMethod = New ShippingMethodEntity(owner)
                shippingMethod.Name = ShippingMethodComboBox.Text

                If shippingMethod.CheckUniqueness() Then
                    shippingMethods = ShippingMethodEntity.GetShippingMethods(owner)

                    ShippingMethodComboBox.DataSource = shippingMethods
                    ShippingMethodComboBox.SelectedIndex = -1
                    If Not Basic.IsEmpty(shippingMethod) AndAlso Not shippingMethod.IsNew Then
                        ShippingMethodComboBox.Value = shippingMethod.Id
                    End If


                End If
            End If

            ' UpdateComboData gets a fresh entity of the matching type, and its result is cast
            ' back, so it must return that type or Nothing.
            reference.ShippingMethod = CType(UpdateComboData(ShippingMethodComboBox, _
                New ShippingMethodEntity(owner)), ShippingMethodEntity)

            reference.PaymentMethod = CType(UpdateComboData(PaymentMethodComboBox, _
                 New PaymentMethodEntity(owner)), PaymentMethodEntity)

            _ShippingReference = reference
            Return True
        End Function

        Private Sub OnComboLoadingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)

        End Sub

        'Generate the Unique TaskIdentifier
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            ' The cast throws unless the first load argument is a ShippingReferenceEntity, the
            ' same precondition as LoadPaneInternal.
            Dim reference As ShippingReferenceEntity
            reference = CType(loadArgs(0), ShippingReferenceEntity)

            ' The key is derived from the entity's UpdateId, e.g. UpdateId 42 gives
            ' "SHIPPINGREFERENCE_42", so two panes opened for the same entity share one
            ' identifier.
            Return "SHIPPINGREFERENCE_" & reference.UpdateId.ToString

        End Function

        Private Function GetIndexOf(ByVal coll As GenericCollection, ByVal entity As GenericEntity) As Integer
            If Basic.IsEmpty(entity) Then Return -1
            Return coll.IndexOf(entity.Id)
        End Function

        Private Function SetAddressString(ByVal address As AddressEntity) As String

            Dim sOut As String = String.Empty

            ' The address is dereferenced directly, so callers must pass a non-null AddressEntity.
            sOut = address.GetCompleteAddress()

            Return sOut

            'end of SetAddressString() Function
        End Function

        ''' <summary>
        ''' Both commands cast ParentForm to TaskForm, so the pane must be hosted in one.
        ''' </summary>
        Private Sub ShippingReferenceCommandBar_CommandClick( _
                ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
                Handles UiCommandBar1.CommandClick

            Dim ownerForm As TaskForm
            Select Case e.Command.Key
                Case COMMAND_Save
                    ' The form closes with OK only when saving succeeds; after the "No data to
                    ' save" warning it stays open.
                    If SaveData Then
                        ownerForm = CType(ParentForm, TaskForm)
                        ownerForm.SetModalResult(DialogResult.OK)
                        ownerForm.Close()
                    End If

                ' Close ends with Cancel and skips saving, so unsaved edits are discarded.
                Case COMMAND_Close
                    ownerForm = CType(ParentForm, TaskForm)
                    ownerForm.SetModalResult(DialogResult.Cancel)
                    ownerForm.Close()
            End Select
        End Sub

        Private Sub CarrierMultiColumnCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CarrierMultiColumnCombo.ValueChanged
            IsModified = True

            ' Clearing the carrier text also empties the ship-to address that ValueSelected filled
            ' in.
            If CarrierMultiColumnCombo.Text = String.Empty Then
                EditBoxShipTo.Text = String.Empty
            End If
        End Sub

        Private Sub ClassMultiColumnComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            IsModified = True
            'End Of ClassMultiColumnComboBox_ValueChanged
        End Sub

        ''' <summary>
        ''' List maintenance is handed to EditComboBoxItems, with the singular and plural captions
        ''' used for its dialog.
        ''' </summary>
        Private Sub ShippingMethodComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ShippingMethodComboBox.ImageClicked
            EditComboBoxItems(ShippingMethodComboBox, GetType(ShippingMethodEntity), _
                "Shipping Method", "Shipping Methods")
            'End Of ShippingMethodComboBox_ImageClicked
        End Sub

        Private Sub ShippingMethodComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShippingMethodComboBox.ValueChanged
            ' Any shipping method change marks the pane dirty so SaveDataInternal accepts the
            ' save.
            IsModified = True
            'End Of ShippingMethodComboBox_ValueChanged
        End Sub

        Private Sub ImporterExporterComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

            IsModified = True
            'End of ImporterExporterComboBox_ValueChanged
        End Sub

        Private Sub CarrierMultiColumnCombo_ValueSelected(ByVal Sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles CarrierMultiColumnCombo.ValueSelected
            Dim contact As ContactEntity
            contact = CType(CarrierMultiColumnCombo.SelectedItem, ContactEntity)

            ' The ship-to address and initials both come from the contact's DefaultIdentity,
            ' whereas BindDataInternal reads initials from RealIdentity. Both boxes are then
            ' disabled so they follow the selected carrier.
            Me.EditBoxShipTo.Text = SetAddressString(contact.DefaultIdentity.ShippingAddress)
            EditBoxShipTo.Enabled = False

            Me.CarrierInitialsEditBox.Text = contact.DefaultIdentity.InitialsName
            CarrierInitialsEditBox.Enabled = False
            ' Selecting a carrier counts as an edit even if ValueChanged did not fire.
            IsModified = True
        End Sub

        Private Sub PaymentMethodComboBox_ImageClicked(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles PaymentMethodComboBox.ImageClicked
            ' Mirrors the shipping method handler for the payment method list.
            EditComboBoxItems(PaymentMethodComboBox, GetType(PaymentMethodEntity), _
               "Payment Method", "Payment Methods")
        End Sub

        Private Sub PaymentMethodComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaymentMethodComboBox.ValueChanged
            ' Marks the pane dirty so a payment method change alone is enough to save.
            IsModified = True
        End Sub
    End Class

End Namespace
