''' <summary>
''' Relies on the base manager behaviour. No properties of its own are loaded or saved.
''' </summary>
Public Class CommandStoreManager
  Inherits DataAwareManager

  Public Sub New()
    MyBase.New()
  End Sub

  ''NOTE: For now for CommandStore, we do not want to load any properties of this Manager.
  '' For this reason we do not provide CommonCommandLoadName.
  '' Properties of CommandStore may become important in the future
  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      ' A Nothing name is tolerated because the parameterless constructor draws a negative
      ' temporary id. The base Load then takes the NewLoaded path and never creates the load
      ' command.
      Return Nothing
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return Nothing
    End Get
  End Property

  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

End Class
