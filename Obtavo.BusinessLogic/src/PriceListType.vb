' Represents a price list type kept in the database. Loading uses stp_PriceListTypes_Get, while
' the update command name is Nothing. GetPriceListTypes builds one instance per returned row.
' CreateCategoryType turns an integer code into a CategoryType value.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class PriceListType
  Inherits DataAwareManager

#Region " Declarations "
  Protected Friend Const FIELD_TypeId As String = "TypeId"
  Protected Friend Const FIELD_Name As String = "Name"
#End Region

#Region " Sub New "

  Public Sub New()

  End Sub

  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

  Public Sub New(ByVal id As Integer, ByVal name As String, ByVal description As String)
    MyBase.New(id, name, description)
  End Sub

#End Region

  ''' <summary>
  ''' Buy = 1 and Sell = 2. Zero is not a member; it is what CreateCategoryType returns when nothing
  ''' matches.
  ''' </summary>
  Public Enum CategoryType
    Buy = 1
    Sell
  End Enum


  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_PriceListTypes_Get"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return Nothing
    End Get
  End Property

  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
    db.AddParameter(FIELD_TypeId, UpdateId)
    db.AddParameter(FIELD_Name, Name)
  End Sub

#Region " Overrides "

  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

#End Region

  ''' <summary>
  ''' Maps only the codes 7 and 8: 7 gives Buy (1) and 8 gives Sell (2). Any other code, e.g. 5,
  ''' reaches Return Nothing, which in an Integer function yields 0.
  ''' </summary>
  Public Shared Function CreateCategoryType(ByVal argb As Integer) As Integer
    Select Case argb
      Case 7
        Return PriceListType.CategoryType.Buy

      Case 8
        Return PriceListType.CategoryType.Sell

      Case Else
        Return Nothing
    End Select
  End Function


  ''' <summary>
  ''' TypeId is a separate property. GetPriceListTypes puts the TypeId column into the base Id, not
  ''' into this property.
  ''' </summary>
  Private _TypeId As Integer
  Public Property TypeId() As Integer
    Get
      Return _TypeId
    End Get
    Set(ByVal value As Integer)
      _TypeId = value
    End Set
  End Property

  ''' <summary>
  ''' Each row's TypeId and Name columns become the Id and Name of a new instance, with the
  ''' description left as Nothing. An empty result gives an empty list.
  ''' </summary>
  Public Shared Function GetPriceListTypes() As ArrayList
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(UserEntity.CurrentUser.Name, UserEntity.CurrentUser.Password)
    db.CreateCommand("stp_PriceListTypes_Get")

    Dim table As DataTable = db.ExecuteDataTable()
    Dim result As New ArrayList()
    Dim Id As Integer
    Dim Name As String
    Dim pltype As PriceListType
    For Each row As DataRow In table.Rows
      Id = AsInteger(row(FIELD_TypeId))
      Name = AsString(row(FIELD_Name))
      pltype = New PriceListType(Id, Name, Nothing)
      result.Add(pltype)
    Next
    Return result
  End Function

End Class
