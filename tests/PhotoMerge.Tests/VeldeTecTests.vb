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

    ' An item draws the icon of the image list it was given, also when its skinner has no list
    ' and when another form's skinner has one.
    <Fact>
    Public Sub SkinnedMenuItem_DrawsTheIconOfItsOwnImageList()
        Dim skinner As New MiriMexSkinner(New System.ComponentModel.Container)
        Dim item As MenuItem = IkonaPolozka(skinner)
        Assert.Equal(Color.Red.ToArgb, CType(MiriMexSkinner.GetMenuItemPicture(item), Bitmap).GetPixel(8, 8).ToArgb)
        Assert.Equal(Color.Red.ToArgb, Kresli(item, DrawItemState.None).GetPixel(11, 11).ToArgb)

        Dim jiny As New MiriMexSkinner(New System.ComponentModel.Container)
        jiny.ImageList = Seznam(Color.Blue)
        item = IkonaPolozka(New MiriMexSkinner(New System.ComponentModel.Container))
        Assert.Equal(Color.Red.ToArgb, Kresli(item, DrawItemState.None).GetPixel(11, 11).ToArgb)
    End Sub

    ' A disabled item on a menu bar gets the bar colour behind it, not what was there before.
    <Fact>
    Public Sub DisabledMenuBarItem_IsPaintedWithTheBarColour()
        Dim skinner As New MiriMexSkinner(New System.ComponentModel.Container)
        Dim item As New MenuItem("File")
        Dim bar As New MainMenu(New MenuItem() {item})
        skinner.SetBarColor(item, Color.LightSeaGreen)
        Assert.Equal(Color.LightSeaGreen.ToArgb, Kresli(item, DrawItemState.Disabled).GetPixel(150, 2).ToArgb)
    End Sub

    Private Shared Function IkonaPolozka(ByVal skinner As MiriMexSkinner) As MenuItem
        Dim item As New MenuItem("Rotate")
        Dim menu As New ContextMenu(New MenuItem() {item})
        skinner.SetMenuItemImageList(item, Seznam(Color.Red))
        skinner.SetImageIndex(item, 0)
        Return item
    End Function

    ' A 16x16 icon with a transparent edge around a square of the colour.
    Private Shared Function Seznam(ByVal barva As Color) As ImageList
        Dim ikona As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(ikona), b As New SolidBrush(barva)
            g.FillRectangle(b, 4, 4, 8, 8)
        End Using
        Dim ikony As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        ikony.Images.Add(ikona)
        Return ikony
    End Function

    Private Shared Function Kresli(ByVal item As MenuItem, ByVal stav As DrawItemState) As Bitmap
        Dim bmp As New Bitmap(200, 24)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Magenta)
            Raise(item, "OnDrawItem", New DrawItemEventArgs(g, SystemFonts.MenuFont, New Rectangle(0, 0, 200, 24), 0, stav))
        End Using
        Return bmp
    End Function

    Private Shared Sub Raise(ByVal item As MenuItem, ByVal method As String, ByVal e As EventArgs)
        GetType(MenuItem).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, New Object() {e})
    End Sub

End Class
