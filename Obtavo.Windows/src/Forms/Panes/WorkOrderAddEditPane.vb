' Declares the designer container, three panels and a numeric edit box, an error-column key,
' integer and height constants, and the private fields for the work order, owner, contacts,
' attentions, original items and entries, references and shipment classes; no methods appear here,
' so this part only holds the pane's state.
Imports Obtavo.Windows.Forms.Panes.Utils
Imports Obtavo
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls.Validation
Namespace Forms.Panes
Partial Public Class WorkOrderAddEditPane
    Inherits GenericPane

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls' events.
    ''' </summary>
    Friend WithEvents BillingInfoPanel As System.Windows.Forms.Panel
    Friend WithEvents ShippFromPanel As System.Windows.Forms.Panel
    Friend WithEvents NumberOfPalletsEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents ShipToPanel As System.Windows.Forms.Panel

    ''' <summary>
    ''' Protected lets derived panes use the same key.
    ''' </summary>
    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

#Region " Private Constants "
    Private Const WORK_ORDER_IN As Integer = 1
    Private Const WORK_ORDER_OUT As Integer = 2

    ''' <summary>
    ''' At 16, HEIGHT_COLLAPSE is smaller than every other height constant here, which range from
    ''' 104 to 170.
    ''' </summary>
    Private Const HEIGHT_COLLAPSE As Integer = 16
    Private Const HEIGHT_GENERAL_INFO As Integer = 134
    Private Const HEIGHT_WO_REF_AND_CLASS As Integer = 142
    Private Const HEIGHT_WO_CARRIER As Integer = 104
    Private Const HEIGHT_SHIPPING_INFO As Integer = 170
#End Region


#Region " MEMBER VARIABLES "
    Private _WorkOrder As WorkOrderEntity
    Private _IsLoad As Boolean
    Private _Owner As OwnerEntity
    Private _PostPrint As Boolean
    Private _IsRowSelected As Boolean
    Private _Contacts As ContactEntityCollection
    Private _UnPostedWorkOrderItems As WorkOrderItemEntityCollection
    Private _CustomBrokersContacts As ContactEntityCollection

    Private _ShippingAttention As AddressAttentionEntity
    Private _MailingAttention As AddressAttentionEntity
    Private _BillingAttention As AddressAttentionEntity
    Private _ContactAttention As AddressAttentionEntity
    ''' <summary>
    ''' This is a separate field from _WorkOrder, so the two may refer to different entities.
    ''' </summary>
    Private _CurrentWorkOrder As WorkOrderEntity

    ''' <summary>
    ''' ArrayList stores items as Object, so readers must cast them.
    ''' </summary>
    Private _OriginalItems As ArrayList
    Private _OriginalEntries As ArrayList

    Private _References As ReferenceEntityCollection
    Private _ShippingClasses As ShipmentClassEntityCollection
#End Region


End Class
End Namespace
