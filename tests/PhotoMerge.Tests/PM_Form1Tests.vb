Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

Public Class PM_Form1Tests

    <Fact>
    Public Sub Form1_Opens_AndLanguageItemsSwitchTheWindow()
        Using f As Form1 = OtevriForm1()
            ' ComboBox1 holds eight entries, as many as the Profily values 0 to 7.
            Assert.Equal(8, f.ComboBox1.Items.Count)
            Assert.Equal("The folder does not exist", funkce.Msg(72))
            Dim anglicky As String = f.Label2.Text
            Try
                ' The Czech item switches the UI culture, relabels the window, ticks itself and
                ' reloads the shared Msg catalog.
                f.CZČeskyToolStripMenuItem.PerformClick()
                Assert.Equal("cs", Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
                Assert.NotEqual(anglicky, f.Label2.Text)
                Assert.True(f.CZČeskyToolStripMenuItem.Checked)
                Assert.NotEqual("The folder does not exist", funkce.Msg(72))
                f.ENEnglishToolStripMenuItem.PerformClick()
                Assert.Equal(anglicky, f.Label2.Text)
                Assert.Equal("en", S.Default.Language)
            Finally
                S.Default.Language = ""
                Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
                funkce.MsgRead("en")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Form1_Opens_WithAnUnknownStoredTagOrProfile_AndLoadsTheSettingsAfterThem()
        Dim tagy As Collections.Specialized.StringCollection = S.Default.EXIFtags_default
        Dim profil As Integer = S.Default.Paths_profil, oddelovac As Integer = S.Default.Texty_EXIF_separator
        Try
            ' Stored tags use "id|name|checked". The unknown id 99999 must be dropped, leaving
            ' only Model in the list.
            S.Default.EXIFtags_default = New Collections.Specialized.StringCollection From {"99999|Unknown|True", "272|Model|True"}
            ' Profile 99 has no entry, yet the window must still open and apply the separator
            ' index 2.
            S.Default.Paths_profil = 99
            S.Default.Texty_EXIF_separator = 2
            Using f As Form1 = OtevriForm1()
                Assert.Equal(1, f.CheckedListBox1.Items.Count)
                Assert.Equal(2, f.ComboBox2.SelectedIndex)
            End Using
        Finally
            S.Default.EXIFtags_default = tagy
            S.Default.Paths_profil = profil
            S.Default.Texty_EXIF_separator = oddelovac
        End Try
    End Sub

    <Fact>
    Public Sub MapPlacement_EnablesFitOnlyBesideThePhoto_AndSizeOnlyWhenNotFitted()
        Using f As Form1 = OtevriForm1()
            f.Expando_maps.Enabled = True
            ' With RadioButton18 chosen, CheckBox27 is available, and ticking it disables the size
            ' control. RadioButton17 then disables CheckBox27 and re-enables the size control even
            ' though CheckBox27 stays ticked.
            f.RadioButton18.Checked = True
            f.CheckBox27.Checked = True
            Assert.True(f.CheckBox27.Enabled)
            Assert.False(f.VelikostCtrl1.Enabled)
            f.CheckBox27.Checked = False
            Assert.True(f.VelikostCtrl1.Enabled)
            f.CheckBox27.Checked = True
            f.RadioButton17.Checked = True
            Assert.False(f.CheckBox27.Enabled)
            Assert.True(f.VelikostCtrl1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TextLoad_BuildsTheCaptionFromExifFileAgeAndPlace()
        Using f As Form1 = OtevriForm1()
            f.TextBox10.Text = "Trip"
            f.CheckBox5.Checked = True
            f.CheckBox15.Checked = True
            f.CheckBox16.Checked = True
            f.CheckBox28.Checked = True
            f.CheckBox29.Checked = True
            f.ComboBox2.SelectedIndex = 0
            funkce.Childrens.Clear()
            ' One child is added so that the caption gets an age.
            funkce.Childrens.Add(New ChildrenData With {.Name = "Eva", .DateOfBirth = New Date(2017, 3, 1)})
            ' ZobrazDeti refills FlatComboBox1 from Childrens so that index 0 exists before it is
            ' selected.
            Volej(f, "ZobrazDeti")
            f.FlatComboBox1.SelectedIndex = 0
            f.FlatComboBox3.SelectedIndex = 1
            S.Default.Texty_Childrens_format = 0
            f.CheckBox21.Checked = True

            Dim tabulka As dbfoto.fotodataDataTable = CType(Volej(f, "TextLoad", Data("exif_mm.jpg")), dbfoto.fotodataDataTable)

            Dim radek As dbfoto.fotodataRow = CType(tabulka.Rows(0), dbfoto.fotodataRow)
            Assert.Equal(50.0918D, Math.Round(radek.GPS_lat, 4))
            ' The user text comes first. With separator index 0, the EXIF values follow as the
            ' date "1.5.2019", exposure "1/125" and FNumber "14/5".
            Assert.Equal("Trip, 1.5.2019, 1/125, 14/5, ", radek.text.Substring(0, 29))
            ' The caption ends with the file name without extension, its size in kB, the child's
            ' age and the place in brackets.
            Assert.Contains(", exif_mm, 0kB, 2 years, [Prague, Czechia]", radek.text)
            funkce.Childrens.Clear()
        End Using
    End Sub

    <Fact>
    Public Sub QualityBoxes_UndoAndFlagAnEmptyOrOutOfRangeValue_AndMoveTheirTrackBarsOtherwise()
        Using f As Form1 = OtevriForm1()
            ' Both quality boxes follow the same rule with their own track bars.
            For Each dvojice As Tuple(Of TextBox, TrackBar) In {Tuple.Create(f.TextBox5, f.TrackBar2), Tuple.Create(f.TextBox6, f.TrackBar1)}
                Dim box As TextBox = dvojice.Item1, bar As TrackBar = dvojice.Item2
                ' A valid value moves the track bar and clears the error mark.
                box.Text = "40"
                Assert.Equal(40, bar.Value)
                Assert.Equal("", f.err.GetError(box))
                For Each spatne As String In {"", "0", "x"}
                    box.SelectAll()
                    ' The text is replaced through the selection rather than by assigning Text.
                    ' Each bad value ("", "0", "x") must be undone to "40", leave the track bar at
                    ' 40 and set an error message.
                    box.SelectedText = spatne
                    Assert.Equal("40", box.Text)
                    Assert.Equal(40, bar.Value)
                    Assert.NotEqual("", f.err.GetError(box))
                Next
            Next
        End Using
    End Sub

    ' padded.jpg is exif_ii.jpg with the camera model "  EOS  R6 ".
    <Fact>
    Public Sub TextLoad_TakesNeedlessSpacesOutOfExifValues_OnlyWithRemoveSpacesTicked()
        Using f As Form1 = OtevriForm1()
            ' The lambda reruns TextLoad on every call, so each caption reflects the current
            ' CheckBox19 state.
            Dim popisek = Function() CType(CType(Volej(f, "TextLoad", Data("padded.jpg")), dbfoto.fotodataDataTable).Rows(0), dbfoto.fotodataRow).text
            f.CheckBox5.Checked = True
            Try
                f.CheckBox19.Checked = False
                Assert.Contains(", EOS  R6", popisek())
                f.CheckBox19.Checked = True
                Assert.Contains(", EOS R6", popisek())
            Finally
                ' Remove-spaces is ticked again whatever the assertions did.
                f.CheckBox19.Checked = True
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub BilyOkraj_PadsThePageToThePrintRatio_ForLandscapeAndPortrait()
        Using f As Form1 = OtevriForm1()
            ' CheckBox12 turns the white border on, and RadioButton6 is the symmetric variant that
            ' profile 2 selects.
            f.CheckBox12.Checked = True
            f.RadioButton6.Checked = True
            For Each foto As Size In New Size() {New Size(300, 240), New Size(240, 300)}
                Using bmp As New Bitmap(foto.Width, foto.Height)
                    Dim bo As m_bo = CType(Volej(f, "BilyOkraj", bmp, Size.Empty, 0.0!), m_bo)
                    Dim strana As Size = CType(Volej(f, "TotalSize", bmp, Size.Empty, 0.0!, bo, Nothing), Size)
                    ' A 300 x 240 photo is padded to 360 x 240, and a 240 x 300 photo to 240 x
                    ' 360. The long side is 1.5 times the short one either way.
                    Assert.Equal(360, Math.Max(strana.Width, strana.Height))
                    Assert.Equal(240, Math.Min(strana.Width, strana.Height))
                    Assert.Equal(2, bo.Orientace)
                End Using
            Next
            f.CheckBox4.Checked = True
            f.NumericUpDown5.Value = 10
            Using bmp As New Bitmap(240, 300)
                Dim bo As m_bo = CType(Volej(f, "BilyOkraj", bmp, New Size(10, 10), 0.0!), m_bo)
                ' Here 260 and 320 are 240 and 300, each grown by 20. 1.65 x 260 = 429, and 429 -
                ' 320 leaves a padding height of 109.
                Assert.Equal(CInt(1.65 * 260 - 320), bo.Velikost.Height)
            End Using
            f.CheckBox12.Checked = False
            Using bmp As New Bitmap(300, 240)
                ' With the white border off, BilyOkraj adds no padding.
                Assert.Equal(Size.Empty, CType(Volej(f, "BilyOkraj", bmp, Size.Empty, 0.0!), m_bo).Velikost)
            End Using
        End Using
    End Sub

End Class
