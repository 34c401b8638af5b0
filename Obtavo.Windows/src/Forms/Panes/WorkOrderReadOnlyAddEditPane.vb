' Holds the fields and the designer-created controls for a work order pane built on GenericPane:
' tab pages, command bar commands and rebars. The constructor runs InitializeComponent to create
' and lay out those controls, and Dispose releases the designer's component container before
' passing disposal on to the base pane.
#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.IO.Stream
Imports Obtavo.BusinessLogic
Imports Obtavo.BusinessLogic.ModelServer
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.WinControls.Classes
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Tab

#End Region

Namespace Forms.Panes

    Partial Public Class WorkOrderReadOnlyAddEditPane
        Inherits GenericPane

#Region " Declarations "

        ''' <summary>
        ''' Protected, so panes derived from this one can use the same column key text.
        ''' </summary>
        Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

        Private Const WORK_ORDER_IN As Integer = 1
        Private Const WORK_ORDER_OUT As Integer = 2
        Private Const HEIGHT_COLLAPSE As Integer = 16
        Private Const HEIGHT_GENERAL_INFO As Integer = 134
        Private Const HEIGHT_WO_REF_AND_CLASS As Integer = 142
        Private Const HEIGHT_WO_CARRIER As Integer = 104
        Private Const HEIGHT_SHIPPING_INFO As Integer = 130

        Friend _WorkOrder As WorkOrderEntity
        ''' <summary>
        ''' Starts as False on each new instance.
        ''' </summary>
        Private _IsLoad As Boolean = False
        Private _Owner As OwnerEntity
        Private _Manager As ManagerEntity

#End Region

#Region " Constructors "

        ''' <summary>
        ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
        ''' until it has run.
        ''' </summary>
        Public Sub New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
        End Sub

#End Region

#Region " Dispose "

        ''' <summary>
        ''' With disposing True, as from an explicit Dispose call, the component container is
        ''' released; with False, managed objects are left alone. MyBase.Dispose runs in both cases.
        ''' </summary>
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                ' The container can be Nothing when the designer created no components for it, so
                ' the check avoids a null reference.
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

#Region " Windows Form Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

#End Region

#Region " UI Controls "

#Region " Tabs "

        ''' <summary>
        ''' WithEvents lets Handles clauses attach to these controls; assigning a new instance moves
        ''' those handlers onto it.
        ''' </summary>
        Friend WithEvents UiTabPageDetails As Janus.Windows.UI.Tab.UITabPage
        Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
#End Region

#Region " Commands"

#End Region

        Friend WithEvents CommandSubmit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandClear1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents Separator3 As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents UiTabGeneral As Janus.Windows.UI.Tab.UITab
        Friend WithEvents CommandClear As Janus.Windows.UI.CommandBars.UICommand
        Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
        Friend WithEvents UiTabPagePricing As Janus.Windows.UI.Tab.UITabPage
#End Region

    End Class

End Namespace
