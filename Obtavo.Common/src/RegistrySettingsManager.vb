' Reads and writes Windows registry values addressed by backslash-separated paths whose first
' segment names a hive, such as "HKCU\Software\App". GetKey splits the path, maps the first
' segment to a root key through GetRootKey, then walks the remaining segments. It can create
' missing segments, and it returns the final key or Nothing. GetValue and SetValue reopen
' _CurrentKey on each call, and the default indexer then works on whichever key was opened last.
' The shared helpers create a manager for one path and perform a single read or write.
Imports Microsoft.Win32


Public Class RegistrySettingsManager : Inherits GenericSettingsManager : Implements IDisposable


#Region "Fields"

    Public Const PATH_Separator As String = "\"
    ''' <summary>
    ''' The key opened by the constructor or by the last GetValue or SetValue, or Nothing when that
    ''' path could not be opened; Dispose closes it.
    ''' </summary>
    Private _CurrentKey As RegistryKey

#End Region


#Region "Properties"

    Default Public Overrides Property Settings(ByVal name As String) As Object
        Get
            Return GetSettingValue(_CurrentKey, name)
        End Get
        Set(ByVal value As Object)
            ' Writing needs a key opened writable; with a read-only key, RegistryKey.SetValue
            ' throws UnauthorizedAccessException.
            SetSettingValue(_CurrentKey, name, value)
        End Set
    End Property

    Public Overrides ReadOnly Property Exists() As Boolean
        Get
            Return _CurrentKey IsNot Nothing
        End Get
    End Property

#End Region


#Region "Constructors"

    Public Sub New()
        MyBase.New()
        _CurrentKey = Nothing
    End Sub

    Public Sub New(ByVal path As String)
        Me.New(path, False, False)
    End Sub

    Public Sub New(ByVal path As String, ByVal writable As Boolean, ByVal allowCreate As Boolean)
        _CurrentKey = GetKey(path, writable, allowCreate)
    End Sub

#End Region


#Region "Methods"

    Public Sub Dispose() Implements IDisposable.Dispose
        If _CurrentKey IsNot Nothing Then _CurrentKey.Close()
    End Sub

    Public Function PathExists(ByVal path As String) As Boolean
        Return GetKey(path, False, False) IsNot Nothing
    End Function

    Public Sub DeleteValue(ByVal path As String, ByVal name As String)
        Dim CurrentKey As RegistryKey = GetKey(path, True, False)
        ' Contains opens its own read-only key on the same path. Passing False to DeleteValue
        ' means no exception if the value disappears in between.
        If CurrentKey IsNot Nothing AndAlso Contains(path, name) Then
            CurrentKey.DeleteValue(name, False)
        End If
    End Sub

    Public Function ContainsSection(ByVal path As String, ByVal name As String) As Boolean
        Dim CurrentKey As RegistryKey

        Dim RetVal As Boolean = False

        CurrentKey = GetKey(path, False, False)
        If CurrentKey IsNot Nothing Then
            ' ArrayList.Contains compares strings exactly, so this match is case-sensitive.
            Dim Temp As ArrayList = New ArrayList(CurrentKey.GetSubKeyNames)
            RetVal = Temp.Contains(name)
        End If

        Return RetVal
    End Function

    Public Sub DeleteKey(ByVal path As String, ByVal name As String)
        Dim CurrentKey As RegistryKey = GetKey(path, True, False)
        If CurrentKey IsNot Nothing AndAlso ContainsSection(path, name) Then
            ' DeleteSubKeyTree removes the named key together with all of its descendants.
            CurrentKey.DeleteSubKeyTree(name)
        End If
    End Sub


    Public Overrides Function Contains(ByVal path As String, ByVal name As String) As Boolean
        Dim Temp As ArrayList

        Dim RetVal As Boolean = False
        Dim ValuesKey As RegistryKey = GetKey(path, False, False)
        If ValuesKey IsNot Nothing Then
            Temp = New ArrayList(ValuesKey.GetValueNames)
            RetVal = Temp.Contains(name)
        End If

        Return RetVal
    End Function

    Public Overrides Function GetValue(ByVal path As String, ByVal name As String) As Object
        ' Replaces _CurrentKey with a read-only key for path, so later indexer reads use this
        ' path; for a missing path it becomes Nothing and the read returns Nothing.
        Me._CurrentKey = GetKey(path, False, False)
        Return GetSettingValue(_CurrentKey, name)
    End Function

    Public Overrides Sub SetValue(ByVal path As String, ByVal name As String, ByVal value As Object)
        ' Opens the last segment writable and creates missing segments, so setting a value under a
        ' new path first builds the whole chain.
        Me._CurrentKey = GetKey(path, True, True)
        SetSettingValue(_CurrentKey, name, value)
    End Sub

#End Region


#Region "Shared Methods"

    Public Shared Function CreateRegistrySettingsManager( _
        ByVal path As String, ByVal writable As Boolean, ByVal allowCreate As Boolean) As RegistrySettingsManager
        Return New RegistrySettingsManager(path, writable, allowCreate)
    End Function

    Enum RegistrySection
        CurrentUser
        LocalMachine
        ClassesRoot
        Users
        PerformanceData
        CurrentConfig
        DynData
    End Enum

    Enum RegistrySectionCode
        HKCU
        HKLM
        HKCR
        HKUS
        HKPD
        HKCC
        HKDD
        USERS = HKUS
        WMBasics = HKLM
    End Enum

    Public Overloads Shared Function GetRegistryPath(ByVal sectionCode As RegistrySectionCode, ByVal path As String) As String
        ' Enum ToString gives the member name: HKLM with "Software\App" gives "HKLM\Software\App".
        Return sectionCode.ToString & PATH_Separator & path
    End Function

    Public Overloads Shared Function GetRegistryPath(ByVal section As RegistrySection, ByVal path As String) As String
        Return section.ToString & PATH_Separator & path
    End Function

    Public Shared Function GetSettingValue(ByVal path As String, ByVal name As String) As Object
        Dim rsm As RegistrySettingsManager = CreateRegistrySettingsManager(path, False, False)
        Return rsm.Settings(name)
    End Function

    Public Shared Sub SetSettingValue(ByVal path As String, ByVal name As String, ByVal value As Object)
        Dim rsm As RegistrySettingsManager = CreateRegistrySettingsManager(path, True, True)
        rsm.Settings(name) = value
    End Sub

#End Region


#Region "Private Methods"

    ''' <summary>
    ''' Returns root registry section from given section name.
    ''' </summary>
    Private Shared Function GetRootKey(ByVal sectionName As String) As RegistryKey
        Dim RootKey As RegistryKey = Nothing

        ' Four-character names are read as hive codes such as "HKCU", others as full names such as
        ' "CurrentUser". Enum.Parse is case-sensitive here and throws ArgumentException for an
        ' unknown name.
        If sectionName.Length = 4 Then
            Select Case CType([Enum].Parse(GetType(RegistrySectionCode), sectionName), RegistrySectionCode)
                Case RegistrySectionCode.HKCU : RootKey = Registry.CurrentUser
                Case RegistrySectionCode.HKLM : RootKey = Registry.LocalMachine
                Case RegistrySectionCode.HKCR : RootKey = Registry.ClassesRoot
                Case RegistrySectionCode.HKUS : RootKey = Registry.Users
                Case RegistrySectionCode.HKPD : RootKey = Registry.PerformanceData
                Case RegistrySectionCode.HKCC : RootKey = Registry.CurrentConfig
                Case RegistrySectionCode.HKDD : RootKey = Registry.DynData
            End Select
        Else
            Select Case CType([Enum].Parse(GetType(RegistrySection), sectionName), RegistrySection)
                Case RegistrySection.CurrentUser : RootKey = Registry.CurrentUser
                Case RegistrySection.LocalMachine : RootKey = Registry.LocalMachine
                Case RegistrySection.ClassesRoot : RootKey = Registry.ClassesRoot
                Case RegistrySection.Users : RootKey = Registry.Users
                Case RegistrySection.PerformanceData : RootKey = Registry.PerformanceData
                Case RegistrySection.CurrentConfig : RootKey = Registry.CurrentConfig
                Case RegistrySection.DynData : RootKey = Registry.DynData
            End Select
        End If

        Return RootKey
    End Function

    ' One lookup at a time: Mono closes a key for every object open on its path, so a parent closed here must not be one another lookup still opens from.
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)> _
    Private Shared Function GetKey(ByVal path As String, ByVal writable As Boolean, ByVal allowCreate As Boolean) As RegistryKey
        Dim SubPath As String = path ' = HKCU / ....

        Dim splittedPath() As String = SubPath.Split(PATH_Separator.ToCharArray) ' = {HKCU, ....}

        Dim sectionName As String = splittedPath(0)
        Dim RootKey As RegistryKey = GetRootKey(sectionName)

        Dim CurrentKey As RegistryKey = RootKey
        If CurrentKey IsNot Nothing Then
            Dim i As Integer = 1
            Dim KeyOpened As Boolean = True
            While KeyOpened AndAlso (i < splittedPath.Length)
                ' For "HKCU\Software\App", Software (index 1) always opens read-only and App
                ' (index 2) opens writable when writable is True.
                Dim writableKey As Boolean = writable And (i = splittedPath.Length - 1) '= Only the last key is opened writable.
                Dim newSubKey As String = splittedPath(i)
                Dim newKey As RegistryKey = CurrentKey.OpenSubKey(newSubKey, writableKey)
                If newKey Is Nothing Then
                    If allowCreate Then
                        ' Rebuilds the path from the first sub-key through the missing one, for
                        ' example "Software\App" at i = 2, because CreateSubKey is called on the
                        ' root key.
                        Dim CreateSubPath As String = String.Empty
                        For j As Integer = 1 To i Step 1
                            CreateSubPath = CreateSubPath & splittedPath(j) & PATH_Separator
                        Next
                        ' Drops the trailing separator that the loop appends.
                        CreateSubPath = CreateSubPath.Remove(CreateSubPath.Length - 1, 1)

                        Dim CreatedKey As RegistryKey = RootKey.CreateSubKey(CreateSubPath)
                        If CreatedKey IsNot Nothing Then CreatedKey.Close()
                        ' Reopened from the parent with the requested access, because the key
                        ' returned by CreateSubKey is closed just above.
                        newKey = CurrentKey.OpenSubKey(newSubKey, writableKey)
                    End If
                End If

                ' A segment that is still missing ends the loop. The parent is closed and
                ' CurrentKey becomes Nothing, so the whole lookup returns Nothing.
                KeyOpened = newKey IsNot Nothing

                ' Each intermediate key is closed as soon as its child is open; the root key is a
                ' shared static instance and is never closed here.
                If CurrentKey IsNot RootKey Then CurrentKey.Close()
                CurrentKey = newKey
                i += 1
            End While
        End If

        ' A path with no sub-keys, such as "HKCU", returns the root key itself.
        Return CurrentKey
    End Function

    Private Shared Function GetSettingValue(ByVal key As RegistryKey, ByVal name As String) As Object
        ' Nothing for a path that could not be opened; RegistryKey.GetValue also returns Nothing
        ' for a missing name.
        If key Is Nothing Then Return Nothing
        Return key.GetValue(name)
    End Function

    Private Shared Sub SetSettingValue(ByVal key As RegistryKey, ByVal name As String, ByVal value As Object)
        key.SetValue(name, value)
    End Sub

#End Region

End Class
