' Provides shared functions that maintain cultures and localized strings. Each one builds its own
' GenericDBManager from the current user's name and password, runs one stored procedure and
' returns the rows or the affected-row count. The instance members only satisfy DataAwareManager:
' the load and update command names are empty, and the private Id, Name and Description properties
' hold no state. No shared field links the calls, so they can be made in any order.
Imports System
Imports System.Collections
Imports System.Data
Imports System.Globalization

Imports Obtavo.Common
Imports Obtavo.DataAccess

''' --- SkipSection_Note ---
'''    <summary>
'''    This class is responsible for defining how a CultureManager entity is handled and manipulated.
'''    </summary>
''' --- EndSection_Note ---
'''
Public Class CultureManager
  Inherits DataAwareManager

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      ' The base Load runs this command only when CompletelyLoaded is requested. The parameterless
      ' constructor takes a negative id from NextNewId and so requests NewLoaded, which means
      ' constructing a CultureManager never reaches the database.
      Return String.Empty
    End Get
  End Property
  Private ReadOnly Property Id() As Integer
    Get
      Return Nothing
    End Get
  End Property
  Private Property Name() As String
    Get
      Return Nothing
    End Get
    Set(ByVal value As String)

    End Set
  End Property
  Private Property Description() As String
    Get
      Return Nothing
    End Get
    Set(ByVal value As String)

    End Set
  End Property
  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return String.Empty
    End Get
  End Property

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Returning True lets Initialize, which the base constructor calls, succeed, since this class
  ''' has no fields of its own to reset.
  ''' </summary>
  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Each row's CultureId goes through CultureInfo.CreateSpecificCulture, so a neutral name such as
  ''' "fr" comes back as a specific culture like fr-FR. An empty result gives an empty array, and
  ''' the order follows the rows.
  ''' </summary>
  Public Shared Function GetAvailableCultures() As CultureInfo()
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_GetCultures")
    Dim dt As DataTable = db.ExecuteDataTable()
    Dim array As New ArrayList
    For Each row As DataRow In dt.Rows
      array.Add(CultureInfo.CreateSpecificCulture(AsString(row("CultureId"))))
    Next
    ' Passing the element type to ToArray builds a CultureInfo array rather than an Object array,
    ' which is what lets the cast succeed.
    Return CType(array.ToArray(GetType(CultureInfo)), CultureInfo())
  End Function

  Public Shared Function AddCulture(ByVal culture As CultureInfo) As Boolean
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_AddCulture")
    db.AddParameter("CultureId", culture.Name)
    ' An affected-row count of 0 gives False.
    Return db.ExecuteNonQuery() > 0
  End Function

  Public Shared Function RemoveCulture(ByVal culture As CultureInfo) As Boolean
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_RemoveCulture")
    db.AddParameter("CultureId", culture.Name)
    Return db.ExecuteNonQuery() > 0
  End Function

  Public Shared Function GetStringNames() As String()
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_GetStrings")
    Dim dt As DataTable = db.ExecuteDataTable()
    Dim array As New ArrayList
    For Each row As DataRow In dt.Rows
      array.Add(row("StringName"))
    Next
    ' Sorting with the default comparer hands callers ordered names whatever order the procedure
    ' returns.
    array.Sort()
    Return CType(array.ToArray(GetType(String)), String())
  End Function

  Public Shared Function GetStringValues(ByVal stringName As String) As DataTable
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_Values_Load")
    db.AddParameter("StringName", stringName)
    ' The raw table is returned. DataAwareManager.GetString calls the same procedure with an added
    ' CultureId and reads StringValue from the first row.
    Return db.ExecuteDataTable()
  End Function

  Public Shared Function AddStringName(ByVal name As String) As Integer
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_Set")
    db.AddParameter("StringName", name)
    ' The affected-row count is returned as is, whereas AddCulture turns it into a Boolean.
    Return db.ExecuteNonQuery()
  End Function

  Public Shared Function AddStringValue(ByVal name As String, ByVal culture As CultureInfo, ByVal value As String) As Integer
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_Values_Set")
    db.AddParameter("StringName", name)
    db.AddParameter("CultureId", culture.Name)
    db.AddParameter("Value", value)
    Return db.ExecuteNonQuery()
  End Function

  Public Shared Function DeleteStringValue(ByVal name As String, ByVal culture As CultureInfo) As Integer
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_DeleteStringValue")
    db.AddParameter("StringName", name)
    ' This procedure takes the culture under the parameter CultureName, while AddStringValue sends
    ' it as CultureId.
    db.AddParameter("CultureName", culture.Name)
    Return db.ExecuteNonQuery()
  End Function

  Public Shared Function DeleteString(ByVal name As String) As Integer
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_DeleteString")
    db.AddParameter("StringName", name)
    Return db.ExecuteNonQuery()
  End Function

  Public Shared Function RenameString(ByVal oldName As String, ByVal newName As String) As Integer
    Dim user As UserEntity = UserEntity.CurrentUser
    Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)
    db.CreateCommand("stp_Strings_RenameString")
    db.AddParameter("OldStringName", oldName)
    db.AddParameter("NewStringName", newName)
    Return db.ExecuteNonQuery()
  End Function

End Class
