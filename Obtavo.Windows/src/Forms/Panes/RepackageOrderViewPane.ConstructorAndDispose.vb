Option Explicit On
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.WinControls
Imports System.Data.SqlClient
Imports Obtavo.Windows.Forms.AccessoryForms
Imports System.Drawing.Printing

Namespace Forms.Panes
Partial Public Class RepackageOrderViewPane
    Inherits GenericPane

#Region "Line Integration"

    ''' <summary>
    ''' The pane starts with no row treated as selected until this flag is set to True.
    ''' </summary>
    Private _IsRowSelected As Boolean = False
    ''' <summary>
    ''' The default action text ends with a space, so trimming it or comparing it exactly against
    ''' "generate" will not match.
    ''' </summary>
    Private _ActionDescription As String = "generate "
#End Region

#Region " Windows Form Designer generated code "

	Public Sub New()
		' The base pane is built first, then InitializeComponent creates the controls. Until then
		' every WithEvents field below is Nothing.
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Owned components are released only on an explicit Dispose call. When disposing is False,
		' they are left alone because they may already have been finalized.
		If disposing Then
			' components stays Nothing if InitializeComponent never created the container, so it
			' is checked before use.
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base class is always disposed, on both the disposing and finalizer paths, after this
		' pane's own components.
		MyBase.Dispose(disposing)
	End Sub

#End Region

End Class
End Namespace
