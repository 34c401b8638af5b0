' Declares part of a pane derived from GenericPane, holding Janus rebars, separators and search
' and category command items, plus private state for grid clicks, row selection and quantities.
' The constructor runs InitializeComponent before stamping the click time, and Dispose frees the
' component container before calling the base class.
Imports Obtavo.BusinessLogic
Imports Obtavo.Common.DateUtilities
Imports Obtavo.Common.FileUtilities
Imports Obtavo.Common.NumberUtilities
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms
Imports Janus.Windows.GridEX

Namespace Forms.Panes

Partial Public Class InventoryViewPane

    Inherits GenericPane

#Region " Member Declarations "

#End Region

#Region " Windows Forms "

    ''' <summary>
    ''' Released in Dispose, which checks it first because it may be Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator4 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator9 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabelSearch As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxItem As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandLabelCategory As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandTextBoxCategory As Janus.Windows.UI.CommandBars.UICommand

#End Region

#Region " Private Member Declarations "

    ''' <summary>
    ''' Set at construction, so it never holds the default DateTime value.
    ''' </summary>
    Private _GridMouseDownTime As DateTime
    Private _IsRowSelected As Boolean = False
    Private _InventoryQuantities As ArrayList

#End Region

#Region " Constructor "

    Public Sub New()

        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        Me._GridMouseDownTime = Date.Now

    End Sub

#End Region

#Region " Overriden Methods "

    ''' <summary>
    '''     Clean up any resources being used.
    ''' </summary>
    ''' 
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' Component cleanup happens only when disposing is True.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        ' Base cleanup runs whether or not disposing is True, after this class's own cleanup.
        MyBase.Dispose(disposing)

    End Sub

#End Region

End Class

End Namespace
