' Chains text building over a StringBuilder: every Append and Prepend returns the same instance.
' The Object overloads write enum values as their number rather than their name, so
' StopWatch.Properties.IntTimeSpan appends 2.
Imports System
Imports System.Text

Public Class StringManager

#Region " Declarations "

    Private _Builder As StringBuilder

#End Region

#Region " Constructors "

    Public Sub New()
        MyClass.New(String.Empty)
    End Sub

    Public Sub New(ByVal value As String)
        _Builder = New StringBuilder(value)
    End Sub

#End Region

#Region " Methods "

    Public Function Prepend(ByVal value As String) As StringManager
        If Not IsEmpty(value) Then
            If value.GetType.IsEnum Then
                value = [Enum].Format(value.GetType, value, "D")
            End If
        End If
        Me._Builder.Insert(0, value)
        Return Me
    End Function

    Public Function Prepend(ByVal value As Object) As StringManager
        If Not IsEmpty(value) Then
            ' Enum.Format with D gives the underlying number; other objects go to
            ' StringBuilder.Insert as they are.
            If value.GetType.IsEnum Then
                value = [Enum].Format(value.GetType, value, "D")
            End If
        End If
        Me._Builder.Insert(0, value)
        Return Me
    End Function

    Public Function Append(ByVal value As String) As StringManager
        Return Append(value, False)
    End Function

    Public Function Append(ByVal value As String, ByVal fast As Boolean) As StringManager
        ' With fast True the string is appended as is, skipping the conversion.
        If Not fast Then value = ConvertToString(value)
        Me._Builder.Append(value)
        Return Me
    End Function

    Public Function Append(ByVal value As Object) As StringManager
        value = ConvertToString(value)
        Me._Builder.Append(value)
        Return Me
    End Function

    ''' <summary>
    ''' When IsNull holds, the result is String.Empty and Append adds nothing; other values use
    ''' their number if enum, else ToString.
    ''' </summary>
    Private Function ConvertToString(ByVal obj As Object) As String
        Dim value As String = String.Empty
        If Not IsNull(obj) Then
            If obj.GetType.IsEnum Then
                value = [Enum].Format(obj.GetType, obj, "D")
            Else
                value = obj.ToString
            End If
        End If
        Return value
    End Function

    ''' <summary>
    ''' Returns the text built so far; later calls keep adding to the same builder.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me._Builder.ToString
    End Function

#End Region

End Class
