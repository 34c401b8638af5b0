Imports System
Imports System.Collections
Imports System.Globalization
Imports System.Data.SqlClient
Imports Obtavo.Common
Imports Obtavo.DataAccess

Public Class CultureEntity
    Inherits GenericEntity

#Region "Variables"
    ''' <summary>
    ''' Shared cache filled once by GetCultures and not changed afterwards; callers only ever
    ''' receive clones of it.
    ''' </summary>
    Private Shared _CulturesList As ArrayList
#End Region

#Region "Properties"
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_Cultures_Load"
        End Get
    End Property

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_Cultures_Set"
        End Get
    End Property

    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.CultureEntity
        End Get
    End Property
#End Region

#Region "Methods"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

    Public Shared ReadOnly Property CurrentCulture() As CultureInfo
        Get
            Return CultureInfo.CurrentCulture
        End Get
    End Property

    Public Shared ReadOnly Property CurrentUICulture() As CultureInfo
        Get
            Return CultureInfo.CurrentUICulture
        End Get
    End Property

    ''' <summary>
    ''' An invalid or unsupported name raises an exception inside the CultureInfo constructor; the
    ''' exception is swallowed and Nothing is returned.
    ''' </summary>
    Public Shared Function CreateCulture(ByVal cultureId As String) As CultureInfo
        Dim culture As CultureInfo = Nothing
        Try
            culture = New CultureInfo(cultureId)
        Catch e As Exception
            culture = Nothing
        End Try
        Return culture
    End Function

    Public Shared Function GetCultures(ByVal ParamArray excludeList As String()) As ArrayList
        Dim culture As CultureInfo
        Dim index As Integer
        Dim tempList As ArrayList
        Dim cultureId As String

        If _CulturesList Is Nothing Then
            tempList = New ArrayList
            For Each culture In CultureInfo.GetCultures(CultureTypes.InstalledWin32Cultures)
                '** Add only to the list the Cultures that are installed
                '** since these are the Cultures that can be applied
                tempList.Add(culture)
            Next
            _CulturesList = tempList
        End If

        ' Each excluded name removes only the first culture whose Name equals it, and names that
        ' are not found are ignored. For example, excluding en-US and xx removes en-US and leaves
        ' every other culture.
        If excludeList.Length > 0 Then
            tempList = CType(_CulturesList.Clone, ArrayList)
            For Each cultureId In excludeList
                For index = 0 To tempList.Count - 1
                    If cultureId = CType(tempList.Item(index), CultureInfo).Name Then
                        tempList.RemoveAt(index)
                        ' Exit For is required here. The loop bound was fixed on entry, so
                        ' continuing after RemoveAt shrinks the list would index past its end.
                        Exit For
                    End If
                Next
            Next
            Return tempList
        End If

        ' A clone is returned even when nothing is excluded, so callers cannot alter the shared
        ' cache.
        Return CType(_CulturesList.Clone, ArrayList)
    End Function

#End Region

End Class
