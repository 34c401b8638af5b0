' Lets the user pick a shipment class from the current owner's classes in a combo box and save
' that choice into an entity passed in by the caller. LoadPaneInternal reads the arguments and
' fetches the owner's classes, BindDataInternal then fills the combo through LoadData, and
' SaveDataInternal checks the choice against the work order's existing classes before loading the
' chosen class. Saving starts from the Save command, from Enter pressed outside the combo, or from
' Enter released in the combo. When SaveData reports success, the parent TaskForm's modal result
' is set to OK.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
    Public Class ShippingClassPane
        Inherits GenericPane

        ''' <summary>
        ''' The entity being edited. When an existing class is edited, saving replaces it with the
        ''' combo's selected item, which ShippingClass then returns.
        ''' </summary>
        Private _ShippingClass As ShipmentClassEntity
        Private _WorkOrder As WorkOrderEntity
        Private _Owner As OwnerEntity
        Private _ShipmentClassCollection, _WorkOrderShipmentClassCollection As ShipmentClassEntityCollection
        ''' <summary>
        ''' Set when the instance is created; ClassNameComboBox_KeyUp measures its half-second guard
        ''' from this time.
        ''' </summary>
        Private _OpenedTime As System.DateTime = DateTime.Now
        ''' <summary>
        ''' True when the passed entity's Name is empty. SaveDataInternal uses it to decide whether
        ''' the caller's object is kept or swapped for the selected item.
        ''' </summary>
        Private _IsAdding As Boolean

        Public Sub New()
            InitializeComponent()
        End Sub


        Public ReadOnly Property ShippingClass() As ShipmentClassEntity
            Get
                Return _ShippingClass
            End Get
        End Property


        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            Me.IsAsyncMethod = True

            ' loadArgs(0) is required and must be a ShipmentClassEntity; a missing or differently
            ' typed argument throws here.
            _ShippingClass = CType(loadArgs(0), ShipmentClassEntity)
            If _ShippingClass.Name = String.Empty Then
                _IsAdding = True
            Else
                _IsAdding = False
            End If

            ' A second argument is used only when it is a WorkOrderEntity. It is attached to the
            ' entity so the duplicate check in SaveDataInternal can reach the work order's
            ' classes.
            If loadArgs.Length > 1 AndAlso TypeOf loadArgs(1) Is WorkOrderEntity Then
                _WorkOrder = CType(loadArgs(1), WorkOrderEntity)
                _ShippingClass.WorkOrder = _WorkOrder
            End If

            _Owner = AppUser.CurrentOwner

            Me._ShipmentClassCollection = ShipmentClassEntity.GetShipmentClasses(_Owner)

            Me.ClassNameComboBox.DisplayMember = "Description"
            Me.ClassNameComboBox.ValueMember = "Id"
            ' The combo starts with nothing selected until LoadData binds the data source.
            Me.ClassNameComboBox.SelectedIndex = -1
        End Sub

        Protected Sub LoadData()
            ShippingClassNumberEditBox.Text = _ShippingClass.Description

            Me.ClassNameComboBox.DataSource = _ShipmentClassCollection
            If _ShipmentClassCollection.Count > 0 Then
                ' Clearing the selection first means a new or empty entity leaves the combo blank
                ' instead of showing the first bound item.
                Me.ClassNameComboBox.SelectedIndex = -1

                With _ShippingClass
                    If Not Basic.IsEmpty(_ShippingClass) AndAlso Not _ShippingClass.IsNew Then
                        Me.ClassNameComboBox.Value = _ShippingClass.Id
                    End If
                End With
            End If

        End Sub

        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
            'Nothing to do.
        End Sub

        Protected Overrides Sub BindDataInternal(ByVal result As System.IAsyncResult)
            LoadData()
        End Sub

        Protected Overrides Function SaveDataInternal() As Boolean
            Dim result As Boolean = True

            ' The duplicate check runs only when the chosen Id differs from the entity's current
            ' Id, so re-saving the same class never warns. Matching is by Description against the
            ' combo text: if the work order already has "Ground" and the user picks "Ground", the
            ' save fails with a warning.
            If _ShippingClass.Id <> ClassNameComboBox.Value Then
                If Not Basic.IsEmpty(_ShippingClass.WorkOrder) Then
                    If _ShippingClass.WorkOrder.ShippingClasses.Count > 0 Then
                        For Each sc As ShipmentClassEntity In _ShippingClass.WorkOrder.ShippingClasses
                            If sc.Description = ClassNameComboBox.Text Then
                                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Warning, MessageBoxButtons.OK, _
                                    MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                    False, 0, "Save Shipping Class", "The Shipping Class cannot be saved", _
                                    "A Shipping Class with the same type and number already exists.", _
                                    "Please enter a unique number or type for this Shipping Class or use the existing one.")
                                result = False
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

            If result Then
                Dim id As Integer = Basic.AsInteger(ClassNameComboBox.Value)

                ' When adding, the caller's object is kept and filled in place by Load. When
                ' editing, the selected collection item is loaded instead.
                If Not _IsAdding Then _ShippingClass = CType(ClassNameComboBox.SelectedItem, ShipmentClassEntity)
                _ShippingClass.Load(id, True)
            End If

            Return result
        End Function

        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            ' The identifier is the same whatever the load arguments are.
            Return "ShippingClass"
        End Function

        'Calls Save() when user presses the Enter key.
        'Instead of calling Me.ParentForm.SetModalResult in BindData, call SetModalResult in Save handler.
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            ' Enter in the class combo is left to its KeyUp handler, which saves.
            If keyData = Keys.Enter AndAlso Not ClassNameComboBox.ContainsFocus Then
                ' Returning True marks the key as handled, so it is not passed on to the base
                ' handler.
                Save()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub Save()
            If SaveData() Then
                ' The parent must be a TaskForm, or this cast throws.
                Dim form As TaskForm = CType(Me.ParentForm, TaskForm)
                form.SetModalResult(DialogResult.OK)
            End If
        End Sub

        Private Sub UiCommandBarLocations_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Save
                    Save()
                Case COMMAND_Close
                    Dim form As TaskForm = CType(Me.ParentForm, TaskForm)
                    form.SetModalResult(DialogResult.Cancel)
                    form.Close()
            End Select
        End Sub

        Private Sub ClassNameComboBox_ImageClicked(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ClassNameComboBox.ImageClicked
            EditComboBoxItems(ClassNameComboBox, GetType(ShipmentClassEntity), "Shipment Class", "Shipment Class")
        End Sub

        Private Sub ClassNameComboBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClassNameComboBox.ValueChanged
            ' Validation runs again on every value change, so the error display follows the
            ' current choice.
            Me.ValidatePane(Me.MainErrorTextBoxValidator)
        End Sub


        Private Sub ClassNameComboBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ClassNameComboBox.KeyUp
            ' Key-ups within half a second of creation are ignored. If the pane was created at
            ' 10.0 s, an Enter released at 10.3 s does nothing, while one released at 10.6 s
            ' saves.
            If e.KeyCode = Keys.Enter AndAlso _OpenedTime + System.TimeSpan.FromSeconds(0.5) < DateTime.Now Then Save()
        End Sub
    End Class
End Namespace
