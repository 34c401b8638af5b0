' Carries one message's content and options as event data: title, subtitle, detail lines, type,
' buttons, submit flag and timeout, along with slots for the outcome. The instance is passed by
' reference, so a handler that sets Result or AlreadyShown changes the same object the code
' raising the event holds. The constructor fills every field, so a new instance is an information
' message with one OK button and an empty detail list.
Option Explicit On 
Option Strict On

Imports System.Windows.Forms
Imports System.Collections.Specialized

Public Class MessageBroadcastEventArgs
    Inherits EventArgs

    Private _Title As String
    Private _Subtitle As String
    ''' <summary>
    ''' Created once in the constructor and exposed without a setter, so it is never Nothing.
    ''' Callers add lines to this same collection rather than replacing it.
    ''' </summary>
    Private _Details As StringCollection
    Private _MsgType As TaskBroadcaster.MessageType
    Private _Buttons As MessageBoxButtons
    Private _DefaultButton As MessageBoxDefaultButton
    ''' <summary>
    ''' Typed as a button position (Button1 to Button3), like DefaultButton, not as a DialogResult.
    ''' </summary>
    Private _CancelButton As MessageBoxDefaultButton
    Private _AllowSubmit As Boolean
    Private _Result As DialogResult
    Private _AlreadyShown As Boolean
    Private _Timeout As Integer

    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set(ByVal Value As String)
            Me._Title = Value
        End Set
    End Property

    Public Property Subtitle() As String
        Get
            Return Me._Subtitle
        End Get
        Set(ByVal Value As String)
            Me._Subtitle = Value
        End Set
    End Property

    Public ReadOnly Property Details() As StringCollection
        Get
            Return Me._Details
        End Get
    End Property

    Public Property MsgType() As TaskBroadcaster.MessageType
        Get
            Return Me._MsgType
        End Get
        Set(ByVal Value As TaskBroadcaster.MessageType)
            Me._MsgType = Value
        End Set
    End Property

    Public Property Buttons() As MessageBoxButtons
        Get
            Return Me._Buttons
        End Get
        Set(ByVal Value As MessageBoxButtons)
            Me._Buttons = Value
        End Set
    End Property

    Public Property DefaultButton() As MessageBoxDefaultButton
        Get
            Return Me._DefaultButton
        End Get
        Set(ByVal Value As MessageBoxDefaultButton)
            Me._DefaultButton = Value
        End Set
    End Property

    Public Property CancelButton() As MessageBoxDefaultButton
        Get
            Return Me._CancelButton
        End Get
        Set(ByVal Value As MessageBoxDefaultButton)
            Me._CancelButton = Value
        End Set
    End Property

    Public Property AllowSubmit() As Boolean
        Get
            Return Me._AllowSubmit
        End Get
        Set(ByVal Value As Boolean)
            Me._AllowSubmit = Value
        End Set
    End Property

    Public Property Result() As DialogResult
        Get
            Return Me._Result
        End Get
        Set(ByVal Value As DialogResult)
            Me._Result = Value
        End Set
    End Property

    Public Property AlreadyShown() As Boolean
        Get
            Return Me._AlreadyShown
        End Get
        Set(ByVal Value As Boolean)
            Me._AlreadyShown = Value
        End Set
    End Property

    Public Property Timeout() As Integer
        Get
            Return Me._Timeout
        End Get
        Set(ByVal Value As Integer)
            Me._Timeout = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        ' Title and Subtitle start as empty strings, though their setters still accept Nothing.
        Me._Title = String.Empty
        Me._Subtitle = String.Empty
        Me._Details = New StringCollection
        Me._MsgType = Obtavo.Windows.Forms.TaskBroadcaster.MessageType.Information
        Me._Buttons = System.Windows.Forms.MessageBoxButtons.OK
        Me._DefaultButton = System.Windows.Forms.MessageBoxDefaultButton.Button1
        ' Both positions start at Button1, which is the only button in the default OK layout.
        Me._CancelButton = System.Windows.Forms.MessageBoxDefaultButton.Button1
        Me._AllowSubmit = False
        ' Stays None until a handler or caller assigns a result.
        Me._Result = System.Windows.Forms.DialogResult.None
        Me._AlreadyShown = False
        Me._Timeout = 0
    End Sub

End Class
