Imports System.IO
Imports PhotoMerge
Imports Xunit
Imports S = PhotoMerge.My.MySettings

Public Class PM_JobsTests_A
    Implements IDisposable

    ' Closing the window writes its controls into the settings; each test puts them back.
    Private ReadOnly zaloha As New Dictionary(Of String, Object)

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test starts by snapshotting all
    ''' settings and ends by restoring them in Dispose.
    ''' </summary>
    Public Sub New()
        For Each p As Configuration.SettingsProperty In S.Default.Properties
            zaloha(p.Name) = S.Default(p.Name)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each k As String In zaloha.Keys
            ' Only values that differ are written back. Equals compares boxed values, so unchanged
            ' numbers and strings are left alone.
            If Not Equals(S.Default(k), zaloha(k)) Then S.Default(k) = zaloha(k)
        Next
        ' Childrens is module-level state, so children added by one test would otherwise appear in
        ' the next.
        funkce.Childrens.Clear()
    End Sub

    Private Shared Function Okno(ByVal zdroj As String) As Form1
        ' The source folder is set before the window opens, so the form reads it during startup.
        S.Default.Paths_zdroj = zdroj
        Return OtevriForm1()
    End Function

    <Fact>
    Public Sub Folders_CountJpgPhotosInAnyCase_AndTheAutomaticOutputFolderFollowsTheSource()
        Dim slozka As String = SlozkaFotek("exif_mm.jpg", "noexif.jpg")
        File.Copy(Data("exif_ii.jpg"), Path.Combine(slozka, "CAMERA.JPG"))
        File.Copy(Data("noexif.jpg"), Path.Combine(slozka, "other.jpeg"))
        S.Default.AutoOutFolder = "Out"
        Using f As Form1 = Okno(slozka)
            ' exif_mm.jpg, noexif.jpg and CAMERA.JPG make three: the upper-case .JPG counts, while
            ' other.jpeg does not.
            Assert.Equal(3, f.GetPocetSouboru())
            Assert.True(f.use_my_photo.Enabled)
            f.auto_folder.Checked = False
            Assert.True(f.GlassButton5.Enabled)
            f.auto_folder.Checked = True
            ' With the automatic folder on, the output path becomes the source folder plus
            ' AutoOutFolder, and GlassButton5 is disabled.
            Assert.Equal(slozka & "\Out", f.TextBox2.Text)
            Assert.False(f.GlassButton5.Enabled)
            ' Pointing the source at a missing folder leaves the output path as it was but
            ' disables use_my_photo.
            f.TextBox1.Text = Path.Combine(slozka, "missing")
            Assert.Equal(slozka & "\Out", f.TextBox2.Text)
            Assert.False(f.use_my_photo.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Profiles_SetTheirOptions_LockThemExceptCustom_AndShowTheTemplate()
        ' Checked states of CheckBox7, 8, 9, 10, 12, 11 for the profiles 0 to 7.
        Dim ocekavane() As String = {"110000", "100100", "000010", "000010", "000010", "011000", "000001", "000000"}
        Using f As Form1 = OtevriForm1()
            ' Visiting 1 to 7 and then 0 makes every selection a change from the previous profile.
            ' Clearing picDest each time proves that each change redraws the template.
            For Each i As Integer In New Integer() {1, 2, 3, 4, 5, 6, 7, 0}
                f.picDest.Image = Nothing
                f.ComboBox1.SelectedIndex = i
                Dim stav As String = String.Concat(From c In New CheckBox() {f.CheckBox7, f.CheckBox8, f.CheckBox9, f.CheckBox10, f.CheckBox12, f.CheckBox11} Select If(c.Checked, "1", "0"))
                Assert.Equal(ocekavane(i), stav)
                ' Only Vlastni (7) leaves the options unlocked.
                Assert.Equal(i = 7, f.CheckBox7.Enabled)
                Assert.NotNull(f.picDest.Image)
                ' The three white-border profiles 2, 3 and 4 select RadioButton6, RadioButton7 and
                ' RadioButton5 respectively.
                If i = 2 Then Assert.True(f.RadioButton6.Checked)
                If i = 3 Then Assert.True(f.RadioButton7.Checked)
                If i = 4 Then Assert.True(f.RadioButton5.Checked)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CaptionTemplate_FollowsTextFileExifAndPlaceOptions_AndTheNoPositionText()
        Using f As Form1 = OtevriForm1()
            f.ComboBox2.SelectedIndex = 0
            f.TextBox10.Text = "Trip"
            For Each c As CheckBox In New CheckBox() {f.CheckBox15, f.CheckBox26, f.CheckBox16, f.CheckBox24, f.CheckBox25, f.CheckBox13, f.CheckBox28, f.CheckBox29, f.CheckBox31, f.CheckBox32}
                c.Checked = True
            Next
            ' Items 1 to 3 of the EXIF list are unticked, and selecting item 0 makes the template
            ' rebuild from the remaining ticked tags.
            f.CheckedListBox1.SetItemChecked(1, False)
            f.CheckedListBox1.SetItemChecked(2, False)
            f.CheckedListBox1.SetItemChecked(3, False)
            f.CheckedListBox1.SelectedIndex = 0
            Assert.Equal("Trip, [file name], [file name.ext], [file size], [created], [modified], Image.DateTime=[Image.DateTime], " &
                         "Image.Model=[Image.Model], [Geo:[place], [country], [altitude], ]", f.TextBox9.Text)
            ' Once the no-position option has its text, that text is placed before "Geo:" inside
            ' the place brackets.
            f.CheckBox30.Checked = True
            f.TextBox3.Text = "nowhere"
            Assert.EndsWith("[nowhere, Geo:]", f.TextBox9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Preview_ShowsTheSampleOrMyPhotos_AndNextPhotoGoesThroughEveryJpg()
        Dim slozka As String = SlozkaFotek("exif_mm.jpg")
        File.Copy(Data("noexif.jpg"), Path.Combine(slozka, "SECOND.JPG"))
        Using f As Form1 = Okno(slozka)
            f.update_preview.Checked = True
            ' The sample picture is taller than 400 pixels and the test photos are smaller, so the
            ' height tells which one is shown.
            Assert.True(f.picDest.Image.Height > 400)
            f.use_my_photo.Checked = True
            Assert.True(f.picDest.Image.Height < 400)
            Dim videne As New List(Of String)
            For i As Integer = 1 To 3
                ' Three "next" clicks over two JPGs must show both, and the third click returns to
                ' the first, wrapping around.
                Volej(f, "ToolStripButton3_Click", Nothing, EventArgs.Empty)
                videne.Add(f.status2.Text)
            Next
            ' The names are sorted only for the comparison, so the test does not depend on folder
            ' enumeration order.
            Assert.Equal(New String() {"SECOND.JPG", "exif_mm.jpg"}, videne.Distinct.OrderBy(Function(s) s, StringComparer.Ordinal).ToArray)
            Assert.Equal(videne(0), videne(2))
            ' Without the shown photo, the next refresh draws no other photo of the folder.
            File.Copy(Data("noexif.jpg"), Path.Combine(slozka, "other.jpeg"))
            File.Delete(Path.Combine(slozka, videne(2)))
            f.picDest.Image = Nothing
            Volej(f, "ToolStripButton4_Click", Nothing, EventArgs.Empty)
            Assert.Null(f.picDest.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ExifList_MoveUpBelowTheFirstItem_AndDownAboveTheLast()
        Using f As Form1 = OtevriForm1()
            Dim posledni As Integer = f.CheckedListBox1.Items.Count - 1
            Dim prvni As Object = f.CheckedListBox1.Items(0)
            f.CheckedListBox1.SelectedIndex = 0
            ' At the first item the up button is disabled and the down button is enabled.
            ' PictureBox7 moves that same object to index 1.
            Assert.False(f.PictureBox1.Enabled)
            Assert.True(f.PictureBox7.Enabled)
            Volej(f, "PictureBox7_Click", Nothing, EventArgs.Empty)
            Assert.Same(prvni, f.CheckedListBox1.Items(1))
            f.CheckedListBox1.SelectedIndex = posledni
            Assert.True(f.PictureBox1.Enabled)
            Assert.False(f.PictureBox7.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Children_AnAddedChildIsSelectedForTheAge_AndCanBeRemovedAtOnce()
        ' Childrens is cleared before the window opens, so the child list starts empty.
        funkce.Childrens.Clear()
        Using f As Form1 = OtevriForm1()
            f.CheckBox21.Checked = True
            f.FlatComboBox3.SelectedIndex = 0
            f.FlatComboBox2.SelectedIndex = 0
            f.name_tb.Text = "Eva"
            ' One day past the third birthday, so the age is a full 3 years.
            f.calendar.Value = Now.Date.AddYears(-3).AddDays(-1)
            ' Adding a child selects it in FlatComboBox1 and shows its birth date.
            Volej(f, "GlassButton2_Click", Nothing, EventArgs.Empty)
            Assert.IsType(Of ListboxItem_children)(f.FlatComboBox1.SelectedItem)
            Assert.Equal(f.calendar.Value.ToShortDateString, f.dateofbirth_lbl.Text)
            Assert.EndsWith("3 years", f.TextBox9.Text)
            ' GlassButton14 removes every child in one step, and the age drops out of the
            ' template.
            Volej(f, "GlassButton14_Click", Nothing, EventArgs.Empty)
            Assert.Empty(funkce.Childrens)
            Assert.Equal(0, f.FlatComboBox1.Items.Count)
            Assert.DoesNotContain("years", f.TextBox9.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Place_WithoutPositionGivesTheNoDataText_AndTheHierarchyRunsFromThePlaceUp()
        Using f As Form1 = OtevriForm1()
            f.CheckBox5.Checked = False
            f.TextBox10.Text = ""
            f.CheckBox28.Checked = True
            f.CheckBox30.Checked = True
            f.TextBox3.Text = "nowhere"
            ' noexif.jpg has no position, and the user text and EXIF are off, so the caption is
            ' just the no-position text.
            Dim radek As dbfoto.fotodataRow = CType(CType(Volej(f, "TextLoad", Data("noexif.jpg")), dbfoto.fotodataDataTable).Rows(0), dbfoto.fotodataRow)
            Assert.Equal("nowhere", radek.text)
            ' These two options switch the place to its hierarchy, from the place up to the
            ' continent, joined by "/".
            f.CheckBox33.Checked = True
            f.CheckBox32.Checked = True
            radek = CType(CType(Volej(f, "TextLoad", Data("exif_mm.jpg")), dbfoto.fotodataDataTable).Rows(0), dbfoto.fotodataRow)
            Assert.Equal("[Geo:Prague/Prague/Czechia/Europe]", radek.text)
        End Using
    End Sub

    <Fact>
    Public Sub ExifOptions_OkWithoutASamplePhoto_KeepsTheCustomTagNames()
        S.Default.CustomEXIFNames = "272;Camera|"
        Try
            Using dlg As New EXIFmoznosti
                dlg.RadioButton3.Checked = True
                ' OK is clicked on the options dialog with no sample photo loaded, and the stored
                ' custom names must survive unchanged.
                Volej(dlg, "GlassButton1_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal("272;Camera|", S.Default.CustomEXIFNames)
        Finally
            ' Save writes the restored value back, so the stored user settings match it as well.
            S.Default.CustomEXIFNames = zaloha("CustomEXIFNames")
            S.Default.Save()
        End Try
    End Sub

End Class
