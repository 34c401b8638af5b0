' Represents one localized string value: a string id, a culture, and the text, which is kept in
' the base Description. GetStringValues reads every row of the values procedure into instances.
' Delete removes one id and culture pair. CompareTo orders instances by their text so lists of
' them can be sorted.
Imports Obtavo.Common
Imports Obtavo.DataAccess
Imports System.Globalization

Public Class StringValueType
  Inherits DataAwareManager
  Implements IComparable

#Region " Declarations "
  Public Const FIELD_Id As String = "StringId"
  Public Const FIELD_StringValue As String = "StringValue"
  Public Const FIELD_CultureId As String = "CultureId"
#End Region

#Region " Constructors "

  Private _CultureId As String
  Private _DisplayName As String
  Private Shared _StringsList As ArrayList

#End Region

#Region " Database methods "

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_Strings_Values_Load"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_Strings_Values_Set"
    End Get
  End Property

  Public Property CultureId() As String
    Get
      Return _CultureId
    End Get
    Set(ByVal value As String)
      ' _CultureId is assigned before the lookup. CreateSpecificCulture throws for Nothing or an
      ' unknown culture name. On such a failure _CultureId already holds the new value while
      ' _DisplayName keeps the old one.
      _CultureId = value
      _DisplayName = CultureInfo.CreateSpecificCulture(_CultureId).DisplayName
    End Set
  End Property

  Public ReadOnly Property CultureDisplayName() As String
    Get
      Return _DisplayName
    End Get
  End Property

  Public Overrides ReadOnly Property IsDeletable() As Boolean
    Get
      Return True
    End Get
  End Property

#End Region

#Region " Create a set of the strings in the database "

  Public Sub New()
    MyBase.New(-1, Nothing, Nothing)
  End Sub

  ''' <summary>
  ''' The first argument is the text and goes into Description, not Name. The id is set through
  ''' SetId after the base is built with -1.
  ''' </summary>
  Public Sub New(ByVal stringName As String, ByVal cultureId As String, _
  ByVal stringId As Integer)

    MyBase.New(-1, Nothing, Nothing)
    MyBase.Description = stringName
    Me.CultureId = cultureId
    SetId(stringId)

  End Sub

  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

  ''' <summary>
  ''' The text is saved from Description as the Value parameter and Name as StringName. The key pair
  ''' is StringId, taken from Id rather than UpdateId, plus CultureId.
  ''' </summary>
  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
    db.AddParameter(FIELD_Id, Id)
    db.AddParameter("StringName", Name)
    db.AddParameter(FIELD_CultureId, Me.CultureId)
    db.AddParameter("Value", Description)
  End Sub

  ''' <summary>
  ''' Runs the values procedure with no parameters, so every string in every culture is returned.
  ''' The StringValue column becomes each instance's Description. An empty result gives an empty
  ''' list.
  ''' </summary>
  Public Function GetStringValues() As ArrayList

    Dim CurrentUser As UserEntity = UserEntity.CurrentUser
    Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
    db.CreateCommand("stp_Strings_Values_Load")
    Dim dataTable As DataTable = db.ExecuteDataTable()
    Dim Description, CultureId As String
    Dim StringId As Integer
    Dim stringValue As StringValueType
    Dim stringValues As New ArrayList
    For Each row As DataRow In dataTable.Rows
      StringId = AsInteger(row(FIELD_Id))
      Description = AsString(row(FIELD_StringValue))
      CultureId = AsString(row(FIELD_CultureId))
      stringValue = New StringValueType(Description, CultureId, StringId)
      stringValues.Add(stringValue)
    Next
    Return stringValues

  End Function

  ''' <summary>
  ''' Negative ids raise an exception; zero and above are passed to SetId.
  ''' </summary>
  Public Sub SetStringId(ByVal id As Integer)
    If id < 0 Then
      Throw New Exception("a wrong Id")
    End If
    SetId(id)
  End Sub

#End Region

#Region " Overrides "

  ''' <summary>
  ''' Checks IsDeletable, CanDelete and DeleteInternal in that order and stops at the first False.
  ''' Only after all three pass does it run the delete procedure for this id and culture. Success is
  ''' reported only when the scalar it returns equals 0.
  ''' </summary>
  Public Overrides Function Delete(ByVal ParamArray args() As Object) As Boolean
    Dim result As Boolean = False
    If Me.IsDeletable AndAlso Me.CanDelete(args) AndAlso DeleteInternal(args) Then
      Dim db As GenericDBManager = Me.Database
      db.CreateCommand("stp_Strings_Values_Delete")
      db.AddParameter("Id", Id)
      db.AddParameter(FIELD_CultureId, Me.CultureId)
      Dim returnValue As Object = db.ExecuteScalar()
      result = (returnValue = 0)
      Return result
    End If

    Return result

  End Function

  Protected Overrides Function CanDeleteInternal(ByVal ParamArray args() As Object) As Boolean
    Return True
  End Function

#End Region

#Region " IComparable "

  ''' <summary>
  ''' Compares Description with the VB string operators. For an argument that is not a
  ''' StringValueType no branch returns, so the function gives 0.
  ''' </summary>
  Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
    If TypeOf obj Is StringValueType Then
      Dim o As StringValueType = CType(obj, StringValueType)
      If Me.Description > o.Description Then
        Return 1
      ElseIf Me.Description < o.Description Then
        Return -1
      Else
        Return 0
      End If
    End If
  End Function

#End Region

End Class
