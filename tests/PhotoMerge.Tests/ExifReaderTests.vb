Imports System.IO
Imports Xunit
Imports ER = ExifReader.ExifReader

Public Class ExifReaderTests

    Private Shared Function Soubor(ByVal nazev As String) As String
        ' Test photos are read from a "data" folder next to the test assembly.
        Return Path.Combine(Path.GetDirectoryName(GetType(ExifReaderTests).Assembly.Location), "data", nazev)
    End Function

    ''' <summary>
    ''' The same assertions run against a big-endian and a little-endian file, so both byte orders
    ''' must decode to identical text.
    ''' </summary>
    <Theory>
    <InlineData("exif_mm.jpg")>
    <InlineData("exif_ii.jpg")>
    Public Sub EXIFread_GivesTheSameValuesForBothByteOrders(ByVal nazev As String)
        Using img As Image = Image.FromFile(Soubor(nazev))
            ' DateTime (306) with a format string comes back reformatted. DateTimeOriginal (36867)
            ' with an empty format keeps the raw EXIF text.
            Assert.Equal("1.5.2019 14:30:00", ER.EXIFread(img, 306, "d.M.yyyy HH:mm:ss"))
            Assert.Equal("2019:05:02 08:15:30", ER.EXIFread(img, 36867, ""))
            ' The FNumber rational is returned as numerator/denominator, unreduced.
            Assert.Equal("14/5", ER.EXIFread(img, 33437, ""))
            Dim al As New ArrayList From {ER.PropertyTagId.Orientation, ER.PropertyTagId.UserComment, 40962}
            Dim res As ArrayList = ER.EXIFread(img, al, "")
            ' The list overload returns one entry per requested id, in order. The missing
            ' PixelXDimension (40962) gives "" rather than being dropped, so the positions stay
            ' aligned.
            Assert.Equal(New Object() {"6", "Hello caption", ""}, res.ToArray)
            Assert.Equal(6, CInt(res(0)))
        End Using
    End Sub

    <Fact>
    Public Sub EXIFread_PhotoWithoutExifGivesEmptyText()
        Using img As Image = Image.FromFile(Soubor("noexif.jpg"))
            ' A missing tag gives "" even when a date format is supplied.
            Assert.Equal("", ER.EXIFread(img, 36868, "d.M.yyyy"))
            Assert.False(New ER(img).IsPropertyDefined(ER.PropertyTagId.ExifVer))
        End Using
    End Sub

    <Fact>
    Public Sub IdToName_TakesTranslationFromCsvAndFallsBackToEnglish()
        Assert.Equal("Datum a čas pořízení", ER.IdToName(36867, ER.GetEXIFnames("cs"), False))
        ' An unknown language code falls back to the English names, and an unknown id maps to "".
        Assert.Equal("F-number", ER.IdToName(33437, ER.GetEXIFnames("xx"), False))
        Assert.Equal("", ER.IdToName(65000, ER.GetEXIFnames("en"), False))
    End Sub

    <Fact>
    Public Sub EXIFwrite_SwallowsRefusalAndWritesIntoLoadedPhoto()
        Using bm As New Bitmap(8, 8)
            ' Writing into a fresh bitmap without EXIF must not throw.
            ER.EXIFwrite(bm, 40962, bm.Width)
        End Using
        Using img As Image = Image.FromFile(Soubor("exif_ii.jpg"))
            ER.EXIFwrite(img, ER.PropertyTagId.UserComment, "Nový popis")
            Assert.Equal("Nový popis", ER.EXIFread(img, ER.PropertyTagId.UserComment, ""))
            img.RotateFlip(RotateFlipType.Rotate90FlipNone)
            ' Rotating makes the image portrait, so the rebuilt thumbnail in tag 0x501B must come
            ' out 120 x 160 instead of landscape.
            Call New ER().UpdateThumbnailImage(img)
            Using ms As New MemoryStream(img.GetPropertyItem(&H501B).Value), nahled As Image = Image.FromStream(ms)
                Assert.Equal(New Size(120, 160), nahled.Size)
            End Using
        End Using
    End Sub
End Class
