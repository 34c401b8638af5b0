''' <summary>
''' ThreadManager counts running workers in ThreadsCount and calls ValidatePane after each callback.
''' </summary>
Public Interface IValidatorPane

#Region " Properties "

    Function ValidatePane() As Boolean
    Property ThreadsCount() As Integer

#End Region

End Interface
