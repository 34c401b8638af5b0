' Maps a master carton ratio type record onto DataAwareManager. The overrides name the stored
' procedures that the base class runs to load and save one record. They also supply the Id and
' Name parameters for a save and copy Name from the first loaded row. A shared method separately
' reads every row of the load procedure into new instances. The nested RatioTypes enum gives the
' ratio kinds as integer values.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class MasterCartonRatioType
  Inherits DataAwareManager

#Region " Declarations "

  Private Const FIELD_Id As String = "MasterCartonRatioTypeId"
  Private Const FIELD_Name As String = "Name"

  Protected Overrides ReadOnly Property CommonLoadCommandName() As String
    Get
      Return "stp_MasterCartonRatioType_LoadById"
    End Get
  End Property
  Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
    Get
      Return "stp_MasterCartonRatioType_Set"
    End Get
  End Property

  ''' <summary>
  ''' The key is sent from the base class's UpdateId rather than Id, so the base class decides which
  ''' key the save targets.
  ''' </summary>
  Protected Overrides Sub UpdateAddParametersInternal(ByVal db As DataAccess.GenericDBManager)
    db.AddParameter("Id", UpdateId)
    db.AddParameter(FIELD_Name, Name)
  End Sub

  Public Sub New()

  End Sub

  Public Sub New(ByVal id As Integer)
    MyBase.New(id)
  End Sub

  Public Sub New(ByVal id As Integer, ByVal name As String, ByVal description As String)
    MyBase.New(id, name, Nothing)
  End Sub

#End Region

  ''' <summary>
  ''' The values are None = 0, Permanent = 1 and OneTime = 2. MasterCartonRatio is an alias that
  ''' also equals 1, so it compares equal to Permanent.
  ''' </summary>
  Public Enum RatioTypes
    None
    Permanent
    OneTime
    MasterCartonRatio = Permanent
  End Enum

#Region " Enumeration methods "

  ''' <summary>
  ''' Runs the load procedure with no parameters and builds one instance per returned row, in row
  ''' order. An empty result gives an empty list. Each call creates a new database manager with the
  ''' current user's name and password.
  ''' </summary>
  Public Shared Function GetMasterCartonTypes() As ArrayList
    Dim CurrentUser As UserEntity = UserEntity.CurrentUser
    Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
    db.CreateCommand("stp_MasterCartonRatioType_LoadById")
    Dim dataTable As DataTable = db.ExecuteDataTable()
    Dim Id As Integer
    Dim Name As String
    Dim MCRT As MasterCartonRatioType
    Dim MCRTD As New ArrayList()
    For Each row As DataRow In dataTable.Rows
      Id = AsInteger(row(FIELD_Id), Nothing)
      Name = AsString(row(FIELD_Name))
      MCRT = New MasterCartonRatioType(Id, Name, Nothing)
      MCRTD.Add(MCRT)
    Next
    Return MCRTD
  End Function

#End Region

#Region " Overrides "

  Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
    Return True
  End Function

  Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
    Dim table As DataTable = newProperties.Tables(0)
    ' Only the first row of the first table is read, so an empty table raises an exception at
    ' Rows(0).
    Dim row As DataRow = table.Rows(0)
    Me.Name = AsString(row(FIELD_Name)) 'get Name from Db
  End Sub

#End Region

End Class
