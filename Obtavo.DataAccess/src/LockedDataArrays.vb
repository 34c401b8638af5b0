''' <summary>
''' Serializable holder of two ArrayLists and two Hashtables; the list references are read-only, but
''' their contents and the public hash fields can be changed by any caller.
''' </summary>
<Serializable()> _
Public Class LockedDataArrays
    Private _Entitieslist As ArrayList = New ArrayList
    Private _GroupsList As ArrayList = New ArrayList

    Public ReadOnly Property EntitiesList() As ArrayList
        Get
            Return _Entitieslist
        End Get
    End Property

    Public ReadOnly Property GroupsList() As ArrayList
        Get
            Return _GroupsList
        End Get
    End Property

    Public EntitiesHash As Hashtable = New Hashtable
    Public GroupsHash As Hashtable = New Hashtable

End Class
