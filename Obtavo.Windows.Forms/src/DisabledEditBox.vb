''' <summary>
''' An edit box with an Aqua background; the container overload also registers it with that
''' container.
''' </summary>
Public Class DisabledEditBox
    Inherits Janus.Windows.GridEX.EditControls.EditBox

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        MyBase.BackColor = Color.Aqua
    End Sub

End Class
