' Sets the pane's counters and flags before building its designer controls, and frees the
' designer-held components on disposal.
#Region " Imports "

Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.UI.CommandBars

Imports Obtavo.Common

Imports Obtavo.BusinessLogic

#End Region

Namespace Forms.Panes

    Partial Public Class InventoryOwnerPane
        Inherits GenericPane

        Public Sub New()
            ' These are set before InitializeComponent, so the fields hold known values while the
            ' controls are built.
            _TotalItems = 0
            _IsNewEntity = False
            _IsRowSelected = False
            _IsPostBack = True
            InitializeComponent()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Components are skipped during finalization, when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
