' Lists, edits and saves counter definitions in a grid for one of three scopes: Administration,
' General or Account. LoadPaneInternal reads the scope from the first load argument and records
' the scope, holder and title. RetrieveDataInternal fetches the counters for that scope and
' holder, and BindDataInternal shows them unless SetTitleAndMessage reports a missing holder.
' Editing opens a modal prefix/suffix pane for the selected row, then reloads that counter and
' refreshes the pane; saving pushes the collection's changes through Update. Scope and Holder are
' set on load and read by the fetch and title steps.
Imports System.Windows.Forms
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class CounterManagePane

    Private _Owner As OwnerEntity
    ''' <summary>
    ''' Counters fetched for the current scope and holder; it stays Nothing when the fetch is
    ''' skipped, and SaveDataInternal checks for that before updating.
    ''' </summary>
    Private _CountersCollection As CounterEntityCollection
    Private _IsRowSelected As Boolean = False
    Private _Counter As CounterEntity
    Private _Scope As String
    ''' <summary>
    ''' Owner of the counters being shown: Nothing for Administration, the current manager for
    ''' General and the current owner for Account.
    ''' </summary>
    Private _Holder As GenericEntity

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend Property Counter() As CounterEntity
        Get
            Return _Counter
        End Get
        Set(ByVal value As CounterEntity)
            _Counter = value
        End Set
    End Property

    Friend Property Scope() As String
        Get
            Return _Scope
        End Get
        Set(ByVal value As String)
            _Scope = value
        End Set
    End Property

    Friend Property Holder() As GenericEntity
        Get
            Return _Holder
        End Get
        Set(ByVal value As GenericEntity)
            _Holder = value
        End Set
    End Property

#Region "Pane Overriden Methods"

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        Me.IsAsyncMethod = True

        With Me.AppUser
            _Owner = .CurrentOwner

            ' With no arguments only _Owner is refreshed, and Scope, Holder and Title keep their
            ' earlier values. A first argument that matches none of the three cases below does the
            ' same.
            If loadArgs Is Nothing OrElse loadArgs.Length = 0 Then Exit Sub

            Select Case loadArgs(0)

                Case ModuleEntity.ModuleScope.Administration
                    Me.Scope = ModuleEntity.ModuleScope.Administration
                    Me.Holder = Nothing
                    Me.Title = "Administration Counters"

                Case ModuleEntity.ModuleScope.General
                    Me.Scope = ModuleEntity.ModuleScope.General
                    ' If there is no active manager, this holder is empty, so SetTitleAndMessage
                    ' later shows a message and the grid stays unbound.
                    Me.Holder = .CurrentManager
                    Me.Title = "General Counters"

                Case ModuleEntity.ModuleScope.Account
                    Me.Scope = ModuleEntity.ModuleScope.Account
                    Me.Holder = .CurrentOwner
                    Me.Title = "Account Counters"

            End Select


        End With

    End Sub

    Protected Overrides Sub RetrieveDataInternal(ByVal args() As Object)
        ' The fetch runs when there is a holder, or in Administration scope, where Holder is
        ' deliberately Nothing. For example, General scope with an empty holder skips it and
        ' leaves the collection as it was.
        If Not Basic.IsEmpty(Me.Holder) Or Me.Scope = ModuleEntity.ModuleScope.Administration Then
            If LicenseManager.CurrentLicense.IsLegal("Financial") Then
                'if financial module is available, fetch all counters
                _CountersCollection = CounterEntity.GetCounters(Me.Scope, Me.Holder)
            Else
                'if financial module is not available, fetch only non-currency counters
                Dim filter As FilterCondition = New FilterCondition("CounterTypeName", FilterCondition.EqualityCondition.NotEqual, FilterCondition.CreateStringArgument("Currency"))
                ' Drops counters whose CounterTypeName is "Currency". The filtered result becomes
                ' the collection that the grid binds and SaveDataInternal updates.
                _CountersCollection = CounterEntity.GetCounters(Me.Scope, Me.Holder).Select(filter)
            End If
        End If

    End Sub

    Protected Overrides Sub BindDataInternal(ByVal i As IAsyncResult)
        ' Binds only when SetTitleAndMessage returns False, so an empty General or Account holder
        ' leaves the grid without data.
        If Not SetTitleAndMessage() Then
            Me.CountersDataGrid.DataSource = _CountersCollection
        End If
    End Sub

    Protected Overrides Function SaveDataInternal() As Boolean
        ' Reports success whether or not anything was fetched.
        If _CountersCollection IsNot Nothing Then _CountersCollection.Update()
        Return True
    End Function

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        ' The scope is appended to the identifier, so each scope gets its own task. This needs at
        ' least one load argument.
        Return "COUNTERS_VIEW_PANE_" & loadArgs(0).ToString()
    End Function

#End Region

#Region " Other Function "
    Protected Sub EditCounter()
        Me.IsModified = True

        ' Without a selected row, the user is told to pick one and nothing opens.
        If Basic.IsEmpty(CountersDataGrid.GetRow) Then
            MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Edit Counter Definition", "Please select a counter definition to edit")
            Exit Sub
        End If
        Dim _Counter As CounterEntity = CType(Me.CountersDataGrid.GetRow.DataRow, CounterEntity)

        Dim Pane As GenericPane = GenericPane.CreatePane("Obtavo.Windows.Forms.Panes.CounterSuffixPrefixEditPane", Me.ParentPane)
        Me.OpenModalPane(Pane, _Counter)
        ' After the modal pane closes, the counter is re-read by its Id before the pane refreshes
        ' and refetches, so the grid reflects the edit.
        _Counter.Load(_Counter.Id, True)
        RefreshData()
        Refetch()

    End Sub

    Private Sub OpenDeliverOptionsPane()
    End Sub

    Protected Overrides Function ClosePaneInternal(ByVal ParamArray args() As Object) As Boolean
        Return True
    End Function

    Private Sub ChangePrefixSuffix(ByVal obj As Object)
        Dim i As ItemEntity = CType(obj, ItemEntity)

        ' Opens the same edit pane as EditCounter, but passes the item's Id and Category rather
        ' than the entity itself.
        OpenPane("Obtavo.Windows.Forms.Panes.CounterSuffixPrefixEditPane", Me.ParentPane, Me.ActiveNode, True, i.Id, i.Category)
    End Sub
    ''' <summary>
    ''' Returns True in General scope with no active manager or Account scope with no active
    ''' account, after showing the message. The
    ''' caller then leaves the grid unbound. Every other path returns the default False.
    ''' </summary>
    Private Function SetTitleAndMessage() As Boolean
        With AppUser
            Select Case Scope
                ' Administration needs no holder and keeps the title set on load.
                Case ModuleEntity.ModuleScope.Administration

                Case ModuleEntity.ModuleScope.General
                    If Basic.IsEmpty(Holder) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Counter Management", "There are no available general counters", "An active business/warehouse manager has not been defined.", "Please create a business/warehouse manager before editing the general counters.")
                        Return True
                    End If

                    ' For example, a manager named Main gives the title "General Counters - Main".
                    Me.Title = "General Counters - " & Holder.Name

                Case ModuleEntity.ModuleScope.Account
                    If Basic.IsEmpty(Holder) Then
                        MessageForm.ShowMessage(Me.ParentForm, TaskBroadcaster.MessageType.Information, MessageBoxButtons.OK, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button1, False, 0, "Counter Management", "There are no available account counters", "An active account has not been defined.", "Please log in to an account before editing its counters.")
                        Return True
                    End If
                    Me.Title = "Account Counters - " & Holder.Name

            End Select
        End With
    End Function

#End Region

#Region "Event Handlers"

    Private Sub CountersDataGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles CountersDataGrid.RowDoubleClick
        Call EditCounter()
    End Sub

    Private Sub UiCommandBar2_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar2.CommandClick
        Select Case e.Command.Key
            Case COMMAND_Save_and_Close
                ' The pane closes only if SaveData succeeds.
                If Not Me.SaveData() Then Exit Sub
                Me.ClosePane()
            Case COMMAND_Refresh
                Me.PerformManualRefresh()
            Case COMMAND_Add
            Case COMMAND_Edit
                Call EditCounter()
            Case COMMAND_Close
                Me.ClosePane()
            Case COMMAND_PrintGrid
                Me.PrintGrid(Me.CountersDataGrid, "Counters")
            Case COMMAND_DeliverOptions
                Me.OpenDeliverOptionsPane()
        End Select
    End Sub

#End Region
End Class
End Namespace
