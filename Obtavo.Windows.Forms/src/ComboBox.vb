' Drives a combo whose list is the GridEXDropDown DropDownList, and reports the row the user
' commits through ValueSelected. Every commit path shares _WasSelected and _SelectedObject: with
' nothing committed yet the current row is reported straight away, and later only when its DataRow
' differs from the remembered one. _IsInitialized decides how ValueChanged and the drop-down's
' SelectionChanged behave, and ProcessCmdKey sets it on any keystroke. Keys also open the list,
' hand rows to DeleteValue handlers, and raise ImageClicked when an image is shown.
Imports Janus.Windows.GridEX.EditControls
Imports Obtavo.Common
Imports Janus.Windows.UI.StateManagement
Imports System.Windows.Forms
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX
Imports Obtavo.BusinessLogic
Imports System.ComponentModel

Public Class ComboBox

    ''' <summary>
    ''' Placeholder text; a click while it is shown selects all of it so typing replaces it.
    ''' </summary>
    Protected Const EMPTYCOMBO_TEXT As String = "* Select a value *"
    Private Const TOOLTIP_TEXT As String = "Double-click on the pencil or press Alt+Enter to edit this list"

    ''' <summary>
    ''' Row object last reported through ValueSelected; each commit path compares the current
    ''' DataRow with it using Equals to avoid repeat events.
    ''' </summary>
    Private _SelectedObject As Object = Nothing
    ''' <summary>
    ''' True once a row has been committed; until then the next commit is reported without any
    ''' comparison.
    ''' </summary>
    Private _WasSelected As Boolean = False
    ''' <summary>
    ''' False until ValueChanged, ProcessCmdKey or a handled SelectionChanged sets it; nothing here
    ''' sets it back.
    ''' </summary>
    Private _IsInitialized As Boolean = False
    Private _AllowDelete As Boolean = False
    Private _ColumnSortName As String
    ''' <summary>
    ''' Set by a drop-down scroll so the next SelectionChanged copies its row into SelectedItem even
    ''' before initialization, then cleared again.
    ''' </summary>
    Private _ChangeValue As Boolean = False
    ''' <summary>
    ''' Set by the first mouse-down; from then on every click selects the whole text.
    ''' </summary>
    Private _IsAlreadyFocused As Boolean = False
    Private _ToolTip As ToolTip
    Private _ToolTipText As String
    Private _ShowToolTip As Boolean
    Private _IsMouseWheelEnabled As Boolean = True

    Public Sub New()
        MyBase.New()

        ' Gives the control its own BindingContext rather than inheriting the parent form's.
        BindingContext = New BindingContext
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler DropDownList.MouseUp, AddressOf ComboBox_DropDownMouseUp
        ' Mouse-up commits a clicked row; SelectionChanged and Scroll cooperate through
        ' _ChangeValue to mirror the list's current row into SelectedItem.
        AddHandler DropDownList.SelectionChanged, AddressOf ComboBox_DropDownSelectionChanged
        AddHandler DropDownList.Scroll, AddressOf ComboBox_DropDownScroll
    End Sub

    ''' <summary>
    ''' Carries the committed GridEXRow; not raised again while the same DataRow stays the
    ''' remembered one.
    ''' </summary>
    Public Event ValueSelected(ByVal sender As Object, ByVal e As GridEXRow)
    ''' <summary>
    ''' Raised by Delete in the open list when AllowDelete is on; the row's DataRow is cast to
    ''' DataAwareManager, so a row of another type throws InvalidCastException.
    ''' </summary>
    Public Event DeleteValue(ByVal sender As Object, ByVal e As DataAwareManager)
    Public Event ImageClicked(ByVal sender As Object, ByVal e As GridEXRow)

#Region " Private Event "

    Private Sub ComboBox_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DoubleClick
        ' Double-clicking raises ImageClicked with the current row, but only when an image is
        ' shown.
        If Not IsEmpty(Me.Image) Then
            RaiseEvent ImageClicked(Me, DropDownList.GetRow)
        End If
    End Sub

    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keyboard route to ImageClicked, matching the Alt+Enter named in the tooltip text.
        If Not IsEmpty(Me.Image) AndAlso e.Alt AndAlso e.KeyCode = Keys.Enter Then
            RaiseEvent ImageClicked(Me, DropDownList.GetRow)
        End If
    End Sub

    Private Sub ComboBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The first click only places the caret; later clicks, or any click on the placeholder
        ' text, select all text.
        If _IsAlreadyFocused Or Me.Text = EMPTYCOMBO_TEXT Then
            Me.Select(0, Me.Text.Length)
        End If
        _IsAlreadyFocused = True
    End Sub

    Private Sub ComboBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        ' On leaving the control after an earlier commit, a different current row is remembered
        ' and reported; an unchanged row raises nothing.
        If Not IsEmpty(DropDownList.GetRow) AndAlso _WasSelected Then
            If Not _WasSelected Then
                _WasSelected = True
                _SelectedObject = DropDownList.GetRow.DataRow
                RaiseEvent ValueSelected(Me, DropDownList.GetRow)
            Else
                If Not _SelectedObject.Equals(DropDownList.GetRow.DataRow) Then
                    _SelectedObject = DropDownList.GetRow.DataRow
                    RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                End If
            End If

        End If
    End Sub

    Private Sub ComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ValueChanged
        ' Only the first value change is handled: it commits the current row when nothing was
        ' committed yet, or reports it if it differs from the remembered row, then initialization
        ' ends. The Exit Sub after a first commit skips setting _IsInitialized, so the following
        ' ValueChanged still runs this block and reports only a different row.
        If Not _IsInitialized Then
            If Not _WasSelected Then
                If Not IsEmpty(DropDownList.GetRow) Then
                    _WasSelected = True
                    _SelectedObject = DropDownList.GetRow.DataRow
                    RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                    Exit Sub
                End If
            Else
                If Not IsEmpty(DropDownList.GetRow) AndAlso Not _SelectedObject.Equals(DropDownList.GetRow.DataRow) Then
                    _SelectedObject = DropDownList.GetRow.DataRow
                    RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                End If
            End If
            _IsInitialized = True
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' When IsLoadApplication is true, every key goes straight to the base handling.
        If Not IsLoadApplication Then
            ' Any keystroke ends initialization, so ValueChanged stops reporting and
            ' SelectionChanged starts copying rows into SelectedItem.
            _IsInitialized = True
            ' Enter in the open list commits the current row, closes the list and returns False
            ' without calling the base; if the row matches the one already reported, it falls
            ' through to the later checks.
            If keyData = Keys.Enter AndAlso Me.DroppedDown AndAlso Not IsEmpty(DropDownList.GetRow) Then
                If Not _WasSelected Then
                    _WasSelected = True
                    _SelectedObject = DropDownList.GetRow.DataRow
                    RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                    Me.DroppedDown = False
                    Return False
                Else
                    If Not _SelectedObject.Equals(DropDownList.GetRow.DataRow) Then
                        _SelectedObject = DropDownList.GetRow.DataRow
                        RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                        Me.DroppedDown = False
                        Return False
                    End If
                End If
            End If

            If Not Me.DroppedDown Then
                ' Opens the list on unmodified letters and digits: Keys.D0 to D9 are 48 to 57,
                ' Keys.A to Z 65 to 90 and NumPad0 to 9 are 96 to 105. keyData carries modifier
                ' bits, so Shift+A (65 plus 65536) is outside the ranges and leaves the list
                ' closed.
                If ((48 <= keyData AndAlso keyData <= 57) OrElse (65 <= keyData AndAlso keyData <= 90) OrElse (96 <= keyData AndAlso keyData <= 105)) Then
                    Me.DroppedDown = True
                End If
            End If

            ' Tab in the open list always closes it and returns False without calling the base; a
            ' new or changed row is also written to SelectedItem and reported before closing.
            If keyData = Keys.Tab AndAlso Me.DroppedDown Then
                If Not IsEmpty(DropDownList.GetRow) Then
                    If Not _WasSelected Then
                        _WasSelected = True
                        _SelectedObject = DropDownList.GetRow.DataRow
                        SelectedItem = DropDownList.GetRow.DataRow
                        RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                        Me.DroppedDown = False
                        Return False
                    Else
                        If Not _SelectedObject.Equals(DropDownList.GetRow.DataRow) Then
                            _SelectedObject = DropDownList.GetRow.DataRow
                            SelectedItem = DropDownList.GetRow.DataRow
                            RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                            Me.DroppedDown = False
                            Return False
                        Else
                            Me.DroppedDown = False
                            Return False
                        End If
                    End If
                Else
                    Me.DroppedDown = False
                    Return False
                End If
            End If
            ' Arrow keys open a closed list and still continue to the base handling.
            If keyData = Keys.Down OrElse keyData = Keys.Up Then
                If Not Me.DroppedDown Then
                    Me.DroppedDown = True
                End If
            End If
            ' Returns True so the Delete key is consumed here; removing the row is left to
            ' DeleteValue handlers.
            If keyData = Keys.Delete AndAlso Me.DroppedDown AndAlso Me.AllowDelete AndAlso Not IsEmpty(DropDownList.GetRow) Then
                RaiseEvent DeleteValue(Me, CType(DropDownList.GetRow.DataRow, DataAwareManager))
                Return True
            End If
            ' Enter and Escape with the list open belong to the list, not to the form.
            If Me.DroppedDown AndAlso (keyData = Keys.Enter OrElse keyData = Keys.Escape) Then Return False
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ComboBox_DropDownMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left click in the list writes the current row to SelectedItem and reports it, on the
        ' first commit always and later only for a different DataRow.
        If e.Button = MouseButtons.Left AndAlso Not IsEmpty(DropDownList.GetRow) Then
            If Not _WasSelected Then
                _WasSelected = True
                _SelectedObject = DropDownList.GetRow.DataRow
                Me.SelectedItem = DropDownList.GetRow.DataRow
                RaiseEvent ValueSelected(Me, DropDownList.GetRow)
            Else
                If Not _SelectedObject.Equals(DropDownList.GetRow.DataRow) Then
                    _SelectedObject = DropDownList.GetRow.DataRow
                    Me.SelectedItem = DropDownList.GetRow.DataRow
                    RaiseEvent ValueSelected(Me, DropDownList.GetRow)
                End If
            End If
        End If

    End Sub

    Private Sub ComboBox_DropDownSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' After a scroll, the next selection change is copied to SelectedItem and ends
        ' initialization whatever the state, and the flag is cleared. Otherwise a change is copied
        ' only once _IsInitialized is set. Neither branch raises ValueSelected.
        If _ChangeValue Then
            _ChangeValue = False
            If Not IsEmpty(CType(sender, GridEXDropDown).GetRow) Then
                Me.SelectedItem = CType(sender, GridEXDropDown).GetRow.DataRow
            End If
            _IsInitialized = True
        Else
            If Not IsEmpty(CType(sender, GridEXDropDown).GetRow) Then
                If Not _IsInitialized Then
                    Exit Sub
                End If
                Me.SelectedItem = CType(sender, GridEXDropDown).GetRow.DataRow
                _IsInitialized = True
            End If
        End If

    End Sub

    Private Sub ComboBox_DropDownScroll(ByVal sender As Object, ByVal e As EventArgs)
        _ChangeValue = True
    End Sub

    Private Sub ComboBox_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseEnter
        ShowToolTip()
    End Sub

    Private Sub ComboBox_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseHover
        ShowToolTip()
    End Sub

    Private Sub ShowToolTip()
        ' Only a control showing an image gets a tooltip; the ToolTip is created on first need and
        ' reused on later enters and hovers.
        If Not IsNull(Me.Image) Then
            If _ToolTip Is Nothing Then _ToolTip = New ToolTip
            _ToolTip.Active = True
            _ToolTip.ShowAlways = True

            _ToolTip.SetToolTip(Me, TOOLTIP_TEXT)
            ' Set on the inner edit control as well, so the text appears when hovering over
            ' either.
            _ToolTip.SetToolTip(Me.EditControl, TOOLTIP_TEXT)
        End If
    End Sub

#End Region

#Region " Public Property "

    Public Property SelectedObject() As Object
        Get
            Return _SelectedObject
        End Get
        Set(ByVal value As Object)
            _SelectedObject = value
        End Set
    End Property

    Public Property AllowDelete() As Boolean
        Get
            Return _AllowDelete
        End Get
        Set(ByVal value As Boolean)
            _AllowDelete = value
        End Set
    End Property

    <Category("Data")> _
    <Browsable(True)> _
    Public Property SortName() As String
        Get
            Return _ColumnSortName
        End Get
        Set(ByVal Value As String)
            _ColumnSortName = Value
        End Set
    End Property

    Public Property WasSelected() As Boolean
        Get
            Return _WasSelected
        End Get
        Set(ByVal value As Boolean)
            _WasSelected = value
        End Set
    End Property

    Public Property IsMouseWheelEnabled() As Boolean
        Get
            Return Me._IsMouseWheelEnabled
        End Get
        Set(ByVal value As Boolean)
            Me._IsMouseWheelEnabled = value
        End Set
    End Property

#End Region

#Region " Public Method "

    Public Sub SortBy(ByVal columnName As String)
        ' Does nothing on an empty list; otherwise replaces all sort keys with one ascending key
        ' on the named column.
        If DropDownList.RowCount > 0 Then
            Dim ColumnToSort As GridEXColumn = DropDownList.Columns(columnName)
            DropDownList.SortKeys.Clear()

            Dim ColumnSortKey As GridEXSortKey = New GridEXSortKey(ColumnToSort, Janus.Windows.GridEX.SortOrder.Ascending)

            DropDownList.SortKeys.Add(ColumnSortKey)
        End If
    End Sub

#End Region

#Region " Override Mouse Wheel "

    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The wheel reaches the base only while the list is open and wheel use is enabled;
        ' otherwise it is swallowed.
        If IsMouseWheelEnabled AndAlso DroppedDown Then
            MyBase.OnMouseWheel(e)
        End If
    End Sub

#End Region


End Class
