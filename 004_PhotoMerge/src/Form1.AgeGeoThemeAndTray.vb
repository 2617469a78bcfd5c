' Event handlers for the main form's option pages and its tray mode, sharing form state such as
' Childrens, PreviewPhotoFile, iThemeIndex, WorkingOnBackground and My.Settings. ZobrazDeti copies
' the Childrens list into FlatComboBox1 in the same order, so a combo index also works as a list
' index; GetMyAge relies on this to pair the selected child's birth date with a photo date (the
' current time or an EXIF date) and build an age string. GetGeostring turns a photo row's GPS
' coordinates into a place string through the GeoNames web service. Most option handlers write
' straight to My.Settings and then call TxtNahled. ToolStripButton5 hides the form and starts
' FileSystemWatcher1, which hands each new file in the input folder to Novysoubor for loading and
' processing.
Imports System.Web
Imports System.IO
Imports System.Math
Imports BenjaminSchroeter.GeoNames
Imports GlassButtonEx
Imports Velikostcontrol
Imports PhotoMerge.menuitemcolors
Imports System.IO.FileStream
Imports System.IO.File
Imports System.xml
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles GroupBox1 and resizes Expando_deti to match: 430 when the group is about to appear,
    ''' 275 when it is about to hide.
    ''' </summary>
    Private Sub GlassButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton11.Click
        ' The test reads the visibility before it is flipped at the end, so this branch is the one
        ' that opens the group.
        If GroupBox1.Visible = False Then
            GlassButton11.Image = My.Resources.taskpane_up
            Expando_deti.Height = 430
            Expando_deti.ExpandedHeight = 430
            name_tb.Focus()
        Else
            GlassButton11.Image = My.Resources.taskpane_down
            Expando_deti.Height = 275
            Expando_deti.ExpandedHeight = 275
        End If

        GroupBox1.Visible = Not GroupBox1.Visible
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        ' GlassButton11 and Panel2 are only usable while CheckBox21 is ticked.
        GlassButton11.Enabled = CheckBox21.Checked
        Panel2.Enabled = CheckBox21.Checked
    End Sub

    Private Sub ColorPicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker1.ValueChanged
        ' The sample label vzorek previews the chosen text colour, and the colour is stored as an
        ' ARGB integer.
        vzorek.ForeColor = ColorPicker1.Value
        My.Settings.Barvy_btext = ColorPicker1.Value.ToArgb
    End Sub

    Private Sub ColorPicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker2.ValueChanged
        ' The background colour is handled like the text colour: it is previewed on vzorek and
        ' stored as ARGB.
        vzorek.BackColor = ColorPicker2.Value
        My.Settings.Barvy_bpozadi = ColorPicker2.Value.ToArgb
    End Sub

    Private Sub ColorPicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPicker3.ValueChanged
        ' The border colour is only stored, and the sample label is not changed.
        My.Settings.Barvy_bohraniceni = ColorPicker3.Value.ToArgb
    End Sub

    Private Sub ContentAlignmentPicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentAlignmentPicker1.ValueChanged
        My.Settings.Barvy_zarovnani = ContentAlignmentPicker1.Value
    End Sub

    Private Sub GlassButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton12.Click
        ' The effects dialog opens only when CheckBox20 is ticked. TxtEfekty is passed in and read
        ' back whatever the dialog result is, so a cancel returns whatever the dialog holds at
        ' that point.
        If CheckBox20.Checked Then
            Dim efekty As New simple_efects
            efekty.Efekty = TxtEfekty
            efekty.ShowDialog(Me)
            TxtEfekty = efekty.Efekty
            efekty.Dispose()
        End If
    End Sub

    Private Sub GlassButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton13.Click
        ' The dialog starts from the sample's current font. On OK the family name, size and style
        ' are stored separately.
        FontDialog1.Font = vzorek.Font
        If FontDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            With My.Settings
                .Barvy_font_family = FontDialog1.Font.FontFamily.Name.ToString
                ' CInt rounds to even, so 10.5 pt is stored as 10 and 11.5 pt as 12. The sample
                ' label itself keeps the exact size.
                .Barvy_font_size = CInt(FontDialog1.Font.Size)
                .Barvy_font_style = FontDialog1.Font.Style
                vzorek.Font = FontDialog1.Font
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected child from Childrens by matching the ChildrenData reference held in the
    ''' item's Tag. The combo is then rebuilt and TxtNahled is called. Any error is ignored.
    ''' </summary>
    Private Sub GlassButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton14.Click
        Dim LBI_Deti As ListboxItem_children = Nothing
        Try
            ' With nothing selected there is nothing to remove.
            If FlatComboBox1.SelectedIndex = -1 Then Exit Sub
            LBI_Deti = FlatComboBox1.SelectedItem
            Childrens.Remove(CType(LBI_Deti.Tag, ChildrenData))
            ZobrazDeti()
            TxtNahled()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds FlatComboBox1 from Childrens in list order, so item index i matches Childrens(i).
    ''' GetMyAge and GlassButton2_Click both depend on that match.
    ''' </summary>
    Private Sub ZobrazDeti()
        Dim LBI_Deti As ListboxItem_children = Nothing
        Dim dd As ChildrenData
        FlatComboBox1.Items.Clear()
        For Each dd In Childrens
            LBI_Deti = New ListboxItem_children(dd.Name, dd.DateOfBirth)
            ' Tag keeps the ChildrenData record so that removal and selection can get back to it.
            LBI_Deti.Tag = dd
            FlatComboBox1.Items.Add(LBI_Deti)
            LBI_Deti = Nothing
        Next
    End Sub

    Private Sub FlatComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox1.SelectedIndexChanged
        ' The index is saved before anything else, including -1 when the selection is cleared.
        My.Settings.Texty_Childrens_selected = FlatComboBox1.SelectedIndex
        Dim LBI_Deti As ListboxItem_children
        Try
            LBI_Deti = FlatComboBox1.SelectedItem
            Dim rr As ChildrenData = LBI_Deti.Tag
            ' Shows the birth date. If there is no selected item the cast fails, the error is
            ' swallowed, and the label keeps its old text.
            dateofbirth_lbl.Text = rr.DateOfBirth.ToShortDateString
        Catch ex As Exception

        End Try
        TxtNahled()
    End Sub

    ''' <summary>
    ''' Builds the age text for the selected child. FlatComboBox3 chooses the "taken" date: index 0
    ''' uses the current time, and 1–3 read an EXIF date from FileName or, when FileName is empty,
    ''' from PreviewPhotoFile. Any failure, including no child selected (Childrens(-1)), returns an
    ''' empty string.
    ''' </summary>
    Private Function GetMyAge(Optional ByVal FileName As String = "") As String
        Dim sOut As String = ""
        ' Both dates start at the current time, so a missing file, a missing EXIF value or an
        ' unreadable image leaves the photo date at now.
        Dim Narozeni As Date = Now
        Dim Zdjeti As Date = Now
        Dim sTest As TimeSpan = New TimeSpan
        Dim da As DateSpan = Nothing
        Dim ma As Age = Nothing
        Dim lang As Age.Language = Age.Language.EN
        Dim ChildName As String = ""
        Dim objImage As Image = Nothing
        Dim retstring As String = ""
        ' The invariant culture keeps ParseExact with FormatDatumu from depending on the user's
        ' locale.
        Dim ic As Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        Try
            Dim ChildrenRec As ChildrenData = Childrens(FlatComboBox1.SelectedIndex)
            Narozeni = ChildrenRec.DateOfBirth
            Select Case FlatComboBox3.SelectedIndex
                Case 0
                    Zdjeti = Now
                Case Else
                    If FileName = "" Then FileName = PreviewPhotoFile
                    If File.Exists(FileName) Then
                        objImage = Image.FromFile(FileName)
                    End If
                    If Not objImage Is Nothing Then
                        Select Case FlatComboBox3.SelectedIndex
                            Case 1
                                ' EXIF tag numbers from the standard: 306 DateTime, 36867
                                ' DateTimeOriginal, 36868 DateTimeDigitized. Each is read as text
                                ' in FormatDatumu.
                                retstring = ExifReader.ExifReader.EXIFread(objImage, 306, FormatDatumu)
                            Case 2
                                retstring = ExifReader.ExifReader.EXIFread(objImage, 36867, FormatDatumu)
                            Case 3
                                retstring = ExifReader.ExifReader.EXIFread(objImage, 36868, FormatDatumu)
                        End Select
                        ' The image is disposed before parsing so the file is not kept locked.
                        objImage.Dispose()
                        If retstring <> "" Then Zdjeti = Date.ParseExact(retstring, FormatDatumu, ic)
                    Else
                        Zdjeti = Now
                    End If
            End Select


            ma = New Age(Narozeni, Zdjeti)

            ' Only a Czech UI culture gets Czech text. Every other culture, Spanish included,
            ' falls back to English.
            If My.Application.Culture.TwoLetterISOLanguageName.ToUpper = "CS" Then
                lang = Age.Language.CS
            Else
                lang = Age.Language.EN
            End If
            ' When CheckBox22 is ticked the child's name and " - " come before the age.
            If CheckBox22.Checked Then ChildName = FlatComboBox1.Text & " - "
            ' The stored format index picks the unit: 0 years, 1 months, 2 months and years, 3
            ' days. Any other index leaves the result empty.
            Select Case My.Settings.Texty_Childrens_format
                Case 0
                    sOut = ChildName & ma.GetAgeString(Age.AgeFormat.Years, lang)
                Case 1
                    sOut = ChildName & ma.GetAgeString(Age.AgeFormat.Months, lang)
                Case 2
                    sOut = ChildName & ma.GetAgeString(Age.AgeFormat.MonthsYears, lang)
                Case 3
                    sOut = ChildName & ma.GetAgeString(Age.AgeFormat.Days, lang)
            End Select
        Catch ex As Exception

        End Try
        Return sOut
    End Function

    ''' <summary>
    ''' Looks up the nearest GeoNames place for the row's GPS_lat and GPS_long and formats it in one
    ''' of two modes chosen by CheckBox33. A web service failure, or a null result, is caught and
    ''' gives an empty string.
    ''' </summary>
    Private Function GetGeostring(ByRef dbfr As dbfoto.fotodataRow) As String
        Dim sGeo As String = ""
        Dim fullpath As String = ""
        Dim casti As ArrayList = New ArrayList
        Dim geo As Geoname = Nothing
        Dim parents As List(Of Geoname) = Nothing
        Dim lat, lng As Decimal
        Try
            If dbfr.fullpath = "" Then fullpath = PreviewPhotoFile
            lat = dbfr.GPS_lat
            lng = dbfr.GPS_long
            geo = GeoNamesOrgWebservice.FindNearby(lat, lng, GeoNamesDataStyle.Full)
            If CheckBox33.Checked Then
                ' Hierarchy mode uses the place's full chain of parents and ignores CheckBox28, 29
                ' and 31. For that reason CheckBox33_CheckedChanged disables those three boxes.
                parents = geo.Hierarchy(GeoNamesDataStyle.Full)
                For Each p As Geoname In parents
                    If p.Id <> 6295630 Then casti.Add(p.Name) '6295630 id of Earth
                Next
                ' Reversing puts the parents in the opposite order to the list returned, and the
                ' names are then joined with "/".
                casti.Reverse()
                sGeo = Join(casti.ToArray, "/")
            Else
                ' In list mode each ticked box adds one part, in this order: place name, country,
                ' elevation. The parts are joined with ", ", so ticking only the country and
                ' elevation gives something like "Country, 245m.".
                If CheckBox28.Checked Then casti.Add(geo.Name)
                If CheckBox29.Checked Then casti.Add(geo.CountryName)
                ' Elevation is requested with the ElevationModel value 0 and then turned into text
                ' followed by "m.".
                If CheckBox31.Checked Then casti.Add(CType(GeoNamesOrgWebservice.GetElevation(lat, lng, CType(0, ElevationModel)), String) & "m.")
                sGeo = Join(casti.ToArray, ", ")
            End If
        Catch ex As Exception
            sGeo = ""
        End Try
        Return sGeo
    End Function

    Private Sub FlatComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox2.SelectedIndexChanged
        ' Stores the age format that GetMyAge reads, then refreshes.
        My.Settings.Texty_Childrens_format = FlatComboBox2.SelectedIndex
        TxtNahled()
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        TxtNahled()
    End Sub

    Private Sub FlatComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox3.SelectedIndexChanged
        TxtNahled()
    End Sub

    Private Sub GlassButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton15.Click
        Dim ofc As OpenFileDialog = New OpenFileDialog()
        With ofc
            ' The file filter comes from the localized message table. A cancel leaves the current
            ' path unchanged.
            .Filter = Msg.Item(82)
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            graphics_file_tb.Text = .FileName
        End With
    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        ' Panel3 follows CheckBox23.
        Panel3.Enabled = CheckBox23.Checked
    End Sub
    ''' <summary>
    ''' Opens the Plov_Ram placement dialog for the graphic in graphics_file_tb. The dialog starts
    ''' from the stored percentage position and size, and those settings are written back only on
    ''' OK.
    ''' </summary>
    Private Sub GlassButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton16.Click
        If Not File.Exists(graphics_file_tb.Text) Then Exit Sub
        Dim frmGrafika As Plov_Ram = Nothing
        Dim ppoz As ProcentniPozice = New ProcentniPozice()
        Dim prozm As ProcentniVelikost = New ProcentniVelikost()
        Dim img As Image = Nothing
        ppoz.X_proc = My.Settings.Barvy_Graphics_left
        ppoz.Y_proc = My.Settings.Barvy_Graphics_top
        prozm.sirka_proc = My.Settings.Barvy_Graphics_width
        prozm.vyska_proc = My.Settings.Barvy_Graphics_height
        Try
            If File.Exists(graphics_file_tb.Text) Then img = Bitmap.FromFile(graphics_file_tb.Text)
            frmGrafika = New Plov_Ram(ppoz, prozm, TypyRamecku.MalaGrafika, img, "")
            With frmGrafika
                .Vzorek = vzorek
                ' Exit Try skips saving on cancel but still reaches the Dispose below, so the
                ' loaded bitmap is released on every path.
                If .ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Try
                My.Settings.Barvy_Graphics_left = .Pozice.X_proc
                My.Settings.Barvy_Graphics_top = .Pozice.Y_proc
                My.Settings.Barvy_Graphics_width = .Rozmery.sirka_proc
                My.Settings.Barvy_Graphics_height = .Rozmery.vyska_proc

            End With
        Catch ex As Exception

        End Try
        If img IsNot Nothing Then img.Dispose()
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged


    End Sub

    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click
        ' Cycles iThemeIndex through 0–11 and wraps back to 0, which keeps it inside the 12-entry
        ' arrays in UpdateTheme.
        If iThemeIndex < 11 Then iThemeIndex += 1 Else iThemeIndex = 0
        UpdateTheme()
    End Sub
    ''' <summary>
    ''' Applies theme iThemeIndex. Four parallel 12-entry tables give the background image, button
    ''' colour, text box colour and label colour for each index.
    ''' </summary>
    Private Sub UpdateTheme()
        Dim MyArr(11) As Image
        MyArr(0) = My.Resources.Theme_backgrd.b0
        MyArr(1) = My.Resources.Theme_backgrd.b1
        MyArr(2) = My.Resources.Theme_backgrd.b2
        MyArr(3) = My.Resources.Theme_backgrd.b3
        MyArr(4) = My.Resources.Theme_backgrd.b4
        MyArr(5) = My.Resources.Theme_backgrd.b5
        MyArr(6) = My.Resources.Theme_backgrd.b6
        MyArr(7) = My.Resources.Theme_backgrd.b7
        MyArr(8) = My.Resources.Theme_backgrd.b8
        MyArr(9) = My.Resources.Theme_backgrd.b9
        MyArr(10) = My.Resources.Theme_backgrd.b10
        ' Theme 11 has no image, so choosing it clears the panel background.
        MyArr(11) = Nothing
        Dim ButtonBackColor() As Color = New Color() {Color.GreenYellow, _
                                                      Color.LightSeaGreen, _
                                                      Color.SteelBlue, _
                                                      Color.SeaGreen, _
                                                      Color.Olive, _
                                                      Color.Olive, _
                                                      Color.DarkGreen, _
                                                      Color.DarkRed, _
                                                      Color.Tomato, _
                                                      Color.Peru, _
                                                      Color.Gold, _
                                                      Color.White}

        Dim TextboxBackColor() As Color = New Color() {Color.GreenYellow, _
                                                      Color.LightSeaGreen, _
                                                      Color.SteelBlue, _
                                                      Color.Gold, _
                                                      Color.Khaki, _
                                                      Color.Khaki, _
                                                      Color.YellowGreen, _
                                                      Color.Firebrick, _
                                                      Color.MistyRose, _
                                                      Color.Goldenrod, _
                                                      Color.Goldenrod, _
                                                      Color.LightYellow}
        Dim LabelForeColor() As Color = New Color() {Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.White, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black, _
                                                     Color.Black}
        ' An index outside 0–11 would throw here, and the empty Catch would leave the current look
        ' as it is.
        Try

            SplitContainer2.Panel1.BackgroundImage = MyArr(iThemeIndex)
            SetButtonBackColor(ButtonBackColor(iThemeIndex))
            SetTextBoxBackColor(TextboxBackColor(iThemeIndex))
            SetLabelColor(LabelForeColor(iThemeIndex))
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SetButtonBackColor(ByVal Barva As Color)
        GlassButton3.BackColor = Barva
        GlassButton5.BackColor = Barva
    End Sub
    Private Sub SetTextBoxBackColor(ByVal Barva As Color)
        TextBox1.BackColor = Barva
        TextBox2.BackColor = Barva
    End Sub
    ''' <summary>
    ''' The label colour also sets the text colour of the two folder text boxes, which keeps them
    ''' readable on the theme's text box background.
    ''' </summary>
    Private Sub SetLabelColor(ByVal Barva As Color)
        Label17.ForeColor = Barva
        Label3.ForeColor = Barva
        Label2.ForeColor = Barva
        TextBox1.ForeColor = Barva
        TextBox2.ForeColor = Barva
    End Sub

    ''' <summary>
    ''' Switches background watching on or off. This works only when both the input folder
    ''' (TextBox1) and the output folder (TextBox2) exist. While it is on, the form is hidden, the
    ''' tray icon shows, and FileSystemWatcher1 raises events for the input folder.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If IO.Directory.Exists(TextBox1.Text) And IO.Directory.Exists(TextBox2.Text) Then
            err.Clear()
            ToolStripButton5.Checked = Not ToolStripButton5.Checked
            WorkingOnBackground = ToolStripButton5.Checked
            NotifyIcon1.Visible = WorkingOnBackground
            Visible = Not WorkingOnBackground
            SplitContainer1.Enabled = Not WorkingOnBackground
            NotifyIcon1.Text = Msg.Item(93)
            NotifyIcon1.ShowBalloonTip(1, Msg.Item(93), TextDoBublinyRobota(), ToolTipIcon.Info)
            ' Removing the handler before adding it keeps repeated toggles from attaching
            ' Novysoubor more than once, which would process each new file several times.
            RemoveHandler FileSystemWatcher1.Created, AddressOf Novysoubor
            AddHandler FileSystemWatcher1.Created, AddressOf Novysoubor
            With FileSystemWatcher1
                .Path = TextBox1.Text
                .NotifyFilter = (NotifyFilters.FileName Or NotifyFilters.LastWrite Or NotifyFilters.LastAccess)
                ' Turning watching off follows the same path: the checked state flips, so events
                ' stop, the icon hides and the form returns.
                .EnableRaisingEvents = WorkingOnBackground
            End With
        Else
            ' Each missing folder gets its own error marker. Watching does not start here, even
            ' after the output folder is created, so the button has to be pressed again.
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
            If Not IO.Directory.Exists(TextBox1.Text) Then
                err.SetError(TextBox1, Msg.Item(88))
            End If
            If Not IO.Directory.Exists(TextBox2.Text) Then
                err.SetError(TextBox2, Msg.Item(88))
                ' The user is offered folder creation only when an output path was actually typed.
                If TextBox2.Text <> "" AndAlso MsgBox(Msg.Item(92), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    IO.Directory.CreateDirectory(TextBox2.Text)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the tray balloon text. The first line holds the input folder, shortened by
    ''' GetShortPath to 30 characters. The second line is either the idle message or, when Filename
    ''' is given, the message naming that file.
    ''' </summary>
    Private Function TextDoBublinyRobota(Optional ByVal Filename As String = "") As String
        Dim sOut As String = ""
        Try
            sOut = String.Format(Msg.Item(91), GetShortPath(TextBox1.Text, 30, True)) & vbNewLine
            If Filename = "" Then
                sOut = sOut & Msg.Item(89)
            Else
                sOut = sOut & String.Format(Msg.Item(90), Filename)
            End If
        Catch ex As Exception

        End Try
        Return sOut
    End Function
    ''' <summary>
    ''' Runs for each file created in the watched folder. It shows the file name in the balloon,
    ''' loads the file with TextLoad, passes the first row to akce, and then shows the idle balloon
    ''' again.
    ''' </summary>
    Private Sub Novysoubor(ByVal source As Object, ByVal e As FileSystemEventArgs)
        Dim path As String = e.FullPath
        Dim dbfotodatatemp As dbfoto.fotodataDataTable = Nothing
        Try
            NotifyIcon1.ShowBalloonTip(1, Msg.Item(93), TextDoBublinyRobota(path), ToolTipIcon.Info)
            ' DoEvents lets the balloon paint before the processing, which may take a while.
            My.Application.DoEvents()
            dbfotodatatemp = TextLoad(path)
            ' If TextLoad returns no rows, Rows(0) throws. That error, like any other here, goes
            ' to status1 and is not rethrown.
            akce(CType(dbfotodatatemp.Rows(0), dbfoto.fotodataRow))
            NotifyIcon1.ShowBalloonTip(1, Msg.Item(93), TextDoBublinyRobota(), ToolTipIcon.Info)
        Catch ex As Exception
            status1.Text = ex.Message
        End Try
    End Sub

    Private Sub UkončitAplikaciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UkončitAplikaciToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub UkázatAplikaciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UkázatAplikaciToolStripMenuItem.Click
        ' Shows the form again. ToolStripButton5 stays checked and the watcher keeps running.
        Visible = True
    End Sub

    ''' <summary>
    ''' Adds a child from the name box and the calendar, rebuilds the combo, and selects the new
    ''' last item. Because combo order matches list order, that item is the new child.
    ''' </summary>
    Private Sub GlassButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton2.Click
        Dim ch As New ChildrenData()
        ch.Name = name_tb.Text
        ch.DateOfBirth = calendar.Value
        Childrens.Add(ch)
        ZobrazDeti()
        FlatComboBox1.SelectedIndex = Childrens.Count - 1
    End Sub

    Private Sub auto_folder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles auto_folder.CheckedChanged
        ' When the output folder is derived automatically, manual entry through GlassButton5 is
        ' disabled.
        GlassButton5.Enabled = Not auto_folder.Checked
        UpdateAutoFolder()
    End Sub

    ''' <summary>
    ''' Sets the output folder to a subfolder of the input folder named by AutoOutFolder. This
    ''' happens only when auto_folder is ticked and the input folder exists; otherwise TextBox2
    ''' keeps its current value.
    ''' </summary>
    Private Sub UpdateAutoFolder()
        If IO.Directory.Exists(TextBox1.Text) And auto_folder.Checked Then
            TextBox2.Text = TextBox1.Text & "\" & My.Settings.AutoOutFolder
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both picture boxes and tells them apart by control name, then opens the
    ''' matching folder in Explorer.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox6.Click
        Dim P As Process = New Process
        P.StartInfo.FileName = "explorer.exe"
        Select Case CType(sender, PictureBox).Name
            Case "PictureBox5"
                P.StartInfo.Arguments = TextBox1.Text
            Case "PictureBox6"
                P.StartInfo.Arguments = TextBox2.Text
        End Select
        P.Start()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(My.Settings.Homepage_url)
    End Sub

    ''' <summary>
    ''' The five geo option boxes share this handler. TextBox3 is usable only while CheckBox30 is
    ''' ticked.
    ''' </summary>
    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged, CheckBox29.CheckedChanged, CheckBox30.CheckedChanged, CheckBox31.CheckedChanged, CheckBox32.CheckedChanged
        TextBox3.Enabled = CheckBox30.Checked
        TxtNahled()
    End Sub

    Private Sub CheckBox33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        CheckBox28.Enabled = Not CheckBox33.Checked
        CheckBox29.Enabled = Not CheckBox33.Checked
        CheckBox31.Enabled = Not CheckBox33.Checked
        TxtNahled()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim formular = New EditEXIFNames
        formular.ShowDialog(Me)
    End Sub

    Private Sub display_map_chb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles display_map_chb.CheckedChanged
        GroupBox3.Enabled = display_map_chb.Checked
    End Sub

    Private Sub CheckBox27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged, RadioButton17.CheckedChanged, RadioButton18.CheckedChanged
        ' CheckBox27 is usable only while RadioButton18 is selected. VelikostCtrl1 is disabled
        ' only when RadioButton18 is selected and CheckBox27 is ticked.
        CheckBox27.Enabled = RadioButton18.Checked
        VelikostCtrl1.Enabled = Not (RadioButton18.Checked And CheckBox27.Checked)
    End Sub

    ''' <summary>
    ''' The controls' values are saved first, because Form1_Load rebuilds the form in the new language
    ''' and reads them back.
    ''' </summary>
    Private Sub ENEnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENEnglishToolStripMenuItem.Click, CZČeskyToolStripMenuItem.Click, ESToolStripMenuItem.Click
        CfgWrite()
        ' Each language menu item carries its language code in Tag, so the three items share this
        ' handler.
        My.Settings.Language = CStr(CType(sender, ToolStripItem).Tag)
        Form1_Load(Me, e)
    End Sub

End Class
