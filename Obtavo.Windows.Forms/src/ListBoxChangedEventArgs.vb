' Holds a writable Cancel flag and an untyped Data payload as event data; the parameterless
' constructor starts them at False and Nothing.
Option Strict On
Option Explicit On 


''' <summary>
''' This is the event args class for the selection changed event of the ListBoxControl
''' </summary>
Public Class ListBoxChangedEventArgs : Inherits EventArgs

#Region " Property Variable Declarations "

    Private _Cancel As Boolean
    Private _Data As Object

#End Region

#Region " Property Declarations "

    Public Property Cancel() As Boolean
        Get
            Return _Cancel
        End Get
        Set(ByVal value As Boolean)
            _Cancel = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object, so a reader must cast it to whatever type was stored.
    ''' </summary>
    Public Property Data() As Object
        Get
            Return _Data
        End Get
        Set(ByVal value As Object)
            _Data = value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        Me.New(False, Nothing)
    End Sub

    Public Sub New(ByVal cancel As Boolean, ByVal data As Object)
        _Cancel = cancel
        _Data = data
    End Sub

#End Region

End Class
