' Declares part of a pane class: its component container, a set of constant section heights, and
' two fields holding a search options table and a contact collection.
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls
Imports Obtavo.Windows.Forms.Supports
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls
Namespace Forms.Panes
    Partial Public Class PurchaseOrderAddPane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' These heights are compile-time integer constants, and the collapse value of 16 is
        ''' smaller than each of the four section heights that follow.
        ''' </summary>
        Private Const HEIGHT_COLLAPSE As Integer = 16
        Private Const HEIGHT_GENERAL_INFO As Integer = 139
        Private Const HEIGHT_PO_INFO As Integer = 160
        Private Const HEIGHT_WO_REF As Integer = 152
        Private Const HEIGHT_SHIPPING_INFO As Integer = 170

        Dim _SearchOptionsTable As DataTable
        Private _Contacts As ContactEntityCollection
    End Class
End Namespace
