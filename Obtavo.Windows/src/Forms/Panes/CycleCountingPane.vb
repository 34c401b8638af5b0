' Edits one cycle counting record inside a TaskForm. LoadPaneInternal takes the record and an
' optional manager id from the load arguments. RetrieveDataInternal fetches the status, warehouse
' and owner lists from the current manager, and BindDataInternal puts them in the three combo
' boxes and copies the record's fields into the controls. SaveDataInternal copies the controls
' back, rejecting a warehouse that the chosen account does not list, then updates the record and
' adds it to the manager's collection if it is not already there. The Save and Close commands, and
' the Enter and Escape keys, close the parent TaskForm with OK or Cancel.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms
Imports Obtavo.Windows.Forms.Panes

Namespace Forms.Panes
Public Class CycleCountingPane
    Inherits GenericPane


#Region " Members Variables "

    ''' <summary>
    ''' The record being edited. LoadPaneInternal sets it to the passed entity or to a new one, and
    ''' SaveDataInternal changes it in place, so loading must come before binding or saving.
    ''' </summary>
    Private _CycleCounting As CycleCountingEntity
    Private _CycleCountings As CycleCountingEntityCollection
    ''' <summary>
    ''' These lists are filled by RetrieveDataInternal and are read only by LoadCycleCountingData,
    ''' as combo data sources.
    ''' </summary>
    Private _Owners As OwnerEntityCollection

    Private _CurrManagerId As Integer
    Private _CycleCountingStatuses As CycleCountingStatusEntityCollection
    Private _Warehouses As WarehouseEntityCollection

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Properties "

    Public ReadOnly Property CycleCounting() As CycleCountingEntity
        Get
            Return _CycleCounting
        End Get
    End Property

#End Region

#Region " Base Methods Overriden "

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = True
        Dim _Title As String = String.Empty
        ' A missing or empty first argument gives a fresh entity, so the pane opens blank and
        ' keeps its base title.
        If loadArgs.Length > 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then
            _CycleCounting = CType(loadArgs(0), CycleCountingEntity)
            _Title = _CycleCounting.Name
        Else
            _CycleCounting = New CycleCountingEntity()
        End If
        If loadArgs.Length > 1 AndAlso Not Basic.IsEmpty(loadArgs(1)) Then
            _CurrManagerId = CInt(loadArgs(1))
        End If

        InitMultiColumnCombo(Me.StatusComboBox, CType(0, String))
        InitMultiColumnCombo(Me.WarehouseComboBox, CType(0, String))
        InitMultiColumnCombo(Me.AccountComboBox, CType(0, String))
        Me.PaneErrorBox = MainErrorBox
        Me.PaneErrorProvider = MainErrorProvider
        Me.PaneValidator = MainErrorTextBoxValidator

        ' The title is extended only for a named record: a name of "North Aisle" turns "Cycle
        ' Counting" into "Cycle Counting - North Aisle". The literal name "CycleCounting" is
        ' treated as no name.
        If (_Title <> String.Empty) AndAlso (_Title <> "CycleCounting") Then
            Me.Title = Me.Title & " - " & _Title
        End If
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        Dim criteria As ManagerEntity = ManagerEntity.CurrentManager
        ' All three lists come from ManagerEntity.CurrentManager, not from _CurrManagerId.
        _CycleCountingStatuses = CycleCountingStatusEntity.GetCycleCountingStatusTypes(criteria)
        _Warehouses = criteria.Warehouses
        _Owners = criteria.Owners
    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As System.IAsyncResult)
        LoadCycleCountingData()
        ' Validation runs after binding, so the error box reflects the values just loaded into the
        ' controls.
        ValidatePane(MainErrorTextBoxValidator)
    End Sub

    Private Sub LoadCycleCountingData()
        Try
            Me.StatusComboBox.DataSource = _CycleCountingStatuses
            Me.StatusComboBox.DisplayMember = "Description"
            Me.StatusComboBox.ValueMember = "Id"
            ' Clearing the selection after binding leaves each combo empty unless the code below
            ' assigns it a value from the record.
            Me.StatusComboBox.SelectedIndex = -1


            Me.WarehouseComboBox.DataSource = _Warehouses
            Me.WarehouseComboBox.DisplayMember = "Name"
            Me.WarehouseComboBox.ValueMember = "Id"
            Me.WarehouseComboBox.SelectedIndex = -1


            AccountComboBox.DataSource = _Owners
            AccountComboBox.DisplayMember = "Name"
            AccountComboBox.ValueMember = "Id"
            AccountComboBox.SelectedIndex = -1

            Dim currentCycleCounting As CycleCountingEntity = Me.CycleCounting

            If Not Basic.IsEmpty(currentCycleCounting) Then
                ' A TypeId of zero or less means no status, so the placeholder text is shown
                ' instead of a value.
                If currentCycleCounting.TypeId > 0 Then
                    Me.StatusComboBox.Value = currentCycleCounting.TypeId
                Else
                    Me.StatusComboBox.Text = EMPTYCOMBO_TEXT
                End If

                If Not currentCycleCounting.Warehouse Is Nothing Then
                    Me.WarehouseComboBox.Value = currentCycleCounting.Warehouse.Id
                End If

                If Not currentCycleCounting.Account Is Nothing Then
                    Me.AccountComboBox.Value = currentCycleCounting.Account.Id
                End If

                Dim dCount As Date = currentCycleCounting.CycleCountingDate
                ' Date.MinValue is how SaveDataInternal stores a null date, so an unset date
                ' appears as the current date and time.
                If dCount = Date.MinValue Then
                    Me.CountingDateCalendarCombo.Text = Date.Now.ToString
                Else
                    Me.CountingDateCalendarCombo.Value = currentCycleCounting.CycleCountingDate
                End If

                PerformedByEditBox.Text = currentCycleCounting.PerformedBy
                ApprovedByEditBox.Text = currentCycleCounting.ApprovedBy
                DescriptionEditBox.Text = currentCycleCounting.Description

            End If

        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace.
            Throw

        End Try
    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Dim _CC As CycleCountingEntity
        ' Unlike LoadPaneInternal, this also guards against a null argument array. Panes for the
        ' same record get the same identifier, built from its UpdateId.
        If loadArgs IsNot Nothing AndAlso loadArgs.Length > 0 AndAlso Not Basic.IsEmpty(loadArgs(0)) Then
            _CC = CType(loadArgs(0), CycleCountingEntity)
        Else
            _CC = New CycleCountingEntity()
        End If
        Return "CYCLECOUNTING_" & _CC.UpdateId.ToString()
    End Function

    Protected Overrides Function SaveDataInternal() As Boolean
        Dim criteria As ManagerEntity = ManagerEntity.CurrentManager

        ' A null date is stored as Date.MinValue, which LoadCycleCountingData reads back as no
        ' date.
        If Me.CountingDateCalendarCombo.IsNullDate Then
            _CycleCounting.CycleCountingDate = Date.MinValue
        Else
            _CycleCounting.CycleCountingDate = Me.CountingDateCalendarCombo.Value
        End If

        ' The check runs only when an account is selected; a warehouse alone, or neither, passes.
        ' Example: the account lists warehouses A and B, and C is selected, so the message is
        ' shown and False is returned.
        If Me.AccountComboBox.SelectedIndex > -1 Then

            Dim warehouse As WarehouseEntity, _
                owner As OwnerEntity

            warehouse = CType(Me.WarehouseComboBox.SelectedItem, WarehouseEntity)
            owner = CType(Me.AccountComboBox.SelectedItem, OwnerEntity)
            If warehouse IsNot Nothing AndAlso Not owner.Warehouses.Contains(warehouse) Then
                MessageForm.ShowMessage(Me.ParentForm, _
                TaskBroadcaster.MessageType.Information, _
                MessageBoxButtons.OK, _
                MessageBoxDefaultButton.Button1, _
                MessageBoxDefaultButton.Button1, _
                False, _
                0, _
                "Save Cycle Counting", _
                "Unable to save the cycle counting", _
                "The selected storage location is not associated with the selected account.", _
                "Either schedule a separate cycle counting for the account and for the storage location, " & _
                "or associate the storage location with the account.")
                Return False
            End If

        End If

        ' The text fields are copied only after the check, so a rejected save has changed the
        ' entity's date and nothing else.
        _CycleCounting.PerformedBy = PerformedByEditBox.Text
        _CycleCounting.ApprovedBy = ApprovedByEditBox.Text
        _CycleCounting.Description = DescriptionEditBox.Text

        ' An empty selection clears the link rather than keeping the record's previous warehouse;
        ' the account below is handled the same way.
        If Not Me.WarehouseComboBox.SelectedItem Is Nothing Then
            _CycleCounting.Warehouse = CType(Me.WarehouseComboBox.SelectedItem, WarehouseEntity)
        Else
            _CycleCounting.Warehouse = Nothing
        End If

        If Not Me.AccountComboBox.SelectedItem Is Nothing Then
            _CycleCounting.Account = CType(Me.AccountComboBox.SelectedItem, OwnerEntity)
        Else
            _CycleCounting.Account = Nothing
        End If

        ' The status comes from UpdateComboData, which receives a new status entity built for the
        ' current manager.
        _CycleCounting.CycleCountingStatus = CType(UpdateComboData(Me.StatusComboBox, New CycleCountingStatusEntity(criteria)), CycleCountingStatusEntity)
        ' If Update fails, the method returns before touching the manager's collection.
        If Not Me._CycleCounting.Update() Then
            Return False
        End If
        ' The lookup is by the record's Id after Update. A record not yet in the manager's
        ' collection is marked modified, added, and the collection is updated.
        If Not criteria.CycleCountings.Contains(Me._CycleCounting.Id) Then
            Me._CycleCounting.MarkModified(True)
            criteria.CycleCountings.Add(Me._CycleCounting)
            criteria.CycleCountings.Update()
        End If

        Return True
    End Function

#End Region

#Region " CommandBar Events "

    Private Sub CycleCountingCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CycleCountingCommandBar.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save
                ' The form closes with OK only when SaveData returns True; otherwise it stays open
                ' so the user can correct the input.
                If Me.SaveData() Then
                    With CType(Me.ParentForm, TaskForm)
                        .SetModalResult(DialogResult.OK)
                        .Close()
                    End With
                End If
            Case COMMAND_Close
                ' Closing sets a Cancel result, whatever is still unsaved.
                With CType(Me.ParentForm, TaskForm)
                    .SetModalResult(DialogResult.Cancel)
                    .Close()
                End With
        End Select
    End Sub

#End Region

#Region " Control Events "
    Private Sub CountingDateCalendarCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountingDateCalendarCombo.ValueChanged
        Me.IsModified = True
    End Sub

    Private Sub StatusComboBox_ImageClicked(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles StatusComboBox.ImageClicked
        Me.EditComboBoxItems(StatusComboBox, GetType(CycleCountingStatusEntity), "Status", "Statuses")
    End Sub

    Private Sub StatusComboBox_ValueSelected(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles StatusComboBox.ValueSelected
        Me.IsModified = True
    End Sub

    Private Sub ComboBox_ValueSelected(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.GridEXRow) Handles StatusComboBox.ValueSelected, WarehouseComboBox.ValueSelected, AccountComboBox.ValueSelected
        Me.IsModified = True
    End Sub

    Private Sub DescriptionEditBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionEditBox.TextChanged
        Me.IsModified = True
    End Sub

#End Region

#Region " Keyboard Events "
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter saves from anywhere in the pane. Returning True consumes the key even when the
        ' save fails, so the focused control never receives it.
        If keyData = Keys.Enter Then
            If Me.SaveData() Then
                With CType(Me.ParentForm, TaskForm)
                    .SetModalResult(DialogResult.OK)
                    .Close()
                End With
            End If
            Return True
        ElseIf keyData = Keys.Escape Then
            With CType(Me.ParentForm, TaskForm)
                .SetModalResult(DialogResult.Cancel)
                .Close()
            End With
            Return True
        End If
        ' Other keys go through normal processing.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region


End Class
End Namespace
