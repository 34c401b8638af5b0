' Orders DataAwareManager objects by the value of one named property, ascending or descending, for
' use with IComparer-based sorting. The property is found by name at run time through
' TypeDescriptor. Integer, Date and String values are compared; any other type, a missing property
' or a null argument compares as equal.
Imports System.Collections
Imports System.ComponentModel
Imports Obtavo.Common

Public Class DataAwareManagersComparer
    Implements IComparer

    Private SortExpression As String '            // Sort by Property Name
    Private SortDirection As ListSortDirection ' // Sort direction

    Public Sub New(ByVal sortExpr As String, ByVal direction As ListSortDirection)
        SortExpression = sortExpr
        SortDirection = direction
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        '//  Object to be sorted
        Dim manager1 As DataAwareManager = CType(x, DataAwareManager)
        Dim manager2 As DataAwareManager = CType(y, DataAwareManager)

        ' Check for null references
        If manager1 Is Nothing Or manager2 Is Nothing Then
            Return 0
        End If

        '//  Get the type of DataAwareManagers
        Dim props1 As PropertyDescriptorCollection = TypeDescriptor.GetProperties(manager1)
        Dim props2 As PropertyDescriptorCollection = TypeDescriptor.GetProperties(manager2)
        ' Find with ignoreCase True matches the property name regardless of case.
        Dim prop1 As PropertyDescriptor = props1.Find(Me.SortExpression, True)
        Dim prop2 As PropertyDescriptor = props2.Find(Me.SortExpression, True)

        ' Check values

        If prop1 Is Nothing Or prop2 Is Nothing Then
            Return 0
        End If

        Dim value1 As Object = prop1.GetValue(manager1)
        Dim value2 As Object = prop2.GetValue(manager2)

        Dim retval As Integer
        ' The sign multiplier: 1 for Ascending, -1 for anything else.
        retval = 1

        If Not Me.SortDirection.Equals(ListSortDirection.Ascending) Then
            retval = -1
        End If

        ' The type of the first value decides how both are compared. For example, ascending 3
        ' against 7 gives 1 * (3 - 7) = -4, so x sorts first; descending gives 4.
        If TypeOf value1 Is Integer Then
            Dim i1 As Integer = CType(value1, Integer)
            Dim i2 As Integer = CType(value2, Integer)
            Return retval * (i1 - i2)
        ElseIf TypeOf value1 Is Date Then
            Dim d1 As Date = CType(value1, Date)
            Dim d2 As Date = CType(value2, Date)
            Return retval * d1.CompareTo(d2)
        ElseIf TypeOf value1 Is String Then
            Dim s1 As String = CType(value1, String)
            Dim s2 As String = CType(value2, String)
            ' String.Compare here is case-sensitive and uses the current culture.
            Return retval * String.Compare(s1, s2)
        Else
            Return 0
        End If

    End Function
End Class
