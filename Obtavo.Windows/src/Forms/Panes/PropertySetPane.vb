' Declares the designer-side half of a pane derived from GenericPane: a set of command bars and
' rebars, a content panel, and the state for editing a property set. That state holds the names of
' two tables, Properties and PropertiesValues, and their columns, plus the data tables and data
' set, the entity and its collection, lists of removed rows, grid column arrays and an owner. The
' constructor runs InitializeComponent, and Dispose releases the component container before the
' base class cleans up.
Imports Obtavo.BusinessLogic

Namespace Forms.Panes
Partial Public Class PropertySetPane
    Inherits GenericPane

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose; when disposing is False, managed
        ' objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the control's own resources are freed even when the
        ' container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' UiCommandBarLiocation is used under that exact name elsewhere.
    ''' </summary>
    Friend WithEvents UiCommandBarLiocation As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents CommandSave1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandClose1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
    Friend WithEvents TopRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar3 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar4 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar5 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar6 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar7 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar8 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents TopRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar9 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents TopRebar10 As Janus.Windows.UI.CommandBars.UIRebar

#Region "Control Declaration"

    ''' <summary>
    ''' These keys are typed Object but hold strings. Id, Description and Edited appear under both
    ''' tables, so a column key is only unambiguous together with its table key.
    ''' </summary>
    Private TABLES_Properties As Object = "Properties"
    Private TABLES_PROPERTIES_Id As Object = "Id"
    Private TABLES_PROPERTIES_Description As Object = "Description"
    Private TABLES_PROPERTIES_ValueType As Object = "ValueType"
    Private TABLES_PROPERTIES_Edited As Object = "Edited"
    Private TABLES_PropertiesValues As Object = "PropertiesValues"
    Private TABLES_PROPERTIESVALUES_Id As Object = "Id"
    Private TABLES_PROPERTIESVALUES_PropertyId As Object = "PropertyId"
    Private TABLES_PROPERTIESVALUES_Description As Object = "Description"
    Private TABLES_PROPERTIESVALUES_Edited As Object = "Edited"

    ''' <summary>
    ''' These fields, the data set and the entity fields below start as Nothing and are not filled
    ''' in this class.
    ''' </summary>
    Private _PropertiesDataTable As DataTable
    Private _PropertiesValuesDataTable As DataTable

    Private _PropertiesDataSet As DataSet

    Private _PropertySet As PropertySetEntity
    Private _PropertiesSetsCollection As PropertySetEntityCollection
    ''' <summary>
    ''' The untyped ArrayLists stay Nothing until assigned, so callers must create them before
    ''' adding to them.
    ''' </summary>
    Private _RemovedProperties As ArrayList
    Private _RemovedPropertyValues As ArrayList

    Private _RootTableGridColumnsArray As String()
    Private _ChildTableGridColumnsArray As String()

    Private _Owner As OwnerEntity
#End Region

    ''' <summary>
    ''' VB runs the field initializers above after the implicit base constructor and before
    ''' InitializeComponent, so the table and column keys are already set when it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
