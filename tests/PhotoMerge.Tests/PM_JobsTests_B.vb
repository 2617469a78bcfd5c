Imports System.IO
Imports System.Reflection
Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

''' <summary>
''' Drives the main window through its controls and private methods to check that custom profile
''' options and the effects switch survive a save and a restart, that a batch run writes and logs a
''' page per photo, and that caption look and minimum width show in the rendered page. Each test
''' snapshots every setting with Zaloha before opening a window and puts them back with Obnov in
''' Finally, because the windows write their state into the shared settings. Radek loads one test
''' photo through TextLoad and hands its row to GetRenderedBitmap, which the rendering tests then
''' inspect pixel by pixel.
''' </summary>
Public Class PM_JobsTests_B

    ' The windows write their controls back into the settings when they close; the tests put them back.
    Private Shared Function Zaloha() As Dictionary(Of String, Object)
        ' Keyed by setting name, with each value read through the settings indexer at the moment
        ' of the snapshot.
        Dim z As New Dictionary(Of String, Object)
        ' Walks every property declared on the settings class, so settings the tests never touch
        ' are saved as well.
        For Each p As Configuration.SettingsProperty In S.Default.Properties
            z(p.Name) = S.Default(p.Name)
        Next
        Return z
    End Function

    Private Shared Sub Obnov(ByVal z As Dictionary(Of String, Object))
        For Each k As String In z.Keys
            ' Only values that differ are assigned; the shared Equals compares boxed numbers and
            ' strings by content, so an unchanged 100 or "abc" is not written again.
            If Not Equals(S.Default(k), z(k)) Then S.Default(k) = z(k)
        Next
    End Sub

    Private Shared Function Radek(ByVal f As Form1, ByVal foto As String) As dbfoto.fotodataRow
        ' TextLoad is called by reflection with the full path of a test photo, and its result is
        ' cast to the fotodata table; Rows(0) throws if the call yields no row.
        Return CType(CType(Volej(f, "TextLoad", Data(foto)), dbfoto.fotodataDataTable).Rows(0), dbfoto.fotodataRow)
    End Function

    <Fact>
    Public Sub CustomProfile_ComesBackAtTheNextStartWithTheOptionsItWasSavedWith()
        Dim z As Dictionary(Of String, Object) = Zaloha()
        Try
            Using f As Form1 = OtevriForm1()
                f.ComboBox1.SelectedIndex = funkce.Profily.Vlastni
                f.CheckBox8.Checked = True
                f.CheckBox7.Checked = True
                ' CfgWrite is the only save here, since OtevriForm1 unticks the box that saves on
                ' close.
                Volej(f, "CfgWrite")
            End Using
            ' A second window reads the settings at load, which stands for the next start of the
            ' program.
            Using f As Form1 = OtevriForm1()
                Assert.Equal(CInt(funkce.Profily.Vlastni), f.ComboBox1.SelectedIndex)
                ' Enabled is asserted as well, so the restored profile must leave the option box
                ' usable and not only ticked.
                Assert.True(f.CheckBox8.Checked AndAlso f.CheckBox7.Checked AndAlso f.CheckBox8.Enabled)
            End Using
        Finally
            Obnov(z)
        End Try
    End Sub

    ' noexif.jpg has no resolution, which Mono reads as 0 dpi.
    <Fact>
    Public Sub BatchRun_WritesAPagePerPhoto_LogsEach_KeepsOldFilesAndAsksForTheShutDown()
        Dim z As Dictionary(Of String, Object) = Zaloha()
        ' The source folder gets copies of two photos; the target is a new empty folder.
        Dim zdroj As String = SlozkaFotek("exif_mm.jpg", "noexif.jpg"), cil As String = SlozkaFotek()
        Dim zaznam As String = Path.Combine(Path.GetTempPath(), "WindowsController.log")
        ' The log's length before the run is kept, 0 if there is no log yet, so the later check
        ' reads only what this run appended.
        Dim delka As Long = If(File.Exists(zaznam), New FileInfo(zaznam).Length, 0)
        Dim hlaseni As String = Nothing
        Try
            ' A Forms timer ticks only while messages are pumped, as inside a modal dialog's loop,
            ' so any box the run opens is caught, its caption kept in hlaseni and the box closed
            ' so that PerformClick can return.
            Using f As Form1 = OtevriForm1(), hlidac As New System.Windows.Forms.Timer With {.Interval = 500}
                ' Any form at index oken or later was opened during the run.
                Dim oken As Integer = Application.OpenForms.Count
                AddHandler hlidac.Tick, Sub()
                                            If Application.OpenForms.Count > oken Then
                                                hlaseni = Application.OpenForms(oken).Text
                                                Application.OpenForms(oken).Close()
                                            End If
                                        End Sub
                hlidac.Start()
                f.TextBox1.Text = zdroj
                f.TextBox2.Text = cil
                f.ComboBox1.SelectedIndex = funkce.Profily.PhotoMerge1
                f.display_map_chb.Checked = False
                f.CheckBox23.Checked = False
                ' A minimum width of 100 makes every page 100 px wide, as asserted for all four
                ' files below.
                f.TextBox4.Text = "100"
                f.CheckBox2.Checked = False
                f.CheckBox17.Checked = True
                f.ComboBox3.SelectedIndex = 2
                ' The run is started twice: the four files asserted below (exif_mm, noexif,
                ' exif_mm_0, noexif_0) show that the second run keeps the first run's pages and
                ' writes under new names.
                f.ToolStripButton1.PerformClick()
                f.ToolStripButton1.PerformClick()
                hlidac.Stop()

                Assert.Null(hlaseni)
                ' Two entries are expected, and the second must name the noexif photo in the
                ' source folder.
                Assert.Equal(2, f.ListBox1.Items.Count)
                Assert.Contains(Path.Combine(zdroj, "noexif.jpg"), CStr(f.ListBox1.Items(1)))
                For Each jmeno As String In New String() {"exif_mm", "noexif", "exif_mm_0", "noexif_0"}
                    Using b As New Bitmap(Path.Combine(cil, jmeno & ".jpg"))
                        Assert.Equal(100, b.Width)
                        ' The same pixel is sampled on every page, so the photo without a
                        ' resolution must be drawn at the same place and scale as the one with
                        ' EXIF.
                        Assert.InRange(CInt(b.GetPixel(35, 26).B), 140, 180)
                    End Using
                Next
                ' Only the text after the earlier length is searched, so a reboot request left in
                ' the log by an earlier run does not count.
                Dim novy As String = File.ReadAllText(zaznam).Substring(CInt(delka))
                Assert.Contains("ExitWindows(Reboot", novy)
            End Using
        Finally
            Obnov(z)
            Directory.Delete(zdroj, True)
            Directory.Delete(cil, True)
        End Try
    End Sub

    ' Fixed strip of 40 px under a 64x48 photo with a 3x2 frame: the strip starts at x 3, y 50.
    <Fact>
    Public Sub TextLook_ColoursAlignmentMarginAndShadowShowInThePage()
        Dim z As Dictionary(Of String, Object) = Zaloha()
        Try
            Using f As Form1 = OtevriForm1()
                f.ComboBox1.SelectedIndex = funkce.Profily.PhotoMerge1
                f.display_map_chb.Checked = False
                f.CheckBox23.Checked = False
                f.CheckBox3.Checked = False
                f.RadioButton3.Checked = True
                f.NumericUpDown7.Value = 40
                ' A minimum width of 0 keeps the page at its natural width, so the strip positions
                ' given above hold.
                f.TextBox4.Text = "0"
                f.ColorPicker1.Value = Color.Red
                f.ColorPicker2.Value = Color.Blue
                f.ContentAlignmentPicker1.Value = ContentAlignment.MiddleLeft
                f.NumericUpDown8.Value = 25
                f.CheckBox20.Checked = True
                ' The shadow is set by reflection straight into the private TxtEfekty field; lime
                ' keeps its pixels apart from the red text in the scan below.
                Dim ef As New simple_efects.Efekty_structure With {.Stin_Checked = True, .Stin_Color = Color.Lime, .Stin_Posun = 3, .Stin_Pruhlednost = 255}
                GetType(Form1).GetField("TxtEfekty", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, ef)
                Dim r As dbfoto.fotodataRow = Radek(f, "exif_mm.jpg")
                ' A single-letter caption keeps all red pixels inside one small glyph.
                r.text = "W"

                Using b As Bitmap = CType(Volej(f, "GetRenderedBitmap", r), Bitmap)
                    ' Pixel (1,1) lies inside the 3 px side and 2 px top frame, so it must carry
                    ' ColorPicker2's blue.
                    Assert.Equal(Color.Blue.ToArgb, b.GetPixel(1, 1).ToArgb)
                    Dim cervena, zelena As Integer, vpravo As Boolean
                    For x As Integer = 0 To b.Width - 1
                        ' Rows from y 50 down cover only the caption strip, so the photo's own
                        ' pixels are never counted.
                        For y As Integer = 50 To b.Height - 1
                            Dim c As Color = b.GetPixel(x, y)
                            If c.R > 200 And c.G < 80 And c.B < 80 Then
                                cervena += 1
                                ' Red left of x 13, or at x 40 and beyond, counts as misplaced:
                                ' middle-left alignment inside the margin must keep the glyph in
                                ' that band.
                                If x < 13 Or x >= 40 Then vpravo = True
                            End If
                            ' Lime has high green and no red, so this test finds shadow pixels and
                            ' never text pixels.
                            If c.G > 200 And c.R < 80 Then zelena += 1
                        Next
                    Next
                    Assert.True(cervena > 10, "no red text")
                    Assert.False(vpravo, "text outside the left part of the strip inside the margin")
                    Assert.True(zelena > 5, "no shadow")
                End Using
            End Using
        Finally
            Obnov(z)
        End Try
    End Sub

    <Fact>
    Public Sub MinimumWidth_IsTakenFromTheBox_AndOnlyWidensThePage()
        Dim z As Dictionary(Of String, Object) = Zaloha()
        Try
            Using f As Form1 = OtevriForm1()
                f.ComboBox1.SelectedIndex = funkce.Profily.PhotoMerge1
                f.display_map_chb.Checked = False
                ' The row is loaded once and reused; each render below reads the minimum width box
                ' again.
                Dim r As dbfoto.fotodataRow = Radek(f, "exif_mm.jpg")
                f.TextBox4.Text = "66"
                Using b As Bitmap = CType(Volej(f, "GetRenderedBitmap", r), Bitmap)
                    ' The 64 px photo with a 3 px frame on each side is 70 px wide, so a minimum
                    ' of 66 leaves the page at 70.
                    Assert.Equal(70, b.Width)
                End Using
                f.TextBox4.Text = "100"
                Using b As Bitmap = CType(Volej(f, "GetRenderedBitmap", r), Bitmap)
                    ' A minimum of 100 is above 70, so the page widens to exactly 100.
                    Assert.Equal(100, b.Width)
                End Using
                f.ComboBox1.SelectedIndex = funkce.Profily.BileOkrajeVpravo
                f.TextBox4.Text = "66"
                Using b As Bitmap = CType(Volej(f, "GetRenderedBitmap", r), Bitmap)
                    ' This profile's natural width is 72, and 66 does not narrow it.
                    Assert.Equal(72, b.Width)
                End Using
            End Using
        Finally
            Obnov(z)
        End Try
    End Sub

    <Fact>
    Public Sub TextEffectsSwitch_IsSavedAndComesBackOnTheNextStart()
        Dim z As Dictionary(Of String, Object) = Zaloha()
        Try
            ' With the shadow option stored as off, the switch ticked below is the only effects
            ' setting turned on.
            S.Default.Efekty_stin_checked = False
            Using f As Form1 = OtevriForm1()
                f.CheckBox20.Checked = True
                Volej(f, "CfgWrite")
            End Using
            ' CfgWrite stores the switch under Efekty_enabled.
            Assert.True(S.Default.Efekty_enabled)
            Using f As Form1 = OtevriForm1()
                Assert.True(f.CheckBox20.Checked)
            End Using
        Finally
            Obnov(z)
        End Try
    End Sub

End Class
