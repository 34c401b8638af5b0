' Holds the work order types read from the database, plus the enumerations the rest of the code
' uses to name them. On its first call, GetWorkOrderType loads every type through one stored
' procedure. It wraps each row in an instance made by the private constructor and caches all of
' them in a shared table keyed by type id for later calls. The enumerations give several names to
' the same numbers, so aliases compare equal and may be used interchangeably.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class WorkOrderType

    Inherits DataAwareManager


#Region "Class Variables"
    ''' <summary>
    ''' Shared cache from type id to instance. It is Nothing until the first load completes and is
    ''' not rebuilt afterwards.
    ''' </summary>
    Private Shared _Types As Hashtable

#End Region

#Region "Enumerations"

    ''' <summary>
    ''' Aliases share numbers with the four base members, so OrderType.Transfer = OrderType.TOR is
    ''' True and both convert to 3. ToString on a value that has several names may return any of
    ''' them.
    ''' </summary>
    Public Enum OrderType
        WOIn = 1
        WOOut = 2
        TOR = 3
        RPKG = 4
        ' Other names the panes use for the same types.
        WorkOrderIn = WOIn
        InType = WOIn
        WorkOrderOut = WOOut
        OutType = WOOut
        Transfer = TOR
        Repackage = RPKG
    End Enum

    ''' <summary>
    ''' Pending (0) and Posted (1) are the values of WorkOrderEntity.PostTypeId; the panes pass
    ''' Posted to mean post without printing.
    ''' </summary>
    Public Enum OrderStatus
        ''' <summary>
        ''' Numbered implicitly from 0, so None and its alias Unknown are both 2.
        ''' </summary>
        Pending
        Posted
        None
        Incomplete = Pending
        printwork_order = Pending
        Complete = Posted
        Unknown = None
    End Enum

    ' Other names the panes give OrderType.
    Public Enum Type
        ''' <summary>
        ''' Defined from OrderType so the numbers stay in step: WorkIn is 1 and WorkOut is 2, and
        ''' casting between these enums keeps the meaning.
        ''' </summary>
        WorkIn = OrderType.WOIn
        WorkOut = OrderType.WOOut
    End Enum

    Public Enum WorkOrderTypeEnum
        InBound = OrderType.WOIn
        OutBound = OrderType.WOOut
    End Enum

    Public Enum TransferType
        Inbound = OrderType.WOIn
        Outbound = OrderType.WOOut
    End Enum

    ' WorkOrderOutItemsAddEditPane gives the items and entries of a work order out the Repacking type.
    Public Enum WorkOrderTypes
        ''' <summary>
        ''' Repacking takes the work-order-out value 2, not OrderType.Repackage (4), and
        ''' CrossDocking takes the transfer value 3.
        ''' </summary>
        Repacking = OrderType.WOOut
        CrossDocking = OrderType.TOR
    End Enum

    Public Enum WorkOrderTypeIdentifier
        TransferOrder = OrderType.TOR
    End Enum
#End Region


#Region "Properties"

    Private Property Description() As String
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WorkOrders_Types_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrders_Types_Set"
        End Get
    End Property

    ''' <summary>
    ''' Supplies the Id and Name parameters for the set command, with Id taken from UpdateId.
    ''' </summary>
    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        db.AddParameter("Id", UpdateId)
        db.AddParameter("Name", Name)
    End Sub

#End Region

#Region "Constructors"


    ''' <summary>
    ''' Private, so GetWorkOrderType is the only place instances are created; Nothing goes to the
    ''' base as the third argument.
    ''' </summary>
    Private Sub New(ByVal id As Integer, ByVal name As String)
        MyBase.New(id, name, Nothing)
    End Sub

#End Region


#Region "Methods"

    ''' <summary>
    ''' Reports success without loading anything, since instances already get their id and name from
    ''' GetWorkOrderType.
    ''' </summary>
    Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    Private Sub InitTypeName()
    End Sub

#End Region

#Region "Shared Methods"
    Public Shared Function GetWorkOrderType(ByVal wotId As Integer) _
            As WorkOrderType
        Dim result As WorkOrderType = Nothing

        ' The shared field is read once into a local, so the check and the lookup use the same
        ' table.
        Dim types As Hashtable = _Types

        If types Is Nothing Then
            types = New Hashtable

            ' Connects with the current user's name and password, so UserEntity.CurrentUser must
            ' be set before the first call.
            Dim user As UserEntity = UserEntity.CurrentUser
            Dim db As GenericDBManager = _
                        GenericDBManager.CreateDBManager(user.Name, user.Password)
            db.CreateCommand("stp_WorkOrders_Types_Load")
            Dim tab As DataTable = db.ExecuteDataTable()
            For Each row As DataRow In tab.Rows
                Dim id As Integer = AsInteger(row("WorkOrderTypeId"), 0)
                Dim name As String = AsString(row("WorkOrderTypeName"))
                Dim wot As New WorkOrderType(id, name)

                ' Hashtable.Add throws ArgumentException on a repeated key, so two rows with the
                ' same WorkOrderTypeId abort the load.
                types.Add(id, wot)
            Next
            ' Stored only after every row is in, so a load that throws leaves _Types as Nothing
            ' and the next call tries again.
            _Types = types
        End If


        ' Ids of zero or less give Nothing without a lookup, although the table is still loaded
        ' first. An unknown positive id also gives Nothing, because Hashtable returns Nothing for
        ' a missing key. For example, 3 (OrderType.TOR) returns the entry whose WorkOrderTypeId is
        ' 3, if the database has one.
        If wotId > 0 Then result = CType(types.Item(wotId), WorkOrderType)

        Return result

    End Function
#End Region

End Class
