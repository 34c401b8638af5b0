' Holds monthly volume pricing for one owner: a price, a maximum charge, a minimum charge and a
' discount. The base class runs the load and set procedures named here. A load feeds
' ProcessPropertiesInternal, which takes the owner from the loaded Id and copies the four amounts
' from the first row. A save sends the current property values through
' UpdateAddParametersInternal.
Imports Obtavo.Common
Imports Obtavo.DataAccess


Public Class MontlyPricesType
  Inherits DataAwareManager

#Region " Declarations and  constructors"
  Private Const FIELD_OwnerId As String = "OwnerId"
  Private Const FIELD_Price As String = "Price"
  Private Const FIELD_MaxCharge As String = "MaximumCharge"
  Private Const FIELD_MinCharge As String = "MinimumCharge"
  Private Const FIELD_Discount As String = "Discount"
  Private _OwnerId As Integer
  Private _Price As Decimal = 0D
  Private _MaxCharge As Decimal = 0D
  Private _MinChatge As Decimal = 0D
  Private _Discount As Decimal = 0D


  Public Property OwnerId() As Integer
    Get
      Return _OwnerId
    End Get
    Set(ByVal value As Integer)
      _OwnerId = value
    End Set
  End Property

  Public Property Price() As Decimal
    Get
      Return _Price
    End Get
    Set(ByVal value As Decimal)
      _Price = value
    End Set
  End Property

  Public Property ChargeMaximum() As Decimal
    Get
      Return _MaxCharge
    End Get
    Set(ByVal value As Decimal)
      _MaxCharge = value
    End Set
  End Property

  Public Property ChargeMinimum() As Decimal
    Get
      Return _MinChatge
    End Get
    Set(ByVal value As Decimal)
      _MinChatge = value
    End Set
  End Property

  Public Property Discount() As Decimal
    Get
      Return _Discount
    End Get
    Set(ByVal value As Decimal)
      _Discount = value
    End Set
  End Property

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_MontlyVolumePriceData_Load"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_MontlyVolumePriceData_Set"
    End Get
  End Property

  ''' <summary>
  ''' The charges are sent as MaxCharge and MinCharge, while a load reads the MaximumCharge and
  ''' MinimumCharge columns. Renaming either side must keep the names the procedures expect.
  ''' </summary>
  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
    db.AddParameter(FIELD_OwnerId, Me.OwnerId)
    db.AddParameter(FIELD_Price, Me.Price)
    db.AddParameter("MaxCharge", Me.ChargeMaximum)
    db.AddParameter("MinCharge", Me.ChargeMinimum)
    db.AddParameter(FIELD_Discount, Me.Discount)
  End Sub

  Public Sub New()

  End Sub

  ''' <summary>
  ''' Only OwnerId is set here; the base is built without an id.
  ''' </summary>
  Protected Sub New(ByVal id As Integer)
    MyBase.New()

    Me._OwnerId = id
  End Sub

#End Region

#Region " Overrides "

  Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
    Dim table As DataTable = newProperties.Tables(0)

    ' OwnerId is always re-derived from the base Id on load, so after a load the record key and
    ' the owner hold the same value.
    Me.OwnerId = AsInteger(Me.Id)

    If table.Rows.Count > 0 Then
      Dim row As DataRow = table.Rows(0)
      Me.Price = AsDecimal(row(FIELD_Price))
      Me.ChargeMaximum = AsDecimal(row(FIELD_MaxCharge))
      Me.ChargeMinimum = AsDecimal(row(FIELD_MinCharge))
      Me.Discount = AsDecimal(row(FIELD_Discount))
    Else
      Me.Price = -1D
      Me.ChargeMaximum = -1D
      Me.ChargeMinimum = -1D
      Me.Discount = -1D
    End If
  End Sub

  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

#End Region

End Class
