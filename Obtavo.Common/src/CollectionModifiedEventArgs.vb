''' <summary>
''' Event data that tells a handler which CollectionBase changed and whether it was cleared, added
''' to or removed from. The parameterless constructor gives no collection and Unmodified, the enum's
''' first value. Both properties stay writable, so a raiser can fill in or adjust the instance after
''' creating it.
''' </summary>
Public Class CollectionModifiedEventArgs
    Inherits EventArgs

    ' Fields
    Private _Collection As CollectionBase
    Private _ModificationType As ModificationTypes

    Public Enum ModificationTypes
        Unmodified
        Cleared
        Added
        Removed
    End Enum

    Public Property Collection() As CollectionBase
        Get
            Return Me._Collection
        End Get
        Set(ByVal Value As CollectionBase)
            Me._Collection = Value
        End Set
    End Property

    Public Property ModificationType() As ModificationTypes
        Get
            Return Me._ModificationType
        End Get
        Set(ByVal Value As ModificationTypes)
            Me._ModificationType = Value
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing, ModificationTypes.Unmodified)
    End Sub

    Public Sub New(ByVal coll As CollectionBase, ByVal modType As ModificationTypes)
        MyBase.New()
        Me._Collection = coll
        Me._ModificationType = modType
    End Sub

End Class
