' Edits a single service record inside a task form. LoadPaneInternal takes the entity and a
' manager id from the load arguments and fills the type combo with that manager's service types.
' BindDataInternal then copies the entity's fields into the controls, so it relies on that earlier
' load having set the entity and the combo's list. SaveDataInternal writes the controls back,
' marks the service active and rejects a name that is already in use. The command bar closes the
' parent TaskForm with OK only after a successful save, and with Cancel otherwise.
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
    Public Class ServicePane

        ''' <summary>
        ''' The entity being edited, taken from the first load argument; the bind and save steps
        ''' read and write it directly.
        ''' </summary>
        Private _Service As ServiceEntity
        Private _Services As ServiceEntityCollection
        ''' <summary>
        ''' Manager id from the second load argument, used to pick which service types the combo
        ''' offers.
        ''' </summary>
        Private _CurrManagerId As Integer


        Public Sub New()
            MyBase.New()

            InitializeComponent()

        End Sub

        Public ReadOnly Property Service() As ServiceEntity
            Get
                Return _Service
            End Get
        End Property


        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)

            ' Indicate that this task will be asynchronously loaded 
            ' so that a waiting cursor is shown
            Me.IsAsyncMethod = True

            ' Load arguments must arrive as (entity, manager id); a missing or wrongly typed
            ' argument throws here.
            Me._Service = DirectCast(loadArgs(0), ServiceEntity)
            _CurrManagerId = CType(loadArgs(1), Integer)

            Dim serviceList As ArrayList

            Dim mgr As New ManagerEntity(_CurrManagerId)
            serviceList = ServiceType.GetServiceTypes(mgr)
            ' An empty list leaves the combo's data source unset, which LoadServiceData checks
            ' before selecting the first row.
            If serviceList.Count > 0 Then
                Me.ServiceTypeComboBox.DataSource = serviceList
                Me.ServiceTypeComboBox.DisplayMember = "Name"
                Me.ServiceTypeComboBox.ValueMember = "Id"
            End If

        End Sub

        ' Load any values asynchronously into the form
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

        End Sub

        ' Bind a newly-retrieved data object asynchronously into the form
        Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
            Me.LoadServiceData()
        End Sub

        Private Sub LoadServiceData()
            ' Load the current service data into the form

            ' A saved service shows its own type; a new one starts at the first.
            If _Service.ServiceTypeId > 0 Then
                Me.ServiceTypeComboBox.Value = _Service.ServiceTypeId
            ElseIf Me.ServiceTypeComboBox.DataSource IsNot Nothing Then
                Me.ServiceTypeComboBox.SelectedIndex = 0
            End If

            Me.ServiceDescriptionEditBox.Text = _Service.Description()
            Me.ServiceNameEditBox.Text = _Service.Name()

            ' The price is shown through its string form rather than assigned as a number.
            Me.PriceNumericEditBox.Text = CStr(_Service.Value)

        End Sub

        ' Save any modified form data 
        Protected Overrides Function SaveDataInternal() As Boolean

            ' With no type chosen, the entity keeps its earlier type id and type name.
            If Me.ServiceTypeComboBox.Value IsNot Nothing Then
                Me.Service.ServiceTypeId = CType(Me.ServiceTypeComboBox.Value(), Integer)
                Me.Service.TypeName = Me.Service.ServiceTypeName
            End If

            ' Every save sets the status to active, whatever status the service had before.
            Me._Service.Status = StatusType.CreateSystemStatus(StatusType.SystemStatus.Active)

            Me._Service.Description = Me.ServiceDescriptionEditBox.Text
            Me._Service.Name = Me.ServiceNameEditBox.Text
            Me._Service.Value() = CDec(Me.PriceNumericEditBox.Value)


            ' If check uniqueness for service name is TRUE, display error
            If Me._Service.CheckUniqueness() Then

                MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Save Service", _
                                         "The service cannot be saved", "A service with the same name already exists.", "Please enter a unique name for this service.")
                Return False
            End If


            Return True

        End Function

        ' Retrieve the task id of this form
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String

            Dim serviceEntity As ServiceEntity = CType(loadArgs(0), ServiceEntity)
            ' For example, an UpdateId of 42 gives the identifier "SERVICE_42".
            Return "SERVICE_" + serviceEntity.UpdateId.ToString()

        End Function

        Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Save
                    ' A failed save leaves the form open so the user can correct the name and try
                    ' again.
                    If SaveData() Then
                        Dim form As TaskForm = CType(Me.ParentForm, TaskForm)
                        form.SetModalResult(DialogResult.OK)
                        form.Close()
                    End If
                Case COMMAND_Close
                    Dim form As TaskForm = CType(Me.ParentForm, TaskForm)
                    form.SetModalResult(DialogResult.Cancel)
                    form.Close()
            End Select
        End Sub

        Private Sub ServiceTypeComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ServiceTypeComboBox.ValueSelected
            ' Picking a type counts as an edit, so the pane is flagged as modified.
            Me.IsModified = True
        End Sub

    End Class

End Namespace
