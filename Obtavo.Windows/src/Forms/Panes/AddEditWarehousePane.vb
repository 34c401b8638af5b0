' Declares private fields of the partial pane class, which every member of the class, in any of
' its partial parts, can read and change.
Imports Obtavo.DBLibrary
Imports Obtavo.Library
Imports Obtavo.BusinessLogic
Imports WMSmart

Imports Janus.Windows.EditControls
Imports Common.FullPath
Imports Common.LanguageTool

Imports System.Xml
Imports System.Xml.XPath


Namespace Forms.Panes

    Partial Public Class AddEditWarehousePane
        Inherits Obtavo.Windows.Forms.Panes.GenericPane

        'Required by the Window Form Designer
        Private components As System.ComponentModel.IContainer

#Region " Fields "

        Private _Warehouse As WarehouseEntity
        Private _UpdateCurrentEntity As LocationEntity
        Private _LocationLayoutDoc As XmlDocument
        ''' <summary>
        ''' Untyped list, so items come back as Object and need casting when read.
        ''' </summary>
        Private _DeletedLocations As ArrayList


#End Region


    End Class

End Namespace
