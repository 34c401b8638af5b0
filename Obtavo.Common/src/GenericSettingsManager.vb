''' <summary>
''' Base class for any settings manager.
''' </summary>
Public MustInherit Class GenericSettingsManager : Inherits GenericManager

    ''' <summary>
    ''' Gets or sets a setting value.
    ''' </summary>
    Default Public MustOverride Property Settings(ByVal name As String) As Object

    ''' <summary>
    ''' Returns whether this object holds a settings collection.
    ''' </summary>
    Public MustOverride ReadOnly Property Exists() As Boolean

    ''' <summary>
    ''' Gets the setting value.
    ''' </summary>
    Public MustOverride Overloads Function GetValue(ByVal path As String, ByVal name As String) As Object

    ''' <summary>
    ''' Sets the setting value.
    ''' </summary>
    Public MustOverride Overloads Sub SetValue(ByVal path As String, ByVal name As String, ByVal value As Object)

    ''' <summary>
    ''' Checks whether a value exists in the section.
    ''' </summary>
    Public MustOverride Function Contains(ByVal path As String, ByVal name As String) As Boolean

    Protected Sub New()
        MyBase.New()
    End Sub

    Protected Sub New(ByVal source As Object)
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Gets the setting value.
    ''' </summary>
    Public Overloads Function GetValue(ByVal path As String, ByVal name As String, ByVal defaultValue As Object) As Object
        Dim o As Object = GetValue(path, name)
        If o Is Nothing Then
            o = defaultValue
        End If

        Return o
    End Function

End Class
