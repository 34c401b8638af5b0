''' <summary>
''' Gives an actor a default and a real identity, and loads another actor by integer id.
''' </summary>
Public Interface IActor

#Region "Properties"

    Property DefaultIdentity() As IdentityEntity

    Property RealIdentity() As IdentityEntity
#End Region

#Region "Methods"

    Function LoadActor(ByVal actorId As Integer) As IActor
#End Region

End Interface
