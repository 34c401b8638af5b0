' Matches ARGB colour values against the palette of a Janus UIColorPicker. A shared table keyed by
' each entry's ToArgb value is filled once, on first use, by creating a picker and reading its
' ColorEntries. Setting Argb, setting Color and the argb constructor all go through CreateFromRGB,
' which looks the value up in this table. The shared GetKnownColor uses the same table.
Imports System.ComponentModel
Imports Janus.Windows.EditControls

Public Class ColorManager
    Inherits GenericManager

#Region " Private member "

    Private _Color As System.Drawing.Color
    Private _ColorName As String

    ''' <summary>
    ''' Stays Nothing until KnownColorsTable is first read; after that it is shared by all
    ''' instances.
    ''' </summary>
    Private Shared _KnownColorsTable As Hashtable

#End Region

#Region " Public property "

    Public Property Argb() As Integer
        Get
            Return _Color.ToArgb()
        End Get
        Set(ByVal value As Integer)
            Me.CreateFromRGB(value)
        End Set
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return _ColorName
        End Get
    End Property

    Public Property Color() As System.Drawing.Color
        Get
            Return _Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            _Color = value
            ' _Color is assigned first, so the property holds the given colour even when no
            ' palette entry matches; a match then replaces it with the entry's colour.
            Me.CreateFromRGB(value.ToArgb)
        End Set
    End Property

#End Region

#Region " Public method "

    Public Sub New()
    End Sub

    Public Sub New(ByVal argb As Integer)
        Me.New()
        Me.CreateFromRGB(argb)
    End Sub

#End Region

#Region " Private method "

    Private Sub CreateFromRGB(ByVal argb As Integer)
        ' A value not in the palette leaves both the colour and the name as they were.
        If (ColorManager.KnownColorsTable.Contains(argb)) Then
            _Color = DirectCast(ColorManager.KnownColorsTable(argb), UIColorEntry).Color
            ' System known colours take their framework name; other palette colours take the
            ' entry's ColorName.
            If (_Color.IsKnownColor) Then
                _ColorName = _Color.Name
            Else
                _ColorName = DirectCast(ColorManager.KnownColorsTable(argb), UIColorEntry).ColorName
            End If
        End If
    End Sub

    Private Shared ReadOnly Property KnownColorsTable() As Hashtable
        Get
            If ColorManager._KnownColorsTable Is Nothing Then
                ColorManager._KnownColorsTable = New Hashtable()
                ColorManager.InitializeKnownColors()
            End If
            Return ColorManager._KnownColorsTable
        End Get
    End Property

    Private Shared Sub InitializeKnownColors()

        'Adds UIColorPicker colors to color manager
        Dim picker As UIColorPicker = New UIColorPicker()
        Dim colorEntries As UIColorEntryCollection = picker.ColorEntries
        Dim colorEntry As UIColorEntry
        For Each colorEntry In colorEntries

            ' Hashtable.Add throws on a duplicate key, so palette entries must have distinct ARGB
            ' values.
            ColorManager._KnownColorsTable.Add(colorEntry.Color.ToArgb, colorEntry)

        Next

    End Sub

#End Region

#Region " Scor "

    ''' <summary>
    ''' Matches by ARGB value alone, so a named colour and an unnamed colour with the same ARGB
    ''' value find the same entry; returns Nothing when the value is not in the palette.
    ''' </summary>
    Public Shared Function GetKnownColor(ByVal argbColor As System.Drawing.Color) As Janus.Windows.EditControls.UIColorEntry
        Dim colorArgb As Integer = argbColor.ToArgb()
        Dim entry As Janus.Windows.EditControls.UIColorEntry = Nothing
        If (ColorManager.KnownColorsTable.Contains(colorArgb)) Then
            entry = DirectCast(ColorManager.KnownColorsTable(colorArgb), UIColorEntry)
        End If
        Return entry
    End Function

#End Region

End Class
