Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports System.Data.SqlClient

Namespace Forms.Panes
Partial Public Class InventoryItemActivityPane
    Inherits GenericPane

    Private _Balance As Integer = -1
    Private _ActivityLoaded As Boolean = False
    Dim _LastLocationId As Integer = -1
    Private _ComboPerDefinedClicked As Boolean = False
    Dim _updateGridDisplay As Boolean = True
    Dim _finishedLoading As Boolean = False
    Dim _PreDefinedDatesSelectedIndex As Integer = -1
    Private _SelectedLocationIndex As Integer = 0
    ''' <summary>
    ''' Indicates if the changing of dates is by pressing the Change Date button or not.
    ''' </summary>
    ''' <remarks></remarks>
    Private _IsChangeDateValue As Boolean = True
#Region "Report Viewer"

    ''' <summary>
    ''' Indicates if the Form is in PostBack mode and responsible for detecting changes made to any control
    ''' </summary>
    ''' <remarks></remarks>
    Private _IsPostBack As Boolean = True
    Private _IsReadyToReport As Boolean = True
    Private _TotalBalance As Integer = 0
#End Region
    Dim WithEvents _CurrClickedCommand As New Janus.Windows.UI.CommandBars.UICommand

    Friend WithEvents FocusTimer As System.Windows.Forms.Timer
    Friend WithEvents ManufacturerEditBox As EditBoxControl
    Friend WithEvents DescriptionEditBox As EditBoxControl
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents EditBox1 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox2 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents EditBox3 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditBoxWeight As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents uiPanelRicture As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelRictureContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents CategotiesTreeView As System.Windows.Forms.TreeView
    Friend WithEvents CommandClose As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandSave2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandViewGroupBy As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents AddPictureDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar15 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar16 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar16 As Janus.Windows.UI.CommandBars.UIRebar
End Class
End Namespace
