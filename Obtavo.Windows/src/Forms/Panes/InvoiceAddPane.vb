' Declares part of an add-invoice pane derived from GenericPane, holding three event-bound combo
' boxes, fixed height constants, and private fields for a search options table and a contact
' collection.
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports Obtavo.BusinessLogic


Namespace Forms.Panes
Partial Public Class InvoiceAddPane : Inherits GenericPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Labels for Combobox"
#End Region
    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these combo boxes' events.
    ''' </summary>
    Friend WithEvents ShipToComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents BilltoComboBox As Obtavo.Windows.Forms.ComboBox
    Friend WithEvents ShipFromComboBox As Obtavo.Windows.Forms.ComboBox

    ''' <summary>
    ''' The collapse height, 16, is far below the four section heights, which range from 139 to 170.
    ''' </summary>
    Private Const HEIGHT_COLLAPSE As Integer = 16
    Private Const HEIGHT_GENERAL_INFO As Integer = 139
    Private Const HEIGHT_PO_INFO As Integer = 160
    Private Const HEIGHT_WO_REF As Integer = 152
    Private Const HEIGHT_SHIPPING_INFO As Integer = 170

    Private _SearchOptionsTable As DataTable
    Private _Contacts As ContactEntityCollection


End Class
End Namespace
