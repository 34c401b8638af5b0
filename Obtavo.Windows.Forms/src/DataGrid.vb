Imports Janus.Windows.GridEX
Imports Obtavo.Common
Imports Obtavo.BusinessLogic

''' <summary>
''' A GridEX that overlays a centred label showing EmptyMessage while RowCount is zero. When
''' ColumnToSort is set, clicking that header sorts by ByWhichColumnToSort instead, alternating
''' ascending and descending.
''' </summary>
Public Class DataGrid
    Inherits Janus.Windows.GridEX.GridEX

#Region "Properties"

    Private _EmptyMessage As String
    Private _ShowEmptyMessage As Boolean
    Private _Label As Label = New Label()
    Private _LabelLength As Integer

    Private _ColumnToSort As String
    Private _ByWhichColumnToSort As String
    ''' <summary>
    ''' True only while the last clicked header was ColumnToSort; SortKeysChanged acts on the
    ''' chosen sort only then.
    ''' </summary>
    Private _SelectedHeaderNumber As Boolean
    ''' <summary>
    ''' True means the next custom sort is ascending; each custom sort flips it.
    ''' </summary>
    Private _SortOrderFlag As Boolean = True
#End Region
#Region "Private Methods"

    ''' <summary>
    ''' Re-applies the message so LabelLength and font follow the current width, then hides the
    ''' label; callers run UpdateLabel afterwards to set visibility. Example: a 400x300 grid
    ''' with LabelLength 240 places the 36-pixel label at (80, 146), 14 pixels below centre.
    ''' </summary>
    Private Sub LoadLabel()
        If Not _Label.InvokeRequired Then
            EmptyMessage = _EmptyMessage
            ShowEmptyMessage = False
            LabelFontColor = Color.FromArgb(0, 45, 150)
            _Label.TextAlign = ContentAlignment.MiddleCenter
            _Label.Size = New Size(LabelLength, 36)
            _Label.BackColor = Color.Transparent
            _Label.Location = New Point(Width / 2 - _Label.Width / 2, Me.Height / 2 - _Label.Height / 2 + 14)
            _Label.BringToFront()
            If Not Me.InvokeRequired Then Me.Controls.Add(_Label)
        End If
    End Sub

    ''' <summary>
    ''' Sets the size of the label on the datagrid according to the datagrid size
    ''' </summary>
    ''' <remarks></remarks>
    Private Property LabelLength() As Integer
        Get
            Return _LabelLength
        End Get
        Set(ByVal value As Integer)
            If Not _Label.InvokeRequired Then _LabelLength = value
        End Set
    End Property

#End Region
#Region "Public Methods"

    'Property to set, which column has of the data grid to be sorted
    Public Property ColumnToSort() As String
        Get
            Return _ColumnToSort
        End Get
        Set(ByVal value As String)
            _ColumnToSort = value

        End Set
    End Property

    'Property to set, according to which column the datagrid will be sorted
    Public Property ByWhichColumnToSort() As String
        Get
            Return _ByWhichColumnToSort
        End Get
        Set(ByVal value As String)
            _ByWhichColumnToSort = value
        End Set
    End Property

    'The following property will return the Empty Message color of the Datagrid

    Public Property LabelFontColor() As Color
        Get
            Return _Label.ForeColor
        End Get
        Set(ByVal value As Color)
            If Not _Label.InvokeRequired Then _Label.ForeColor = value
        End Set
    End Property

    'The following Property will set the the font of the Empty Message.
    Public Property LabelFont() As Font
        Get
            Return _Label.Font
        End Get
        Set(ByVal value As Font)
            If Not _Label.InvokeRequired Then _Label.Font = value
        End Set
    End Property

    'The following property will set the EmptyMessage that will be displayed when the datagrid is empty
    Public Property EmptyMessage() As String

        Get
            Return _EmptyMessage
        End Get
        Set(ByVal value As String)
            If Not _Label.InvokeRequired Then
                _EmptyMessage = Basic.AsString(value)
                _Label.Text = _EmptyMessage
                ' The width estimate is 12 pixels per character. Example: a 25-character
                ' message needs 300 pixels, so a 250-pixel grid gets a 230-pixel label in
                ' 10.25 pt; a wider grid gets 300 pixels in 12.25 pt.
                If Me.Width < _EmptyMessage.Length * 12 Then
                    LabelLength = Me.Width - 20
                    _Label.Font = New Font("Microsoft Sans Serif", CType(10.25, Single), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Else
                    LabelLength = _EmptyMessage.Length * 12
                    _Label.Font = New Font("Microsoft Sans Serif", CType(12.25, Single), FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                End If
            End If
        End Set
    End Property

    'The following delegate and method will make _Label to be visible (or not) in a thread-safe manner
    Delegate Sub SetShowEmptyMessage(ByVal args() As Object)
    ''' <summary>
    ''' args(0) must be a Boolean. Only the label's visibility changes here; _ShowEmptyMessage
    ''' is left as it was.
    ''' </summary>
    Public Sub SetShowEmptyMessageHandler(ByVal args() As Object)
        If Not _Label.InvokeRequired Then _Label.Visible = CType(args(0), Boolean)
    End Sub

    'The following property will set the Visibility of the Empty Message, when the datagrid gets empty
    Public Property ShowEmptyMessage() As Boolean
        Get
            Return _ShowEmptyMessage
        End Get
        Set(ByVal value As Boolean)
            _ShowEmptyMessage = value
            ' The flag is stored before the thread check, so the getter returns the requested
            ' value even when the label is not touched.
            If Not _Label.InvokeRequired Then _Label.Visible = _ShowEmptyMessage
        End Set
    End Property

    ''' <summary>
    ''' Shows the message only when there are no rows.
    ''' </summary>
    Public Sub UpdateLabel()

        If Me.RowCount = 0 Then
            ShowEmptyMessage = True
        Else
            ShowEmptyMessage = False
        End If
    End Sub

    Overloads Sub Refresh()
        MyBase.Refresh()
    End Sub

    ''' <summary>
    ''' Replaces any existing filter on the table with this single condition and collapses
    ''' groups. tableKey and columnKey must name an existing table and column.
    ''' </summary>
    Public Sub PerformSearch(ByVal tableKey As String, ByVal columnKey As String, ByVal conditionOperator As ConditionOperator, ByVal value As Object)
        Dim table As GridEXTable = Tables(tableKey)
        Dim col As GridEXColumn = table.Columns(columnKey)
        Dim condition As New GridEXFilterCondition(col, conditionOperator, value)
        Tables(tableKey).FilterCondition = condition
        GroupMode = GroupMode.Collapsed
    End Sub

    ''' <summary>
    ''' It handles the event occured when the Datagrid's number of records are changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_RowCountChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.RowCountChanged
        ' With zero rows the label is rebuilt before it is shown, so its size and font match
        ' the current width.
        If (Me.RowCount = 0) Then
            LoadLabel()
            UpdateLabel()
        Else
            ShowEmptyMessage = False
        End If
    End Sub

    ''' <summary>
    ''' It handles the event occured when the data grid control is resized
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGrid_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' After LoadLabel, the resize path resets the height to 20 and uses a 10-pixel offset.
        ' Its layout therefore differs from the one LoadLabel sets.
        If Not _Label.InvokeRequired Then
            If (Me.RowCount = 0) Then
                LoadLabel()
                UpdateLabel()
            Else
                ShowEmptyMessage = False
            End If
            _Label.Size = New Size(LabelLength, 20)
            _Label.Location = New Point(Width / 2 - _Label.Width / 2, Me.Height / 2 - _Label.Height / 2 + 10)
        End If
    End Sub

    ''' <summary>
    ''' It handles the event of keyboard keys getting pressed when the focus is in the data grid control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Right
                ' Right expands and Left collapses the current row; without a current row the
                ' key does nothing.
                If Not Basic.IsEmpty(Me.GetRow) Then Me.GetRow.Expanded = True
            Case Keys.Left
                If Not Basic.IsEmpty(Me.GetRow) Then Me.GetRow.Expanded = False
        End Select
    End Sub

    ''' <summary>
    ''' It handles the event of column getting clicked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_ColumnHeaderClick(ByVal sender As Object, ByVal e As ColumnActionEventArgs) Handles MyBase.ColumnHeaderClick
        ' An empty ColumnToSort turns the custom toggle off. In that case the flags keep their
        ' last values.
        If (ColumnToSort <> "") Then
            If (e.Column.Key = ColumnToSort) Then
                _SelectedHeaderNumber = True
            Else
                _SelectedHeaderNumber = False
                ' Clicking any other header resets the order, so the next click on the chosen
                ' column sorts ascending first.
                _SortOrderFlag = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' It handles the event occured when the data grid control gets sorted
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_SortKeysChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.SortKeysChanged
        If _SelectedHeaderNumber Then
            ' The handler is detached while SortKeys are rewritten so that Clear and Add do
            ' not re-enter this method. The key set from the header click is replaced, and it
            ' is reattached afterwards. Only the root table, Tables(0), is affected.
            RemoveHandler SortKeysChanged, AddressOf DataGrid_SortKeysChanged
            If _SortOrderFlag Then
                Me.Tables(0).SortKeys.Clear()
                ' ByWhichColumnToSort must name a column of the root table.
                Me.Tables(0).SortKeys.Add(New GridEXSortKey(Me.Tables(0).Columns(ByWhichColumnToSort), Janus.Windows.GridEX.SortOrder.Ascending))
                _SortOrderFlag = False
            Else
                Me.Tables(0).SortKeys.Clear()
                Me.Tables(0).SortKeys.Add(New GridEXSortKey(Me.Tables(0).Columns(ByWhichColumnToSort), Janus.Windows.GridEX.SortOrder.Descending))
                _SortOrderFlag = True
            End If
            AddHandler SortKeysChanged, AddressOf DataGrid_SortKeysChanged
        End If
    End Sub

#End Region
End Class
