' Represents a named group of string values, kept in the Values list. GetStringValues fills a new
' instance from StringValueType's full load. GetValueList reads one cell straight from the string
' values procedure. The base class's load and save use the procedure names and the Id and Name
' parameters given here.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class StringType

  Inherits DataAwareManager

#Region " Declarations "

  Private Const FIELD_Id As String = "StringId"
  Private Const FIELD_StringValue As String = "StringValue"
  Private Const FIELD_CultureId As String = "CultureId"

  Private _Values As ArrayList

  ''' <summary>
  ''' The list is created on first read if it is unset, so callers never get Nothing.
  ''' </summary>
  Public ReadOnly Property Values() As System.Collections.ArrayList
    Get
      If _Values Is Nothing Then
        _Values = New ArrayList
      End If

      Return _Values
    End Get
  End Property

  Private _CultureId As String

  Public Property CultureId() As String
    Set(ByVal value As String)
      _CultureId = value
    End Set
    Get
      Return _CultureId
    End Get

  End Property

#End Region

#Region "test"

  Public ReadOnly Property Sss() As String
    Get
      Return "Robin"
    End Get
  End Property

#End Region

#Region " String values "

  ''' <summary>
  ''' The result's Values gets a single element: the whole list returned by
  ''' StringValueType.GetStringValues. It is added as one nested ArrayList, not as its individual
  ''' items.
  ''' </summary>
  Public Function GetStringValues() As StringType

    Dim result As New StringType
    result.Name = "StringType"
    Dim stringValue As New StringValueType
    result.Values.Add(stringValue.GetStringValues())

    Return result

  End Function

#End Region


#Region " Method for access to the database "

#Region " Get the values "

  ''' <summary>
  ''' Returns a one-item list holding the third column of the first row. An empty result raises an
  ''' exception at Rows(0).
  ''' </summary>
  Public Shared Function GetValueList() As ArrayList

    Dim CurrentUser As UserEntity = UserEntity.CurrentUser
    Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
    db.CreateCommand("stp_Strings_Values_Load")
    Dim dataTable As DataTable = db.ExecuteDataTable()
    Dim stringList As New ArrayList
    Dim valueList As New ArrayList
    stringList.Add(AsString(dataTable.Rows(0).Item(2)))
    Return stringList

  End Function

#End Region


  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_Strings_GetStrings"
    End Get
  End Property

  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_Strings_Set"
    End Get
  End Property

  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As DataAccess.GenericDBManager)
    db.AddParameter("Id", UpdateId)
    db.AddParameter("Name", Name)
  End Sub

  Public Sub New()

    MyBase.New(-1, Nothing, Nothing)
    _Values = New ArrayList
  End Sub


#End Region

#Region " Overrides "
  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

#End Region

End Class
