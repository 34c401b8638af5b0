''' <summary>
''' Serializable pair of a timestamp and a string id, set by the constructor and still changeable
''' afterwards through both read-write properties.
''' </summary>
<Serializable()> _
Public Class LockedDatum
    Private _TimeStamp As Date
    Private _Id As String
    Public Property TimeStamp() As Date
        Get
            Return _TimeStamp
        End Get
        Set(ByVal Value As Date)
            _TimeStamp = Value

        End Set
    End Property
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal Value As String)
            _Id = Value
        End Set
    End Property

    Public Sub New(ByVal tm As Date, ByVal id As String)
        _TimeStamp = tm
        _Id = id
    End Sub

End Class
