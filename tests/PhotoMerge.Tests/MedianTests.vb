Imports System.Drawing.Imaging
Imports Traitimage.Bitmaps.Traitements
Imports Xunit

Public Class MedianTests

    ' Black 8x8 picture with white rows 3 and 6: the inner one-pixel line is removed; the last row
    ' is mirrored across itself (its frame row repeats row 6), so the filter turns it white.
    <Fact>
    Public Sub Median_RemovesThinLine_AndMirrorsBottomEdgeExcludingLastRow()
        Dim bmp As New Bitmap(8, 8, PixelFormat.Format24bppRgb)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)
        End Using
        For x As Integer = 0 To 7
            bmp.SetPixel(x, 3, Color.White)
            bmp.SetPixel(x, 6, Color.White)
        Next

        FormatImage24.Median(bmp, 1)

        Assert.Equal(Color.Black.ToArgb, bmp.GetPixel(4, 3).ToArgb)
        Assert.Equal(Color.Black.ToArgb, bmp.GetPixel(4, 6).ToArgb)
        Assert.Equal(Color.White.ToArgb, bmp.GetPixel(4, 7).ToArgb)
    End Sub

End Class
