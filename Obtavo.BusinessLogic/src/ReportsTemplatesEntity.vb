Imports Obtavo.Common
Imports Obtavo.DataAccess

''' <summary>
''' A report template that is loaded by id only. No update procedure is named, so it is not
''' saved through the common update.
''' </summary>
Public Class ReportTemplateEntity
    Inherits GenericEntity

    'Start of constant definitions -----------------------------------------------------------------

    'End of constant definitions -------------------------------------------------------------------

    'Start of variable definitions -----------------------------------------------------------------

    Private _Parameters As DataTable
    ''' <summary>
    ''' The order is write-only and kept in a field. It is not part of the property store.
    ''' </summary>
    Private _DataOrder As String
    Public WriteOnly Property SetDataOrder() As String
        Set(ByVal value As String)
            _DataOrder = value
        End Set
    End Property

    'End of variable definitions -------------------------------------------------------------------

    'Start of generic property overrides -----------------------------------------------------------
    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ReportsTemplates_LoadById"
        End Get
    End Property
    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            ' Nothing means no update procedure exists for this entity.
            Return Nothing
        End Get
    End Property
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ReportTemplateEntity
        End Get
    End Property
    'End of generic property overrides -------------------------------------------------------------

    'Start of constructor definitions --------------------------------------------------------------

    Public Sub New()
        ' This sub-system initializes a new instance of the ReportTemplateEntity class.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Loading by id is limited to this assembly and derived classes.
    ''' </summary>
    Protected Friend Sub New(ByVal id As Integer)
        ' This sub-system initializes a new instance of the ReportTemplateEntity class based on the record 
        ' identifier.
        MyBase.New(id)
    End Sub

    'End of constructor definitions ----------------------------------------------------------------

    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        ' Summary:
        '   This sub-system initializes the variables contained within the ReportTemplateEntity
        '   record.

        ' Returns:
        '   True - if the initialization is successful
        '   False - if the initialization fails
        Return True
    End Function

    'End of overridable method definitions -------------------------------------------------------

    'Start of other method definitions...
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        ' Summary:
        '   This sub-system fills the array list with data to be locked.
        AddLockedDatum(lda, Me)
        ' Only the template itself is locked. No related records are added.
        Return lda
    End Function

End Class
