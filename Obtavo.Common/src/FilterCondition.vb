' Builds filter text one comparison at a time and combines comparisons into larger filters, all
' held in the single _Filter string. The field constructor turns its argument into literal text
' with FormatArgument and puts it behind the operator chosen by the condition. Append grows a
' filter in place and wraps both sides in parentheses, while Prepend and the two-filter
' constructor start a new one. Field names go in as given, and ToString and AsString return the
' text.
Imports System.Globalization

''' <summary>
''' A filter built from conditions. ToString gives it in the expression syntax that
''' DataTable.Select and DataView.RowFilter accept, e.g. "(EntityId = 5) AND (Name = 'A''s')".
''' The argument goes in as the caller gives it: text unchanged (CreateStringArgument quotes it),
''' numbers and enums in invariant form, dates between #, Nothing as NULL.
''' </summary>
Public Class FilterCondition

    ''' <summary>
    ''' Several names share one value, so the constructor's Select Case treats them alike: EqualTo
    ''' and IsEqualTo both produce " = ".
    ''' </summary>
    Public Enum EqualityCondition As Integer
        Equal = 0
        [Equals] = Equal
        EqualTo = Equal
        Eq = Equal
        IsEqualTo = Equal
        EqualsCondition = Equal
        NotEqual = 1
        NotEqualTo = NotEqual
        GreaterThan = 2
        EqualOrGreaterThan = 3
        LessThan = 4
        [Like] = 5
        Contains = 6
        [Is] = 7
        IsNullCondition = [Is]
        [In] = 8
        IsIn = [In]
        IncludedIn = [In]
        IsNotIn = 9
    End Enum

    Public Enum LogicalCondition As Integer
        [And] = 0
        AndCondition = [And]
        AND_Condition = [And]
        [Or] = 1
        OrElseCondition = [Or]
    End Enum

    Private _Filter As String = String.Empty

    Public Sub New()
    End Sub

    Public Sub New(ByVal field As String, ByVal condition As EqualityCondition, ByVal argument As Object)
        Dim value As String = FormatArgument(argument)
        Select Case condition
            Case EqualityCondition.Equal
                _Filter = field & " = " & value
            Case EqualityCondition.NotEqual
                _Filter = field & " <> " & value
            Case EqualityCondition.GreaterThan
                _Filter = field & " > " & value
            Case EqualityCondition.EqualOrGreaterThan
                _Filter = field & " >= " & value
            Case EqualityCondition.LessThan
                _Filter = field & " < " & value
            Case EqualityCondition.Like
                _Filter = field & " LIKE " & value
            ' Contains strips the outer quotes of a quoted string argument so the wildcards fall
            ' inside them: "'Bo'" becomes "Name LIKE '%Bo%'".
            Case EqualityCondition.Contains
                _Filter = field & " LIKE '%" & Unquote(value) & "%'"
            ' A Nothing or DBNull argument gives "Field IS NULL".
            Case EqualityCondition.Is
                _Filter = field & " IS " & value
            ' In and IsNotIn expect comma-separated items such as CreateStringArgument gives;
            ' AsList adds the parentheses unless the text already starts with one.
            Case EqualityCondition.In
                _Filter = field & " IN " & AsList(value)
            Case EqualityCondition.IsNotIn
                _Filter = field & " NOT IN " & AsList(value)
        End Select
    End Sub

    Public Sub New(ByVal left As FilterCondition, ByVal condition As LogicalCondition, ByVal right As FilterCondition)
        ' The left text is copied first, so Append's rules decide the result, and an empty left
        ' takes the right alone.
        _Filter = Basic.AsString(left)
        Append(condition, right)
    End Sub

    ''' <summary>
    ''' Joins condition to this filter and returns this filter. An empty filter takes the
    ''' condition alone.
    ''' </summary>
    Public Function Append(ByVal logical As LogicalCondition, ByVal condition As FilterCondition) As FilterCondition
        If IsEmpty(_Filter) Then
            _Filter = Basic.AsString(condition)
        ElseIf Not IsEmpty(condition) Then
            ' The parentheses keep each side's own AND and OR grouping: appending (C) with Or to
            ' "(A) AND (B)" gives "((A) AND (B)) OR (C)".
            _Filter = "(" & _Filter & ")" & If(logical = LogicalCondition.Or, " OR ", " AND ") & "(" & condition.ToString & ")"
        End If
        Return Me
    End Function

    Public Function Append(ByVal condition As FilterCondition) As FilterCondition
        Return Append(LogicalCondition.And, condition)
    End Function

    ''' <summary>
    ''' A new filter: condition AND this one.
    ''' </summary>
    Public Function Prepend(ByVal condition As FilterCondition) As FilterCondition
        ' Me is not changed; the result reads "(condition) AND (this filter)".
        Return New FilterCondition(condition, LogicalCondition.And, Me)
    End Function

    Public ReadOnly Property AsString() As String
        Get
            Return ToString()
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _Filter
    End Function

    ''' <summary>
    ''' Text between single quotes, each quote doubled; the items of a String() each so, separated by commas.
    ''' </summary>
    Public Shared Function CreateStringArgument(ByVal value As Object) As String
        If TypeOf value Is String() Then
            Dim parts As New ArrayList
            ' Each array item goes through the single-value branch, so every item is quoted and
            ' escaped on its own.
            For Each item As String In CType(value, String())
                parts.Add(CreateStringArgument(item))
            Next
            Return ListToString(parts)
        End If
        ' Doubling the quotes keeps a value such as A's inside one literal: 'A''s'.
        Return "'" & Basic.AsString(value).Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Each date text between #; several are separated by commas.
    ''' </summary>
    Public Shared Function CreateDateTimeArgument(ByVal ParamArray values() As String) As String
        Dim parts As New ArrayList
        For Each value As String In values
            parts.Add("#" & value & "#")
        Next
        Return ListToString(parts)
    End Function

    Private Shared Function FormatArgument(ByVal argument As Object) As String
        If argument Is Nothing OrElse argument Is DBNull.Value Then
            Return "NULL"
        ElseIf TypeOf argument Is String Then
            Return CStr(argument)
        ElseIf TypeOf argument Is Date Then
            Return "#" & CDate(argument).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "#"
        ElseIf TypeOf argument Is [Enum] Then
            Return Convert.ToInt64(argument).ToString(CultureInfo.InvariantCulture)
        ElseIf TypeOf argument Is IFormattable Then
            Return CType(argument, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Else
            Return argument.ToString
        End If
    End Function

    Private Shared Function Unquote(ByVal value As String) As String
        ' Only a value quoted at both ends is stripped; any other text goes into the pattern
        ' unchanged.
        If value.Length >= 2 AndAlso value.StartsWith("'") AndAlso value.EndsWith("'") Then
            Return value.Substring(1, value.Length - 2)
        End If
        Return value
    End Function

    Private Shared Function AsList(ByVal value As String) As String
        If value.StartsWith("(") Then
            Return value
        End If
        Return "(" & value & ")"
    End Function

End Class
