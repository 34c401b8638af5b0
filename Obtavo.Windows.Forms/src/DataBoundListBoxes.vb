' A two-grid picker control that moves entities between a source collection and a target
' collection, each bound to one grid. Buttons and row double-clicks lead to a move method. Each
' move raises a cancellable event with a ListBoxChangedEventArgs. If the event is not cancelled,
' the method removes the entity from one collection, calls SetParent(Nothing) on it and adds it to
' the other. After every move and every collection assignment, SetButtonStates recomputes which
' buttons are enabled from IsReadOnly and the two row counts. After each completed move,
' ChangeReferencesData and ChangeDataGrid tell listeners what changed.
Imports Obtavo.BusinessLogic
Public Class DataBoundListBoxes

    ''' <summary>
    ''' These values are passed as changedStatus in ChangeReferencesData: FILL_DATAGRID after moves
    ''' into the target, EMPTY_DATAGRID after moves back to the source.
    ''' </summary>
    Public Const FILL_DATAGRID As String = "Fill"
    Public Const EMPTY_DATAGRID As String = "Empty"

    Public Const GENERATE_DATAGRID As Integer = 0
    Public Const GENERATE_REPORT As Integer = 1

    ''' <summary>
    ''' SelectRow uses these to pick a grid; any value other than SOURCE_DATAGRID selects the target
    ''' grid.
    ''' </summary>
    Public Const SOURCE_DATAGRID As Integer = 0
    Public Const TARGET_DATAGRID As Integer = 1

    ''' <summary>
    ''' Handlers of the Before events can set e.Cancel to stop the move. The single-item events
    ''' carry the entity, while the All events carry the grid being emptied.
    ''' </summary>
    Public Event ListBoxBeforeAdd(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)
    Public Event ListBoxBeforeRemove(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)
    Public Event ListBoxBeforeAddAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)
    Public Event ListBoxBeforeRemoveAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)
    ''' <summary>
    ''' currentWorkOrder is the moved entity for single moves and Nothing for bulk moves.
    ''' </summary>
    Public Event ChangeReferencesData(ByVal currentWorkOrder As WorkOrderEntity, ByVal changedStatus As String)
    Public Event ChangeDataGrid()
    Public Event ListBoxAfterRemoveAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)
    ''' <summary>
    ''' Raised once per row inside MoveLeftAll, so cancelling it keeps only that row in the target.
    ''' </summary>
    Public Event ListBoxDuringRemoveAll(ByVal sender As Object, ByVal e As ListBoxChangedEventArgs)

    <System.ComponentModel.Category("Data")> _
    Public Property SourceCollection() As GenericCollection
        Get
            Return SourceGrid.DataSource
        End Get
        Set(ByVal Value As GenericCollection)
            ' Rebinding changes the row count, so button states are recomputed right after.
            SourceGrid.DataSource = Value
            Me.SetButtonStates()
        End Set
    End Property

    <System.ComponentModel.Category("Data")> _
    Public Property TargetCollection() As GenericCollection
        Get
            Return TargetGrid.DataSource
        End Get

        Set(ByVal Value As GenericCollection)
            TargetGrid.DataSource = Value
            Me.SetButtonStates()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Browsable(True)> _
    Public Property SourceCaption() As String
        Get
            ' Reads the first column of the root table, so the grid must have at least one column.
            Return SourceGrid.RootTable.Columns(0).Caption
        End Get
        Set(ByVal Value As String)
            SourceGrid.RootTable.Columns(0).Caption = Value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), System.ComponentModel.Browsable(True)> _
    Public Property TargetCaption() As String
        Get
            Return TargetGrid.RootTable.Columns(0).Caption
        End Get
        Set(ByVal Value As String)
            TargetGrid.RootTable.Columns(0).Caption = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Appearance")> _
    Public Property Description() As String
        Get
            Return DescriptionLabel.Text
        End Get
        Set(ByVal Value As String)
            DescriptionLabel.Text = Value
        End Set
    End Property


    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Data"), System.ComponentModel.DefaultValue("Name")> _
    Public Property SourceDataMember() As String
        Get
            ' The constructor sets this to "Name", matching the DefaultValue attribute.
            Return SourceGrid.RootTable.Columns(0).DataMember
        End Get
        Set(ByVal Value As String)
            SourceGrid.RootTable.Columns(0).DataMember = Value
        End Set
    End Property

    <System.ComponentModel.Category("Data"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("Name")> _
    Public Property TargetDataMember() As String
        Get
            Return TargetGrid.RootTable.Columns(0).DataMember
        End Get
        Set(ByVal Value As String)
            TargetGrid.RootTable.Columns(0).DataMember = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Data"), System.ComponentModel.DefaultValue("Name")> _
  Public ReadOnly Property GetSelectedRows() As ArrayList
        Get
            ' Collects row positions, not entities, and only from the source grid. For example, if
            ' rows 0 and 2 are selected the result is [0, 2]; with no selection it is an empty
            ' list.
            Dim selectedRows As ArrayList = New ArrayList
            For Each row As Janus.Windows.GridEX.GridEXRow In SourceGrid.GetRows
                If row.Selected Then
                    selectedRows.Add(row.Position)
                End If
            Next
            Return selectedRows
        End Get
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Data")> _
    Public WriteOnly Property SelectRow(ByVal stateDataGrid As Integer) As Integer
        Set(ByVal Value As Integer)
            ' Parameterised setter: SelectRow(TARGET_DATAGRID) = 3 moves the target grid's current
            ' row to position 3.
            If stateDataGrid = SOURCE_DATAGRID Then
                SourceGrid.MoveTo(Value)
            Else
                TargetGrid.MoveTo(Value)
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Data")> _
    Public ReadOnly Property SourceDataGrid() As DataGrid
        Get
            Return SourceGrid
        End Get

    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.Category("Data")> _
    Public ReadOnly Property TargetDataGrid() As DataGrid
        Get
            Return TargetGrid
        End Get
    End Property

    Public Property DataPanelButtons() As System.Windows.Forms.Panel
        Get
            Return PanelButtons
        End Get
        Set(ByVal Value As System.Windows.Forms.Panel)
            PanelButtons = Value
        End Set
    End Property

    Public Property DataPanelSource() As System.Windows.Forms.Panel
        Get
            Return PanelSource
        End Get
        Set(ByVal Value As System.Windows.Forms.Panel)
            PanelSource = Value
        End Set
    End Property
    Public Property DataPanelTarget() As System.Windows.Forms.Panel
        Get
            Return PanelTarget
        End Get
        Set(ByVal Value As System.Windows.Forms.Panel)
            PanelTarget = Value
        End Set
    End Property

    Public Property IsReadOnly() As Boolean
        Get
            Return _IsReadOnly
        End Get
        Set(ByVal Value As Boolean)
            ' Only stores the flag; buttons keep their state until the next SetButtonStates call,
            ' while the double-click handlers read it at once.
            _IsReadOnly = Value
        End Set
    End Property

#Region " Controls"

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Binds both first columns to Name before the first button-state check.
        SourceDataMember = "Name"
        TargetDataMember = "Name"


        ' Starts with buttons matching the grids' row counts at construction time.
        SetButtonStates()
    End Sub

    ''' <summary>
    ''' Moves the selected object in the Source List to the Target ListBox.
    ''' </summary>
    ''' <remarks>The ViewSelectedObject method is called to do the move.</remarks>
    Private Sub MoveRight()
        ' Shares the public ViewSelectedObject path, so outside callers and the button behave the
        ' same.
        ViewSelectedObject()

    End Sub
    ''' <summary>
    ''' Moves all the objects from the Source ListBox to the Target ListBox.
    ''' </summary>
    Private Sub MoveRightAll()
        Dim e As ListBoxChangedEventArgs
        Dim myData As GenericEntity
        Dim myDataRow As Janus.Windows.GridEX.GridEXRow

        Dim sComp As GenericCollection = SourceGrid.DataSource
        Dim tComp As GenericCollection = TargetGrid.DataSource

        ' A single cancel covers the whole batch; unlike MoveLeftAll, no per-row event is raised
        ' here.
        e = New ListBoxChangedEventArgs(False, SourceGrid)
        RaiseEvent ListBoxBeforeAddAll(Me, e)
        If Not e.Cancel Then
            For Each myDataRow In SourceGrid.GetRows
                myData = myDataRow.DataRow
                sComp.Remove(myData)
                ' Passing Nothing detaches the entity from its old parent before it joins the
                ' other collection.
                myData.SetParent(Nothing)
                tComp.Add(myData)
            Next
            SetButtonStates()
            ' Nothing tells listeners that this was a bulk move rather than one entity.
            RaiseEvent ChangeReferencesData(Nothing, FILL_DATAGRID)
            RaiseEvent ChangeDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected object in the Target List to the Source ListBox.
    ''' </summary>
    Private Sub MoveLeft()
        Dim e As ListBoxChangedEventArgs
        Dim myData As GenericEntity

        Dim sComp As GenericCollection = SourceGrid.DataSource
        Dim tComp As GenericCollection = TargetGrid.DataSource

        ' Uses the grid's current row, not its selected rows.
        myData = TargetGrid.GetRow.DataRow
        e = New ListBoxChangedEventArgs(False, myData)
        RaiseEvent ListBoxBeforeRemove(Me, e)
        If Not e.Cancel Then
            tComp.Remove(myData)
            myData.SetParent(Nothing)
            sComp.Add(myData)
            SetButtonStates()
            RaiseEvent ChangeReferencesData(myData, EMPTY_DATAGRID)
            RaiseEvent ChangeDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' Moves all the objects in the Target List to the Source ListBox.
    ''' </summary>
    Private Sub MoveLeftAll()
        Dim e As ListBoxChangedEventArgs
        Dim myData As GenericEntity
        Dim myDataRow As Janus.Windows.GridEX.GridEXRow

        Dim sComp As GenericCollection = SourceGrid.DataSource
        Dim tComp As GenericCollection = TargetGrid.DataSource

        ' The batch can be cancelled as a whole here, and then row by row through
        ' ListBoxDuringRemoveAll.
        e = New ListBoxChangedEventArgs(False, TargetGrid)
        RaiseEvent ListBoxBeforeRemoveAll(Me, e)

        If Not e.Cancel Then


            For Each myDataRow In TargetGrid.GetRows
                myData = myDataRow.DataRow
                e = New ListBoxChangedEventArgs(False, myData)
                RaiseEvent ListBoxDuringRemoveAll(Me, e)
                ' Rows whose event is cancelled stay in the target. ChangeReferencesData still
                ' reports EMPTY_DATAGRID with Nothing afterwards.
                If Not e.Cancel Then
                    tComp.Remove(myData)
                    myData.SetParent(Nothing)
                    sComp.Add(myData)
                End If
            Next
            SetButtonStates()
            RaiseEvent ChangeReferencesData(Nothing, EMPTY_DATAGRID)
            RaiseEvent ChangeDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' Enables each button only when the grid it moves from has rows.
    ''' </summary>
    Private Sub SetButtonStates()
        ' Each button needs rows on the side it moves from. For example, with IsReadOnly False, 0
        ' target rows and 3 source rows, both left buttons are disabled and both right buttons are
        ' enabled.
        ButtonMoveLeft.Enabled = Not IsReadOnly AndAlso (TargetGrid.RowCount > 0)
        ButtonMoveRight.Enabled = Not IsReadOnly AndAlso (SourceGrid.RowCount > 0)
        ButtonMoveRightAll.Enabled = Not IsReadOnly AndAlso (SourceGrid.RowCount > 0)
        ButtonMoveLeftAll.Enabled = Not IsReadOnly AndAlso (TargetGrid.RowCount > 0)
    End Sub

    ''' <summary>
    ''' Replaces any existing sort keys on both grids with one descending key on the Name column,
    ''' which each grid must contain.
    ''' </summary>
    Public Sub Sort()
        Dim sortColumn As Janus.Windows.GridEX.GridEXColumn
        Dim sortKey As Janus.Windows.GridEX.GridEXSortKey

        ' Source grid.
        sortColumn = SourceGrid.RootTable.Columns("Name")
        SourceGrid.RootTable.SortKeys.Clear()
        sortKey = New Janus.Windows.GridEX.GridEXSortKey(sortColumn, Janus.Windows.GridEX.SortOrder.Descending)
        SourceGrid.RootTable.SortKeys.Add(sortKey)

        ' Target grid.
        sortColumn = TargetGrid.RootTable.Columns("Name")
        TargetGrid.RootTable.SortKeys.Clear()
        sortKey = New Janus.Windows.GridEX.GridEXSortKey(sortColumn, Janus.Windows.GridEX.SortOrder.Descending)
        TargetGrid.RootTable.SortKeys.Add(sortKey)
    End Sub

    Public Sub ViewSelectedObject()
        Dim e As ListBoxChangedEventArgs
        Dim myData As GenericEntity
        Dim sComp As GenericCollection = SourceGrid.DataSource
        Dim tComp As GenericCollection = TargetGrid.DataSource
        ' Moves the source grid's current row into the target after ListBoxBeforeAdd allows it.
        myData = SourceGrid.GetRow.DataRow
        e = New ListBoxChangedEventArgs(False, myData)
        RaiseEvent ListBoxBeforeAdd(Me, e)
        If Not e.Cancel Then
            sComp.Remove(myData)
            myData.SetParent(Nothing)
            tComp.Add(myData)
            SetButtonStates()
            RaiseEvent ChangeReferencesData(myData, FILL_DATAGRID)
            RaiseEvent ChangeDataGrid()
        End If
    End Sub

    Public Sub ListBoxReadOnly()
        ' Sets the flag and disables the buttons directly, since SetButtonStates alone would not
        ' restyle the grids; nothing in this control reverses the styling.
        IsReadOnly = True
        ButtonMoveLeft.Enabled = False
        ButtonMoveLeftAll.Enabled = False
        ButtonMoveRight.Enabled = False
        ButtonMoveRightAll.Enabled = False
        ' The same colour is used for the grid and row backgrounds of both grids.
        SourceGrid.BackColor = Color.FromArgb(CType(236, Byte), CType(233, Byte), _
            CType(216, Byte))
        TargetGrid.BackColor = Color.FromArgb(CType(236, Byte), CType(233, Byte), _
            CType(216, Byte))
        TargetGrid.RowFormatStyle.BackColor = Color.FromArgb(CType(236, Byte), CType(233, Byte), _
            CType(216, Byte))
        SourceGrid.RowFormatStyle.BackColor = Color.FromArgb(CType(236, Byte), CType(233, Byte), _
            CType(216, Byte))
        ' A transparent selection background and black text make selected rows look like ordinary
        ' rows.
        TargetGrid.SelectedFormatStyle.BackColor = Color.Transparent
        SourceGrid.SelectedFormatStyle.BackColor = Color.Transparent
        TargetGrid.SelectedFormatStyle.ForeColor = Color.Black
        SourceGrid.SelectedFormatStyle.ForeColor = Color.Black
    End Sub

#End Region


#Region " Methods"

#End Region

    Private Sub DataBoundListBoxes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The button handlers do not check IsReadOnly; they depend on SetButtonStates or
    ''' ListBoxReadOnly having disabled the buttons.
    ''' </summary>
    Private Sub ButtonMoveRightAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMoveRightAll.Click
        MoveRightAll()
    End Sub

    Private Sub ButtonMoveLeftAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMoveLeftAll.Click
        MoveLeftAll()
    End Sub

    Private Sub ButtonMoveLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMoveLeft.Click
        MoveLeft()
    End Sub

    Private Sub ButtonMoveRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMoveRight.Click
        MoveRight()
    End Sub

    ''' <summary>
    ''' Protected, so derived classes can change it without going through the property.
    ''' </summary>
    Protected _IsReadOnly As Boolean = False

    Private Sub TargetGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles TargetGrid.RowDoubleClick
        ' Double-click bypasses the buttons, so the read-only flag is checked here directly.
        If Not IsReadOnly Then
            MoveLeft()
        End If
    End Sub

    Private Sub SourceGrid_RowDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles SourceGrid.RowDoubleClick
        ' Same guard as the target grid; this path ends in ViewSelectedObject through MoveRight.
        If Not IsReadOnly Then
            MoveRight()
        End If
    End Sub
End Class
