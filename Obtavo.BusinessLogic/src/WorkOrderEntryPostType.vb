' Represents a work order entry post type and keeps two shared lists of them. One holds every type
' as loaded; the other, for display, holds the same types without the one whose id is 3.
' GetWorkOrderEntryPostTypesForDisplay builds its list from GetWorkOrderEntryPostTypes, so the
' full list is loaded first. The base class loads and saves single types through the procedures
' named here.
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class WorkOrderEntryPostType
    Inherits DataAwareManager

#Region " Declarations "

    Private Shared _WorkOrderEntryPostTypes As ArrayList
    Private Shared _DisplayWorkOrderEntryPostTypes As ArrayList

    Private Const FIELD_Id As String = "PostTypeId"
    Private Const FIELD_Name As String = "PostTypeName"

    ''' <summary>
    ''' The post type id that is left out of the display list.
    ''' </summary>
    Private Const POST_TYPE_Posted As Integer = 3
#End Region

#Region " Database commands "

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_WorkOrderEntry_PostTypes_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_WorkOrderEntry_PostTypes_Set"
        End Get
    End Property

    Protected Overrides Sub UpdateAddParametersInternal(ByVal db As GenericDBManager)
        db.AddParameter("Id", Me.UpdateId)
        db.AddParameter("Name", Me.Name)
    End Sub

#End Region

#Region " Constructor "
    Public Sub New(ByVal id As Integer, ByVal name As String)
        MyBase.New(id, name, Nothing)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
#End Region

#Region " Overrides "

    Protected Overrides Function InitializeInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Method "

    ''' <summary>
    ''' Copies the cached full list into a new ArrayList, so removing entries leaves the full list
    ''' intact. The copy holds the same instances as the full list. The loop walks backwards so that
    ''' removals don't shift items not yet visited. For ids 1, 2, 3 and 4 the result holds 1, 2 and
    ''' 4.
    ''' </summary>
    Public Shared Function GetWorkOrderEntryPostTypesForDisplay() As ArrayList
        Dim postTypesList As ArrayList = _DisplayWorkOrderEntryPostTypes
        ' The list is rebuilt whenever Basic.IsEmpty reports the cached list empty, not only when
        ' it is Nothing.
        If Basic.IsEmpty(postTypesList) Then
            postTypesList = New ArrayList(GetWorkOrderEntryPostTypes())
            For index As Integer = postTypesList.Count - 1 To 0 Step -1
                Dim postType As WorkOrderEntryPostType = CType(postTypesList.Item(index), WorkOrderEntryPostType)
                If postType.Id = POST_TYPE_Posted Then
                    postTypesList.Remove(postType)
                End If
            Next
            _DisplayWorkOrderEntryPostTypes = postTypesList
        End If

        Return postTypesList
    End Function

    ''' <summary>
    ''' Loads all post types with the current user's credentials and caches the list in
    ''' _WorkOrderEntryPostTypes. Later calls return that same list object until Basic.IsEmpty
    ''' reports it empty.
    ''' </summary>
    Public Shared Function GetWorkOrderEntryPostTypes() As ArrayList
        Dim postTypesList As ArrayList = _WorkOrderEntryPostTypes
        If Basic.IsEmpty(postTypesList) Then
            Dim CurrentUser As UserEntity = UserEntity.CurrentUser
            Dim db As DataAccess.GenericDBManager = GenericDBManager.CreateDBManager(CurrentUser.Name, CurrentUser.Password)
            db.CreateCommand("stp_WorkOrderEntry_PostTypes_Load")
            Dim dataTable As DataTable = db.ExecuteDataTable()
            postTypesList = New ArrayList()
            For Each row As DataRow In dataTable.Rows
                Dim id As Integer = AsInteger(row(FIELD_Id), Nothing)
                Dim name As String = AsString(row(FIELD_Name))
                Dim postType As New WorkOrderEntryPostType(id, name)
                postTypesList.Add(postType)
            Next
            _WorkOrderEntryPostTypes = postTypesList
        End If

        Return postTypesList

    End Function

#End Region

    Protected Overrides Sub ProcessPropertiesInternal(ByVal newProperties As CommonDataSet)
        Dim table As DataTable = newProperties.Tables(0)
        ' Reads only the first row, so an empty table raises an exception here.
        Dim row As DataRow = table.Rows(0)
        Me.Name = AsString(row(FIELD_Name)) 'get PostTypeName from Db
    End Sub

End Class
