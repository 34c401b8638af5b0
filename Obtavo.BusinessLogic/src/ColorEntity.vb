' Represents a color stored as one packed ARGB integer, and converts it to a System.Drawing color
' or a small swatch bitmap. Shared members load every color in the system once into a lazily built
' argb-to-id table. CreateFromArgb looks colors up by value in that table.
Imports Obtavo.Common
Imports Obtavo.DataAccess

'-------------------------------------------------------------------------
Public Class ColorEntity
    Inherits GenericEntity
    '-------------------------------------------------------------------------
#Region " Constants "

    'Properties names
    Private Const PROPERTIES_ENTITY_Argb As String = "Argb"

#End Region

#Region " Properties "
    Public Property Argb() As Integer
        Get
            ' Holds the 32-bit alpha, red, green and blue value that Color.FromArgb unpacks.
            Return AsInteger(Me.GetPropertyValue(PROPERTIES_ENTITY_Argb))
        End Get
        Set(ByVal value As Integer)
            Me.SetPropertyValue(PROPERTIES_ENTITY_Argb, value)
        End Set
    End Property 'Argb

    Public ReadOnly Property NativeColor() As System.Drawing.Color
        Get
            Dim nativeCol As New System.Drawing.Color
            nativeCol = System.Drawing.Color.FromArgb(Me.Argb)
            Return nativeCol
        End Get
    End Property 'NativeColor

    Public ReadOnly Property ColorBitmap() As System.Drawing.Bitmap
        Get
            ' Each read creates a new 13x13 bitmap that the caller owns and disposes.
            Dim newBitmap As New System.Drawing.Bitmap(13, 13)
            Dim rectangle As New System.Drawing.Rectangle(0, 0, newBitmap.Width, newBitmap.Height)
            Dim g As System.Drawing.Graphics
            g = System.Drawing.Graphics.FromImage(newBitmap)

            Dim ColorPen As New System.Drawing.Pen(System.Drawing.Color.Black)
            Dim PenWidth As Single = 2

            ColorPen.Width = PenWidth
            ' The whole image is filled with this color, then outlined with a 2-pixel black
            ' border.
            g.Clear(System.Drawing.Color.FromArgb(Me.Argb))

            g.DrawRectangle(ColorPen, rectangle)
            ColorPen.Dispose()
            g.Dispose()

            Return newBitmap
        End Get
    End Property 'ColorBitmap

#End Region

#Region " Overridable Properties "
    Protected Friend Overrides ReadOnly Property EntityTypeId() As GenericDBManager.EntityType
        Get
            Return GenericDBManager.EntityType.ColorEntity
        End Get
    End Property 'EntityTypeId

    Protected Overrides ReadOnly Property CommonLoadCommandName() As String
        Get
            Return "stp_ColorsType_LoadById"
        End Get
    End Property 'CommonLoadCommandName

    Protected Overrides ReadOnly Property CommonUpdateCommandName() As String
        Get
            Return "stp_ColorsType_Set"
        End Get
    End Property 'CommonUpdateCommandName

#End Region

#Region " Construction/Destruction "
    Public Sub New()
        MyBase.New()
    End Sub 'New

    Public Sub New(ByVal id As Integer)
        MyBase.New(id)
    End Sub 'New(ByVal id As integer)

#End Region

#Region " Base Functionality Functions "
    Protected Overrides Function InitializeEntityInternal(ByVal id As Integer) As Boolean
        Return True
    End Function

#End Region

#Region " Locking Support "
    Protected Overrides Function FillLockListforUpdateInternal(ByVal lda As LockedDataArrays) As LockedDataArrays
        AddLockedDatum(lda, Me)
        Return lda
    End Function

#End Region

    ' --------------------------------------
    ' Help function that return list of all colors in the system
    Public Shared Function GetColors() As ColorEntityCollection
        Dim genericUser As UserEntity = UserEntity.CurrentUser
        ' Connects with the current user's name and password, so a user must be logged in.
        Dim genericDB As GenericDBManager = GenericDBManager.CreateDBManager(genericUser.Name, genericUser.Password)
        genericDB.CreateCommand("stp_ColorsType_LoadById")

        Dim ds As CommonDataSet = genericDB.ExecuteDataSet()
        Dim groupId As String = genericDB.RetrieveGroupGuids(0)
        ' The collection gets no update procedure or parameter names and no parent entity; the
        ' group id ties it to collection-change messages.
        Return New ColorEntityCollection(Nothing, ds, Nothing, Nothing, Nothing, Nothing, Nothing, groupId)
    End Function

    Private Shared _ColorsTable As Hashtable
    Private Shared ReadOnly Property ColorsTable() As Hashtable
        Get
            ' _ColorsTable is assigned before InitializeColors runs. InitializeColors reads
            ' ColorsTable itself, so it gets this table instead of re-entering the load.
            If _ColorsTable Is Nothing Then
                _ColorsTable = New Hashtable
                InitializeColors()
            End If
            Return _ColorsTable
        End Get
    End Property

    Public Shared Function CreateFromArgb(ByVal argb As Integer) As ColorEntity
        Dim color As ColorEntity = Nothing

        Dim table As Hashtable = ColorsTable
        ' Only the id is cached; each call returns a new ColorEntity built from it, or Nothing
        ' when no stored color has this exact argb.
        If table.Contains(argb) Then
            Dim colorId As Integer = AsInteger(table.Item(argb), 0)
            color = New ColorEntity(colorId)
        End If

        Return color
    End Function

    Private Shared Sub InitializeColors()
        Dim colors As ColorEntityCollection = GetColors()
        Dim table As Hashtable = ColorsTable
        Dim argb As Integer
        Dim color As ColorEntity
        '------------------------------------------------------
        For Each color In colors
            argb = color.Argb
            ' When two stored colors share an argb, the one enumerated later overwrites the
            ' earlier id.
            If table.Contains(argb) Then
                table.Item(argb) = color.Id
            Else
                table.Add(color.Argb, color.Id)
            End If
        Next color

    End Sub
End Class 'ColorEntity

' -------------------------------------------------------------------------
