' Edits a single ServiceEntity inside a task pane. Loading takes the entity from the first load
' argument, clears both combo boxes and fills the service type list. Binding then copies the
' entity's values into the edit boxes. Picking a service name marks the pane modified and fills in
' that service's type and price. Saving writes the form back onto the same entity, which the
' Service property exposes, and the command bar closes the host TaskForm.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
    Public Class OwnerServicePane
        Inherits GenericPane

#Region "Declarations"
        ''' <summary>
        ''' Assigned only in LoadPaneInternal; every other member reads or writes this same
        ''' instance.
        ''' </summary>
        Private _Service As ServiceEntity
        Private _Services As ServiceEntityCollection
#End Region

#Region "Constructor"
        Public Sub New()
            InitializeComponent()
        End Sub
#End Region

#Region "Properties"
        Public ReadOnly Property Service() As ServiceEntity
            Get
                Return _Service
            End Get
        End Property
#End Region

#Region "Load and Bind Data"
        ''' <summary>
        ''' loadArgs(0) must be a ServiceEntity. The type list is bound only when it has entries;
        ''' otherwise the combo keeps whatever data source it already had.
        ''' </summary>
        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
            IsAsyncMethod = True
            _Service = CType(loadArgs(0), ServiceEntity)
            ServiceTypeComboBox.SelectedIndex = -1
            ServiceNameComboBox.SelectedIndex = -1

            Dim list As ArrayList = ServiceType.GetServiceTypes(AppUser.CurrentOwner.Manager)
            If (list.Count > 0) Then
                ServiceTypeComboBox.DataSource = list
                ServiceTypeComboBox.DisplayMember = "Name"
                ServiceTypeComboBox.ValueMember = "Id"
            End If
        End Sub

        ''' <summary>
        ''' Nothing is fetched here, so binding works only from the entity set during loading.
        ''' </summary>
        Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)

        End Sub

        Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
            LoadServiceData()
        End Sub

        ''' <summary>
        ''' The type combo is cleared rather than set from the entity, so the user must pick a type
        ''' again to change it.
        ''' </summary>
        Private Sub LoadServiceData()
            DiscountNumericEditBox.Text = _Service.Value
            ServicePriceEditBox.Text = _Service.BaseValue
            ServiceTypeComboBox.SelectedIndex = -1
            ServiceTypeComboBox.Text = ""

            ServiceDescriptionEditBox.Text = _Service.Description
        End Sub
#End Region

#Region "Save Data"
        ''' <summary>
        ''' Name and BaseService change only when a service name is chosen. The id is read in the
        ''' first block and used in the later one. The discount is set from the numeric box's Value,
        ''' then replaced by its text when that text is numeric. The function always returns True.
        ''' </summary>
        Protected Overrides Function SaveDataInternal() As Boolean
            Dim tempBaseServiceId As Integer
            Dim tempBaseService As New ServiceEntity

            If Not Basic.IsEmpty(ServiceNameComboBox.Value) Then
                tempBaseServiceId = CInt(ServiceNameComboBox.Value)
                Service.Name = ServiceNameComboBox.Text
            End If
            _Service.Value = DiscountNumericEditBox.Value

            If ServiceTypeComboBox.Value IsNot Nothing Then
                Service.ServiceTypeId = CInt(ServiceTypeComboBox.Value)
                Service.TypeName = Service.ServiceTypeName
            End If
            If Not Basic.IsEmpty(ServiceNameComboBox.Value) Then
                tempBaseService.Load(tempBaseServiceId)
                Service.BaseService = tempBaseService
            End If
            If Basic.IsNumericValue(DiscountNumericEditBox.Text) = True Then

                _Service.Value = CDec(DiscountNumericEditBox.Text)
            End If

            _Service.Description = ServiceDescriptionEditBox.Text

            Return True

        End Function
#End Region

#Region "Task Identifier"
        ''' <summary>
        ''' Uses the same first load argument as LoadPaneInternal, so an entity whose UpdateId is 42
        ''' yields the key "OWNER_SERVICE_42".
        ''' </summary>
        Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
            Dim tempService As ServiceEntity
            tempService = CType(loadArgs(0), ServiceEntity)
            Return "OWNER_SERVICE_" & tempService.UpdateId().ToString
        End Function
#End Region

#Region "Event Handlers"
        Private Sub ServiceTypeComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ServiceTypeComboBox.ValueSelected
            If Not Basic.IsEmpty(ServiceTypeComboBox.DisplayMember) Then
                Me.IsModified = True
                _Service.ServiceTypeId = CInt(ServiceTypeComboBox.Value)

            End If
        End Sub
        ''' <summary>
        ''' The chosen row's ServiceTypeId sets the type combo, and its Value is shown as the price.
        ''' Nothing is stored on _Service until saving.
        ''' </summary>
        Private Sub ServiceNameComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles ServiceNameComboBox.ValueSelected
            If Not Basic.IsEmpty(ServiceNameComboBox.DisplayMember) Then
                Me.IsModified = True
                ServiceNameComboBox.SelectedItem = e.DataRow
                Dim tempServiceType As New ServiceEntity
                Dim tempServiceTypeId As Integer
                tempServiceTypeId = CType(ServiceNameComboBox.SelectedItem, ServiceEntity).ServiceTypeId
                tempServiceType.Load(tempServiceTypeId)
                If Not Basic.IsEmpty(ServiceNameComboBox.Value) Then
                    ServiceTypeComboBox.Value = CType(ServiceNameComboBox.SelectedItem, ServiceEntity).ServiceTypeId
                End If
                ServicePriceEditBox.Text = CType(ServiceNameComboBox.SelectedItem, ServiceEntity).Value
            End If
        End Sub
        ''' <summary>
        ''' Save closes the parent with OK only when SaveData returns True. Close always closes it
        ''' with Cancel. Both cases require the parent form to be a TaskForm.
        ''' </summary>
        Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
            Select Case e.Command.Key
                Case COMMAND_Save
                    If SaveData() Then
                        Dim pane As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
                        pane.SetModalResult(DialogResult.OK)
                        pane.Close()
                    End If
                Case COMMAND_Close
                    Dim pane As Windows.TaskForm = CType(Me.ParentForm, Windows.TaskForm)
                    pane.SetModalResult(DialogResult.Cancel)
                    pane.Close()
            End Select
        End Sub
#End Region

    End Class
End Namespace
