Imports System.Reflection
Imports VeldeTec.VeldeTec
Imports Xunit

Public Class VeldeTecTests

    ' The designer of the Orientation tool skins its context menu items with these values.
    <Fact>
    Public Sub SkinnedMenuItem_MeasuresAndDraws_WithDesignerEnumValues()
        Dim skinner As New MiriMexSkinner(New System.ComponentModel.Container)
        Dim menu As New ContextMenu
        Dim item As New MenuItem("Rotate")
        menu.MenuItems.Add(item)
        skinner.SetBackColorStyle(item, Globals.BackColorStyles.SolidColor)
        skinner.SetBackColor(item, Color.White)
        skinner.SetHiLiteColor(item, Color.Orange)
        skinner.SetMenuBarItemFillStyle(item, Globals.MenuBarItemFillStyles.UseBarColor)
        skinner.SetMenuIconStyle(item, Globals.IconStyle.SelectColorImage)
        skinner.SetMenuStyle(item, Globals.MenuStyles.Image)
        skinner.SetMenuFont(item, New Font("Tahoma", 11.0!, FontStyle.Regular, GraphicsUnit.World))
        Assert.True(item.OwnerDraw)

        Using bmp As New Bitmap(200, 40), g As Graphics = Graphics.FromImage(bmp)
            Dim measure As New MeasureItemEventArgs(g, 0)
            Raise(item, "OnMeasureItem", measure)
            Assert.True(measure.ItemHeight > 0 AndAlso measure.ItemWidth > 0)
            Raise(item, "OnDrawItem", New DrawItemEventArgs(g, SystemFonts.MenuFont, New Rectangle(0, 0, 200, measure.ItemHeight), 0, DrawItemState.Selected))
            ' A selected Custom item is filled with its highlight colour.
            Assert.Equal(Color.Orange.ToArgb, bmp.GetPixel(150, 2).ToArgb)
        End Using
    End Sub

    Private Shared Sub Raise(ByVal item As MenuItem, ByVal method As String, ByVal e As EventArgs)
        GetType(MenuItem).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, New Object() {e})
    End Sub

End Class
