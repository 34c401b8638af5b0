''' <summary>
''' Exposes the entity that holds something, both as an object and as its integer id.
''' </summary>
Public Interface IHolder

#Region "Properties"

    ReadOnly Property HolderId() As Integer

    ReadOnly Property Holder() As GenericEntity

#End Region
End Interface
