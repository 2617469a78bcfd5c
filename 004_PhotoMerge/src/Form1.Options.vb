' Holds the option-page logic of the main form: it copies the controls into My.Settings when the
' form closes, keeps paired controls in step and builds caption text. Numeric text boxes and track
' bars update each other, and the text boxes reject values outside 1 to 100. Check boxes and radio
' buttons enable or disable the controls that depend on them. Choosing a profile in ComboBox1 sets
' a fixed combination of frame check boxes and locks them. TxtNahled writes a placeholder preview
' of the caption into TextBox9, while InfoRamecek builds the EXIF text for one photo, and both
' join their pieces with the separator from Oddelovac.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current control values and form fields into My.Settings, and runs from
    ''' Form1_Closing. Colours are stored as ARGB integers, and the sample font is split into family
    ''' name, point size and style. One outer Try covers everything, so an exception shows its
    ''' message and skips every assignment after the one that failed.
    ''' </summary>
    Private Sub CfgWrite()
        Try
            With My.Settings
                .Paths_zdroj = TextBox1.Text
                .Paths_cil = TextBox2.Text
                .AutoOutFolder_Enable = auto_folder.Checked
                .Paths_profil = ComboBox1.SelectedIndex
                .ThemeIndex = iThemeIndex
                .Texty_EXIF_enable = CheckBox5.Checked
                .Texty_EXIF_incl_names = CheckBox13.Checked
                .Texty_EXIF_rem_spaces = CheckBox19.Checked
                .Texty_EXIF_separator = ComboBox2.SelectedIndex
                .Texty_filenames = CheckBox15.Checked
                .Texty_filenames_with_ext = CheckBox26.Checked
                .Texty_filesize = CheckBox16.Checked
                .Texty_FormatDatumu = FormatDatumu
                .Texty_StatText = TextBox10.Text
                .Texty_Childrens_selected = FlatComboBox1.SelectedIndex
                .Texty_Childrens_format = FlatComboBox2.SelectedIndex

                'ulozeni deti
                If Not .Texty_Childrens Is Nothing Then
                    ' Clearing first makes the stored list match Childrens exactly, instead of
                    ' growing on every close.
                    .Texty_Childrens.Clear()
                    Dim deti As ChildrenData
                    For Each deti In Childrens
                        .Texty_Childrens.Add(deti.Name & vbTab & deti.DateOfBirth.ToFileTime)
                    Next
                End If

                'ulozeni nastaveni barev
                .Barvy_AA = CheckBox1.Checked
                .Barvy_bohraniceni = ColorPicker3.Value.ToArgb
                .Barvy_bpozadi = vzorek.BackColor.ToArgb
                .Barvy_btext = vzorek.ForeColor.ToArgb
                .Barvy_fixed_size = CheckBox3.Checked
                .Barvy_font_family = vzorek.Font.FontFamily.Name
                .Barvy_font_size = vzorek.Font.SizeInPoints
                .Barvy_font_style = vzorek.Font.Style
                .Barvy_ohr_mezera = NumericUpDown4.Value
                .Barvy_ohr_sirka = NumericUpDown3.Value
                .Barvy_ohraniceni = CheckBox9.Checked
                .Barvy_okraj = NumericUpDown8.Value
                .Barvy_zarovnani = ContentAlignmentPicker1.Value

                'ulozeni nastaveni efektu
                .Efekty_enabled = CheckBox20.Checked
                .Efekty_okraj_color = TxtEfekty.Okraj_Color.ToArgb
                .Efekty_okraj_checked = TxtEfekty.Okraj_Checked
                .Efekty_okraj_sirka = TxtEfekty.Okraj_Sirka
                .Efekty_stin_color = TxtEfekty.Stin_Color.ToArgb
                .Efekty_stin_checked = TxtEfekty.Stin_Checked
                .Efekty_stin_posun = TxtEfekty.Stin_Posun
                .Efekty_stin_pruhlednost = TxtEfekty.Stin_Pruhlednost


                .JPG_DPI = TextBox12.Text
                .JPG_kvalita = TextBox5.Text
                .JPG_min_width = TextBox4.Text

                My.Settings.Maps_show = Me.display_map_chb.Checked
                ' If neither radio button is checked, Maps_type keeps its previous value.
                If RadioButton17.Checked Then My.Settings.Maps_type = 0
                If RadioButton18.Checked Then My.Settings.Maps_type = 1
                My.Settings.Maps_size = VelikostCtrl1.Value
                My.Settings.Maps_zoom = VelikostCtrl2.Value
                My.Settings.Maps_style = ComboBox4.SelectedIndex
                My.Settings.Maps_auto_adjust_size = CheckBox27.Checked

                .Options_autosave = CheckBox6.Checked
                .Options_overwrite = CheckBox2.Checked
                .Options_pomer_stran = GetPomerStranControl()
                ' This has its own Try so that a failure on the custom ratio leaves that setting
                ' unchanged and lets the frame settings below still be written.
                Try
                    .Options_pomer_stran_cust = pomer_stran_updown.Value
                Catch Exp As Exception
                End Try
                .Ram_bile_okraje = CheckBox12.Checked
                .Ram_plov_ram = CheckBox11.Checked
                .Ram_forced_space_on_off = CheckBox4.Checked
                .Ram_forced_space = NumericUpDown5.Value
                .Ram_prouzek = CheckBox7.Checked
                .Ram_ramecek = CheckBox8.Checked
            End With
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub CfgWriteToMyFile(ByVal Filename As String)
    End Sub

    ''' <summary>
    ''' Shows the progress bar only while running is set. It puts the path of the per-user
    ''' roaming-and-local configuration file into TextBox7, which LinkLabel1 opens and LinkLabel3
    ''' deletes. It then selects the first entry of FlatComboBox3 and refreshes the caption preview.
    ''' </summary>
    Private Sub defaulty()
        progress.Visible = running
        Dim config As System.Configuration.Configuration
        config = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)
        TextBox7.Text = config.FilePath
        FlatComboBox3.SelectedIndex = 0
        TxtNahled()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Setting the text raises TextBox6_TextChanged. That handler finds the track bar already
        ' equal and does not assign it back, so the two controls do not loop.
        TextBox6.Text = TrackBar1.Value
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' Allowed range is 1 to 100. Other input, an empty box included, is undone and flagged.
        If Not IsNumeric(TextBox6.Text) OrElse (TextBox6.Text > 100 Or TextBox6.Text < 1) Then
            TextBox6.Undo()
            err.SetError(TextBox6, "Nesprávná hodnota!")
        Else
            ' The string is compared numerically, so "50" against a Value of 50 counts as equal
            ' and no assignment happens.
            If TrackBar1.Value <> TextBox6.Text Then TrackBar1.Value = TextBox6.Text
            err.SetError(TextBox6, "")
        End If
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' TextBox5 is the value CfgWrite stores as JPG_kvalita, so dragging the track bar changes
        ' the saved quality.
        TextBox5.Text = TrackBar2.Value
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' Allowed range is 1 to 100. Out-of-range or non-numeric input, an empty box included, is
        ' undone and flagged, and valid input clears the flag.
        If Not IsNumeric(TextBox5.Text) OrElse (TextBox5.Text > 100 Or TextBox5.Text < 1) Then
            TextBox5.Undo()
            err.SetError(TextBox5, "Nesprávná hodnota!")
        Else
            If TrackBar2.Value <> TextBox5.Text Then TrackBar2.Value = TextBox5.Text
            err.SetError(TextBox5, "")
        End If
    End Sub

    Private Sub GlassButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton9.Click
        ListBox1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Writes every ListBox1 item as one line of a text file that the user picks. Cancelling the
    ''' dialog writes nothing.
    ''' </summary>
    Private Sub GlassButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton10.Click
        Dim sw As System.IO.StreamWriter
        Dim polozka As String

        With SaveFileDlg
            .DefaultExt = "txt"
            .Filter = Msg(62)
            .InitialDirectory = 0
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        End With

        ' File.CreateText overwrites an existing file and writes UTF-8.
        sw = System.IO.File.CreateText(SaveFileDlg.FileName)
        For Each polozka In ListBox1.Items
            sw.WriteLine(polozka)
        Next
        sw.Close()
        MsgBox(Msg(11) & " " & SaveFileDlg.FileName, MsgBoxStyle.Information, Msg(10))
    End Sub

    ''' <summary>
    ''' Every close of the form saves the current options through CfgWrite.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CfgWrite()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Process.Start with a file path opens it in the program associated with its type.
            ' Here that is the configuration file shown by defaulty.
            System.Diagnostics.Process.Start(TextBox7.Text)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the EXIF selection dialog, preset with the saved date format and the source folder
    ''' from TextBox1. Cancel changes nothing. Otherwise, a non-empty selection replaces the list,
    ''' with every item checked and labelled by its custom name or else its standard name. The ID
    ''' kept on each item is what InfoRamecek later looks up. The date format is always taken back
    ''' from the dialog and saved, and then the preview is rebuilt.
    ''' </summary>
    Private Sub GlassButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton8.Click
        Dim exifsel As dbfoto.exifdataRow

        Dim form As New EXIFmoznosti
        ' If the saved format cannot be read, the dialog keeps its own default.
        Try
            form.FormatDatumu = My.Settings.Texty_FormatDatumu
        Catch EXP As Exception
        End Try
        form.Adresar = TextBox1.Text

        If form.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If form.VybraneZaznamy.Length > 0 Then
            CheckedListBox1.Items.Clear()

            For Each exifsel In form.VybraneZaznamy
                ' VB string comparison treats Nothing as "", so a missing custom name also falls
                ' back to ExifName.
                If exifsel.ExifCustomName <> "" Then
                    CheckedListBox1.Items.Add(New ListBoxItem_ext(exifsel.ExifCustomName, exifsel.ExifID), True)
                Else
                    CheckedListBox1.Items.Add(New ListBoxItem_ext(exifsel.ExifName, exifsel.ExifID), True)
                End If
            Next
        End If
        FormatDatumu = form.FormatDatumu

        My.Settings.Texty_FormatDatumu = Me.FormatDatumu
        TxtNahled()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only one of the two numeric boxes is editable at a time. CheckBox8_CheckedChanged
        ' repeats this choice combined with its own state.
        NumericUpDown1.Enabled = RadioButton1.Checked
        NumericUpDown2.Enabled = Not RadioButton1.Checked
    End Sub

    ''' <summary>
    ''' CheckBox5 also raises TextBox10_TextChanged, so both handlers run and the preview is
    ''' rebuilt. The enabled state of the two picture boxes is later narrowed by the list selection.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        CheckedListBox1.Enabled = CheckBox5.Checked
        GlassButton8.Enabled = CheckBox5.Checked
        CheckBox13.Enabled = CheckBox5.Checked
        CheckBox19.Enabled = CheckBox5.Checked
        PictureBox1.Enabled = CheckBox5.Checked
        PictureBox7.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' Builds the real EXIF text for one photo from the checked list items, in list order. Each
    ''' item's ID finds a table row through GetDataByID, and that row's TagName selects the value in
    ''' md.Metadata. A missing value still adds an empty piece, so the separators keep their
    ''' positions. With names on and separator ", ", two tags give "A=1, B=2".
    ''' </summary>
    Private Function InfoRamecek(ByRef md As EXIFeditor.Metadata_lite) As String
        Dim PomStr As String
        Dim Hodnota As Date
        Dim id As Integer
        Dim mdtabRow As MDXMLclass.metadataRow
        Dim mdrow As EXIFeditor.Metadata_lite.MD_row
        Dim sep As String
        Dim tisk As ArrayList


        InfoRamecek = ""
        sep = Oddelovac()
        id = 0
        mdtabRow = Nothing
        mdrow = Nothing
        tisk = New ArrayList()

        For Each polozka As ListBoxItem_ext In CheckedListBox1.CheckedItems
            id = polozka.ID
            mdtabRow = md.GetDataByID(id)
            mdrow = md.Metadata(mdtabRow.TagName)
            If mdrow.Value Is Nothing Then
                PomStr = ""
            Else
                PomStr = EXIFeditor.Metadata_lite.GetStringValue(mdrow).Trim()
                If mdrow.Type = EXIFeditor.Metadata_lite.T_Date Then
                    Try
                        ' EXIF dates come as "yyyy:M:d H:m:s". If parsing fails, the value is
                        ' printed as it was read.
                        Hodnota = Date.ParseExact(PomStr, "yyyy:M:d H:m:s", Nothing)
                        PomStr = Hodnota.ToString(Me.FormatDatumu)
                    Catch
                    End Try
                End If
                ' Runs of two or more spaces become one. For example, "a   b" becomes "a b". Empty
                ' values skip this step.
                If CheckBox19.Checked Then PomStr = System.Text.RegularExpressions.Regex.Replace(PomStr, " {2,}", " ")
            End If
            If Me.CheckBox13.Checked Then
                tisk.Add(String.Format("{0}={1}", mdtabRow.TagName, PomStr))
            Else
                tisk.Add(PomStr)
            End If
        Next
        ' Join puts the separator only between pieces. Three values a, b and c with ", " give "a,
        ' b, c", and no checked items give "".
        InfoRamecek = Join(tisk.ToArray, Oddelovac)
    End Function

    ''' <summary>
    ''' Turns the ComboBox2 selection into the separator. "{mezera}" becomes a space, and no
    ''' selection or an empty item becomes a comma. A space is then always appended, so ";" gives ";
    ''' ", "{mezera}" gives two spaces, and nothing gives ", ".
    ''' </summary>
    Private Function Oddelovac() As String
        Dim odd As String 'promenna pro oddelovaci znak u EXIF udaju

        odd = Me.ComboBox2.SelectedItem
        If odd = "{mezera}" Then
            odd = " "
        End If
        If odd = "" Then
            odd = ","
        End If
        odd = odd & " "
        Return odd
    End Function

    ''' <summary>
    ''' Starts the given program and blocks the calling thread until that process exits. Called on
    ''' the UI thread, the form stops responding meanwhile. Any failure to start or wait shows one
    ''' generic message box.
    ''' </summary>
    Private Sub ShellandWait(ByVal ProcessPath As String)
        Try
            ' Create new Process 
            Dim aProcess As New Process()
            ' Provide the Startup information
            ' including the application name.
            aProcess.StartInfo.FileName = ProcessPath
            aProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' Start process, which automatically 
            ' populates the Process class object
            aProcess.Start()
            ' Wait until the process exits.
            aProcess.WaitForExit()
            ' Close the process when you are done.
            aProcess.Close()
        Catch
            MessageBox.Show("Could not start process " & ProcessPath, "Error")
        End Try
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' This works like RadioButton1: the radio button picks which of NumericUpDown6 or
        ' NumericUpDown7 can be edited.
        NumericUpDown6.Enabled = RadioButton4.Checked
        NumericUpDown7.Enabled = Not RadioButton4.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Turning CheckBox7 on or off enables or disables the radio buttons, check boxes and
        ' numeric boxes grouped under it.
        RadioButton3.Enabled = CheckBox7.Checked
        RadioButton4.Enabled = CheckBox7.Checked
        CheckBox10.Enabled = CheckBox7.Checked
        CheckBox14.Enabled = CheckBox7.Checked
        NumericUpDown6.Enabled = CheckBox7.Checked
        NumericUpDown7.Enabled = CheckBox7.Checked
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            ' File.Delete does not throw when the file is already gone. A path that cannot be
            ' used, such as an empty one, throws and shows its message, and the box is then left
            ' unchanged.
            System.IO.File.Delete(TextBox7.Text)
            TextBox7.Text = ""
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' These are the border width, the gap and the border colour that CfgWrite saves as
        ' Barvy_ohr_sirka, Barvy_ohr_mezera and Barvy_bohraniceni.
        NumericUpDown3.Enabled = CheckBox9.Checked
        NumericUpDown4.Enabled = CheckBox9.Checked
        ColorPicker3.Enabled = CheckBox9.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        RadioButton1.Enabled = CheckBox8.Checked
        RadioButton2.Enabled = CheckBox8.Checked
        ' A numeric box is enabled only when both the group and its radio button are on. With
        ' CheckBox8 on and RadioButton1 off, NumericUpDown1 is disabled and NumericUpDown2 is
        ' enabled.
        NumericUpDown1.Enabled = CheckBox8.Checked And RadioButton1.Checked
        NumericUpDown2.Enabled = CheckBox8.Checked And Not RadioButton1.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The selected index is compared with the Profily values. Every preset sets the same frame
        ' check boxes. Those assignments raise their CheckedChanged handlers, which update
        ' dependent controls before PovolitPrvky runs. PovolitPrvky(False) disables CheckBox12,
        ' and its EnabledChanged handler then also disables RadioButton5 to 7.
        profil = ComboBox1.SelectedIndex

        Select Case profil
            Case Profily.PhotoMerge1
                CheckBox7.Checked = True
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox12.Checked = False
                CheckBox11.Checked = False
                PovolitPrvky(False)
            Case Profily.TextPresFotografii
                CheckBox7.Checked = True
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = True
                CheckBox12.Checked = False
                CheckBox14.Checked = True
                CheckBox11.Checked = False
                PovolitPrvky(False)
            Case Profily.BileOkrajeSymetricke
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox12.Checked = True
                RadioButton6.Checked = True
                CheckBox11.Checked = False
                PovolitPrvky(False)
            Case Profily.BileOkrajeVpravo
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox12.Checked = True
                CheckBox11.Checked = False
                RadioButton7.Checked = True
                PovolitPrvky(False)
            Case Profily.BileOkrajeVlevo
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox12.Checked = True
                CheckBox11.Checked = False
                RadioButton5.Checked = True
                PovolitPrvky(False)
            Case Profily.RamecekAText
                CheckBox7.Checked = False
                CheckBox8.Checked = True
                CheckBox9.Checked = True
                CheckBox10.Checked = False
                CheckBox12.Checked = False
                CheckBox11.Checked = False
                PovolitPrvky(False)
            Case Profily.PlovouciRamecek
                CheckBox7.Checked = False
                CheckBox8.Checked = False
                CheckBox9.Checked = False
                CheckBox10.Checked = False
                CheckBox12.Checked = False
                CheckBox11.Checked = True
                PovolitPrvky(False)
            Case Profily.Vlastni
                ' While nacitani is True, the check boxes keep their current states and are only
                ' unlocked.
                If Not nacitani Then
                    CheckBox7.Checked = False
                    CheckBox8.Checked = False
                    CheckBox9.Checked = False
                    CheckBox10.Checked = False
                    CheckBox12.Checked = False
                    CheckBox11.Checked = False
                End If
                PovolitPrvky(True)
        End Select
        ' Afterwards, either a full preview update runs or only the template is applied, depending
        ' on update_preview.
        If update_preview.Checked Then
            Me.DoPreviewUpdate()
        Else
            PreviewNastavSablonu()
        End If
    End Sub

    ''' <summary>
    ''' Locks or unlocks the seven check boxes that the profiles set.
    ''' </summary>
    Private Sub PovolitPrvky(ByVal povolit As Boolean)
        CheckBox7.Enabled = povolit
        CheckBox8.Enabled = povolit
        CheckBox9.Enabled = povolit
        CheckBox10.Enabled = povolit
        CheckBox12.Enabled = povolit
        CheckBox14.Enabled = povolit
        CheckBox11.Enabled = povolit
    End Sub

    ''' <summary>
    ''' Any change to the caption text boxes or to these caption check boxes rebuilds the preview.
    ''' </summary>
    Private Sub TextBox10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged, TextBox3.TextChanged, CheckBox5.CheckedChanged, CheckBox13.CheckedChanged, CheckBox24.CheckedChanged, CheckBox25.CheckedChanged, CheckBox15.CheckedChanged, CheckBox16.CheckedChanged, CheckBox21.CheckedChanged, CheckBox26.CheckedChanged
        TxtNahled()
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        TxtNahled()
        ' Enabled only when the selection is not the first item and not the last item,
        ' respectively. With no selection (-1) in a list of three, PictureBox1 is off and
        ' PictureBox7 is on. In an empty list both are off.
        PictureBox1.Enabled = CheckedListBox1.SelectedIndex > 0
        PictureBox7.Enabled = CheckedListBox1.SelectedIndex < CheckedListBox1.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Builds the preview caption in TextBox9 from placeholders, in a fixed order: static text, Msg
    ''' texts for the file and size options, EXIF tags, age, and then the bracketed place group.
    ''' Each piece carries a trailing separator, and the last one is trimmed at the end.
    ''' </summary>
    Private Sub TxtNahled()
        Dim str As String = ""
        Dim s_meta As String = ""
        Dim odd As String
        Dim cask, casdi, casmal, casvel, casgps As String
        Dim rem_characters() As Char

        odd = Oddelovac()
        casmal = ""
        casdi = ""
        casvel = ""
        casgps = ""
        cask = ""

        If (TextBox10.Text) <> "" Then
            str = TextBox10.Text & odd
        End If
        If CheckBox15.Checked Then
            str &= Msg(84) & odd
        End If

        If CheckBox26.Checked Then
            str &= Msg(95) & odd
        End If

        If CheckBox16.Checked Then
            str &= Msg(85) & odd
        End If
        If CheckBox24.Checked Then
            str &= Msg(86) & odd
        End If
        If CheckBox25.Checked Then
            str &= Msg(87) & odd
        End If

        s_meta = ""
        Dim metadata As ListBoxItem_ext
        If Me.CheckBox5.Checked Then
            For Each metadata In Me.CheckedListBox1.CheckedItems
                If CheckBox13.Checked Then
                    ' Placeholders use the list item text in brackets. With names on, a tag X
                    ' appears as "X=[X]".
                    s_meta &= metadata.Text & "=" & "[" & metadata.Text & "]" & odd
                Else
                    s_meta &= "[" & metadata.Text & "]" & odd
                End If
            Next
        End If

        If s_meta <> "" Then
            str &= s_meta
        End If
        If CheckBox21.Checked Then
            If use_my_photo.Checked Then
                ' The age is computed from the preview photo only when use_my_photo is checked;
                ' otherwise GetMyAge gets an empty path.
                str = str & GetMyAge(PreviewPhotoFile) & odd
            Else
                str = str & GetMyAge("") & odd
            End If
        End If
        ' A custom place text replaces the three place pieces. Geo can still be added next to it.
        If CheckBox30.Checked Then
            casdi = TextBox3.Text & odd
        Else
            If CheckBox28.Checked Then
                casvel = Msg(96) & odd
            End If
            If CheckBox29.Checked Then
                casmal = Msg(97) & odd
            End If
            If CheckBox31.Checked Then
                cask = Msg(98) & odd
            End If
        End If
        If CheckBox32.Checked Then
            casgps = "Geo:"
        End If

        ' Any of the five place boxes adds the bracket, with its parts in the order casdi, casgps,
        ' casvel, casmal, cask. CheckBox30 with "Home" plus CheckBox32 and separator ", " gives
        ' "[Home, Geo:]". Other pieces keep their trailing separator inside the bracket, because
        ' the final trim stops at "]".
        If CheckBox28.Checked Or CheckBox29.Checked Or CheckBox30.Checked Or CheckBox31.Checked Or CheckBox32.Checked Then
            str &= String.Format("[{0}{1}{2}{3}{4}]", casdi, casgps, casvel, casmal, cask)
        End If

        ' Converting the separator string to Char keeps only its first character. With ", ", the
        ' trim removes spaces and commas from both ends, so "Text, Name, " becomes "Text, Name".
        rem_characters = New Char() {" ", Oddelovac}
        If Not str Is Nothing Then TextBox9.Text = str.Trim(rem_characters)
    End Sub

    Private Sub CheckBox12_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.EnabledChanged
        ' The three radio buttons set by the white-border profiles follow CheckBox12's enabled
        ' state, including when PovolitPrvky changes it.
        RadioButton5.Enabled = CheckBox12.Enabled
        RadioButton6.Enabled = CheckBox12.Enabled
        RadioButton7.Enabled = CheckBox12.Enabled
    End Sub

End Class
