Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.TransferOrderViews
Imports Obtavo.Common.Configurations
Imports Obtavo.Security
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Namespace Forms.Panes
Partial Public Class TransferOrderViewPostedPane
    Inherits GenericPane

#Region "Fields"

    Private _IsRowSelected As Boolean = False
    ''' <summary>
    ''' The trailing space is part of the value, so text appended to it comes out already separated.
    ''' </summary>
    Private _ActionDescription As String = "generate "
    ''' <summary>
    ''' Starts as a new, empty UICommand instead of Nothing, so it can be read before any toolbar
    ''' command has been clicked.
    ''' </summary>
    Private _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The WithEvents fields below stay Nothing until InitializeComponent creates them, so any
    ''' setup that uses controls or commands has to go after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">
    ''' true if managed resources should be disposed; otherwise, false.
    ''' </param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when called through Dispose(). On the finalizer path
        ' (disposing is False), other managed objects may already be finalized and must not be
        ' touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs last and on both paths, so the inherited pane still releases its own
        ' resources after this class has released its components.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
End Namespace
