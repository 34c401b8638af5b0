' Measures elapsed wall-clock time between BeginMeasurement and EndMeasurement and reports it in
' several units, and can write one of them as a line to a file. The Properties enumeration selects
' the unit WriteFile writes. Both marks use DateTime.Now, so a clock change in between shifts the
' result. Reading after BeginMeasurement but before EndMeasurement subtracts from
' DateTime.MinValue and gives a negative span.
Imports System
Imports System.IO

Public NotInheritable Class StopWatch
    Inherits GenericManager

#Region " Enumerations "

    Public Enum Properties
        TimeSpan = 1
        IntTimeSpan = 2
        MinutesTimeSpan = 3
        SecondsTimeSpan = 4
        MillisecondsTimeSpan = 5
    End Enum

#End Region

#Region " Declarations "
    Private _StartDate As DateTime
    Private _EndDate As DateTime
    Private _FilePath As String

#End Region

#Region " Constructors "

    Public Sub New()

    End Sub

    Public Sub New(ByVal FilePath As String)
        _FilePath = FilePath
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property TimeSpan() As TimeSpan
        Get
            Return _EndDate.Subtract(_StartDate)
        End Get
    End Property

    Public ReadOnly Property IntTimeSpan() As Int64
        Get
            ' Ticks are 100-nanosecond units, so 1.5 seconds gives 15,000,000.
            Return _EndDate.Subtract(_StartDate).Ticks
        End Get
    End Property

    Public ReadOnly Property MinutesTimeSpan() As Double
        Get
            Return _EndDate.Subtract(_StartDate).TotalMinutes
        End Get
    End Property

    Public ReadOnly Property SecondsTimeSpan() As Double
        Get
            Return _EndDate.Subtract(_StartDate).TotalSeconds
        End Get
    End Property

    Public ReadOnly Property MillisecondsTimeSpan() As Double
        Get
            Return _EndDate.Subtract(_StartDate).TotalMilliseconds
        End Get
    End Property

    Public ReadOnly Property FilePath() As String
        Get
            Return _FilePath
        End Get
    End Property
#End Region

#Region " Methods "

    Public Shared Sub CreateFile(ByVal path As String)
        ' Creates the file or truncates an existing one, and closes the handle at once.
        File.Create(path).Close()
    End Sub

    Public Shared Sub ClearFile(ByVal path As String)
        ' Truncate needs an existing file and throws FileNotFoundException otherwise.
        Dim fs As New FileStream(path, FileMode.Truncate)
        fs.Close()
    End Sub

    Public Sub BeginMeasurement()
        _StartDate = DateTime.Now
    End Sub

    Public Sub EndMeasurement()
        _EndDate = DateTime.Now
    End Sub

    Public Sub WriteFile(ByVal path As String, ByVal title As String, ByVal FileMode As FileMode, ByVal DataToWrite As Properties)
        ' FileMode.Append adds the line at the end, Create replaces the file, and Open overwrites
        ' from the start without truncating.
        Dim fs As New FileStream(path, FileMode)
        Dim sw As New StreamWriter(fs)

        Dim currentdate As DateTime = DateTime.Now
        Dim data As String = String.Empty
        ' A value outside Properties leaves data empty, so only the title and separator are
        ' written.
        Select Case DataToWrite
            Case Properties.IntTimeSpan
                data = IntTimeSpan
            Case Properties.MillisecondsTimeSpan
                data = MillisecondsTimeSpan
            Case Properties.MinutesTimeSpan
                data = MinutesTimeSpan
            Case Properties.SecondsTimeSpan
                data = SecondsTimeSpan
            Case Properties.TimeSpan
                data = TimeSpan.ToString
        End Select

        sw.Write(title & ": =>" & vbTab & data & vbCrLf)
        sw.Close()

    End Sub

    Public Sub WriteFile(ByVal title As String, ByVal FileMode As FileMode, ByVal DataToWrite As Properties)
        ' Uses the path from the constructor; after the parameterless constructor it is Nothing,
        ' and FileStream throws.
        WriteFile(_FilePath, title, FileMode, DataToWrite)
    End Sub

#End Region

End Class
