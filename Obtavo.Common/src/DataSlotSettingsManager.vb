''' <summary>
''' Stores setting values in Cache objects kept in named thread data slots, one slot per section
''' name, with a single shared _Cache that takes precedence over the slot lookup once set.
''' CreateSection puts a new Cache in the current thread's slot when that slot is empty and makes it
''' the shared cache. From then on, Contains, GetValue and SetValue use that cache for every
''' instance and thread and ignore the path, until ClearCache resets it. Without a shared cache,
''' each call reads the Cache stored under the path's slot on the calling thread.
''' </summary>
Public Class DataSlotSettingsManager : Inherits GenericSettingsManager

    ''' <summary>
    ''' Shared by all instances and threads, unlike the slot contents, which each thread holds
    ''' separately.
    ''' </summary>
    Private Shared _Cache As Cache

    ' -----------------        Property          --------------------
    Default Public Overrides Property Settings(ByVal name As String) As Object
        Get
            ' The indexer is not used by this manager: reads give Nothing and writes are
            ' discarded.
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property

    Public Overrides ReadOnly Property Exists() As Boolean
        Get
            Return _Cache IsNot Nothing
        End Get
    End Property

    ' -----------------        Constructor          --------------------

    Public Sub New(ByVal config As AppSettingsManager)
        MyBase.New(CType(config, GenericSettingsManager))
    End Sub

    ' -----------------        Methods            --------------------

    Public Sub CreateSection(ByVal sectionName As String)
        Dim sectionCache As Cache = New Cache()

        ' GetNamedDataSlot allocates the named slot on first use, and GetData returns only what
        ' the current thread stored there, so a section created on another thread does not count
        ' as existing here.
        If Basic.IsEmpty(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(sectionName))) Then
            '=Create new section in DataSlot
            System.Threading.Thread.SetData(System.Threading.Thread.GetNamedDataSlot(sectionName), sectionCache)
            ' When the slot already holds a cache, _Cache is left unchanged, so after ClearCache
            ' it stays Nothing for that section.
            _Cache = sectionCache
        End If
    End Sub

    Public Overrides Function Contains(ByVal path As String, ByVal name As String) As Boolean
        If Not Basic.IsEmpty(_Cache) Then
            Return _Cache.Contains(name)
        End If

        ' Reached only while no shared cache is set; the slot must already hold a Cache, because
        ' its content is cast and used next.
        Basic.Validate(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)))

        Return CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)), Cache).Contains(name)
    End Function

    Public Overrides Function GetValue(ByVal path As String, ByVal name As String) As Object
        If Not Basic.IsEmpty(_Cache) Then
            Return _Cache.GetItem(name)
        End If
        Basic.Validate(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)))

        Return CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)), Cache).GetItem(name)
    End Function

    Public Overrides Sub SetValue(ByVal path As String, ByVal name As String, ByVal value As Object)
        If Not Basic.IsEmpty(_Cache) Then
            _Cache.Add(name, value)
        Else
            Basic.Validate(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)))
            CType(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot(path)), Cache).Add(name, value)
        End If
    End Sub


    ' -----------------        Shared           --------------------
    Public Shared Function GetSettingValue( _
        ByVal config As GenericSettingsManager, _
        ByVal sectionName As String, _
        ByVal name As String) As Object
        ' CType on a reference raises InvalidCastException unless config is an AppSettingsManager.
        Dim rss As DataSlotSettingsManager = New DataSlotSettingsManager(CType(config, AppSettingsManager))
        Return rss.GetValue(sectionName, name)
    End Function

    Public Shared Sub SetSettingValue( _
        ByVal config As GenericSettingsManager, _
        ByVal sectionName As String, _
        ByVal name As String, ByVal value As Object)
        Dim rss As DataSlotSettingsManager = New DataSlotSettingsManager(CType(config, AppSettingsManager))
        rss.SetValue(sectionName, name, value)
    End Sub

    Public Shared Sub ClearCache()
        _Cache = Nothing
    End Sub
End Class
