Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

''' <summary>
''' Checks background mode of the main window, with a photo moved into the watched folder coming out
''' framed and the tray menu bringing the window back, and checks that an empty output name stops
''' that mode with an error and no question. It also covers the theme button wrapping from its last
''' theme, the settings file link deleting the file it shows, and the About text. The background
''' tests keep the source and target path settings and restore them in Finally together with the
''' WorkingOnBackground flag; the theme test restores ThemeIndex at its end.
''' </summary>
Public Class PM_JobsTests_C

    <Fact>
    Public Sub BackgroundMode_ProcessesAPhotoCopiedIn_AndTheTrayMenuShowsTheWindow()
        Dim zdroj As String = S.Default.Paths_zdroj, cil As String = S.Default.Paths_cil
        ' Both folders are new and empty, so the only file the watcher can see is the one moved in
        ' below.
        Dim vstup As String = SlozkaFotek(), vystup As String = SlozkaFotek()
        Try
            Using f As Form1 = OtevriForm1()
                f.TextBox1.Text = vstup
                f.TextBox2.Text = vystup
                ' The first click starts background mode: the window hides and the tray icon
                ' appears.
                f.ToolStripButton5.PerformClick()
                Assert.False(f.Visible)
                Assert.True(f.NotifyIcon1.Visible)

                ' Moved in whole, so the watcher never sees a half-copied photo.
                Dim kopie As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".jpg")
                ' The copy goes to the temp folder under a GUID name first, so it cannot clash
                ' with a file already there.
                File.Copy(Data("exif_mm.jpg"), kopie)
                File.Move(kopie, Path.Combine(vstup, "nova.jpg"))
                Dim hotovo As String = Path.Combine(vystup, "nova.jpg")
                Dim konec As Date = Now.AddSeconds(30)
                ' Messages are pumped while waiting, and the loop ends as soon as the output
                ' exists or after 30 s; on a timeout, the Bitmap constructor below throws.
                Do Until File.Exists(hotovo) OrElse Now > konec
                    Application.DoEvents()
                    Thread.Sleep(50)
                Loop
                Using b As New Bitmap(hotovo)
                    ' exif_mm.jpg is 48 px high, so any taller output has had a frame or a strip
                    ' added.
                    Assert.True(b.Height > 48, "no frame or caption strip added")
                End Using

                f.UkázatAplikaciToolStripMenuItem.PerformClick()
                Assert.True(f.Visible)
                ' The second click leaves background mode, which must both stop the watcher and
                ' hide the tray icon.
                f.ToolStripButton5.PerformClick()
                Assert.False(f.FileSystemWatcher1.EnableRaisingEvents)
                Assert.False(f.NotifyIcon1.Visible)
            End Using
        Finally
            ' Cleared here even when an assert fails, so that later tests do not start with
            ' background mode still set.
            funkce.WorkingOnBackground = False
            S.Default.Paths_zdroj = zdroj
            S.Default.Paths_cil = cil
            Directory.Delete(vstup, True)
            Directory.Delete(vystup, True)
        End Try
    End Sub

    <Fact>
    Public Sub BackgroundMode_WithoutAnOutputFolderName_FlagsItAndAsksNothing()
        Dim zdroj As String = S.Default.Paths_zdroj, cil As String = S.Default.Paths_cil
        Dim vstup As String = SlozkaFotek()
        Dim dotaz As Boolean = False
        Try
            ' The timer closes the newest form and records that a question appeared, so a modal
            ' box cannot block PerformClick.
            Using f As Form1 = OtevriForm1(), hlidac As New System.Windows.Forms.Timer With {.Interval = 500}
                Dim oken As Integer = Application.OpenForms.Count
                AddHandler hlidac.Tick, Sub()
                                            If Application.OpenForms.Count > oken Then
                                                dotaz = True
                                                Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                            End If
                                        End Sub
                hlidac.Start()
                f.TextBox1.Text = vstup
                f.TextBox2.Text = ""
                f.ToolStripButton5.PerformClick()
                hlidac.Stop()

                Assert.False(dotaz, "a question about a folder without a name was asked")
                ' The button stays unchecked, meaning background mode was not entered.
                Assert.False(f.ToolStripButton5.Checked)
                ' The error provider must show message 88 on the output box.
                Assert.Equal(funkce.Msg(88), f.err.GetError(f.TextBox2))
            End Using
        Finally
            S.Default.Paths_zdroj = zdroj
            S.Default.Paths_cil = cil
            Directory.Delete(vstup, True)
        End Try
    End Sub

    <Fact>
    Public Sub ThemeButton_RecoloursTheWindow_AndWrapsAfterTheLastTheme()
        Dim tema As Integer = S.Default.ThemeIndex
        Using f As Form1 = OtevriForm1()
            ' Setting the private index to 10 makes the first click move to the next theme and the
            ' second click wrap around.
            GetType(Form1).GetField("iThemeIndex", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, 10)
            f.GlassButton1.PerformClick()
            Assert.Equal(Color.LightYellow, f.TextBox1.BackColor)
            Assert.Equal(Color.White, f.GlassButton3.BackColor)
            ' The first theme after the click has no panel background image, while the theme
            ' reached by wrapping has one.
            Assert.Null(f.SplitContainer2.Panel1.BackgroundImage)

            f.GlassButton1.PerformClick()
            Assert.Equal(Color.GreenYellow, f.TextBox2.BackColor)
            Assert.Equal(Color.GreenYellow, f.GlassButton5.BackColor)
            Assert.NotNull(f.SplitContainer2.Panel1.BackgroundImage)
        End Using
        S.Default.ThemeIndex = tema
    End Sub

    <Fact>
    Public Sub SettingsFileLinks_ShowAPath_AndDeleteRemovesTheShownFile()
        Using f As Form1 = OtevriForm1()
            Assert.EndsWith("user.config", f.TextBox7.Text)
            Dim soubor As String = Path.GetTempFileName()
            ' A temp file replaces the shown user.config path, so the real settings file is never
            ' deleted.
            f.TextBox7.Text = soubor
            ' The click handler is called by reflection with link-click arguments built on no
            ' link.
            Volej(f, "LinkLabel3_LinkClicked", f.LinkLabel3, New LinkLabelLinkClickedEventArgs(Nothing))
            Assert.False(File.Exists(soubor))
            Assert.Equal("", f.TextBox7.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutText_NamesTheProductVersionAndCopyright()
        Using f As Form1 = OtevriForm1()
            Assert.Contains(Application.ProductName & " - Captions, frames, borders and maps for batches of photos", f.aboutbox.Text)
            ' Message 16 is the prefix directly in front of the running product version.
            Assert.Contains(funkce.Msg(16) & Application.ProductVersion, f.aboutbox.Text)
            ' PhotoMerge.exe's product version, which the About text shows when it runs.
            Assert.Equal("2.0.0", GetType(Form1).Assembly.GetCustomAttribute(Of System.Reflection.AssemblyInformationalVersionAttribute)().InformationalVersion)
            Assert.Contains("Copyright: Copyright © PhotoMerge developers", f.aboutbox.Text)
        End Using
    End Sub

End Class
