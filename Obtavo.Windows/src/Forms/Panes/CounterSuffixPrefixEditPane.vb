' Edits a counter's prefix, suffix, separators, next and initial numbers and leading-zero setting
' in a pane hosted by a TaskForm. LoadPaneInternal takes the counter from its load arguments,
' fills both separator lists and copies the counter's values into the controls. SaveDataInternal
' writes the control values back to the same counter and calls Update. The command bar's Save and
' Close commands end the host form's modal session with OK or Cancel.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common

Namespace Forms.Panes
Public Class CounterSuffixPrefixEditPane
    Inherits GenericPane

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Counter() As CounterEntity
        Get
            Return _Counter
        End Get
        Set(ByVal Value As CounterEntity)
            _Counter = Value
        End Set
    End Property
#Region "Protected Functions"
    ''' <summary>
    ''' The first load argument becomes the counter being edited, so callers must pass it at index
    ''' 0.
    ''' </summary>
    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = True
        _Counter = loadArgs(0)
        PrefixEditBox.Text = Counter.Prefix.ToString
        SuffixEditBox.Text = Counter.Suffix.ToString
        Title = Title & " " & Counter.CounterType.Description.ToString
        NextNumberEditBox.Text = Counter.NextNumber.ToString
        InitialNumberEditBox.Text = Counter.InitialNumber.ToString

        ' The separator lists are bound before their Text is set, so the stored separator can
        ' match one of the bound items.
        FillComboBox()
        PrefixSeparatorComboBox.Text = Counter.PrefixSeparator.ToString
        SuffixSeparatorComboBox.Text = Counter.SuffixSeparator.ToString

        If Counter.ShowLeadingZeroes = True Then
            YesRadioButton.Checked = True
        Else
            NoRadioButton.Checked = True
        End If
        ' The next number must be greater than the highest number already issued, e.g. MaxNumber
        ' 41 allows 42 or more.
        MainErrorTextBoxValidator.SetMinValue(NextNumberEditBox, Counter.MaxNumber + 1)
        ' A counter flagged as in use keeps its initial number read-only.
        If Counter.IsInUse = "1" Then
            InitialNumberEditBox.ReadOnly = True
        End If
    End Sub
    Protected Overrides Function SaveDataInternal() As Boolean
        With Counter
            .Prefix = PrefixEditBox.Text
            .Suffix = SuffixEditBox.Text
            .NextNumber = NextNumberEditBox.Text
            .InitialNumber = InitialNumberEditBox.Text
            .PrefixSeparator = PrefixSeparatorComboBox.Text
            .SuffixSeparator = SuffixSeparatorComboBox.Text
            .ShowLeadingZeroes = YesRadioButton.Checked
            .Update()

        End With
        ' Reports success after Update, which lets the Save command set the OK result.
        Return True
    End Function
    Protected Sub FillComboBox()
        Dim SeparatorValues() As String = {" ", "-", "--", "\", "/", "_", "#", "*"}
        Dim SeparatorNames() As String = {"(Blank Space)", "Dash", "Double Dash", "Backslash", "Forward Slash", "Underscore", "Pound Sign", "Star"}
        Dim ListItem As ArrayList
        ListItem = New ArrayList
        Dim I As Integer
        For I = 0 To SeparatorValues.Length - 1
            ' The two arrays are read in parallel by index, so their lengths and order must match.
            Dim CH As New ComboBoxItemEntity(SeparatorValues(I), SeparatorNames(I), I)
            ListItem.Add(CH)
        Next
        SuffixSeparatorComboBox.DataSource = ListItem
        SuffixSeparatorComboBox.DisplayMember = "Name"
        SuffixSeparatorComboBox.DisplayMember = "Text"
        SuffixSeparatorComboBox.ValueMember = "Value"

        ' The prefix list gets a separate list object, so its binding does not share the suffix
        ' list's current position.
        PrefixSeparatorComboBox.DataSource = ListItem.Clone()
        PrefixSeparatorComboBox.DisplayMember = "Name"
        PrefixSeparatorComboBox.DisplayMember = "Text"
        PrefixSeparatorComboBox.ValueMember = "Value"
    End Sub
#End Region
    Private Sub UiCommandBar1_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles UiCommandBar1.CommandClick
        Dim mainForm As TaskForm
        Select Case e.Command.Key
            Case COMMAND_Save
                ' The OK result is set only when the save reports success.
                If SaveData() = True Then
                    mainForm = ParentForm
                    mainForm.SetModalResult(DialogResult.OK)
                End If
            Case COMMAND_Close
                mainForm = ParentForm
                mainForm.SetModalResult(DialogResult.Cancel)
                mainForm.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Closes an open drop-down when focus moves away from the prefix separator list.
    ''' </summary>
    Private Sub PrefixSeparatorComboBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrefixSeparatorComboBox.Leave
        If PrefixSeparatorComboBox.DroppedDown Then
            PrefixSeparatorComboBox.DroppedDown = False
        End If
    End Sub

End Class
End Namespace
