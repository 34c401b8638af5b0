' Keeps objects by string key in a synchronized Hashtable of CacheItem wrappers. Add and GetItem
' first lock the table's SyncRoot to find or create the key's item, then try to take that item's
' own monitor. If the monitor is busy, they release the table lock, yield and retry. Values are
' read and written only while the item's monitor is held, so callers working on different keys do
' not wait on each other.
Imports System.Threading

Public Class Cache

#Region " Private member "

    ' Data
    Private _CacheData As Hashtable

#End Region


#Region " Public property "

    Public ReadOnly Property Count() As Integer
        Get
            Return _CacheData.Count
        End Get
    End Property

#End Region

#Region " Public member "

    Public Function Contains(ByVal key As String) As Boolean
        ' An empty key returns the function's default, False, without touching the table.
        If Not Basic.IsEmpty(key) Then
            Return _CacheData.Contains(key)
        End If
    End Function

    ''' <summary>
    ''' Inserts a value or overwrites the existing one; a blank or Nothing key throws through
    ''' Basic.Validate.
    ''' </summary>
    Public Sub Add(ByVal key As String, ByVal value As Object)

        Dim item As CacheItem
        Dim complete As Boolean = False

        ' Sanity check.
        Basic.Validate(key)

        ' Protect the hashtable.
        Do Until complete
            ' TryEnter is used instead of Enter, so the table lock is never held while waiting for
            ' an item. On contention the loop releases the table lock, yields with Sleep(0) and
            ' repeats the lookup.
            SyncLock _CacheData.SyncRoot

                ' Do we already have this item in the cache?
                If Not _CacheData.Contains(key) Then
                    ' No - add a new item.
                    item = New CacheItem(key, value)
                    ' The new item already holds value; the assignment after the loop sets it
                    ' again under the item's lock.
                    _CacheData.Item(key) = item
                Else
                    ' Yes - get a reference to the existing item.
                    item = CType(_CacheData.Item(key), CacheItem)
                End If

                ' Protect this item.
                complete = Monitor.TryEnter(item)

            End SyncLock

            ' Don't busy wait.
            If Not complete Then Thread.Sleep(0)
        Loop

        ' Reached only while holding the item's monitor; Finally releases it even if the
        ' assignment throws.
        Try
            item.ItemValue = value
        Finally
            Monitor.Exit(item)
        End Try

    End Sub

    Public Sub Remove(ByVal key As String)
    End Sub

    Public Function GetItem(ByVal key As String) As Object

        Dim item As CacheItem = Nothing
        Dim complete As Boolean = False

        ' Sanity check.
        Basic.Validate(key)

        ' Protect the hashtable.
        Do Until complete
            ' A missing key ends the loop at once without taking any lock.
            SyncLock _CacheData.SyncRoot

                ' Get the item from the hashtable.
                item = CType(_CacheData.Item(key), CacheItem)

                ' Protect this item.
                complete = item Is Nothing OrElse System.Threading.Monitor.TryEnter(item)

            End SyncLock

            ' Don't busy wait.
            If Not complete Then Thread.Sleep(0)
        Loop

        ' With no item there is no monitor to release, so this returns before the Try.
        If item Is Nothing Then Return Nothing
        Try
            Return item.ItemValue
        Finally
            Monitor.Exit(item)
        End Try

    End Function

    Public Sub New()
        Dim hash As Hashtable = New Hashtable
        ' The synchronized wrapper makes single Hashtable calls thread-safe; multi-step sequences
        ' still lock SyncRoot, as Add and GetItem do.
        _CacheData = Hashtable.Synchronized(hash)
    End Sub

    Public Sub New(ByVal cacheData As Hashtable)
        ' Wraps the caller's own table, so both share the same entries, and any values already in
        ' it must be CacheItem objects because Add and GetItem cast them.
        _CacheData = Hashtable.Synchronized(cacheData)
    End Sub

#End Region

End Class

''' <summary>
''' Pairs a key with its value; Cache also locks on each instance to serialise reads and writes of
''' that key's value.
''' </summary>
Public Class CacheItem

#Region " Private member "

    Private _Key As String
    Private _Value As Object

#End Region

#Region " Public property "

    Public Property Key() As String
        Get
            Return _Key
        End Get
        Set(ByVal value As String)
            _Key = value
        End Set
    End Property

    Public Property ItemValue() As Object
        Get
            Return _Value
        End Get
        Set(ByVal value As Object)
            _Value = value
        End Set
    End Property

#End Region

#Region " Public member "

    Public Sub New()
    End Sub

    Public Sub New(ByVal key As String, ByVal value As Object)
        _Key = key
        _Value = value
    End Sub

#End Region

End Class
