Imports System.Drawing.Printing

''' <summary>
''' How a report is delivered: printed (printer, copies, preview) or sent by mail (address,
''' subject, format, preview). The printers are the ones installed when the options are
''' initialised.
''' </summary>
Public Class DeliveryOptions

#Region " Enumerations "

    Public Enum SendedFormat
        PdfFormat
        WordFormat
        ExcelFormat
        Pdf = PdfFormat
        Acrobat = PdfFormat
        PortableDocumentFormat = PdfFormat
        InPdfDocument = PdfFormat
        Word = WordFormat
        MSWord = WordFormat
        WordDocumentFormat = WordFormat
        WordForWindows = WordFormat
        InWordDocument = WordFormat
    End Enum

#End Region

#Region " Declarations "

    Private _PrinterList As PrinterSettings()
    Private _SelectedPrinter As Integer
    Private _CopiesNumber As Integer
    Private _IsPrintReportPreview As Boolean
    Private _IsSendByMail As Boolean
    Private _IsSendByMailPreview As Boolean
    Private _EmailAddress As String
    Private _SendMailSubject As String
    Private _DocumentSendedFormat As SendedFormat

#End Region

#Region " Constructors "

    Public Sub New()
        InitDeliveryOptions(String.Empty)
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' One entry per installed printer; each carries its PrinterName.
    ''' </summary>
    Public ReadOnly Property PrinterList() As PrinterSettings()
        Get
            Return _PrinterList
        End Get
    End Property

    Public ReadOnly Property IsPrinterInstalled() As Boolean
        Get
            Return _PrinterList.Length > 0
        End Get
    End Property

    ''' <summary>
    ''' Index into PrinterList.
    ''' </summary>
    Public Property SelectedPrinter() As Integer
        Get
            Return _SelectedPrinter
        End Get
        Set(ByVal value As Integer)
            _SelectedPrinter = value
        End Set
    End Property

    ''' <summary>
    ''' The selected printer's name; empty when the index points at no printer.
    ''' </summary>
    Public ReadOnly Property PrinterName() As String
        Get
            If _SelectedPrinter >= 0 AndAlso _SelectedPrinter < _PrinterList.Length Then
                Return _PrinterList(_SelectedPrinter).PrinterName
            End If
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' True when the installed printers are no longer the ones listed, so the selection may
    ''' point at another printer or none.
    ''' </summary>
    Public ReadOnly Property PrintersChanged() As Boolean
        Get
            Dim installed As PrinterSettings.StringCollection = PrinterSettings.InstalledPrinters
            If installed.Count <> _PrinterList.Length Then
                Return True
            End If
            For index As Integer = 0 To installed.Count - 1
                If installed(index) <> _PrinterList(index).PrinterName Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    Public Property CopiesNumber() As Integer
        Get
            Return _CopiesNumber
        End Get
        Set(ByVal value As Integer)
            _CopiesNumber = value
        End Set
    End Property

    Public Property IsPrintReportPreview() As Boolean
        Get
            Return _IsPrintReportPreview
        End Get
        Set(ByVal value As Boolean)
            _IsPrintReportPreview = value
        End Set
    End Property

    Public Property IsSendByMail() As Boolean
        Get
            Return _IsSendByMail
        End Get
        Set(ByVal value As Boolean)
            _IsSendByMail = value
        End Set
    End Property

    Public Property IsSendByMailPreview() As Boolean
        Get
            Return _IsSendByMailPreview
        End Get
        Set(ByVal value As Boolean)
            _IsSendByMailPreview = value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property

    Public Property SendMailSubject() As String
        Get
            Return _SendMailSubject
        End Get
        Set(ByVal value As String)
            _SendMailSubject = value
        End Set
    End Property

    Public Property DocumentSendedFormat() As SendedFormat
        Get
            Return _DocumentSendedFormat
        End Get
        Set(ByVal value As SendedFormat)
            _DocumentSendedFormat = value
        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Back to printing one copy on the default printer without preview; the mail subject is the
    ''' report name.
    ''' </summary>
    Public Sub InitDeliveryOptions(ByVal reportName As String)
        Dim installed As PrinterSettings.StringCollection = PrinterSettings.InstalledPrinters
        Dim defaultName As String = New PrinterSettings().PrinterName
        Dim printers(installed.Count - 1) As PrinterSettings

        _SelectedPrinter = 0
        For index As Integer = 0 To installed.Count - 1
            printers(index) = New PrinterSettings()
            printers(index).PrinterName = installed(index)
            If installed(index) = defaultName Then
                _SelectedPrinter = index
            End If
        Next
        _PrinterList = printers

        _CopiesNumber = 1
        _IsPrintReportPreview = False
        _IsSendByMail = False
        _IsSendByMailPreview = False
        _EmailAddress = String.Empty
        _SendMailSubject = reportName
        _DocumentSendedFormat = SendedFormat.PdfFormat
    End Sub

    ''' <summary>
    ''' A printer of this machine, as opposed to a shared one named \\server\printer.
    ''' </summary>
    Public Function InternalPrinter(ByVal printerName As String) As Boolean
        Return Not AsString(printerName).StartsWith("\\")
    End Function

#End Region

End Class
