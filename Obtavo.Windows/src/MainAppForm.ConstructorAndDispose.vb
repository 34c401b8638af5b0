Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.Library
Imports Obtavo.Common
Imports Obtavo.Reports
Imports Obtavo.Windows.Forms
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar

Partial Public Class MainAppForm
    Inherits TaskForm

    Public Sub New()

        ' Ito ay kailangan para sa Windows Form Designer.
        InitializeComponent()

    End Sub

    'Idini-dispose ang bumubuo ng form para malinis ang pagkaka-dispose nito.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The timers are stopped before components and the base form are disposed, so neither
        ' is left running against a form being torn down. This also runs when disposing is
        ' False.
        ToggleFormsTimer(Me.TimeDisplayTimer, False)
        ToggleFormsTimer(Me.ProgressBarTimer, False)
        ' The components container is disposed only on an explicit Dispose, not on the
        ' finalizer path, where other managed objects may already be gone. It can be Nothing
        ' when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base form is disposed last, after the timers and components it owns have been
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Mga Kailangan ng Windows Form Designer

    'TANDAAN: Ang sumusunod na proseso ay kailangan para sa Windows Form Designer.
    'Pagbago dito gamit ang Windows Form Designer.  
    'Huwag itong baguhin gamit ang editor ng code.

#Region " Field Members "

    ''' <summary>
    ''' These initializers run after the implicit MyBase.New and before the constructor body, so
    ''' InitializeComponent and any event it raises already see True, 0 and False.
    ''' </summary>
    Private _MoveForward As Boolean = True
    Private _PreLoadCounter As Integer = 0
    Private _IsQuickGuideEnabled As Boolean = False

#End Region
End Class
