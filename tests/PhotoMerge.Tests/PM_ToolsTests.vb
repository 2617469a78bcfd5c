Imports System.Data
Imports System.IO
Imports System.Reflection
Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

''' <summary>
''' Tests the Orientace tool, the export dialog, the EXIF options dialog and the tag-name file
''' dialogs by setting their controls and calling their private methods through Volej and Pole. Each
''' tool gets its folder through Tag, so tests copy photos into a fresh temp folder with SlozkaFotek
''' and set Tag before calling the loader. Exportuj fills ExportOptions with two checked tags, picks
''' CSV or HTM and, if asked, the one-column gallery, then returns the text of the file it wrote.
''' The custom tag names setting and the new language file are restored or deleted in Finally.
''' </summary>
Public Class PM_ToolsTests

    <Fact>
    Public Sub Orientace_ThumbnailCell_CentresLandscapeAndPortraitInTheSquare()
        Using o As New Orientace, siroka As New Bitmap(400, 300), vysoka As New Bitmap(300, 400)
            Graphics.FromImage(siroka).Clear(Color.Red)
            Graphics.FromImage(vysoka).Clear(Color.Red)
            ' VlozeniNahledu turns any photo into a 96 by 96 thumbnail cell.
            Dim bunka As Bitmap = CType(Volej(o, "VlozeniNahledu", siroka), Bitmap)
            Assert.Equal(New Size(96, 96), bunka.Size)
            ' For the 4:3 landscape image, x 48 is white at y 8 and red at y 16, so the image is
            ' centred vertically with white above it.
            Assert.Equal(Color.White.ToArgb, bunka.GetPixel(48, 8).ToArgb)
            Assert.Equal(Color.Red.ToArgb, bunka.GetPixel(48, 16).ToArgb)
            ' The bottom-right corner is gray, so the cell's edge is drawn over the white.
            Assert.Equal(Color.Gray.ToArgb, bunka.GetPixel(95, 95).ToArgb)
            bunka = CType(Volej(o, "VlozeniNahledu", vysoka), Bitmap)
            ' The portrait image is checked the same way across x, with white at x 8 and red at x
            ' 16.
            Assert.Equal(Color.White.ToArgb, bunka.GetPixel(8, 48).ToArgb)
            Assert.Equal(Color.Red.ToArgb, bunka.GetPixel(16, 48).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub Orientace_ListsPhotosWithCaptions_AndTheSelectedPhotoShowsItsExif()
        Dim slozka As String = SlozkaFotek("exif_mm.jpg", "exif_ii.jpg")
        Using o As New Orientace
            ' The tool takes its folder from Tag, so Tag has to be set before NacteniNahledu runs.
            o.Tag = slozka
            Volej(o, "NacteniNahledu")
            Assert.Equal(2, o.ListView1.Items.Count)
            Assert.Equal(2, o.ImageList1.Images.Count)
            ' The second item's caption is the photo's own comment text.
            Assert.Equal("Hello caption", o.ListView1.Items(1).Text)
            ' ImageIndex 1 ties the second item to its own thumbnail in the image list.
            Assert.Equal(1, o.ListView1.Items(1).ImageIndex)

            o.Show()
            ' Selecting an item puts its file name in Label2 and fills lv_exif with one row per
            ' entry of the private EXIFdata list.
            o.ListView1.Items(1).Selected = True
            Assert.Equal(Path.GetFileName(o.ListView1.Items(1).SubItems(1).Text), o.Label2.Text)
            Assert.Equal(CType(Pole(o, "EXIFdata"), ArrayList).Count, o.lv_exif.Items.Count)
            ' 37510 is the EXIF UserComment tag, and its value column must hold the same text as
            ' the list caption.
            Dim komentar As ListViewItem = o.lv_exif.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "37510")
            Assert.Equal("Hello caption", komentar.SubItems(2).Text)
        End Using
    End Sub

    ' "right" turns the photo clockwise, anything else counter-clockwise; the left half of halves.jpg is red.
    <Fact>
    Public Sub Orientace_RotatesTheCheckedPhoto_RightClockwiseLeftCounterClockwise()
        Dim slozka As String = SlozkaFotek("halves.jpg")
        ' A second copy gives each direction an unrotated file of its own.
        File.Copy(Path.Combine(slozka, "halves.jpg"), Path.Combine(slozka, "halves2.jpg"))
        Using o As New Orientace
            o.Tag = slozka
            Volej(o, "NacteniNahledu")
            For Each smer As String In {"right", "left"}
                ' The first item is turned right and the second left.
                Dim lvi As ListViewItem = o.ListView1.Items(If(smer = "right", 0, 1))
                lvi.Checked = True
                Volej(o, "Rotuj", smer)
                ' Rotating clears the check marks, so the next pass rotates only its own item.
                Assert.Empty(o.ListView1.CheckedItems)
                ' The second subitem holds the photo's full path.
                Using b As New Bitmap(lvi.SubItems(1).Text)
                    Assert.Equal(New Size(48, 64), b.Size)
                    ' Pixel (24,8) is near the top centre: clockwise brings the red left half to
                    ' the top, counter-clockwise brings the blue right half.
                    Dim nahore As Color = b.GetPixel(24, 8)
                    Assert.True(If(smer = "right", nahore.R > 200 AndAlso nahore.B < 60, nahore.B > 200 AndAlso nahore.R < 60))
                End Using
            Next
        End Using
    End Sub

    ' zlynahled.jpg is noexif.jpg with an EXIF block whose embedded thumbnail (IFD1) is damaged.
    <Fact>
    Public Sub Orientace_ReloadAfterStop_ListsAll_WithPixelSizes_AndADamagedThumbnailLeftBlank()
        Dim slozka As String = SlozkaFotek("halves.jpg", "noexif.jpg")
        Dim app1 As Byte() = {&HFF, &HE1, 0, 68, 69, 120, 105, 102, 0, 0, 77, 77, 0, 42, 0, 0, 0, 8,
            0, 1, 1, 18, 0, 3, 0, 0, 0, 1, 0, 1, 0, 0, 0, 0, 0, 26,
            0, 2, 2, 1, 0, 4, 0, 0, 0, 1, 0, 0, 0, 56, 2, 2, 0, 4, 0, 0, 0, 1, 0, 0, 0, 4, 0, 0, 0, 0, &HFF, &HD8, 0, 0}
        Dim foto As Byte() = File.ReadAllBytes(Data("noexif.jpg"))
        ' The EXIF segment bytes are placed after the file's first two bytes, and the rest of
        ' noexif.jpg follows them unchanged.
        File.WriteAllBytes(Path.Combine(slozka, "zlynahled.jpg"), foto.Take(2).Concat(app1).Concat(foto.Skip(2)).ToArray)
        Using o As New Orientace
            o.Tag = slozka
            Volej(o, "NacteniNahledu")
            ' The stop button is found by its Tag, and the reload after it must still list all
            ' three photos.
            Dim zastavit As ToolBarButton = o.ToolBar1.Buttons.Cast(Of ToolBarButton).First(Function(b) CStr(b.Tag) = "stop")
            Volej(o, "ToolBar1_ButtonClick", o.ToolBar1, New ToolBarButtonClickEventArgs(zastavit))
            Volej(o, "NacteniNahledu")
            Assert.Equal(3, o.ListView1.Items.Count)

            Dim zly As ListViewItem = o.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text.EndsWith("zlynahled.jpg"))
            ' The thumbnail cell of the photo with the damaged thumbnail stays white at its
            ' centre.
            Assert.Equal(Color.White.ToArgb, CType(o.ImageList1.Images(zly.Index), Bitmap).GetPixel(48, 48).ToArgb)
            o.Show()
            Dim pulky As ListViewItem = o.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text.EndsWith("halves.jpg"))
            ' The mouse is placed at the centre of the halves.jpg item, so the tooltip shows that
            ' photo's details.
            Dim stred As Point = New Point(pulky.Bounds.X + pulky.Bounds.Width \ 2, pulky.Bounds.Y + pulky.Bounds.Height \ 2)
            Volej(o, "ListView1_MouseMove", o.ListView1, New MouseEventArgs(MouseButtons.None, 0, stred.X, stred.Y, 0))
            ' halves.jpg is 64 by 48 pixels, and the tooltip must show that size.
            Assert.Contains(" 64x48 ", o.ToolTip1.GetToolTip(o.ListView1))
        End Using
    End Sub

    Private Shared Function Exportuj(ByVal slozka As String, ByVal typ As String, Optional ByVal galerie As Boolean = False) As String
        ' English messages are loaded before the dialog is built.
        funkce.MsgRead("en")
        Using dlg As New ExportOptions
            dlg.Tag = slozka
            Volej(dlg, "ExportOptions_Load", Nothing, EventArgs.Empty)
            ' Each entry is "name|EXIF id": 306 is DateTime and 33434 is ExposureTime, both added
            ' checked.
            For Each tag As String In {"DateTime|306", "ExposureTime|33434"}
                Dim li As ListViewItem = dlg.ListView1.Items.Add(tag.Split("|"c)(0))
                li.SubItems.Add(tag.Split("|"c)(1))
                li.Checked = True
            Next
            dlg.RadioButton2.Checked = True
            ' RadioButton7 selects CSV, and any other type uses RadioButton8.
            If typ = "CSV" Then dlg.RadioButton7.Checked = True Else dlg.RadioButton8.Checked = True
            If galerie Then
                Dim pole As FieldInfo = GetType(ExportOptions).GetField("HTMo", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim htm As ExportOptions.HTMexport = CType(pole.GetValue(dlg), ExportOptions.HTMexport)
                htm.Styl = ExportOptions.StylyHTM.Galerie
                htm.Sloupcu = 1
                ' The changed style and column count are written back to the private field with
                ' SetValue, so Export reads them.
                pole.SetValue(dlg, htm)
            End If
            Volej(dlg, "Export", typ)
        End Using
        ' Export writes export.csv or export.htm into the photo folder.
        Return File.ReadAllText(Path.Combine(slozka, "export." & typ.ToLower))
    End Function

    <Fact>
    Public Sub ExportOptions_Csv_WritesOneLinePerPhotoWithTheCheckedTags()
        Dim slozka As String = SlozkaFotek("exif_mm.jpg", "exif_ii.jpg")
        ' Splitting on CRLF or LF works for either line ending, and TrimEnd drops the final break.
        Dim radky() As String = Exportuj(slozka, "CSV").TrimEnd.Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Equal(6, radky.Length)
        ' Six lines are expected, with the fourth left empty.
        Assert.Equal("", radky(3))
        For Each foto As String In Directory.GetFiles(slozka, "*.jpg")
            ' Each photo line is the full path, then the date and the exposure, all joined by
            ' semicolons.
            Assert.Contains(foto & ";2019:05:01 14:30:00;1/125", radky)
        Next
    End Sub

    <Fact>
    Public Sub ExportOptions_Htm_ListsTagsBesideThumbnails_AndTheGalleryBreaksRows()
        Dim slozka As String = SlozkaFotek("exif_mm.jpg", "exif_ii.jpg")
        Dim htm As String = Exportuj(slozka, "HTM")
        ' Thumbnails go into the _nahledy subfolder with a _tn suffix, at 150 by 100 pixels.
        Using nahled As New Bitmap(Path.Combine(slozka, "_nahledy", "exif_mm_tn.jpg"))
            Assert.Equal(New Size(150, 100), nahled.Size)
        End Using
        Dim velikost As Long = New FileInfo(Path.Combine(slozka, "exif_mm.jpg")).Length
        ' The ALT text gives the size in KB rounded by CInt, which rounds halves to even: 2560
        ' bytes give 2.5, and so 2 KB.
        Assert.Contains("<IMG SRC='./_nahledy/exif_mm_tn.jpg' width='150' height='100' BORDER='0' ALT='" & CInt(velikost / 1024) & " KB'></A><br />exif_mm.jpg</td>", htm)
        ' Two rowspan='2' cells, one for each photo, hold the thumbnails beside their tag rows.
        Assert.Equal(2, htm.Split({"rowspan='2'"}, StringSplitOptions.None).Length - 1)
        Assert.Contains(">ExposureTime: </td>", htm)
        Assert.Contains(" >2019:05:01 14:30:00</td>", htm)

        htm = Exportuj(slozka, "HTM", True)
        Assert.DoesNotContain("rowspan", htm)
        Assert.DoesNotContain("ExposureTime", htm)
        ' The one-column gallery breaks a row twice for two photos and lists no tags.
        Assert.Equal(2, htm.Split({"</tr><tr>"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub ExportOptions_AllTagsOfAFolderWithoutPhotos_WritesTheHeaderOnly()
        funkce.MsgRead("en")
        Dim slozka As String = SlozkaFotek()
        Using dlg As New ExportOptions
            dlg.Tag = slozka
            Volej(dlg, "ExportOptions_Load", Nothing, EventArgs.Empty)
            dlg.RadioButton7.Checked = True
            Volej(dlg, "Export", "CSV")
        End Using
        ' With no photos and no tags added, only the four header lines are written.
        Assert.Equal(4, File.ReadAllLines(Path.Combine(slozka, "export.csv")).Length)
    End Sub

    <Fact>
    Public Sub ExifMoznosti_DefaultTagsAreSelected_AndCustomNamesAreSavedAndReadBack()
        Dim puvodni As String = S.Default.CustomEXIFNames
        Try
            ' Entries take the form "id;name|", so the preset already names tag 305.
            S.Default.CustomEXIFNames = "305;Program|"
            Using dlg As New EXIFmoznosti
                Volej(dlg, "LoadEXIFdata", Data("exif_mm.jpg"))
                dlg.CheckBox2.Checked = True
                Dim vybrane() As Integer = dlg.VybraneZaznamy.Select(Function(r) r.ExifID).OrderBy(Function(i) i).ToArray
                ' Ticking CheckBox2 must select exactly these five default tags.
                Assert.Equal(New Integer() {271, 272, 306, 33434, 33437}, vybrane)
                Dim tabulka As dbfoto.exifdataDataTable = CType(Pole(dlg, "dt"), dbfoto.exifdataDataTable)
                CType(tabulka.Select("ExifID = 306")(0), dbfoto.exifdataRow).ExifCustomName = "Shot"
                ' The OK button saves the custom names and closes with DialogResult.OK.
                Volej(dlg, "GlassButton1_Click", Nothing, EventArgs.Empty)
                Assert.Equal(DialogResult.OK, dlg.DialogResult)
            End Using
            ' The new name for 306 is appended after the existing entry for 305.
            Assert.Equal("305;Program|306;Shot|", S.Default.CustomEXIFNames)

            Using dlg As New EXIFmoznosti
                Volej(dlg, "LoadEXIFdata", Data("exif_ii.jpg"))
                Dim tabulka As dbfoto.exifdataDataTable = CType(Pole(dlg, "dt"), dbfoto.exifdataDataTable)
                ' A second photo picks up the saved name for 306, while 271 has none.
                Assert.Equal("Shot", CType(tabulka.Select("ExifID = 306")(0), dbfoto.exifdataRow).ExifCustomName)
                Assert.Equal("", CType(tabulka.Select("ExifID = 271")(0), dbfoto.exifdataRow).ExifCustomName)
                Volej(dlg, "LoadEXIFdata", Data("halves.jpg"))
                ' Loading into the same table replaces its rows: 271 appears once and 306 is gone
                ' for halves.jpg.
                Assert.Single(tabulka.Select("ExifID = 271"))
                Assert.Empty(tabulka.Select("ExifID = 306"))
            End Using
        Finally
            S.Default.CustomEXIFNames = puvodni
            ' Saving persists the restored value, since the dialog's OK already saved the changed
            ' one.
            S.Default.Save()
        End Try
    End Sub

    <Fact>
    Public Sub ExifMoznosti_DateFormat_ComesFromThePresetOrTheCustomText()
        Using dlg As New EXIFmoznosti
            dlg.RadioButton3.Checked = True
            ' The RadioButton3 preset gives a time-only format.
            Assert.Equal("HH:mm:ss", dlg.FormatDatumu)
            dlg.RadioButton5.Checked = True
            dlg.TextBox2.Text = "yyyy-MM-dd"
            ' RadioButton5 takes the format from TextBox2.
            Assert.Equal("yyyy-MM-dd", dlg.FormatDatumu)

            dlg.FormatDatumu = "d.M.yyyy"
            Volej(dlg, "EXIFmoznosti_Activated", Nothing, EventArgs.Empty)
            ' On activation, a stored format that matches a preset selects that preset's button.
            Assert.True(dlg.RadioButton2.Checked)
            dlg.FormatDatumu = "yy"
            Volej(dlg, "EXIFmoznosti_Activated", Nothing, EventArgs.Empty)
            ' A format matching no preset selects the custom button and is copied into TextBox2.
            Assert.True(dlg.RadioButton5.Checked)
            Assert.Equal("yy", dlg.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TagNameFiles_NewLanguageIsCopied_EditedTranslationIsSavedAndReadBack()
        ' The tag-name files lie beside the program's assembly, where the new zz file is created.
        Dim adresar As String = Path.GetDirectoryName(GetType(EditEXIFNames).Assembly.Location)
        Dim novy As String = Path.Combine(adresar, "EXIFnames_zz.csv")
        Try
            Using dlg As New CreateNewEXIFlist
                dlg.SouborMaska = "EXIFnames_??.csv"
                ' zz is the new language and en is the one it is copied from.
                dlg.FlatComboBox1.Items.Add(New EditEXIFNames.LangInfo("zz"))
                dlg.FlatComboBox2.Items.Add(New EditEXIFNames.LangInfo("en"))
                dlg.FlatComboBox1.SelectedIndex = 0
                dlg.FlatComboBox2.SelectedIndex = 0
                Volej(dlg, "FsButton1_Click", Nothing, EventArgs.Empty)
            End Using
            Dim anglicky() As String = File.ReadAllLines(Path.Combine(adresar, "EXIFnames_en.csv"))
            ' The new file is a line-for-line copy of the English one.
            Assert.Equal(anglicky, File.ReadAllLines(novy))

            Using dlg As New EditEXIFNames
                Volej(dlg, "EditEXIFNames_Load", Nothing, EventArgs.Empty)
                dlg.FlatComboBox1.SelectedItem = dlg.FlatComboBox1.Items.Cast(Of EditEXIFNames.LangInfo).First(Function(l) l.TwoLetter = "zz")
                Dim tabulka As DataTable = CType(Pole(dlg, "ds"), DataSet).Tables(0)
                Assert.Equal(anglicky.Length, tabulka.Rows.Count)
                ' Column 2 of the row for tag 271 holds the translation.
                tabulka.Select("Tag = 271")(0)(2) = "Výrobce"
                Volej(dlg, "FsButton1_Click", Nothing, EventArgs.Empty)
            End Using
            Dim ulozeny() As String = File.ReadAllLines(novy)
            Assert.Equal(anglicky.Length, ulozeny.Length)
            ' Lines are saved as tag;name;translation, and the line count stays the same.
            Assert.Contains("271;Make;Výrobce", ulozeny)
            Assert.Contains(anglicky(0), ulozeny)
        Finally
            ' The zz file is removed even when an assert fails, so it does not show up as a
            ' language in later runs.
            File.Delete(novy)
        End Try
    End Sub

End Class
