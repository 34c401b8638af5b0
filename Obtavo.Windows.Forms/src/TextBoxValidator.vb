Imports System.ComponentModel
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Holds validation rules for the controls of a pane, set one control at a time by the
''' designer (Set* methods), and checks them all in ValidateAll. Each broken rule gives one
''' message: the messages go to DisplayControl, each control's message to ErrorProvider and
''' TooltipProvider, and invalid controls take InvalidBackColor (or DisplayControl's when this
''' one is Empty).
''' </summary>
Public Class TextBoxValidator
    Inherits Component

#Region " Rules "

    ''' <summary>
    ''' The rules of one control. Required is always checked; the data type, range, regular
    ''' expression and list checks only while CustomValidationEnabled is True.
    ''' </summary>
    Private Class ControlRules
        Public Required As Boolean
        Public DisplayName As String = String.Empty
        Public ConstrainToList As Boolean
        Public MinValue As String = String.Empty
        Public MaxValue As String = String.Empty
        Public DataType As DataTypeConstants = DataTypeConstants.None
        Public CustomValidationEnabled As Boolean = True
        Public EmptyText As String = String.Empty
        Public RegularExpression As String = String.Empty
        Public ValidBackColor As Color = Color.Empty
    End Class

#End Region

#Region " Private Members "

    ' A list keeps the controls in the order their rules were first set, so messages follow the
    ' order of the pane's fields.
    Private _Controls As New List(Of Control)
    Private _Rules As New Dictionary(Of Control, ControlRules)

    Private _DisplayControl As MessageSummary
    Private _ErrorProvider As ErrorProvider
    Private _TooltipProvider As ToolTip
    Private _InvalidBackColor As Color = Color.Empty

#End Region

#Region " Constructor "

    Sub New(ByVal container As IContainer)
        MyBase.New()
        container.Add(Me)
    End Sub

#End Region

#Region " Properties "

    Public Property DisplayControl() As MessageSummary
        Get
            Return _DisplayControl
        End Get
        Set(ByVal value As MessageSummary)
            _DisplayControl = value
        End Set
    End Property

    Public Property ErrorProvider() As ErrorProvider
        Get
            Return _ErrorProvider
        End Get
        Set(ByVal value As ErrorProvider)
            _ErrorProvider = value
        End Set
    End Property

    Public Property TooltipProvider() As ToolTip
        Get
            Return _TooltipProvider
        End Get
        Set(ByVal value As ToolTip)
            _TooltipProvider = value
        End Set
    End Property

    Public Property InvalidBackColor() As Color
        Get
            Return _InvalidBackColor
        End Get
        Set(ByVal value As Color)
            _InvalidBackColor = value
        End Set
    End Property

#End Region

#Region " Rule Setters "

    Private Function RulesOf(ByVal control As Control) As ControlRules
        Dim rules As ControlRules = Nothing
        If Not _Rules.TryGetValue(control, rules) Then
            rules = New ControlRules
            _Rules.Add(control, rules)
            _Controls.Add(control)
        End If
        Return rules
    End Function

    Public Sub SetRequired(ByVal control As Control, ByVal value As Boolean)
        RulesOf(control).Required = value
    End Sub

    Public Sub SetDisplayName(ByVal control As Control, ByVal value As String)
        RulesOf(control).DisplayName = AsString(value)
    End Sub

    Public Sub SetConstrainToList(ByVal control As Control, ByVal value As Boolean)
        RulesOf(control).ConstrainToList = value
    End Sub

    Public Sub SetMinValue(ByVal control As Control, ByVal value As String)
        RulesOf(control).MinValue = AsString(value)
    End Sub

    Public Sub SetMaxValue(ByVal control As Control, ByVal value As String)
        RulesOf(control).MaxValue = AsString(value)
    End Sub

    Public Sub SetDataType(ByVal control As Control, ByVal value As DataTypeConstants)
        RulesOf(control).DataType = value
    End Sub

    Public Sub SetCustomValidationEnabled(ByVal control As Control, ByVal value As Boolean)
        RulesOf(control).CustomValidationEnabled = value
    End Sub

    Public Sub SetEmptyText(ByVal control As Control, ByVal value As String)
        RulesOf(control).EmptyText = AsString(value)
    End Sub

    Public Sub SetRegularExpression(ByVal control As Control, ByVal value As String)
        RulesOf(control).RegularExpression = AsString(value)
    End Sub

#End Region

#Region " Validation "

    ''' <summary>
    ''' Checks every control, shows the result and returns True when no rule is broken.
    ''' </summary>
    Public Function ValidateAll() As Boolean
        Dim messages As New List(Of String)

        For Each ctrl As Control In _Controls
            Dim message As String = ValidateControl(ctrl, _Rules(ctrl))
            If Not IsEmpty(message) Then messages.Add(message)
            ShowResult(ctrl, _Rules(ctrl), message)
        Next

        If Not IsNull(_DisplayControl) Then
            _DisplayControl.Messages = messages
            If messages.Count > 0 Then _DisplayControl.Visible = True
        End If

        Return messages.Count = 0
    End Function

    ''' <summary>
    ''' Returns the message of the first broken rule, or an empty string. A value equal to the
    ''' control's EmptyText counts as empty, and an empty value only breaks Required.
    ''' </summary>
    Private Function ValidateControl(ByVal ctrl As Control, ByVal rules As ControlRules) As String
        Dim name As String = rules.DisplayName
        If name.Length = 0 Then name = ctrl.Name

        Dim value As String = AsString(ctrl.Text).Trim()
        If rules.EmptyText.Length > 0 AndAlso value = rules.EmptyText Then value = String.Empty

        If value.Length = 0 Then
            If rules.Required Then Return name & " is required."
            Return String.Empty
        End If

        If Not rules.CustomValidationEnabled Then Return String.Empty

        Dim number As Decimal
        Select Case rules.DataType
            Case DataTypeConstants.Integer
                If Not Decimal.TryParse(value, NumberStyles.Integer Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) Then
                    Return name & " must be a whole number."
                End If
            Case DataTypeConstants.Decimal
                If Not Decimal.TryParse(value, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then
                    Return name & " must be a number."
                End If
            Case DataTypeConstants.Currency
                If Not Decimal.TryParse(value, NumberStyles.Currency, CultureInfo.CurrentCulture, number) Then
                    Return name & " must be an amount."
                End If
        End Select

        ' Bounds are numbers; a field that has one must hold a number within it.
        If rules.MinValue.Length > 0 OrElse rules.MaxValue.Length > 0 Then
            If Not Decimal.TryParse(value, NumberStyles.Currency, CultureInfo.CurrentCulture, number) Then
                Return name & " must be a number."
            End If
            Dim bound As Decimal
            If Decimal.TryParse(rules.MinValue, NumberStyles.Currency, CultureInfo.CurrentCulture, bound) AndAlso number < bound Then
                Return name & " must be at least " & rules.MinValue & "."
            End If
            If Decimal.TryParse(rules.MaxValue, NumberStyles.Currency, CultureInfo.CurrentCulture, bound) AndAlso number > bound Then
                Return name & " must be at most " & rules.MaxValue & "."
            End If
        End If

        If rules.RegularExpression.Length > 0 AndAlso Not Regex.IsMatch(value, "^(?:" & rules.RegularExpression & ")$") Then
            Return name & " is not in the expected format."
        End If

        ' A list control holds a typed value that is not one of its items when nothing is
        ' selected.
        If rules.ConstrainToList AndAlso CObj(ctrl).SelectedIndex < 0 Then
            Return name & " must be one of the values in the list."
        End If

        Return String.Empty
    End Function

    Private Sub ShowResult(ByVal ctrl As Control, ByVal rules As ControlRules, ByVal message As String)
        If Not IsNull(_ErrorProvider) Then _ErrorProvider.SetError(ctrl, message)
        If Not IsNull(_TooltipProvider) Then _TooltipProvider.SetToolTip(ctrl, message)

        Dim backColor As Color = _InvalidBackColor
        If backColor.IsEmpty AndAlso Not IsNull(_DisplayControl) Then backColor = _DisplayControl.InvalidBackColor
        If backColor.IsEmpty Then Exit Sub

        ' The control's own color is kept while it is marked, and given back once it is valid.
        If message.Length > 0 Then
            If rules.ValidBackColor.IsEmpty Then rules.ValidBackColor = ctrl.BackColor
            ctrl.BackColor = backColor
        ElseIf Not rules.ValidBackColor.IsEmpty Then
            ctrl.BackColor = rules.ValidBackColor
            rules.ValidBackColor = Color.Empty
        End If
    End Sub

#End Region

End Class
