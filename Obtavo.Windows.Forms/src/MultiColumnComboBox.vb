' Adds type-ahead to a Janus multi-column combo: typed text is searched in the drop-down grid's
' display column, and a prefix match opens the list. A choice made by mouse, or by closing the
' list on a record row, is committed to SelectedIndex. The _IsSelected flag links the handlers.
' Clicks and DropDownHide set it, so the TextChanged that follows a selection closes the list
' instead of searching, and ProcessCmdKey clears it on each command key. Tab commits the grid's
' current row and briefly reports IsTab while the list closes.
Imports Janus.Windows.GridEX.EditControls
Imports Obtavo.Common.Basic

Public Class MultiColumnComboBox

#Region "Declaration"
    ''' <summary>
    ''' True after a left click or a DropDownHide on a record row. It tells TextChanged that the
    ''' text change came from a selection, not from typing.
    ''' </summary>
    Private _IsSelected As Boolean
    Private _IsTab As Boolean = False
    ''' <summary>
    ''' Set by ProcessCmdKey; until the first command key arrives, TextChanged never searches the
    ''' grid.
    ''' </summary>
    Private _isKeyPressed As Boolean = False
#End Region

#Region "Default Funtion and Property"
    Sub New()
        MyBase.New()
        Me.InitializeComponent()

        AddHandler Me.DropDownList.MouseDown, AddressOf MultiColumnComboBoxDropDown_MouseDown
        AddHandler Me.DropDownList.KeyDown, AddressOf MultiColumnComboBoxDropDown_KeyDown
    End Sub
#End Region

#Region "Control Property"
    Public Property SetText() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            ' Detaching the handler keeps a programmatic assignment from running the
            ' search-and-drop-down logic in MultiColumnComboBox_TextChanged.
            RemoveHandler TextChanged, AddressOf MultiColumnComboBox_TextChanged
            MyBase.Text = Value
            AddHandler TextChanged, AddressOf MultiColumnComboBox_TextChanged
        End Set
    End Property

    Public ReadOnly Property IsTab() As Boolean
        Get
            Return _IsTab
        End Get
    End Property
#End Region

#Region "Event"
    Private Sub MultiColumnComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If _IsSelected Then
            Me.DroppedDown = False
            Exit Sub
        End If

        If Me.DisplayMember = String.Empty Then Exit Sub

        'Want to key in like this in mind: if key is normal or down-arrow /up-arrow key
        If _isKeyPressed Then
            Dim targetColumn As Janus.Windows.GridEX.GridEXColumn = Me.DropDownList.Columns(Me.DisplayMember)

            ' Searches the column named by DisplayMember for a row whose value begins with the
            ' typed text; for example, typing "Ab" matches "Abbott". Only a match opens the list.
            If Me.DropDownList.Find(targetColumn, Janus.Windows.GridEX.ConditionOperator.BeginsWith, Me.Text, -1, 1) Then _
                Me.DroppedDown = True
        End If

    End Sub

    Private Sub MultiColumnComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Me.DroppedDown = False
        _IsSelected = False
    End Sub

    Private Sub MultiColumnComboBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.DroppedDown = False
        _IsSelected = False
    End Sub

    Private Sub MultiColumnComboBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub MultiColumnComboBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            _IsSelected = True
        End If
    End Sub

    Private Sub MultiColumnComboBoxDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            _IsSelected = True
        End If
    End Sub

    Private Sub MultiColumnComboBoxDropDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then Exit Sub
    End Sub

    Private Sub MultiColumnComboBox_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DropDown
    End Sub

    Protected Overridable Sub MultiColumnComboBox_DropDownHide(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ComboDropDownHideEventArgs) Handles MyBase.DropDownHide
        If Not IsEmpty(Me.DropDownList.GetRow) Then
            ' A current row that is not a record leaves both _IsSelected and SelectedIndex
            ' unchanged.
            If Me.DropDownList.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                _IsSelected = True
                Me.SelectedIndex = Me.DropDownList.GetRow.Position
            End If
        Else
            _IsSelected = False
            Me.SelectedIndex = -1
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        _IsSelected = False
        _isKeyPressed = True

        ' WParam holds the bare virtual-key code without modifier bits, so Shift+Tab takes this
        ' branch too.
        If msg.WParam.ToInt32 = Keys.Tab Then
            If Not IsEmpty(Me.DropDownList.GetRow) Then
                Me.SelectedIndex = Me.DropDownList.GetRow.Position
                ' Opening and closing the list with _IsTab set lets code that runs during the
                ' close, such as an override of DropDownHide, see IsTab as True. It reads False
                ' again immediately afterwards.
                Me.DroppedDown = True
                _IsTab = True
                Me.DroppedDown = False : Me._IsTab = False
            End If

            ' Tab is reported as handled whether or not a row was current.
            Return True
        ElseIf Me.DroppedDown AndAlso (keyData = Keys.Enter OrElse keyData = Keys.Escape) Then
            Return False
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
#End Region

End Class
