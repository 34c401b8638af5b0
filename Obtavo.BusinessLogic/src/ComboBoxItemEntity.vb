' Utility class for ComboBox entries
Public Class ComboBoxItemEntity
    Protected _Text As String
    ''' <summary>
    ''' Stored as text; the Value property converts with CStr and CInt, so a value set through the
    ''' constructor or setter always round-trips as an integer.
    ''' </summary>
    Protected _Value As String
    Protected _Name As String

    Public Property Text() As String
        Get
            Return Me._Text
        End Get
        Set(ByVal Value As String)
            Me._Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the string field as Integer.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return CInt(Me._Value)
        End Get
        Set(ByVal Value As Integer)
            Me._Value = CStr(Value)
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal Value As String)
            Me._Name = Value
        End Set
    End Property

    Public Sub New(ByVal Text As String, ByVal Name As String, ByVal Value As Integer)
        Me._Text = Text
        Me._Value = CStr(Value)
        Me._Name = Name
    End Sub
End Class
