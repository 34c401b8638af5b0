' Lists the owners (called accounts in its messages) of one manager in a Janus GridEX grid and
' lets the user add, edit, print, refresh and group them. LoadPaneInternal chooses the manager id
' and, optionally, an owner to expand. The retrieve methods fill _Owners from that manager, and
' the bind methods read _Owners into the grid and expand the chosen owner's row. A mouse-down
' handler sets _IsRow, and the double-click handler reads it, so that only double-clicks on record
' rows open the edit sub-pane.
Imports Obtavo.BusinessLogic
Imports Janus.Windows.GridEX
Imports Obtavo.Common
Namespace Forms.Panes
Public Class ViewOwnersPane
    Inherits GenericPane

#Region "Properties and Variables"

    ''' <summary>
    ''' Owner whose row is expanded after binding; it is taken from the second load argument.
    ''' </summary>
    Private _Owner As OwnerEntity
    Private _Owners As OwnerEntityCollection
    ''' <summary>
    ''' Manager whose owners are shown; it is also passed on to the edit sub-pane.
    ''' </summary>
    Private _CurrentManagerId As Int32
    ''' <summary>
    ''' Written by the MouseDown handler and read by the RowDoubleClick handler.
    ''' </summary>
    Private _IsRow As Boolean = False

#End Region

#Region "Public Properties"

    Public Property Owner() As OwnerEntity
        Get
            Return _Owner
        End Get
        Set(ByVal value As OwnerEntity)
            _Owner = value
        End Set
    End Property
    Public Property Owners() As OwnerEntityCollection
        Get
            Return _Owners
        End Get
        Set(ByVal value As OwnerEntityCollection)
            _Owners = value
        End Set
    End Property

    Public ReadOnly Property CurrentManagerId() As Int32
        Get
            Return _CurrentManagerId
        End Get
    End Property

#End Region

#Region "Protected Methods"
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)


        '** load the delivery options
        _DeliveryOptions.InitDeliveryOptions(String.Empty)

        IsAsyncMethod = True
        ' The loading message stays until a bind method sets the data source or replaces it with
        ' the empty message.
        ViewOwnersDataGrid.EmptyMessage = GRID_LOADING_MESSAGE
        ' The first argument is converted implicitly to Int32, so a value that is not numeric
        ' fails at this assignment. The second argument is used only if it is an OwnerEntity. For
        ' example, {42, owner} loads manager 42's owners and expands that owner's row.
        If Not loadArgs Is Nothing AndAlso loadArgs.Length > 0 AndAlso Not IsEmpty(loadArgs(0)) Then

            _CurrentManagerId = loadArgs(0)
            If loadArgs.Length > 1 Then
                If Not IsEmpty(loadArgs(1)) AndAlso TypeOf loadArgs(1) Is OwnerEntity Then
                    Owner = loadArgs(1)
                End If
            End If
        Else
            ' With no usable first argument, the current manager's owners are shown.
            _CurrentManagerId = ManagerEntity.CurrentManager.Id
        End If
    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' A ManagerEntity built from the stored id supplies the owners collection.
        _Owners = New ManagerEntity(_CurrentManagerId).Owners

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)

        ViewOwnersDataGrid.DataSource = _Owners
        ' When Find returns True, the matching Id row becomes the current row, so GetRow returns
        ' it and it can be expanded.
        If Not IsEmpty(Owner) AndAlso ViewOwnersDataGrid.RowCount > 0 Then
            Dim col As GridEXColumn = ViewOwnersDataGrid.Tables(0).Columns("Id")
            If ViewOwnersDataGrid.Find(col, ConditionOperator.Equal, Owner.Id, -1, 1) = True Then
                ViewOwnersDataGrid.GetRow.Expanded = True
            End If
        End If
        ' Editing is enabled only when rows exist; an empty grid swaps the loading message for the
        ' empty message.
        If ViewOwnersDataGrid.RowCount > 0 Then
            CommandEditOwner.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            CommandEditOwner.Enabled = Janus.Windows.UI.InheritableBoolean.False
            ViewOwnersDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
        End If

        ViewOwnersDataGrid.Refresh()

    End Sub
    Protected Overrides Sub RetrieveDataForEditInternal(ByVal args() As Object)
        _Owners = New ManagerEntity(_CurrentManagerId).Owners

    End Sub

    Protected Overrides Sub BindDataForEditInternal(ByVal i As IAsyncResult)


        ViewOwnersDataGrid.DataSource = _Owners
        ' Unlike BindDataInternal, the edit command is left alone, and the empty message is set
        ' only when an Owner was supplied.
        If Not IsEmpty(Owner) Then
            If ViewOwnersDataGrid.RowCount > 0 Then
                Dim col As GridEXColumn = ViewOwnersDataGrid.Tables(0).Columns("Id")
                If ViewOwnersDataGrid.Find(col, ConditionOperator.Equal, Owner.Id, -1, 1) = True Then
                    ViewOwnersDataGrid.GetRow.Expanded = True
                End If
            Else
                ViewOwnersDataGrid.EmptyMessage = GRID_EMPTY_MESSAGE
            End If
        End If


    End Sub
    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        Return "OWNERS_VIEW"
    End Function
#End Region

#Region "Private Methods"

    Private Function EditOwner(ByVal accountOwner As OwnerEntity) As Boolean
        ' The owner is Nothing when adding; the manager id goes along either way.
        Return OpenSubPane("Obtavo.Windows.Forms.Panes.InventoryOwnerPane", True, accountOwner, CurrentManagerId)
    End Function

    Private Sub OpenDeliverOptionsPane()
        Dim pane As DeliveryOptionPane
        Dim result As DialogResult
        ' The pane is created under ParentPane and shown modally with the shared delivery options.
        pane = CreatePane("Obtavo.Windows.Forms.Panes.DeliveryOptionPane", ParentPane)
        result = OpenModalPane(pane, ReportViewStatus.JanusReport, _DeliveryOptions)

        If result = System.Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    Private Sub SetDefaultCondition()

        Dim defaultColumn As GridEXColumn
        defaultColumn = ViewOwnersDataGrid.RootTable.Columns("Status")
        ' Rows whose Status equals "InActive" are drawn in bold red.
        Dim cond As New GridEXFormatCondition(defaultColumn, ConditionOperator.Equal, "InActive")
        cond.FormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        cond.FormatStyle.ForeColor = Color.Red
        ViewOwnersDataGrid.RootTable.FormatConditions.Add(cond)

    End Sub

    Private Sub CollapseExpandCommandBar_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CollapseExpandCommandBar.CommandClick

        Select Case e.Command.Key
            Case COMMAND_GroupBy
                ' Each click toggles the group-by box.
                ViewOwnersDataGrid.GroupByBoxVisible = Not ViewOwnersDataGrid.GroupByBoxVisible
            Case COMMAND_Collapse_All
                ViewOwnersDataGrid.CollapseRecords()
            Case COMMAND_Expand_All
                ViewOwnersDataGrid.ExpandRecords()
        End Select

    End Sub

    Private Sub UiCommandBarOwners_CommandClick(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBarOwners.CommandClick

        Dim selectedOwner As OwnerEntity
        Select Case e.Command.Key

            Case "CommandAddOwner"
                ' Adding is allowed only when the current license permits "AddAccount"; otherwise
                ' an information message is shown and nothing opens.
                If LicenseManager.CurrentLicense.IsLegal("AddAccount") Then
                    EditOwner(Nothing)
                Else
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, _
                                                MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                                False, 0, "Adding Accounr", _
                                                "You are not premitted to add another account", _
                                                "to add another account you will have to upgrade your license.")
                    Exit Select
                End If

            Case "CommandEditOwner"
                ' Editing needs a current row with a bound DataRow, which is then cast to
                ' OwnerEntity.
                If Not ViewOwnersDataGrid.GetRow() Is Nothing AndAlso Not ViewOwnersDataGrid.GetRow().DataRow Is Nothing Then
                    selectedOwner = CType(ViewOwnersDataGrid.GetRow().DataRow, OwnerEntity)
                    EditOwner(selectedOwner)
                Else
                    MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Error, _
                                        MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, _
                                        False, 0, "Edit Account", _
                                        "Please select an account to edit")
                End If
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_PrintGrid
                Me.PrintGrid(ViewOwnersDataGrid, "Accounts")
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_DeliverOptions
                OpenDeliverOptionsPane()
        End Select

    End Sub

    Private Sub ViewOwnersDataGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ViewOwnersDataGrid.MouseDown
        ' The flag is reset on every mouse-down, so a flag set by an earlier click cannot carry
        ' over to a later double-click.
        _IsRow = False
        If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Clicks = 2 AndAlso Not CType(sender, DataGrid).GetRow Is Nothing Then
            If CType(sender, DataGrid).GetRow.RowType <> Janus.Windows.GridEX.RowType.Record Then
                Exit Sub
            End If
            ' Only a left double-click on a Record row below y 24 and right of x 6 counts; for
            ' example, a click at (10, 30) sets the flag and one at (10, 20) does not.
            If e.Clicks = 2 AndAlso e.Y > 24 AndAlso e.X > 6 Then _IsRow = True
        End If

    End Sub

    Private Sub ViewOwnersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles ViewOwnersDataGrid.RowDoubleClick
        ' Double-clicks that the mouse-down handler did not flag are ignored.
        If Not _IsRow Then
            Exit Sub
        End If
        '' record row double click handling
        Dim selectedOwner As OwnerEntity
        If ViewOwnersDataGrid.RowCount > 0 Then
            selectedOwner = ViewOwnersDataGrid.GetRow().DataRow
            EditOwner(selectedOwner)
        End If
    End Sub

#End Region

End Class
End Namespace
