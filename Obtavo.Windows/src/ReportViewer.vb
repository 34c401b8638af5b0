' Shows a Crystal Reports document inside a task form, creates it from a type name, fills it with
' data and delivers it by printer or email. A caller first reads the default property with a
' report entity, which builds the document. It then calls RetrieveReportData to bind data, sort
' inventory reports and limit the "StatusPrintPage" subreport to original-page rows, and
' SetReportDataSource to show the document in the viewer control. Printing and emailing both use
' the document, subreport and delivery options held in fields. On load, print and close buttons
' are added to the viewer's toolbar, and clicks are routed by tooltip text.
Imports System

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Imports Obtavo.BusinessLogic
Imports Obtavo.Common
Imports Obtavo.Windows.Forms

Public Class ReportViewer
    Inherits Obtavo.Windows.TaskForm

#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Constants"
    ''' <summary>
    ''' Report names that get inventory sorting, compared against the entity's ReportName or the
    ''' name passed to SortInventoryForEmail.
    ''' </summary>
    Protected Const REPORT_InventoryReport As String = "InventoryReport"
    Protected Const REPORT_InventoryVolumeReport As String = "InventoryVolumeReport"
    Private Const MESSAGE_SHOW_Timeout As Integer = 5000
    'For the Buttons
    Private Const TOOLBAR_Control As Integer = 1
    ''' <summary>
    ''' Insert positions in the viewer toolbar; print is inserted before close, so index 8 counts
    ''' the print button already added.
    ''' </summary>
    Private Const INDEX_PRINT_Button As Integer = 2
    Private Const INDEX_CLOSE_Button As Integer = 8

    ''' <summary>
    ''' These texts are both the tooltips and the keys ToolBar_ButtonClick matches on, so changing
    ''' one changes which branch a click takes.
    ''' </summary>
    Private Const KEY_PRINT_Button As String = "Print Report"
    Private Const KEY_CLOSE_Button As String = "Close Current View"

    'For the Image index
    Private Const PRINT_BUTTON_Image As Integer = 6
    Private Const CLOSE_BUTTON_Image As Integer = 5

    ''' <summary>
    ''' Ids matched by the subreport's record selection formula; for example, Original gives the
    ''' formula "{StatusPrintPage.Id} = 1".
    ''' </summary>
    Private Enum StatusPrintPage
        Original = 1
        Copy = 2
    End Enum
#End Region

#Region "EventHandlers"
    Public Event ReportLoaded(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

    Friend WithEvents _ReportTypeEntity As Obtavo.BusinessLogic.ReportTypeEntity
    Dim _PressedMouse As Boolean = False
    Dim _ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportClass
    Dim _IsOrderByItem As Boolean
    ''' <summary>
    ''' The "StatusPrintPage" subreport opened in RetrieveReportData; PrintReport switches its
    ''' selection between original and copy rows.
    ''' </summary>
    Dim _SubReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim _ToolBar As ToolStrip
    Dim _PrintButton As ToolStripButton

    ''' <summary>
    ''' Stored by RetrieveReportData and read by PrintReport and PrintButton_Click, so printing
    ''' before data retrieval has no options to check.
    ''' </summary>
    Dim _DeliveryOptions As DeliveryOptions

    Public Property IsOrderByItem() As Boolean
        Get
            Return _IsOrderByItem
        End Get
        Set(ByVal Value As Boolean)
            _IsOrderByItem = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading this property is what loads the report: ReportDir is treated as a type name for
    ''' CreateReport, and the result replaces any earlier document.
    ''' </summary>
    Public Overloads Default ReadOnly Property IsDataBaseReady(ByVal report As ReportTypeEntity) As Boolean
        Get
            _ReportTypeEntity = report
            Text = "WMSmart Viewer - " & _ReportTypeEntity.Description
            _ReportDoc = CreateReport(_ReportTypeEntity.ReportDir)

            ' Returns False when the report failed to load (Nothing), or when it has a Database
            ' with zero tables. Reading this property also sets the entity, the window title and
            ' the report document.
            If IsEmpty(_ReportDoc) OrElse Not IsEmpty(_ReportDoc.Database) AndAlso _
            _ReportDoc.Database.Tables.Count = 0 Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Public Property ReportDocument() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Get
            Return _ReportDoc
        End Get
        Set(ByVal Value As CrystalDecisions.CrystalReports.Engine.ReportClass)
            _ReportDoc = Value
        End Set
    End Property

    ''' <summary>
    ''' Requires IsDataBaseReady to have been read first, since it uses the entity and document that
    ''' it sets.
    ''' </summary>
    Public Sub RetrieveReportData(ByRef deliveryOptions As DeliveryOptions)
        Dim dataSet As CommonDataSet = Nothing
        Dim tick2 As Integer
        Dim tick1 As Integer
        _DeliveryOptions = deliveryOptions

        ' A consolidated work-order data set, when present, takes the place of data fetched
        ' through the entity.
        If IsEmpty(_ReportTypeEntity.ConsolidatedWorkOrderDS) Then
            tick1 = Environment.TickCount
            _ReportDoc.SetDataSource(_ReportTypeEntity.RetrieveData())
            tick2 = Environment.TickCount
        Else
            _ReportDoc.SetDataSource(_ReportTypeEntity.ConsolidatedWorkOrderDS)
        End If
        tick1 = Environment.TickCount
        tick2 = Environment.TickCount
        ' Sorting runs after the data source is set and before the subreport is opened.
        SortInventoryForReport()

        _SubReport = _ReportDoc.OpenSubreport("StatusPrintPage")
        ' Starts every load on original-page rows; PrintReport relies on this being the resting
        ' state.
        _SubReport.RecordSelectionFormula = "{StatusPrintPage.Id} = " & StatusPrintPage.Original

        ' Listeners are notified only after data, sorting and subreport selection are all in
        ' place.
        RaiseEvent ReportLoaded(Me, EventArgs.Empty)
    End Sub


    Public Sub SetReportDataSource()
        ReportViewerCtrl.ReportSource = _ReportDoc
    End Sub

    ''' <summary>
    ''' Resolves the type through Type.GetType, so the name must be one it can find. Any failure to
    ''' resolve or construct it, or a type that is not a ReportClass, returns Nothing instead of
    ''' throwing. Only an empty name throws.
    ''' </summary>
    Public Shared Function CreateReport(ByVal reportName As String) As CrystalDecisions.CrystalReports.Engine.ReportClass
        If Not Obtavo.Common.Basic.IsEmpty(reportName) Then
            Try
                Dim t As Type = Type.GetType(reportName)
                Return CType(Activator.CreateInstance(t), CrystalDecisions.CrystalReports.Engine.ReportClass)
            Catch ex As Exception
                Return Nothing
            End Try
        Else
            Throw New Exception("No report is specified for this object")
        End If

    End Function

    ''' <summary>
    ''' Warns and prints nothing when no printer is installed or the printers changed. Otherwise it
    ''' prints to the printer named in the delivery options.
    ''' </summary>
    Public Sub PrintReport(Optional ByVal popup As Boolean = False)
        If Not _DeliveryOptions.IsPrinterInstalled Then
            MessageForm.ShowMessage(ParentForm, _
TaskBroadcaster.MessageType.Warning, _
MessageBoxButtons.OK, _
MessageBoxDefaultButton.Button1, _
MessageBoxDefaultButton.Button1, _
False, _
0, _
ReportViewer.KEY_PRINT_Button, _
"The report cannot be printed", _
"No printers installed.", "Please make sure there are printers installed and that one of the printers is defined as the default printer using the Printers and Faxes Control Panel and reopen the report.")
        ElseIf _DeliveryOptions.PrintersChanged Then
            MessageForm.ShowMessage(ParentForm, _
TaskBroadcaster.MessageType.Warning, _
MessageBoxButtons.OK, _
MessageBoxDefaultButton.Button1, _
MessageBoxDefaultButton.Button1, _
False, _
0, _
ReportViewer.KEY_PRINT_Button, _
"The report cannot be printed", _
"No printer has been selected.", "Please make sure there are printers installed and that one of the printers is defined as the default printer using the Printers and Faxes Control Panel and reopen the report.")
        Else
            If Not IsNull(_PrintButton) Then
                ' Detaching first keeps at most one PrintButton_Click handler attached, however
                ' often this runs.
                RemoveHandler _PrintButton.Click, AddressOf PrintButton_Click
            End If

            _ReportDoc.PrintOptions.PrinterName = _DeliveryOptions.PrinterName
            ' For an internal printer all copies go out in one call with the subreport left on
            ' original rows.
            If _DeliveryOptions.InternalPrinter(_ReportDoc.PrintOptions.PrinterName) Then
                _ReportDoc.PrintToPrinter(_DeliveryOptions.CopiesNumber, True, 0, 0)
            Else
                If Not IsNull(_PrintButton) Then
                    AddHandler _PrintButton.Click, AddressOf PrintButton_Click
                End If
                Dim copy As Integer
                ' Each copy is sent separately so the subreport can change between them. With
                ' CopiesNumber = 3, copy 0 prints original rows, copies 1 and 2 print copy rows,
                ' and the viewer refreshes once, at copy 1.
                For copy = 0 To _DeliveryOptions.CopiesNumber - 1
                    If copy > 0 Then
                        ' Change Report Selection to Copy .......
                        _SubReport.RecordSelectionFormula = "{StatusPrintPage.Id} = " & StatusPrintPage.Copy
                        If copy = 1 Then
                            ReportViewerCtrl.RefreshReport()
                        End If
                    End If
                    _ReportDoc.PrintToPrinter(1, True, 0, 0)
                Next
                ' Restores original rows and refreshes the viewer so the on-screen view matches a
                ' fresh load; this also runs when CopiesNumber is zero and nothing printed.
                _SubReport.RecordSelectionFormula = "{StatusPrintPage.Id} = " & StatusPrintPage.Original
                ReportViewerCtrl.RefreshReport()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the current document to a file in the TEMP folder and hands its path to the main
    ''' form for sending. The file name is reportName, a space, the short date with slashes turned
    ''' into dashes, and the extension.
    ''' </summary>
    Public Sub SendReportByEmail(ByVal reportName As String, ByVal deliveryOptions As DeliveryOptions)
        Dim reportDoc As CrystalDecisions.CrystalReports.Engine.ReportClass = ReportDocument

        Dim exportOption As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions
        Dim options As CrystalDecisions.Shared.DiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions

        Dim sb As New System.Text.StringBuilder(" " & Date.Now.ToShortDateString)
        sb.Replace("/", "-") 'Since the system holder can't accept some invalid charactors

        With reportDoc.ExportOptions
            Dim ext As String
            ' PDF and Word map to their formats; any other setting falls through to Excel.
            If deliveryOptions.DocumentSendedFormat = Obtavo.Common.DeliveryOptions.SendedFormat.PDF Then
                .ExportFormatType = ExportFormatType.PortableDocFormat
                ext = ".pdf"
            ElseIf deliveryOptions.DocumentSendedFormat = Obtavo.Common.DeliveryOptions.SendedFormat.Word Then
                .ExportFormatType = ExportFormatType.WordForWindows
                ext = ".doc"
            Else
                .ExportFormatType = ExportFormatType.Excel
                ext = ".xls"
            End If
            .ExportDestinationType = ExportDestinationType.DiskFile
            'change the format of the report should change the format of the file attached to the email
            options.DiskFileName = Environment.GetEnvironmentVariable("TEMP") & "\" & reportName & sb.ToString() & ext
            .DestinationOptions = options
            reportDoc.Export()
        End With

        Dim toMail As String = "reports@mailhost.example"
        ' The recipient is fixed here, and the subject comes from the delivery options.
        MainAppForm.SendReportByEmail(toMail, deliveryOptions.SendMailSubject, String.Empty, options.DiskFileName)

    End Sub

    ''' <summary>
    ''' Same sorting as SortInventoryForReport, except that the second key is CounterNumber in the
    ''' document's existing direction. It is shared, so the caller supplies the document and the
    ''' ordering flag. It assumes table index 2 has these fields and the document already has at
    ''' least two sort fields.
    ''' </summary>
    Public Shared Sub SortInventoryForEmail(ByVal orderByItem As Boolean, ByVal reportName As String, ByVal reportDoc As CrystalDecisions.CrystalReports.Engine.ReportClass)
        If reportName.CompareTo(REPORT_InventoryReport) = 0 OrElse reportName.CompareTo(REPORT_InventoryVolumeReport) = 0 Then
            Dim sortedField1 As CrystalDecisions.CrystalReports.Engine.FieldDefinition
            If orderByItem Then
                sortedField1 = reportDoc.Database.Tables(2).Fields("Item Name")
            Else
                sortedField1 = reportDoc.Database.Tables(2).Fields("Manufacturer")
            End If

            Dim sortedField2 As CrystalDecisions.CrystalReports.Engine.FieldDefinition = reportDoc.Database.Tables(2).Fields("CounterNumber")
            reportDoc.DataDefinition.SortFields(0).Field = sortedField1
            reportDoc.DataDefinition.SortFields(1).Field = sortedField2
        End If
    End Sub

    ''' <summary>
    ''' The print button is read back from its insert position so later code works with the item
    ''' actually in the toolbar. ItemClicked then handles both new buttons.
    ''' </summary>
    Private Sub ReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'add buttons to toolbar
        _ToolBar = CType(ReportViewerCtrl.Controls(TOOLBAR_Control), ToolStrip)
        Dim printButton As New ToolStripButton()
        Dim closeButton As New ToolStripButton()

        printButton.ToolTipText = KEY_PRINT_Button
        closeButton.ToolTipText = KEY_CLOSE_Button

        printButton.ImageIndex = PRINT_BUTTON_Image
        closeButton.ImageIndex = CLOSE_BUTTON_Image
        ' Image indexes refer to the toolbar's own image list.
        printButton.ImageScaling = ToolStripItemImageScaling.None   'Or their will be a thick border around the image
        closeButton.ImageScaling = ToolStripItemImageScaling.None

        _ToolBar.Items.Insert(INDEX_PRINT_Button, printButton)
        _ToolBar.Items.Insert(INDEX_CLOSE_Button, closeButton)
        _PrintButton = CType(_ToolBar.Items(INDEX_PRINT_Button), ToolStripButton)
        'add event handler
        AddHandler _ToolBar.ItemClicked, AddressOf ToolBar_ButtonClick
    End Sub

    ''' <summary>
    ''' Sorts only the two inventory reports: first by item name or manufacturer, depending on
    ''' IsOrderByItem, then by location path descending. It assumes table index 2 has these fields
    ''' and the document already defines two sort fields.
    ''' </summary>
    Private Sub SortInventoryForReport()
        If _ReportTypeEntity.ReportName.CompareTo(ReportViewer.REPORT_InventoryReport) = 0 OrElse _ReportTypeEntity.ReportName.CompareTo(ReportViewer.REPORT_InventoryVolumeReport) = 0 Then
            Dim sortedField1 As CrystalDecisions.CrystalReports.Engine.FieldDefinition
            If _IsOrderByItem Then
                sortedField1 = _ReportDoc.Database.Tables(2).Fields("Item Name")
            Else
                sortedField1 = _ReportDoc.Database.Tables(2).Fields("Manufacturer")
            End If

            Dim sortedField2 As CrystalDecisions.CrystalReports.Engine.FieldDefinition = _
            _ReportDoc.Database.Tables(2).Fields("LocationFullPath")
            _ReportDoc.DataDefinition.SortFields(0).Field = sortedField1
            _ReportDoc.DataDefinition.SortFields(1).Field = sortedField2
            _ReportDoc.DataDefinition.SortFields(1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
        End If
    End Sub

    ''' <summary>
    ''' Detaches the handlers added at load and during printing; the Nothing checks cover a form
    ''' disposed before it loaded.
    ''' </summary>
    Private Sub ReportViewer_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If Not IsNull(_PrintButton) Then
            RemoveHandler _PrintButton.Click, AddressOf PrintButton_Click
        End If
        If Not IsNull(_ToolBar) Then
            RemoveHandler _ToolBar.ItemClicked, AddressOf ToolBar_ButtonClick
        End If
    End Sub

    Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim str As String = e.ClickedItem.ToolTipText
        ' Toolbar items whose tooltip matches neither key, such as the viewer's built-in buttons,
        ' are ignored here.
        Select Case str
            Case KEY_CLOSE_Button
                ' Closing the view disposes the whole form, which triggers ReportViewer_Disposed.
                Dispose()
            Case KEY_PRINT_Button
                PrintReport(False)
        End Select
    End Sub

    ''' <summary>
    ''' Attached only after printing to a non-internal printer; it confirms with a message that
    ''' closes after MESSAGE_SHOW_Timeout unless printers changed.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If _DeliveryOptions.PrintersChanged = False Then
            MessageForm.ShowMessage(ParentForm, _
             TaskBroadcaster.MessageType.Info, _
             MessageBoxButtons.OK, _
             MessageBoxDefaultButton.Button1, _
             MessageBoxDefaultButton.Button2, _
             False, _
             MESSAGE_SHOW_Timeout, _
             KEY_PRINT_Button, _
             "The report has been sent to the printer")
        End If
    End Sub

End Class
