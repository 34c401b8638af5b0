' A bindable list of arbitrary objects built on CollectionBase: Insert, RemoveAt and Clear raise
' ListChanged so bound controls can refresh, and Add and Remove go through them. Lookups compare
' by reference with Is, so an equal but distinct object, or a second box of the same value, is not
' found. The IBindingList members report that sorting, searching and editing are not offered, and
' AddNew adds a plain Object.
Imports System.Collections
Imports System.ComponentModel

Public Class ObjectCollection
    Inherits System.Collections.CollectionBase
    Implements System.ComponentModel.IBindingList

#Region " Properties "

    Default Public ReadOnly Property Item(ByVal index As Int32) As Object
        Get
            Return List(index)
        End Get
    End Property

#End Region

#Region " Declarations "

    Private _NewObject As Object
    Public Event ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Implements System.ComponentModel.IBindingList.ListChanged

#End Region

#Region " Constructors "

    Public Sub New()
        ' Calls the Shadows Clear below, so a Reset is raised even in the constructor, before any
        ' handler can be attached.
        Clear()
        _NewObject = Nothing
    End Sub
#End Region

#Region " Methods "
    Public Overridable Sub Add(ByVal value As Object)
        ' Appends by inserting at Count: with two items the new one goes to index 2, and ItemAdded
        ' reports 2.
        Insert(Count, value)
    End Sub

    Public Function Contains(ByVal value As Object) As Boolean
        Return Not IndexOf(value) = -1
    End Function

    Public Function IndexOf(ByVal value As Object) As Integer
        Dim Found As Boolean = False
        Dim i As Integer = 0
        ' Scans from index 0, so if the same object was added twice, the first position is
        ' returned.
        While Not Found And i < Count
            Dim item As Object = Me(i)
            If item Is value Then
                Found = True
            Else : i += 1
            End If
        End While
        If Found Then Return i Else Return -1
    End Function

    Public Sub Remove(ByVal value As Object)
        ' An object not in the list gives index -1, and RemoveAt then throws
        ' ArgumentOutOfRangeException.
        RemoveAt(IndexOf(value))
    End Sub

    Public Sub RemoveAt(ByVal index As Integer)
        Dim value As Object = Me(index)
        MyBase.List.RemoveAt(index)
        ' Raised after the removal, with the index the item had.
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemDeleted, index))
    End Sub

    ''' <summary>
    ''' Shadows rather than overrides, so a call through a CollectionBase reference runs the base
    ''' Clear and raises no ListChanged.
    ''' </summary>
    Public Shadows Sub Clear()
        MyBase.List.Clear()
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

#Region " Copy "

    ''' <summary>
    ''' Inserts the items into array at index, shifting later elements right and dropping those
    ''' pushed past its end. With array a,b,c,d, index 1 and items x,y, array becomes a,x,y,b. An
    ''' index beyond the array's length throws while the leading part is copied.
    ''' </summary>
    Public Sub CopyTo(ByVal array() As Object, ByVal index As Integer)
        Dim NewLength As Integer = array.Length + Count
        Dim newArray(NewLength) As Object
        Dim i As Integer = 0
        While i < index
            newArray(i) = array(i)
            i += 1
        End While
        Dim j As Integer = 0
        While j < Count
            newArray(i) = Me(j)
            i += 1
            j += 1
        End While
        While index < array.Length
            newArray(i) = array(index)
            i += 1
            index += 1
        End While
        System.Array.Copy(newArray, array, array.Length)
    End Sub

#End Region

#Region " ICollectionBase Implementation "
    Public Sub Insert(ByVal index As Int32, ByVal value As Object)
        MyBase.List.Insert(index, value)
        ' ItemAdded carries only the insertion index; the later items moving up by one are implied
        ' rather than reported.
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemAdded, index))
    End Sub

#End Region

#Region " IBindingList Implementation "

    Public Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex

    End Sub

    ''' <summary>
    ''' Creates a new object, adds it to the list and returns it.
    ''' </summary>
    Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
        ' Goes through Add, so the new object lands at the end and ItemAdded is raised.
        _NewObject = New Object
        Add(_NewObject)
        Return _NewObject
    End Function

    Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
        Get
            Return True
        End Get
    End Property

    Public Sub ApplySort(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort

    End Sub

    Public Function Find(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find

    End Function

    Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
        Get
            Return False
        End Get
    End Property

    Public Sub RemoveIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex

    End Sub

    Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort

    End Sub

    Public ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
        Get

        End Get
    End Property

    Public ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' True matches Insert, RemoveAt and Clear raising ListChanged.
    ''' </summary>
    Public ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Binding clients check these before calling Find or ApplySort.
    ''' </summary>
    Public ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
        Get
            Return False
        End Get
    End Property
#End Region

#End Region

End Class
