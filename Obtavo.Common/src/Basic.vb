' Provides shared helpers for the rest of the program. Its core is a null-and-blank test: IsNull
' treats Nothing, DBNull and DateTime.MinValue as missing, and IsEmpty also treats blank text as
' missing. The As* converters build on IsEmpty, so every missing value becomes a caller-chosen
' default before any conversion is tried. The other helpers join and split lists and turn table
' columns into string arrays. Configuration objects are created on first use and kept in shared
' fields, and the debug helpers exist only in DEBUG builds.
#Region " Imports statements "
Imports System.Configuration
Imports System.IO
Imports System.IO.Path
Imports System.Security.Principal
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
#End Region

''' <summary>
''' Contains basic functionality.
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Basic

#Region " Constants "

    ''' <summary>
    ''' Default separator for ArrayToString, ListToString and StringToList when none is given, and
    ''' the fallback when ListToString receives an empty one.
    ''' </summary>
    Public Const STRING_Separator As String = ","
    ''' <summary>
    ''' Default result of AsInteger, AsDouble and AsDecimal for empty input, so a real -1 in the
    ''' data looks the same as a missing value.
    ''' </summary>
    Public Const INTEGER_Null As Integer = -1

#End Region

#Region " Private members "

    ' The AppConfig object contains the application configuration parameters.
    Private Shared _AppConfig As AppSettingsManager = AppSettingsManager.CreateAppSettingsManager(System.Configuration.ConfigurationManager.AppSettings)
    ' The PermissionsConfig object contains the permissions for active components.
    Private Shared _PermissionsConfig As DataSlotSettingsManager
    ' Registry configuration.
    Private Shared _RegConfig As RegistrySettingsManager
    ' Request information
    Private Shared _RequestInfo As Xml.XmlDocument

    Private Shared _IsLoadApplication As Boolean

#End Region

#Region " Private constructor "

    ''' <summary>
    ''' Private so no instance can be created; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Public property "

    Public Shared Property IsLoadApplication() As Boolean
        Get
            Return _IsLoadApplication
        End Get
        Set(ByVal value As Boolean)
            _IsLoadApplication = value
        End Set
    End Property

#End Region

#Region " Public methods "

    ''' <summary>
    ''' Trims by default, so whitespace-only text counts as empty.
    ''' </summary>
    Public Shared Function IsEmpty(ByVal source As Object) As Boolean
        Return IsEmpty(source, True)
    End Function

    ''' <summary>
    ''' Anything IsNull accepts is empty; otherwise the ToString text is tested, trimmed or not. For
    ''' example, "  " is empty with withTrim True but not with False, and 0 is never empty because
    ''' its text is "0".
    ''' </summary>
    Public Shared Function IsEmpty(ByVal source As Object, ByVal withTrim As Boolean) As Boolean

        If Not IsNull(source) Then
            ' The empty branches fall through to Return True.
            If withTrim AndAlso source.ToString.Trim = String.Empty Then
            ElseIf Not withTrim AndAlso source.ToString = String.Empty Then
            Else
                Return False
            End If
        End If

        Return True

    End Function

    Public Shared Function IsNull(ByVal source As Object) As Boolean
        ' AndAlso binds tighter than OrElse, so this tests for Nothing, for DBNull, or for a
        ' DateTime equal to DateTime.MinValue; any other DateTime, and every other type, counts as
        ' present.
        Return ((source Is Nothing) OrElse (source Is System.DBNull.Value) OrElse (TypeOf (source) Is System.DateTime) AndAlso ((source Is Nothing) OrElse (source = System.DateTime.MinValue)))
    End Function

    ''' <summary>
    ''' Throws for Nothing, and for anything AsString turns into blank text, which includes
    ''' whitespace strings, DBNull and DateTime.MinValue.
    ''' </summary>
    Public Shared Function Validate(ByVal source As Object) As Boolean

        If source Is Nothing Then
            Throw New ArgumentNullException(CType(source, String))
        End If

        If AsString(source).Trim = String.Empty Then
            Throw New ArgumentException("source is empty")
        End If

    End Function

    Public Shared Function IsNumericKey(ByVal keyCode As Keys) As Boolean

        ' Top-row digits D0 to D9 and keypad digits NumPad0 to NumPad9 both count; the empty
        ' branches fall through to Return True.
        If (keyCode >= Global.System.Windows.Forms.Keys.D0) AndAlso (keyCode <= Global.System.Windows.Forms.Keys.D9) Then

        ElseIf (keyCode >= Global.System.Windows.Forms.Keys.NumPad0) AndAlso (keyCode <= Global.System.Windows.Forms.Keys.NumPad9) Then

        Else
            Return False
        End If

        Return True

    End Function

    Public Shared Function IsNavigationKey(ByVal keyCode As Keys) As Boolean

        Select Case keyCode
            ' Listed keys fall through to Return True; keys such as Backspace, Tab and Insert are
            ' not in the list and return False.
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Delete

            Case Else
                Return False
        End Select

        Return True

    End Function

    Public Shared Function IsInMask(ByVal mask As Integer, ByVal value As Integer) As Boolean
        ' True only when the bitwise And is positive: mask 6 with value 2 gives 2, so True; mask 4
        ' with value 3 gives 0, so False; a value of 0 is never in any mask.
        Return ((mask And value) > 0)
    End Function

    Public Shared Function CompareDates(ByVal interval As String, ByVal date1 As DateTime, ByVal date2 As DateTime) As Integer
        ' DateDiff counts interval boundaries crossed from date1 to date2, in the unit named by
        ' interval ("d" for days). The result is positive when date2 is later, so noon one day to
        ' 9 am the next gives 1 in days. The Long result narrows to Integer.
        Return DateDiff(interval, date1, date2)
    End Function

    Public Shared Function IsNumericValue(ByVal value As Object) As Boolean
        Return IsNumeric(value)
    End Function

    ''' <summary>
    ''' The new row has newTable's schema but is not added to it, so the caller must call Rows.Add.
    ''' Values are copied by column name, so row must contain every column of newTable; any extra
    ''' columns it has are ignored.
    ''' </summary>
    Public Shared Function CopyRow(ByVal row As DataRow, ByVal newTable As DataTable) As DataRow

        Dim r As DataRow = newTable.NewRow
        Dim dc As DataColumn

        For Each dc In newTable.Columns
            r(dc.ColumnName) = row(dc.ColumnName)
        Next

        Return r

    End Function

#Region " Conversion "

    Public Shared Function AsString(ByVal value As Object) As String
        Return AsString(value, String.Empty)
    End Function

    Public Shared Function AsString(ByVal value As Object, ByVal defaultValue As String) As String

        ' IsEmpty trims, so whitespace-only strings, DBNull and DateTime.MinValue all return
        ' defaultValue instead of their own text.
        If IsEmpty(value) Then
            Return defaultValue
        Else
            Return value.ToString
        End If

    End Function

    Public Shared Function AsInteger(ByVal value As Object) As Integer
        Return AsInteger(value, INTEGER_Null)
    End Function

    Public Shared Function AsInteger(ByVal value As Object, ByVal defaultValue As Integer) As Integer

        Dim i As Integer = defaultValue

        If Not IsEmpty(value) Then
            ' Booleans map to 1 and 0 here, unlike a plain VB conversion of True, which gives -1.
            If TypeOf (value) Is Boolean Then
                If value Then
                    i = 1
                Else
                    i = 0
                End If
            Else
                ' Other values use VB's late-bound conversion: "12" becomes 12, 2.5 rounds to even
                ' and gives 2, and non-numeric text throws.
                i = CType(value, Integer)
            End If
        End If

        Return i

    End Function

    Public Shared Function AsDouble(ByVal value As Object) As Double
        ' The integer -1 widens to a Double default.
        Return AsDouble(value, INTEGER_Null)
    End Function

    Public Shared Function AsDouble(ByVal value As Object, ByVal defaultValue As Double) As Double

        If IsEmpty(value) Then
            Return defaultValue
        Else
            ' Late-bound conversion to Double, so non-numeric text throws.
            Return value
        End If

    End Function

    Public Shared Function AsDecimal(ByVal value As Object) As Decimal
        Return AsDecimal(value, INTEGER_Null)
    End Function

    Public Shared Function AsDecimal(ByVal value As Object, ByVal defaultValue As Decimal) As Decimal

        If IsEmpty(value) Then
            Return defaultValue
        Else
            Return value
        End If

    End Function

    Public Shared Function AsDate(ByVal value As Object) As DateTime
        ' A DateTime.MinValue input also counts as empty, so the input and the default are the
        ' same value.
        Return AsDate(value, Date.MinValue)
    End Function

    Public Shared Function AsDate(ByVal value As Object, ByVal defaultValue As DateTime) As DateTime

        If IsEmpty(value) Then
            Return defaultValue
        Else
            Return value
        End If

    End Function

    Public Shared Function AsBoolean(ByVal value As Object) As Boolean
        Return AsBoolean(value, False)
    End Function

    Public Shared Function AsBoolean(ByVal value As Object, ByVal defaultValue As Boolean) As Boolean

        Dim b As Boolean = defaultValue

        If Not IsEmpty(value) Then
            If TypeOf (value) Is Integer OrElse TypeOf (value) Is Decimal Then
                ' Integer and Decimal give True when non-zero; other types, such as the text
                ' "True" or a Double, go through VB's late-bound Boolean conversion.
                b = (value <> 0)
            Else
                b = value
            End If
        End If

        Return b

    End Function

    Public Shared Function AsGuid(ByVal value As Object) As Guid
        Return AsGuid(value, Guid.Empty)
    End Function

    Public Shared Function AsGuid(ByVal value As Object, ByVal defaultValue As Guid) As Guid

        If IsEmpty(value) Then
            Return defaultValue
        End If

        ' Parsed from the string form; text not in a Guid format makes the Guid constructor throw
        ' FormatException.
        Return New Guid(AsString(value))

    End Function

    ' Because we can not convert the Nothing value to an object.
    Public Shared Function AsObject(ByVal value As Object) As Object
        Return AsObject(value, Nothing)
    End Function

    Public Shared Function AsObject(ByVal value As Object, ByVal defaultValue As Object) As Object
        ' Turns DBNull, blank text and DateTime.MinValue into defaultValue, which is Nothing when
        ' called through the one-argument overload.
        If IsEmpty(value) Then
            Return defaultValue
        Else
            Return value
        End If
    End Function

#End Region

#End Region

#Region " Public shared methods "

    Public Shared Function CreateGuidString() As String
        Dim g As Guid = Guid.NewGuid
        ' Uses Guid's default text form: 32 hex digits in hyphen-separated groups.
        Return AsString(g)
    End Function

    Public Shared Function DataTableColumnToStringArray(ByVal dt As DataTable, ByVal columnName As String) As String()

        ' Sanity check.
        If dt Is Nothing Then
            Throw New ArgumentNullException("dt")
        End If

        Dim listOfStrings As ArrayList = New ArrayList
        Dim r As DataRow

        For Each r In dt.Rows
            ' Stores raw field values; a DBNull or non-String field later makes ListToStringArray
            ' throw.
            listOfStrings.Add(r(columnName))
        Next

        Return ListToStringArray(listOfStrings)

    End Function

    Public Shared Function ListToStringArray(ByVal list As IList) As String()

        ' Copies into a String array, so every element must already be a String or Nothing, or
        ' ToArray throws InvalidCastException.
        Return CType(New ArrayList(list).ToArray(GetType(String)), String())

    End Function

    Public Shared Function ArrayToString(ByVal objects As System.Array) As String
        ' Copying into an ArrayList lets arrays of any element type go through ListToString.
        Return ListToString(New ArrayList(objects), STRING_Separator)
    End Function

    Public Shared Function ArrayToString(ByVal objects As System.Array, ByVal separator As String) As String
        Return ListToString(New ArrayList(objects), separator)
    End Function

    Public Shared Function ListToString(ByVal list As IList) As String
        Return ListToString(list, STRING_Separator)
    End Function

    Public Shared Function ListToString(ByVal list As IList, ByVal separator As String) As String

        Dim s As String
        Dim o As Object
        Dim sMgr As StringManager = New StringManager

        ' IsEmpty trims, so a space-only separator is replaced by the comma as well.
        If IsEmpty(separator) Then
            separator = STRING_Separator
        End If

        If Not IsNull(list) Then
            For Each o In list
                ' Each item is written after a separator, so the built text starts with one extra
                ' separator.
                sMgr = sMgr.Append(separator, True).Append(CStr(o), True)
            Next
        End If

        s = sMgr.ToString()

        If Not IsEmpty(s) Then
            ' Removes separator.Length characters from the start, which strips the separator
            ' written before the first item.
            s = s.Remove(0, separator.Length)
        End If

        Return s

    End Function

    Public Shared Function StringToList(ByVal value As String) As String()
        Return StringToList(value, STRING_Separator)
    End Function

    Public Shared Function StringToList(ByVal value As String, ByVal separator As String) As String()

        ' Sanity check.
        If value Is Nothing Then Throw New ArgumentNullException("value")
        If separator Is Nothing Then Throw New ArgumentNullException("separator")

        ' Both null checks run before Split; an empty value gives a one-element array that holds
        ' "".
        Return value.Split(separator)

    End Function

    Public Shared Function Replace(ByVal str As String, ByVal source As String, ByVal target As String, ByVal deep As Boolean) As String

        ' AsString turns Nothing into "", so the Replace calls never get a null string.
        Dim s As String = AsString(str)

        s = s.Replace(source, target)
        If deep Then
            ' Deep mode repeats the replacement while matches remain, which catches matches formed
            ' by earlier replacements. Replacing "aa" with "a" in "aaaa" gives "aa" after the
            ' first pass and "a" after the loop.
            Do Until Not s.Contains(source)
                s = s.Replace(source, target)
            Loop
        End If

        Return s

    End Function

    Public Shared Function DateFileSaveFormat(ByVal d As DateTime) As String
        ' Joins zero-padded year, month, day, 24-hour hour, minute and second with dots, so names
        ' built from it sort in time order as plain text.
        Return d.ToString("yyyy") & "." & d.ToString("MM") & "." & d.ToString("dd") & "." & d.ToString("HH") & "." & d.ToString("mm") & "." & d.ToString("ss")
    End Function

#End Region

#Region " Default configurations "

    Public Shared ReadOnly Property AppConfig() As GenericSettingsManager
        Get
            ' Rebuilt here if the shared field is Nothing; the field is also set when the type is
            ' first used.
            If _AppConfig Is Nothing Then
                _AppConfig = AppSettingsManager.CreateAppSettingsManager(System.Configuration.ConfigurationManager.AppSettings)
            End If
            Return _AppConfig
        End Get
    End Property

    Public Shared ReadOnly Property PermissionsConfig() As GenericSettingsManager
        Get
            If _PermissionsConfig Is Nothing Then
                With Basic.AppConfig
                    ' The With block has already read Basic.AppConfig, so _AppConfig is set before
                    ' it is passed in.
                    _PermissionsConfig = New DataSlotSettingsManager(_AppConfig)
                    ' The section name comes from the "PermissionsSection" app setting; the result
                    ' stays cached until ClearPermissiionConfig runs.
                    _PermissionsConfig.CreateSection(CType(.GetValue(Nothing, "PermissionsSection"), String))
                End With
            End If
            Return _PermissionsConfig
        End Get
    End Property

    Public Shared ReadOnly Property RegConfig() As RegistrySettingsManager
        Get
            ' Unlike the other configurations, this one is built again on every read, from the
            ' "RegPath" setting under HKEY_LOCAL_MACHINE, so the shared field holds only the
            ' latest instance.
            Dim s As String = RegistrySettingsManager.GetRegistryPath(RegistrySettingsManager.RegistrySectionCode.HKLM, Basic.AppConfig.GetValue(Nothing, "RegPath").ToString())
            _RegConfig = RegistrySettingsManager.CreateRegistrySettingsManager(s, False, False)
            Return _RegConfig
        End Get
    End Property

#End Region

#Region " Debug "

    <System.Diagnostics.Conditional("DEBUG")> Public Shared Sub ThrowDebugError(ByVal exc As Exception)
    End Sub

    ''' <summary>
    ''' Because of the Conditional attribute, calls to these methods and their argument expressions
    ''' are removed from builds without the DEBUG symbol.
    ''' </summary>
    <System.Diagnostics.Conditional("DEBUG")> Public Shared Sub ShowDebugMessage(ByVal message As String)
        MsgBox(message)
    End Sub

    <System.Diagnostics.Conditional("DEBUG")> Public Shared Sub ShowDebugMessage(ByVal exc As Exception)
    End Sub

    <System.Diagnostics.Conditional("DEBUG")> Public Shared Sub WriteDebugOutput(ByVal baseFilename As String, ByVal ds As DataSet)

        ' Any failure, such as a bad path or a write error, is swallowed by the Catch, so debug
        ' output does not interrupt the caller.
        Try
            Dim sAppConfigFolder As String = AsString(Basic.AppConfig()("DebugOutputPath"))

            If Not IsEmpty(sAppConfigFolder) Then
                Dim di As DirectoryInfo = New DirectoryInfo(sAppConfigFolder)

                If di.Exists Then
                    Dim newDS As DataSet = ds
                    ' A Nothing dataset is replaced by an empty one named "NullDataSet", so a file
                    ' is still written.
                    If newDS Is Nothing Then newDS = New DataSet("NullDataSet")
                    Dim myTimeStamp As Date = DateTime.Now
                    ' The folder setting is joined directly, with no separator added, so it must
                    ' end with one. Files are named DS.<base>.<timestamp>.xml.
                    Dim filename As String = sAppConfigFolder & "DS." & AsString(baseFilename) & "." & AsString(myTimeStamp.ToString("yyyy.MM.dd.HH.mm.ss")) & ".xml"
                    newDS.WriteXml(filename)
                End If
            End If
        Catch exc As Exception
        End Try
    End Sub

#End Region

#Region " InfoPath schemas "

    ' Returns a string that can be stored into the application log.
    Public Shared Function RequestInfo(ByVal CustomerId As String, ByVal AccessMode As String) As String

        ' Builds a prefixed Request root with a Version attribute and one Requester child that
        ' carries product name, version, access mode and customer id, then returns the XML as
        ' text.
        Dim r As Xml.XmlDocument = New Xml.XmlDocument
        Dim requesterNode As Xml.XmlElement
        Dim requestNode As Xml.XmlElement = r.CreateElement("req:Request", "http://schemas.example/Request")
        requestNode.SetAttribute("Version", "1.0")

        ' Created with no namespace, so Requester is not in the root's req namespace.
        requesterNode = r.CreateElement("Requester")
        requesterNode.SetAttribute("AppName", ProductName)
        requesterNode.SetAttribute("AppVersion", ProductVersion)
        requesterNode.SetAttribute("AccessMode", AccessMode)
        requesterNode.SetAttribute("CustomerId", CustomerId)

        requestNode.AppendChild(requesterNode)
        r.AppendChild(requestNode)

        Return r.OuterXml

    End Function

#End Region

#Region " Properties for this running application "

    Public Shared ReadOnly Property ProductName() As String
        Get
            ' Windows Forms reads these from the attributes of the running application's assembly.
            Return Application.ProductName
        End Get
    End Property

    Public Shared ReadOnly Property ProductVersion() As String
        Get
            Return Application.ProductVersion
        End Get
    End Property

#End Region

    Public Shared Sub ClearPermissiionConfig()
        ' The next PermissionsConfig read rebuilds the configuration from the current app
        ' settings.
        _PermissionsConfig = Nothing
    End Sub

End Class
