' Wraps a SystemStatus enum value as an object, with no database access. Instances come only from
' CreateSystemStatus or from the two shared lists. Both lists are built on first access and reused
' for the life of the process.
Imports Obtavo.Common
Public Class StatusType
    Private _Status As SystemStatus
    Private Shared _AllStatuses As ArrayList
    Private Shared _VisibleStatuses As ArrayList

    Public ReadOnly Property IsSystemStatus() As Boolean
        Get
            ' True for any defined member, including None. False for a value cast from an
            ' undefined integer such as 7.
            Return [Enum].IsDefined(GetType(SystemStatus), Me.Id)
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            ' Gives the enum member name, e.g. "Inactive" for 2, and Nothing for an undefined
            ' value.
            Return [Enum].GetName(GetType(SystemStatus), Me.Id)
        End Get
    End Property

    Public ReadOnly Property Id() As SystemStatus
        Get
            Return _Status
        End Get
    End Property

    ''' <summary>
    ''' Standard system statuses.
    ''' </summary>
    Public Enum SystemStatus
        None ' 0
        Active ' 1
        Inactive ' 2
        Deleted ' 3
    End Enum

    Private Sub New(ByVal status As SystemStatus)
        _Status = status
    End Sub

    ''' <summary>
    ''' Built once and cached in _AllStatuses. It holds Active, Inactive and Deleted but not None.
    ''' </summary>
    Public Shared ReadOnly Property AllStatuses() As ArrayList
        Get
            Dim allStats As ArrayList = _AllStatuses
            If IsNull(allStats) Then
                allStats = New ArrayList
                Dim status As StatusType

                status = New StatusType(SystemStatus.Active)
                allStats.Add(status)
                status = New StatusType(SystemStatus.Inactive)
                allStats.Add(status)
                status = New StatusType(SystemStatus.Deleted)
                allStats.Add(status)

                _AllStatuses = allStats
            End If
            Return allStats
        End Get
    End Property

    ''' <summary>
    ''' Like AllStatuses but without Deleted. Its entries are separate objects from those in
    ''' AllStatuses, and the class does not override Equals, so the same status in the two lists is
    ''' not equal by reference.
    ''' </summary>
    Public Shared ReadOnly Property VisibleStatuses() As ArrayList
        Get
            Dim visibleStats As ArrayList = _VisibleStatuses
            If IsNull(visibleStats) Then
                visibleStats = New ArrayList
                Dim status As StatusType

                status = New StatusType(SystemStatus.Active)
                visibleStats.Add(status)

                status = New StatusType(SystemStatus.Inactive)
                visibleStats.Add(status)

                _VisibleStatuses = visibleStats
            End If
            Return visibleStats
        End Get
    End Property

    ''' <summary>
    ''' Always returns a new instance, so the result is never reference-equal to an entry of the
    ''' cached lists.
    ''' </summary>
    Public Shared Function CreateSystemStatus(ByVal status As SystemStatus) As StatusType
        Return New StatusType(status)
    End Function

End Class
