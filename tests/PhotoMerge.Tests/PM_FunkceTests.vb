Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports PhotoMerge
Imports PhotoMerge.EXIFeditor
Imports Xunit
Imports S = PhotoMerge.My.MySettings

Public Class PM_FunkceTests

    <Fact>
    Public Sub MsgRead_SwitchesLanguage_AndUnknownNumberGivesEmptyText()
        ' The caller's culture is saved so the Finally block can restore it.
        Dim puvodni As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            funkce.MsgRead("cs")
            Dim cesky As String = funkce.Msg(72)
            funkce.MsgRead("en")
            Assert.Equal("The folder does not exist", funkce.Msg(72))
            Assert.NotEqual(cesky, funkce.Msg(72))
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("es")
            ' With an empty language and a Spanish UI culture, the catalog must give neither the
            ' Czech nor the English text.
            funkce.MsgRead("")
            Assert.NotEqual(cesky, funkce.Msg.Item(72))
            Assert.NotEqual("The folder does not exist", funkce.Msg.Item(72))
            ' A message number missing from the catalog gives an empty string instead of throwing.
            Assert.Equal("", funkce.Msg(9999))
        Finally
            Thread.CurrentThread.CurrentUICulture = puvodni
            funkce.MsgRead("en")
        End Try
    End Sub

    <Fact>
    Public Sub GetCustomizedTagName_TakesTheUsersNameOrTheDefault()
        ' Two records with a trailing "|", in the form EXIFmoznosti writes.
        S.Default.CustomEXIFNames = "306;Shot|37510;Popis|"
        Try
            Assert.Equal("Shot", funkce.GetCustomizedTagName(306, "DateTime"))
            Assert.Equal("Popis", funkce.GetCustomizedTagName(37510, ""))
            ' Tag 271 has no record, so the caller's default "Make" is returned unchanged.
            Assert.Equal("Make", funkce.GetCustomizedTagName(271, "Make"))
            Assert.Equal("", funkce.GetCustomizedTagName(30, ""))
        Finally
            S.Default.CustomEXIFNames = ""
        End Try
    End Sub

    <Fact>
    Public Sub MetadataLite_ReadsGpsAndCommentThroughTheImagingStandIn()
        ' Metadata_lite reads EXIF by path and exposes rows through keys such as
        ' "Photo.UserComment".
        Dim md As New Metadata_lite(Data("exif_mm.jpg"))
        md.ReadAllMetadata()
        Assert.True(Metadata_lite.ContainsGPS(md.Metadata))
        Dim gps As Metadata_lite.GPS = Metadata_lite.GPSinfo(md.Metadata)
        ' Coordinates are compared as decimal degrees to four places, with the hemisphere held
        ' separately in GPSLatitudeRef.
        Assert.Equal(50.0918, gps.GPSLatitude, 4)
        Assert.Equal(14.4, gps.GPSLongitude, 4)
        Assert.Equal("N", gps.GPSLatitudeRef)
        Assert.Equal("Hello caption", Metadata_lite.GetStringValue(CType(md.Metadata("Photo.UserComment"), Metadata_lite.MD_row)))
        Assert.Equal(250, gps.GPSAltitude, 4)
        Assert.Equal("TestCam", md.EXIFMake)
        Assert.Equal("Test Model", md.EXIFModel)

        ' A 4 x 3 TIFF checks that image dimensions are read as Decimal for a non-JPEG file too.
        Dim tif As New Metadata_lite(Data("tiny.tif"))
        tif.ReadAllMetadata()
        Assert.Equal(4D, tif.ImageWidth)
        Assert.Equal(3D, tif.ImageHeight)
    End Sub

End Class
