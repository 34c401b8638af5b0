' Creates a blank bitmap of a given size and draws a string onto it in 24-point italic Arial
' Black.
Option Explicit On 

Imports System.Drawing
Imports System.Drawing.Printing
Public Class PrintEngine

    Public Function CreateBitmap(ByVal maxWidth As Integer, ByVal maxHeight As Integer) As Bitmap
        Return New Bitmap(maxWidth, maxHeight)
    End Function

    Public Sub WriteBitmap(ByRef b As Bitmap, ByVal Data As String)
        Dim drfmt As New StringFormat
        Dim g As Graphics
        drfmt.Alignment = StringAlignment.Center

        g = Graphics.FromImage(b)
        Dim fnt As New Font("arial black", 24, FontStyle.Italic)
        ' With centre alignment, x 203 is the horizontal centre of the text and y 53 is its top.
        g.DrawString(Data, fnt, Brushes.Black, 203, 53, drfmt)
        fnt.Dispose()
        drfmt.Dispose()
        g.Dispose()
    End Sub

End Class
