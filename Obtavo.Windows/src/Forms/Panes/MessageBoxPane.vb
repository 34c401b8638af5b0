Imports Obtavo.WinControls
Imports Obtavo.Common

Namespace Forms.Panes
Public Class MessageBoxPane
    Inherits GenericPane

#Region " Properties "

    ''' <summary>
    ''' Backing field only; assign through MessageType so the details icon is updated too.
    ''' </summary>
    Private _MessageType As TaskBroadcaster.MessageType
    Public Property MessageType() As TaskBroadcaster.MessageType
        Get
            Return _MessageType
        End Get
        Set(ByVal value As TaskBroadcaster.MessageType)
            _MessageType = value
            ' The enum's numeric value is used directly as an image index, so enum order must
            ' match the image order; a member with value 2 shows the third image.
            DetailsPanel.ImageIndex = CInt(value)
        End Set
    End Property

    Public Overrides Property Title() As String
        Get
            Return MyBase.Title
        End Get
        Set(ByVal value As String)
            MyBase.Title = value
            ' The title is stored in the base pane and also shown as the message panel's text on
            ' every set.
            Me.MessagePanel.Text = value
        End Set
    End Property

    Public Property Subtitle() As String
        Get
            Return DetailsPanel.Text
        End Get
        Set(ByVal value As String)
            DetailsPanel.Text = value
        End Set
    End Property

    Public Property Details() As String()
        Get
            Return DetailsTextBox.Lines
        End Get
        Set(ByVal value As String())
            ' No detail lines (Nothing) shows none; Mono's TextBox.Lines throws on Nothing.
            DetailsTextBox.Lines = If(value, New String() {})
        End Set
    End Property

    Public ReadOnly Property TotalLines() As Integer
        Get
            ' After Details is set to Nothing this returns 0.
            Return DetailsTextBox.Lines.Length
        End Get
    End Property

#End Region

    Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs() As Object)
        IsAsyncMethod = False

        ' With no arguments the current values stay; with any, all four are read in order, so
        ' fewer than four throws and a wrong type fails its cast.
        If loadArgs.Length > 0 Then
            MessageType = CType(loadArgs(0), TaskBroadcaster.MessageType)
            Title = CType(loadArgs(1), String)
            Subtitle = CType(loadArgs(2), String)
            Details = CType(loadArgs(3), String())
        End If
    End Sub

    Protected Overrides Function GetTaskIdentifier(ByVal loadArgs() As Object) As String
        ' The same identifier is returned whatever the arguments are.
        Return "MESSAGEBOX"
    End Function

    Private Sub DetailsPanelContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsPanelContainer.Click

    End Sub

End Class
End Namespace
