' Declares part of the pane class, which inherits GenericPane: the designer-held controls for
' entering aisle, door, dock and yard sizes, choosing a country and state, and a location panel.
' It also declares private fields that hold a store entity, a location entity and an XML document.
#Region " Imports "
Imports Janus.Windows.UI.CommandBars
Imports Obtavo.BusinessLogic

Imports Obtavo.Common
Imports Obtavo.Common.Utils
Imports Obtavo.Common.Utils.StringUtils
Imports System.ComponentModel
Imports Obtavo.DataManager
#End Region

Namespace Forms.Panes

    Partial Public Class AddEditStorePane
        Inherits GenericPane

#Region " Windows Form Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Declaring the controls WithEvents means any method with a Handles clause on one of them
        ''' is rewired each time a new instance is assigned to that field.
        ''' </summary>
        Friend WithEvents CUINLabel As System.Windows.Forms.Label
        Friend WithEvents CUFTLabel As System.Windows.Forms.Label

        ''' <summary>
        ''' Aisle, door, dock and yard sizes each get the same group of fields: a NumericBoxControl,
        ''' a Janus NumericEditBox and two labels.
        ''' </summary>
        Friend WithEvents TotalAisleSizeCFEditBox As NumericBoxControl
        Friend WithEvents TotalAisleSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents Label16 As System.Windows.Forms.Label

        Friend WithEvents TotalDoorSizeCFEditBox As NumericBoxControl
        Friend WithEvents TotalDoorSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
        Friend WithEvents Label17 As System.Windows.Forms.Label
        Friend WithEvents Label18 As System.Windows.Forms.Label

        Friend WithEvents TotalDockSizeCFEditBox As NumericBoxControl
        Friend WithEvents TotalDockSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
        Friend WithEvents Label19 As System.Windows.Forms.Label
        Friend WithEvents Label20 As System.Windows.Forms.Label

        Friend WithEvents TotalYardSizeCFEditBox As NumericBoxControl
        Friend WithEvents TotalYardSizeNumEditBox As Janus.Windows.GridEX.EditControls.NumericEditBox
        Friend WithEvents Label21 As System.Windows.Forms.Label
        Friend WithEvents Label22 As System.Windows.Forms.Label
        Friend WithEvents TotalSizeInchLabel As System.Windows.Forms.Label
        Friend WithEvents Label23 As System.Windows.Forms.Label
        Friend WithEvents Label24 As System.Windows.Forms.Label
        Friend WithEvents Label25 As System.Windows.Forms.Label
        Friend WithEvents Label26 As System.Windows.Forms.Label
        Friend WithEvents CountryComboBox As ComboBox
        Friend WithEvents StateComboBox As ComboBox
        Friend WithEvents LocatioTreePanel As System.Windows.Forms.Panel
#End Region
#Region " Variable Declaration"
        ''' <summary>
        ''' The store is typed as a WarehouseEntity and kept alongside a LocationEntity and an
        ''' XmlDocument. Because these fields are Private, only code in this class's partial parts
        ''' can read or set them.
        ''' </summary>
        Private _Store As Obtavo.BusinessLogic.WarehouseEntity
        Private _UpdateCurrentEntity As Obtavo.BusinessLogic.LocationEntity
        Private _LocationLayoutDoc As System.Xml.XmlDocument

#End Region
    End Class

End Namespace
