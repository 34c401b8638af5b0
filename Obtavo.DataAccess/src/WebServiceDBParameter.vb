' Binary-serializable parameter and parameter-collection types that let a command and its
' arguments travel to the data access service. The parameter stores only type, direction, name and
' value; its other IDbDataParameter members return fixed values and ignore writes. The collection
' wraps an ArrayList for access by position, while its name-based members do not search the list.
' Code therefore reads parameters by enumerating them, as WebServiceDbCommand.SetOutputValue does.
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Serializable so that BinaryFormatter can carry it inside a serialized WebServiceDbCommand.
''' </summary>
<Serializable()> Public Class WebServiceDataParameter
    Implements IDbDataParameter

    Private _DbType As System.Data.DbType
    Public Property DbType() As System.Data.DbType Implements System.Data.IDbDataParameter.DbType
        Get
            Return _DbType
        End Get
        Set(ByVal value As System.Data.DbType)
            _DbType = value
        End Set
    End Property

    Private _Direction As System.Data.ParameterDirection
    Public Property Direction() As System.Data.ParameterDirection Implements System.Data.IDbDataParameter.Direction
        Get
            Return _Direction
        End Get
        Set(ByVal value As System.Data.ParameterDirection)
            _Direction = value
        End Set
    End Property

    ''' <summary>
    ''' Reported as nullable whatever the parameter holds.
    ''' </summary>
    Public ReadOnly Property IsNullable() As Boolean Implements IDbDataParameter.IsNullable
        Get
            Return True
        End Get
    End Property

    Private _ParameterName As String
    Public Property ParameterName() As String Implements System.Data.IDbDataParameter.ParameterName
        Get
            Return _ParameterName
        End Get
        Set(ByVal value As String)
            _ParameterName = value
        End Set
    End Property

    ''' <summary>
    ''' Assignments to SourceColumn, SourceVersion, Precision, Scale and Size are discarded; reads
    ''' return Nothing, DataRowVersion.Default or 0.
    ''' </summary>
    Public Property SourceColumn() As String Implements System.Data.IDbDataParameter.SourceColumn
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property SourceVersion() As System.Data.DataRowVersion Implements System.Data.IDbDataParameter.SourceVersion
        Get
            Return DataRowVersion.Default
        End Get
        Set(ByVal value As System.Data.DataRowVersion)

        End Set
    End Property

    Private _Value As Object
    Public Property Value() As Object Implements System.Data.IDbDataParameter.Value
        Get
            Return _Value
        End Get
        Set(ByVal value As Object)
            ' DBNull is dropped rather than stored, leaving the previous value. A new parameter
            ' therefore holds Nothing, and DBNull output values coming back from the server do not
            ' overwrite what the parameter already had.
            If value Is DBNull.Value Then Return
            _Value = value
        End Set
    End Property

    Public Property Precision() As Byte Implements System.Data.IDbDataParameter.Precision
        Get
            Return 0
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property

    Public Property Scale() As Byte Implements System.Data.IDbDataParameter.Scale
        Get
            Return 0
        End Get
        Set(ByVal value As Byte)

        End Set
    End Property

    Public Property Size() As Integer Implements System.Data.IDbDataParameter.Size
        Get
            Return 0
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

End Class

''' <summary>
''' Serializable for the same reason as the parameter, since an instance is a field of the command.
''' </summary>
<Serializable()> Public Class WebServiceDataParameterCollection
    Implements System.Data.IDataParameterCollection

    ''' <summary>
    ''' Holds parameters in insertion order; Add returns the new item's index in this list.
    ''' </summary>
    Dim _Parameters As New ArrayList

    ''' <summary>
    ''' CopyTo copies nothing, leaving the target array unchanged.
    ''' </summary>
    Public Sub CopyTo(ByVal array As System.Array, ByVal index As Integer) Implements System.Collections.ICollection.CopyTo

    End Sub

    Public ReadOnly Property Count() As Integer Implements System.Collections.ICollection.Count
        Get
            Return _Parameters.Count()
        End Get
    End Property

    ''' <summary>
    ''' With no Return statement, the getter yields the Boolean default, False.
    ''' </summary>
    Public ReadOnly Property IsSynchronized() As Boolean Implements System.Collections.ICollection.IsSynchronized
        Get

        End Get
    End Property

    ''' <summary>
    ''' SyncRoot is Nothing, so callers cannot lock on it.
    ''' </summary>
    Public ReadOnly Property SyncRoot() As Object Implements System.Collections.ICollection.SyncRoot
        Get
            Return Nothing
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return _Parameters.GetEnumerator
    End Function

    Public Function Add(ByVal value As Object) As Integer Implements System.Collections.IList.Add
        Return _Parameters.Add(value)
    End Function

    Public Sub Clear() Implements System.Collections.IList.Clear
        _Parameters.Clear()
    End Sub

    Public Function Contains(ByVal value As Object) As Boolean Implements System.Collections.IList.Contains
        Return _Parameters.Contains(value)
    End Function

    Public Function IndexOf(ByVal value As Object) As Integer Implements System.Collections.IList.IndexOf
        Return _Parameters.IndexOf(value)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal value As Object) Implements System.Collections.IList.Insert
        _Parameters.Insert(index, value)
    End Sub

    Public ReadOnly Property IsFixedSize() As Boolean Implements System.Collections.IList.IsFixedSize
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property IsReadOnly() As Boolean Implements System.Collections.IList.IsReadOnly
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' For an index outside 0 to Count - 1, the ArrayList throws ArgumentOutOfRangeException.
    ''' </summary>
    Default Public Property Item(ByVal index As Integer) As Object Implements System.Collections.IList.Item
        Get
            Return _Parameters(index)
        End Get
        Set(ByVal value As Object)
            _Parameters(index) = value
        End Set
    End Property

    Public Sub Remove(ByVal value As Object) Implements System.Collections.IList.Remove
        _Parameters.Remove(value)
    End Sub

    Public Sub RemoveAt(ByVal index As Integer) Implements System.Collections.IList.RemoveAt
        _Parameters.RemoveAt(index)
    End Sub

    ''' <summary>
    ''' Name lookups never match: Contains1 gives False and IndexOf1 gives -1 even when a parameter
    ''' with that name is present.
    ''' </summary>
    Public Function Contains1(ByVal parameterName As String) As Boolean Implements System.Data.IDataParameterCollection.Contains
        Return False
    End Function

    Public Function IndexOf1(ByVal parameterName As String) As Integer Implements System.Data.IDataParameterCollection.IndexOf
        Return -1
    End Function

    ''' <summary>
    ''' Reading by name yields Nothing and writing by name is ignored; use the integer indexer or
    ''' enumeration instead.
    ''' </summary>
    Default Public Property Item(ByVal parameterName As String) As Object Implements System.Data.IDataParameterCollection.Item
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)

        End Set
    End Property

    ''' <summary>
    ''' Removing by name leaves the list unchanged.
    ''' </summary>
    Public Sub RemoveAt1(ByVal parameterName As String) Implements System.Data.IDataParameterCollection.RemoveAt

    End Sub
End Class
