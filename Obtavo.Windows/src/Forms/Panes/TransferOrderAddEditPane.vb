' Defines the fields, constructor and disposal of a pane that derives from GenericPane and edits a
' work order entity with its item collection, owner, references, shipping classes, contacts and
' address attentions. The constructor runs InitializeComponent before anything else, and Dispose
' frees the components container before handing off to the base class. The numbered rebar fields
' come in fourteen sets: set 1 has top, bottom, left and right rebars, while sets 2 to 14 have
' only top, left and right. The constants give fixed section heights, and the private fields hold
' the pane's editing state.
Namespace Forms.Panes
Partial Public Class TransferOrderAddEditPane
    Inherits GenericPane

    ''' <summary>
    ''' Container for designer-created components; Dispose releases it only when it is not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so that methods can handle these rebars' events through Handles clauses.
    ''' </summary>
    Private WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar10 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar11 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar12 As Janus.Windows.UI.CommandBars.UIRebar
    ''' <summary>
    ''' Protected rather than private, so types deriving from this pane can reach and fill the
    ''' content panel.
    ''' </summary>
    Protected WithEvents ContentPanel As System.Windows.Forms.Panel
    Private WithEvents TopRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar13 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents TopRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents LeftRebar14 As Janus.Windows.UI.CommandBars.UIRebar
    Private WithEvents RightRebar14 As Janus.Windows.UI.CommandBars.UIRebar

#Region "Private Members"

    ''' <summary>
    ''' Protected so derived panes use the same key string.
    ''' </summary>
    Protected Const COLUMN_KEY_HasErrors As String = "HasErrors"

    ''' <summary>
    ''' Fixed height values kept as constants so every place that sizes a section uses the same
    ''' number.
    ''' </summary>
    Private Const HEIGHT_COLLAPSE As Integer = 16
    Private Const HEIGHT_GENERAL_INFO As Integer = 134
    Private Const HEIGHT_WO_REF_AND_CLASS As Integer = 142
    Private Const HEIGHT_WO_CARRIER As Integer = 104
    Private Const HEIGHT_SHIPPING_INFO As Integer = 170

    ''' <summary>
    ''' Typed as a work order entity, and kept apart from _CurrentWorkOrder although both have the
    ''' same type.
    ''' </summary>
    Private _TransferOrder As BusinessLogic.WorkOrderEntity
    Private _TransferOrderItems As BusinessLogic.WorkOrderItemEntityCollection
    ''' <summary>
    ''' Starts as False on every new instance.
    ''' </summary>
    Private _IsLoad As Boolean = False
    Private _Owner As BusinessLogic.OwnerEntity
    Private _PostPrint As Boolean
    Private _IsRowSelected As Boolean = False
    Private _References As BusinessLogic.ReferenceEntityCollection
    Private _ShippingReferences As BusinessLogic.ShippingReferenceEntityCollection
    Private _ShippingClasses As BusinessLogic.ShipmentClassEntityCollection
    Private _Contacts As BusinessLogic.ContactEntityCollection
    ''' <summary>
    ''' Four separate attention entities, one each for shipping, mailing, billing and contact.
    ''' </summary>
    Private _ShippingAttention As BusinessLogic.AddressAttentionEntity
    Private _MailingAttention As BusinessLogic.AddressAttentionEntity
    Private _BillingAttention As BusinessLogic.AddressAttentionEntity
    Private _ContactAttention As BusinessLogic.AddressAttentionEntity
    Private _CurrentWorkOrder As BusinessLogic.WorkOrderEntity
    Private _CustomBrokersContacts As BusinessLogic.ContactEntityCollection

#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must come first, since any later setup would touch controls that do not
    ''' exist until it has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Protected Overrides Methods"
    ''' <summary>
    ''' Releases the resources used by the component
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, so the managed container is released
        ' on that path and left alone during finalization.
        If disposing Then
            ' The container stays Nothing when no component needed one, so this check avoids a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base class always releases its own resources whatever the
        ' value of disposing.
        MyBase.Dispose(disposing)

    End Sub


#End Region

End Class
End Namespace
