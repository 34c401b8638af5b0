' Holds the constants and private state of a GenericPane-derived pane: report and filter labels, a
' toolbar, and fields for items, locations, activity dates, filters and flags.
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Imports Obtavo.Windows.Forms.Dialogs
Imports Obtavo.Windows.Forms.LanguageResources

Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.EditControls

Namespace Forms.Panes

    Partial Public Class InventoryItemActivityPane : Inherits GenericPane

        Private Const REPORT_NAME As String = "Item Activity Report"

        ''' <summary>
        ''' Both filter prefixes end in a colon and a space, so any value appended to them reads as
        ''' a labelled pair.
        ''' </summary>
        Private Const FILTER_LOCATION As String = "Location: "
        Private Const FILTER_DATE As String = "Date Range: "

#Region "Form Methods"

#End Region

#Region "Components"

        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Entity and collection fields start as Nothing until they are assigned.
        ''' </summary>
        Private _Item As ItemEntity
        Private _Items As ItemEntityCollection


        ''' <summary>
        ''' The command manager containing all the UI Commands.
        ''' </summary>
        ''' <remarks></remarks>
        Private ToolBarCommandManager As UICommandManager

        ''' <summary>
        ''' The main command bar that holds the UI Commands.
        ''' </summary>
        ''' <remarks></remarks>
        Private MainToolBar As UICommandBar

        Private _CurrentMasterCartonRatio As RatioEntity
        Private _Category As CategoryEntity
        Private _Locations As LocationEntityCollection
        Private _ItemEntities As WorkOrderEntryEntityCollection

        Private _IsAdd As Boolean
        Private _InventoryQuantity As ArrayList

        ''' <summary>
        ''' Unassigned Date fields hold Date.MinValue, not today's date.
        ''' </summary>
        Private _ActivityStartDate As Date
        Private _ActivityEndDate As Date
        ''' <summary>
        ''' Starts at 0, which is also a valid first index, so on its own it cannot show that
        ''' nothing is selected.
        ''' </summary>
        Private _SelectedItemIndex As Integer
        Private _currOwner As OwnerEntity
        Private _AllLocationsId As String
        ''' <summary>
        ''' Hashtable keys and values are Object, so reads need casts, and a missing key yields
        ''' Nothing rather than an error.
        ''' </summary>
        Private _FilterTable As Hashtable
        Private _StartDateAfterUpdate As Date
        Private _EndDateAfterUpdate As Date
        Private _LocationAfterUpdate As String

        Private _DateRange As DateRangeEntityCollection

        ''' <summary>
        ''' Both flags default to False.
        ''' </summary>
        Private _IsViewReport As Boolean
        Private _ItemChanged As Boolean
        Private _woColl As WorkOrderEntryEntityCollection

        '' gets the current clicked command so that we know what command to execute

        Private _ToolTip As ToolTip

#End Region

    End Class

End Namespace
