' Holds a saved date range owned by an owner entity and turns it into concrete start and end
' dates. The range has an amount (Range), a unit (Scope) and a display order (Sequence), all kept
' in the base class's property bag. The shared GetDateRanges loads all ranges of one owner into a
' collection. SetDatesRange takes a direction sign and the start and end dates by reference, then
' rewrites them according to Scope and Range. Updates check that the description is unique per
' owner and UI culture, and they lock only the range itself.
Imports Obtavo.Common
Imports Obtavo.Common.Basic
Imports Obtavo.DataAccess

Public Class DateRangeEntity
    Inherits GenericOwnedEntity

    '-- Properties

    Private Const PROPERTIES_ENTITY_Range As String = "Range"
    Private Const PROPERTIES_ENTITY_RangeScope As String = "Scope"
    Private Const PROPERTIES_ENTITY_Sequence As String = "Sequence"
    ''' <summary>
    ''' Parsed with CDate, which reads it using the current culture, to give the earliest start date
    ''' in the Custom and All branches.
    ''' </summary>
    Private Const MINIMUM_DATE As String = "1/1/2000"
    ''' <summary>
    ''' A default DateTime, i.e. DateTime.MinValue; SetDatesRange compares startDate against it to
    ''' tell whether the caller supplied a start date.
    ''' </summary>
    Private EMPTY_DATE As New DateTime
    Public Property Range() As Integer
        Get
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Range))
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(PROPERTIES_ENTITY_Range, Value)
        End Set
    End Property
    ''' <summary>
    ''' Seconds through Custom are numbered 1 to 8, and All is 11. ToCustomDate is an alias of
    ''' Custom, so a case written for Custom also matches ToCustomDate.
    ''' </summary>
    Public Enum RangeScope
        Seconds = 1
        Minutes
        Hours
        Days
        Weeks
        Months
        Years
        Custom
        All = 11
        ToCustomDate = Custom
    End Enum

    ' Another name the panes give RangeScope.
    Public Enum DateRangeScope
        ''' <summary>
        ''' Equals 8, so casting it to RangeScope yields Custom.
        ''' </summary>
        CustomSelection = RangeScope.Custom
    End Enum
    Public Property Scope() As RangeScope
        Get
            ' The stored integer is converted straight to RangeScope without checking. A value
            ' matching no enum member makes SetDatesRange match no case and leave both dates as
            ' they were.
            Return AsInteger(GetPropertyValue(PROPERTIES_ENTITY_RangeScope))

        End Get
        Set(ByVal Value As RangeScope)
            SetPropertyValue(PROPERTIES_ENTITY_RangeScope, Value)
        End Set
    End Property
    Public Overrides Property Sequence() As Object
        Get
            Return (AsInteger(GetPropertyValue(PROPERTIES_ENTITY_Sequence)))
        End Get
        Set(ByVal Value As Object)
            Dim newSequence As Object = Value

            ' Empty values are stored as Nothing rather than as given; the getter reads them back
            ' through AsInteger.
            If (IsEmpty(newSequence)) Then newSequence = Nothing

            SetPropertyValue(PROPERTIES_ENTITY_Sequence, newSequence)
        End Set
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.DateRangeEntity
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Dates_Ranges_Load"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_DatesRanges_Set"
        End Get
    End Property

    '-- Constructors

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub
    Public Sub New(ByVal owner As OwnerEntity)
        MyBase.New(owner)
    End Sub
    Public Sub New(ByVal id As Integer, ByVal owner As OwnerEntity)
        MyBase.New(id, owner)
    End Sub


    '-- Initialization and Update Methods

    '- Initialize Entity

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function


    '-- Both Check Uniqueness and Update Methods

    Protected Overrides Function CheckUniquenessGetParameterValue(ByVal parameterRow As DataRow, ByVal parameterName As String) As Object
        Select Case parameterName
            ' This literal must match the procedure's parameter name, as in GetDateRanges.
            Case "OwnerId"
                Return Owner.Id

            Case PROPERTIES_COMMON_Name
                ' The Name parameter is filled from Description, so uniqueness is of the
                ' description within one owner and UI culture.
                Return Description

            Case "CultureId"
                Return CultureEntity.CurrentUICulture.Name

            Case Else
                Return MyBase.CheckUniquenessGetParameterValue(parameterRow, parameterName)

        End Select
    End Function

    '-- Update Methods

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' Only the range itself is locked; no group is added.
        AddLockedDatum(lda, Me)

        Return lda
    End Function

    '-- Shared and/or Static Entity Methods

    Public Shared Function GetDateRanges(ByVal owner As OwnerEntity) As DateRangeEntityCollection
        ' Connects with the current user's credentials and returns that owner's ranges with the
        ' group guid from result index 0.
        Dim user As UserEntity = UserEntity.CurrentUser
        Dim db As GenericDBManager = GenericDBManager.CreateDBManager(user.Name, user.Password)

        db.CreateCommand("stp_Dates_Ranges_Load")
        db.AddParameter("OwnerId", owner.Id)

        Dim data As CommonDataSet = db.ExecuteDataSet
        Dim guids As String = db.RetrieveGroupGuids(0)

        Return New DateRangeEntityCollection(Nothing, data, Nothing, owner, Nothing, Nothing, Nothing, Nothing, guids)
    End Function

    ''' <summary>
    ''' sign multiplies every offset: negative moves startDate back from endDate, positive moves it
    ''' forward. Most branches derive startDate from endDate and leave endDate alone, so the caller
    ''' must pass the anchor in endDate.
    ''' </summary>
    Public Sub SetDatesRange(ByVal sign As Integer, ByRef startDate As DateTime, ByRef endDate As DateTime)
        Select Case Scope
            '----------------------Custom----------------------
            Case RangeScope.Custom
                ' With no start date supplied, only the start becomes now. Otherwise the start is
                ' replaced by MINIMUM_DATE and the end by now, covering everything since that
                ' date.
                If startDate = EMPTY_DATE Then
                    '0 Custom
                    startDate = Date.Now
                Else
                    '1 Custom
                    startDate = CDate(MINIMUM_DATE)
                    endDate = Date.Now
                End If

                '----------------------Seconds----------------------
            Case RangeScope.Seconds
                ' Example: sign -1, Range 30 and endDate 10:00:00 give startDate 09:59:30.
                startDate = endDate.AddSeconds(sign * Range)

                '----------------------Minutes----------------------
            Case RangeScope.Minutes
                startDate = endDate.AddMinutes(sign * Range)

                '----------------------Hour----------------------
            Case RangeScope.Hours
                startDate = endDate.AddHours(sign * Range)

                '----------------------Day(s)----------------------
            Case RangeScope.Days
                ' Range 1 sets both dates to now. With Range 2 and sign -1, an endDate at noon on
                ' the 15th becomes the 14th at noon for both dates, giving a single day. Any other
                ' Range leaves both dates unchanged.
                If Range = 1 Then
                    '1 Day
                    startDate = Date.Now
                    endDate = Date.Now
                ElseIf Range = 2 Then
                    '2 Days
                    startDate = endDate.AddDays(sign * (Range - 1))
                    endDate = startDate
                End If

                '----------------------Week(s)----------------------
            Case RangeScope.Weeks
                ' Each week counts as 7 days; Range 2 with sign -1 puts startDate 14 days before
                ' endDate.
                startDate = endDate.AddDays(sign * Range * 7)

                '----------------------Month(s)----------------------
            Case RangeScope.Months
                ' With Range 1, sign -1 and an endDate on the 15th, AddDays(-14) gives the 1st of
                ' that month, and endDate stays put.
                If Range = 1 Then
                    '1 Month
                    startDate = endDate.AddDays(sign * (endDate.Day - 1))
                ElseIf Range = 2 Then
                    '2 Months
                    startDate = (endDate.AddDays(sign * (endDate.Day - 1))).AddMonths(sign)
                    ' With Range 2, sign -1 and an endDate on the 15th, start is the 1st of this
                    ' month moved back one month, i.e. the 1st of the previous month. End is the
                    ' 1st of this month minus one day, i.e. the last day of the previous month.
                    ' Any other Range moves startDate by sign × Range months, so Range 3 with sign
                    ' -1 gives three months before endDate.
                    endDate = (endDate.AddDays(sign * (endDate.Day - 1))).AddDays(sign)
                Else
                    '3 Months
                    startDate = endDate.AddMonths(sign * Range)
                End If

                '----------------------Year(s)----------------------
            Case RangeScope.Years
                ' Range 1 with sign -1 gives the same day one year earlier.
                startDate = endDate.AddYears(sign * Range)

                '----------------------All----------------------
            Case RangeScope.All
                ' Behaves exactly as the Custom branch.
                If startDate = EMPTY_DATE Then
                    '0 Custom
                    startDate = Date.Now
                Else
                    '1 Custom
                    startDate = CDate(MINIMUM_DATE)
                    endDate = Date.Now
                End If
        End Select
    End Sub


End Class
