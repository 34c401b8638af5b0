' Declares a contact pane built on GenericPane, with its Janus tab pages, group box, panels,
' rebars and toolbar commands exposed WithEvents, plus private state for one contact, its
' category, identities, countries and buy and sell price lists. The constructor builds the
' controls through InitializeComponent, and Dispose releases the components container before the
' base pane cleans up.
Imports Janus.Windows.GridEX
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports System.Windows.Forms

Namespace Forms.Panes
Partial Public Class CrmPane
    Inherits Obtavo.Windows.Forms.Panes.GenericPane

    ''' <summary>
    ''' Holds designer-created components; it is Nothing by default, which is why Dispose tests it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UiTabPageGeneral As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabManagerDefinition As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPageDetails As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBoxPricesList As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents PanelOwnerRelatedWarehouses As System.Windows.Forms.Panel
    Friend WithEvents PanelGeneralData As System.Windows.Forms.Panel
    Friend WithEvents CommandSubmit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents CommandExit1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents BottomRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents RightRebar2 As Janus.Windows.UI.CommandBars.UIRebar
    Friend WithEvents CommandSave As Janus.Windows.UI.CommandBars.UICommand

#Region " Local Variables "

    'protected contact categories 
    Protected Const CATEGORY_SELL As String = "Sell"
    ''' <summary>
    ''' Protected, so subclasses of this pane can read these category names too.
    ''' </summary>
    Protected Const CATEGORY_BUY As String = "Buy"

    ' private variables for the CrmPane class
    Private _Contact As ContactEntity
    Private _IsAdd As Boolean
    Private _ContactCategory As CategoryEntity
    Private _IsPostBack As Boolean = True
    Private _Identity As IdentityEntity
    Private _ContactIdentities As IdentityEntityCollection
    Private _Countries As CountryEntityCollection
    ''' <summary>
    ''' Both lists are created with the pane, so they start empty rather than Nothing; being
    ''' ArrayLists, their items are untyped Objects.
    ''' </summary>
    Private _PriceListForBuy As New ArrayList
    Private _PriceListForSell As New ArrayList
    Private _BuyCategoryId As Integer
    Private _SellCategoryId As Integer
    Private _DifBuyPriceList As PriceListEntity
    Private _DifSellPriceLIst As PriceListEntity
    Private _FinancialEnabled As Boolean = False


#End Region

    ''' <summary>
    ''' The controls declared above exist only once InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Disposes of the designer generated components
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components are disposed only on an explicit Dispose
        ' (disposing True) and never when the field is Nothing.
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' Called whether or not disposing is True, so GenericPane always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
