' Builds caption text for JPEG photos and drives the live preview on the form. TextLoad turns
' either every photo in the folder named in TextBox1 or one given file into rows of a fotodata
' table. For each row it reads the metadata once, converts GPS to signed decimals, and joins the
' caption pieces chosen by the check boxes. DoPreviewUpdate uses GetPreviewPhotoSource to put a
' photo at PreviewPhotoFile, then runs TextLoad and GetRenderedBitmap on it and shows the result
' in picDest. The other handlers enable or disable dependent controls and keep Pomer in step with
' the aspect-ratio radio buttons in Panel1, whose Tags hold PomerStran values.
Imports System.IO
Imports System.Reflection
Imports PhotoMerge.EXIFeditor
Imports BenjaminSchroeter.GeoNames
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' načte text popisku do tabulky fotodata
    ''' </summary>
    ''' <param name="FileName">název souboru, který chceme načíst</param>
    ''' <returns>DataTable se strukturou fotodata s vyplněnými hotovými popisky </returns>
    ''' <remarks>pokud je FileName "", projede textdir a provede načtení textu pro všechny soubory v adresáři </remarks>
    Private Function TextLoad(Optional ByVal FileName As String = "") As dbfoto.fotodataDataTable
        ' Works in two passes: the first pass only creates rows with a name, a full path and
        ' zeroed fields, and the second pass fills text and GPS for each row that now exists.
        Dim fotodataTable As dbfoto.fotodataDataTable = New dbfoto.fotodataDataTable
        Dim row As dbfoto.fotodataRow = Nothing
        Dim file As FileInfo = Nothing
        Dim predpona, geostring As String
        geostring = ""
        Dim GPS As EXIFeditor.Metadata_lite.GPS
        GPS = New EXIFeditor.Metadata_lite.GPS
        predpona = "Geo:"
        Dim cx As Integer
        Dim md As Metadata_lite
        Dim arr As New System.Collections.ArrayList
        file = Nothing
        md = Nothing
        cx = 0
        ' An empty FileName lists the folder in TextBox1; the "*.jp*g" pattern takes both .jpg and
        ' .jpeg names.
        If FileName = "" Then
            'načtení pro celý adresář, kdyz je FileName = ""
            For Each jmeno As String In System.IO.Directory.GetFiles(TextBox1.Text, "*.jp*g")
                row = fotodataTable.NewRow
                With row
                    .filename = System.IO.Path.GetFileName(jmeno)
                    .fullpath = System.IO.Path.GetFullPath(jmeno)
                    .text = ""
                    ' Coordinates start at zero, so a photo without GPS data leaves the table with
                    ' 0,0; the image size fields are not filled anywhere in this method.
                    .GPS_lat = 0
                    .GPS_long = 0
                    .image_height = 0
                    .image_width = 0
                End With
                fotodataTable.Rows.Add(row)
                row = Nothing
                cx += 1
            Next
        Else
            'načtení pouze pro konkrétní soubor, kdy je FileName <> ""
            row = fotodataTable.NewRow
            With row
                .filename = System.IO.Path.GetFileName(FileName)
                .fullpath = System.IO.Path.GetFullPath(FileName)
                .text = ""
                .GPS_lat = 0
                .GPS_long = 0
                .image_height = 0
                .image_width = 0
            End With
            fotodataTable.Rows.Add(row)
            row = Nothing

            cx += 1
        End If
        'načtení všeho do datatabulky
        cx = 0
        ' cx is reset before this loop and drives the "n of total" status text; for example, the
        ' third of ten rows formats Msg.Item(69) with 3 and 10.
        For Each row In fotodataTable.Rows
            ' arr collects the caption pieces of one photo, so it must be emptied or the previous
            ' photo's pieces would be repeated.
            arr.Clear()
            status1.Text = String.Format(Msg.Item(69), cx + 1, fotodataTable.Rows.Count)
            cx += 1
            ' Metadata is read once per row, and the same md is passed to InfoRamecek below.
            md = New EXIFeditor.Metadata_lite(row.fullpath)
            md.ReadAllMetadata()

            ' GPS is only written to the row inside this branch, so a photo without GPS keeps its
            ' zeros even though the GPS variable still holds the previous photo's values.
            If EXIFeditor.Metadata_lite.ContainsGPS(md.Metadata) Then
                GPS = EXIFeditor.Metadata_lite.GPSinfo(md.Metadata)
                'souřadnice nechávám jak jsou, znaménkem se vyznačuje S a N a W a E
                'každou zvlášť
                row.GPS_lat = CDec(GPS.GPSLatitude)
                row.GPS_long = CDec(GPS.GPSLongitude)
                ' The reference letters become a sign: latitude 50.1 with reference "S" is stored
                ' as -50.1, and longitude 14.4 with reference "W" is stored as -14.4.
                If GPS.GPSLatitudeRef = "S" Then
                    row.GPS_lat *= -1
                End If
                If GPS.GPSLongitudeRef = "W" Then
                    row.GPS_long *= -1
                End If

            End If
            '   globální informace
            If TextBox10.Text <> "" Then
                arr.Add(TextBox10.Text)
            End If
            If CheckBox5.Checked = True Then
                arr.Add(InfoRamecek(md))
            End If

            '   statické informace o souboru
            If CheckBox15.Checked Or CheckBox26.Checked Or CheckBox16.Checked Or CheckBox24.Checked Or CheckBox25.Checked Then
                ' FileInfo is built only when at least one file field is wanted; an exception at
                ' any step drops the remaining file pieces for this photo but not for the other
                ' photos.
                Try
                    file = New System.IO.FileInfo(row.fullpath)
                    If CheckBox15.Checked = True Then
                        arr.Add(System.IO.Path.GetFileNameWithoutExtension(row.fullpath))
                    End If
                    If CheckBox26.Checked = True Then
                        arr.Add(System.IO.Path.GetFileName(row.fullpath))
                    End If
                    If CheckBox16.Checked = True Then
                        ' Integer division by 1024 already truncates, so 2047 bytes gives "1kB"
                        ' and Math.Round does not change it.
                        arr.Add(CStr(Math.Round(CDec(file.Length \ 1024), 0)) & "kB")
                    End If
                    If CheckBox24.Checked = True Then
                        arr.Add(file.CreationTime.ToShortDateString & " " & file.CreationTime.ToShortTimeString)
                    End If
                    If CheckBox25.Checked = True Then
                        arr.Add(file.LastWriteTime.ToShortDateString & " " & file.LastWriteTime.ToShortTimeString)
                    End If
                Catch ex2 As Exception

                End Try
            End If

            '   věk
            If CheckBox21.Checked = True Then
                Try
                    ' If GetMyAge throws, the age piece is left out and the caption is built from
                    ' the other pieces.
                    arr.Add(GetMyAge(row.fullpath))
                Catch
                End Try
            End If

            '   umístění
            ' GEONames
            If (CheckBox28.Checked Or CheckBox29.Checked Or CheckBox30.Checked Or CheckBox31.Checked Or CheckBox33.Checked) AndAlso GeonamesIsAvailable Then
                ' AndAlso means GeonamesIsAvailable is read only when one of the five place boxes
                ' is checked.
                Try
                    'získám příslušný řetězec
                    geostring = Me.GetGeostring(row)
                    '   pokud je prázdný (podle GEOnames je místo daleko od země, umístění nenalezeno apod.)
                    If geostring = "" Then
                        'zobrazím řetězec převzatý z textboxu 3
                        If CheckBox30.Checked = True Then arr.Add(TextBox3.Text)

                    Else
                        'zobrazím získaný řetězec (má dopředu místo a odstavec)
                        If CheckBox32.Checked = True Then
                            ' The prefix is set on both branches because predpona keeps its value from
                            ' one photo to the next. The result is "[Geo:text]" or "[text]".
                            predpona = "Geo:"
                        Else
                            predpona = ""

                        End If
                        arr.Add(String.Format("[{0}{1}]", predpona, geostring))
                    End If
                Catch ex2 As Exception
                End Try
            End If

            ' The pieces are joined with Oddelovac; for example, "Trip", "IMG_1" and "245kB" with
            ' a separator of ", " give "Trip, IMG_1, 245kB", and no checked boxes give an empty
            ' caption.
            row.text = Join(arr.ToArray, Oddelovac)

        Next

        Return fotodataTable
    End Function

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        CheckBox14.Enabled = CheckBox10.Checked
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        ComboBox3.Enabled = CheckBox17.Checked
    End Sub

    ''' <summary>
    ''' A single handler serves the six fixed-ratio radio buttons, so Pomer follows whichever one
    ''' changes.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged, RadioButton9.CheckedChanged, RadioButton10.CheckedChanged, RadioButton11.CheckedChanged, RadioButton12.CheckedChanged, RadioButton13.CheckedChanged
        Pomer = GetPomerStran()
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If RadioButton14.Checked Then
            Try
                ' The custom ratio comes straight from the up-down control, with 1.5 used if the
                ' conversion fails.
                Pomer = CSng(pomer_stran_updown.Value)
            Catch
                Pomer = 1.5
            End Try
        End If
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        TextBox12.ReadOnly = Not CheckBox18.Checked
    End Sub

    Private Sub TextBox11_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting the custom ratio option also raises RadioButton14_CheckedChanged, which loads
        ' the up-down value into Pomer.
        RadioButton14.Checked = True
    End Sub

    ''' <summary>
    ''' Makes the buttons of one toolbar behave as an exclusive group: all buttons are released,
    ''' then the given one is pressed. Its Tag must convert to Integer, and that value is returned.
    ''' </summary>
    Private Function StiskniTlacitko(ByVal tl As System.Windows.Forms.ToolBarButton) As Integer
        Dim a As System.Windows.Forms.ToolBarButton
        For Each a In tl.Parent.Buttons
            a.Pushed = False
        Next a
        tl.Pushed = True
        Return CInt(tl.Tag)
    End Function
    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        GlassButton12.Enabled = CheckBox20.Checked
    End Sub

    ''' <summary>
    ''' Moves the single selected entry up one place. The items and their check states are swapped
    ''' separately because the check states stay with the positions when items are replaced.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click 'nahoru (v seznamu vzhůru)
        ' Nothing happens with no selection or several selected entries, or when the entry is
        ' already at the top.
        If CheckedListBox1.SelectedItems.Count <> 1 Then Exit Sub
        If CheckedListBox1.SelectedIndex = 0 Then Exit Sub

        Dim tempitem1 As ListViewItem
        Dim temp1, temp2 As Boolean
        ' The cast needs the entries to be ListViewItem objects.
        tempitem1 = CType(CheckedListBox1.Items(CheckedListBox1.SelectedIndex - 1), ListViewItem)
        ' Both check states are read before the swap, because once the items have moved they can
        ' no longer be told apart by position.
        temp1 = CheckedListBox1.GetItemChecked(CheckedListBox1.SelectedIndex - 1)
        temp2 = CheckedListBox1.GetItemChecked(CheckedListBox1.SelectedIndex)

        CheckedListBox1.Items(CheckedListBox1.SelectedIndex - 1) = CheckedListBox1.Items(CheckedListBox1.SelectedIndex)
        CheckedListBox1.Items(CheckedListBox1.SelectedIndex) = tempitem1
        CheckedListBox1.SetItemChecked(CheckedListBox1.SelectedIndex, temp1)
        CheckedListBox1.SetItemChecked(CheckedListBox1.SelectedIndex - 1, temp2)
        CheckedListBox1.SelectedIndex -= 1
    End Sub

    ''' <summary>
    ''' Mirror of the move-up handler: it swaps the selected entry with the one below it and does
    ''' nothing on the last entry.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.Click 'dolů (v seznamu dolů)
        If CheckedListBox1.SelectedItems.Count <> 1 Then Exit Sub
        If CheckedListBox1.SelectedIndex = CheckedListBox1.Items.Count - 1 Then Exit Sub

        Dim tempitem1 As ListViewItem
        Dim temp1, temp2 As Boolean
        tempitem1 = CType(CheckedListBox1.Items(CheckedListBox1.SelectedIndex + 1), ListViewItem)
        temp1 = CheckedListBox1.GetItemChecked(CheckedListBox1.SelectedIndex + 1)
        temp2 = CheckedListBox1.GetItemChecked(CheckedListBox1.SelectedIndex)

        CheckedListBox1.Items(CheckedListBox1.SelectedIndex + 1) = CheckedListBox1.Items(CheckedListBox1.SelectedIndex)
        CheckedListBox1.Items(CheckedListBox1.SelectedIndex) = tempitem1
        CheckedListBox1.SetItemChecked(CheckedListBox1.SelectedIndex, temp1)
        CheckedListBox1.SetItemChecked(CheckedListBox1.SelectedIndex + 1, temp2)
        CheckedListBox1.SelectedIndex += 1

    End Sub

    ''' <summary>
    ''' The Orientace dialog gets the folder through its Tag, so the folder is checked first and an
    ''' error marker is set on TextBox1 if it does not exist.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        'jeste zjisti, zda cil existuje
        If Directory.Exists(TextBox1.Text) Then
            err.SetError(TextBox1, "")
        Else
            err.SetError(TextBox1, Msg.Item(72))
            Exit Sub
        End If
        With New Orientace
            .Tag = TextBox1.Text
            .ShowDialog(Me)
        End With

    End Sub

    ''' <summary>
    ''' CheckBox4 is unchecked before it is disabled, so its own handler runs and disables
    ''' NumericUpDown5 and hides Label22.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        RadioButton5.Enabled = CheckBox12.Checked
        RadioButton6.Enabled = CheckBox12.Checked
        RadioButton7.Enabled = CheckBox12.Checked
        If CheckBox12.Checked = False Then CheckBox4.Checked = False
        CheckBox4.Enabled = CheckBox12.Checked
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        PlovRamBtn.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' Opens the floating-frame editor with the saved position and size in percent and a caption
    ''' built from the preview photo; the settings are written back only when the dialog returns OK.
    ''' </summary>
    Private Sub PlovRamBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlovRamBtn.Click
        Dim obrazTableFoto As dbfoto.fotodataDataTable
        Dim obrazData As dbfoto.fotodataRow
        Dim RamTest As Plov_Ram
        Dim pozice As ProcentniPozice = New ProcentniPozice
        Dim velikost As ProcentniVelikost = New ProcentniVelikost

        pozice.X_proc = My.Settings.Ram_plov_ram_left
        pozice.Y_proc = My.Settings.Ram_plov_ram_top
        velikost.sirka_proc = My.Settings.Ram_plov_ram_width
        velikost.vyska_proc = My.Settings.Ram_plov_ram_height
        ' Passing a file name makes TextLoad build exactly one row, for the preview photo.
        obrazTableFoto = TextLoad(PreviewPhotoFile)
        obrazData = Nothing
        If obrazTableFoto.Rows.Count > 0 Then
            obrazData = obrazTableFoto.Rows(0)
        End If
        RamTest = New Plov_Ram(pozice, velikost, TypyRamecku.RamecekText, Nothing, obrazData.text)
        With RamTest
            .Vzorek = vzorek
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                My.Settings.Ram_plov_ram_left = .Pozice.X_proc
                My.Settings.Ram_plov_ram_top = .Pozice.Y_proc
                My.Settings.Ram_plov_ram_width = .Rozmery.sirka_proc
                My.Settings.Ram_plov_ram_height = .Rozmery.vyska_proc
            Else
                Exit Sub
            End If
        End With
    End Sub


    ''' <summary>
    ''' Restores the ratio from settings: it checks the radio whose Tag equals the saved value, then
    ''' sets the custom value, and only then computes Pomer, so the custom case reads the restored
    ''' number.
    ''' </summary>
    Private Sub PomerStran2Controls()
        For Each a As Control In Panel1.Controls
            If TypeOf (a) Is RadioButton Then
                Dim cr As RadioButton
                cr = CType(a, RadioButton)
                cr.Checked = CInt(cr.Tag).Equals(My.Settings.Options_pomer_stran)
            End If
        Next
        pomer_stran_updown.Value = My.Settings.Options_pomer_stran_cust
        Pomer = GetPomerStran()
    End Sub

    ''' <summary>
    ''' Returns the Tag of the checked ratio radio, or Pomer15_10 when none is checked; if several
    ''' were checked, the last one in control order would win.
    ''' </summary>
    Private Function GetPomerStranControl() As Integer
        Dim ret As Integer = PomerStran.Pomer15_10
        For Each rb As Control In Panel1.Controls
            If TypeOf (rb) Is RadioButton Then
                Dim cr As RadioButton
                cr = CType(rb, RadioButton)
                If cr.Checked = True Then
                    ret = CInt(cr.Tag)
                End If
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Turns the checked ratio into width divided by height: 13/9 = 1.4444444, 18/13 = 1.3846154,
    ''' 21/15 = 1.4, and 15/10, 30/20 and 45/30 all give 1.5. Any value with no Case keeps 1.5.
    ''' </summary>
    Private Function GetPomerStran() As Single
        Dim retenum As PomerStran
        Dim retValue As Single = 1.5!
        For Each rb As Control In Panel1.Controls
            If TypeOf (rb) Is RadioButton Then
                Dim cr As RadioButton
                cr = CType(rb, RadioButton)
                If cr.Checked = True Then
                    ' Tag must hold a value that converts to PomerStran, or the cast throws
                    ' outside the Try.
                    retenum = CType(cr.Tag, PomerStran)
                End If
            End If
        Next
        Try
            Select Case retenum
                Case PomerStran.Pomer13_9
                    retValue = 1.4444444!
                Case PomerStran.Pomer15_10
                    retValue = 1.5!
                Case PomerStran.Pomer18_13
                    retValue = 1.3846154!
                Case PomerStran.Pomer21_15
                    retValue = 1.4!
                Case PomerStran.Pomer30_20
                    retValue = 1.5!
                Case PomerStran.Pomer45_30
                    retValue = 1.5!
                Case PomerStran.Pomer_other
                    ' Only the custom case reads the up-down control, and the Try keeps 1.5 if
                    ' that read fails.
                    retValue = CSng(pomer_stran_updown.Value)
            End Select
        Catch ex As Exception

        End Try
        Return retValue
    End Function


    Private Sub about()
        Dim atr As System.Reflection.AssemblyCopyrightAttribute = CType(System.Reflection.AssemblyCopyrightAttribute.GetCustomAttribute(Assembly.GetExecutingAssembly, GetType(AssemblyCopyrightAttribute)), AssemblyCopyrightAttribute)
        Dim atrd As System.Reflection.AssemblyDescriptionAttribute = _
                CType(AssemblyDescriptionAttribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly, GetType(AssemblyDescriptionAttribute)), AssemblyDescriptionAttribute)
        Dim ad As System.AppDomain

        ad = System.AppDomain.CurrentDomain
        Dim asmb As System.Reflection.Assembly = Assembly.GetEntryAssembly
        Dim datum As Date = DatumCas(asmb)
        Dim pouzite As String() = New String() {"FlatCombobox by Pieter Jansen", _
                                                "WindowsController by mentalis.org", _
                                                "XPExplorerBar by Thomas Brown", _
                                                "fsButton.dll", _
                                                "Images-median.dll", _
                                                "MiriMexComponent.dll"}
        Dim aboutstr As String = ""
        aboutstr &= Msg.Item(15) & Application.ProductName.ToString & " - " & atrd.Description.ToString & vbNewLine & vbNewLine
        aboutstr &= Msg.Item(16) & Application.ProductVersion.ToString & " (" & datum.ToLongDateString & " " & datum.ToShortTimeString & ")" & vbNewLine
        aboutstr &= ".NET Framework: " & Environment.Version.ToString & vbNewLine
        aboutstr &= "Copyright: " & atr.Copyright.ToString & vbNewLine
        aboutstr &= "web: http://www.fotoweb.example" & vbNewLine
        aboutstr &= vbNewLine
        aboutstr &= "Used components:" & vbNewLine
        For Each a As String In pouzite
            aboutstr &= "   " & a & vbNewLine
        Next
        aboutstr &= vbNewLine
        aboutstr &= Msg.Item(101) & vbNewLine & "(es) Miguel Ortega" & vbNewLine
        aboutstr &= vbNewLine
        aboutstr &= Msg.Item(102)
        aboutbox.Text = aboutstr
    End Sub


    ''' <summary>
    ''' Uses the last-write time of the program's .exe as the build time and keeps a fixed fallback
    ''' date if reading it throws.
    ''' </summary>
    Private Function DatumCas(ByVal objAssembly As Assembly) As Date
        Dim verze As System.Version
        verze = objAssembly.GetName.Version
        Dim datum As New Date(2009, 1, 1)
        Dim cesta_exe As String = ""
        cesta_exe = My.Application.Info.DirectoryPath
        ' The path is the application folder plus the assembly name plus ".exe", so a renamed
        ' executable points to a different file.
        cesta_exe &= "\" & My.Application.Info.AssemblyName & ".exe"
        Try
            datum = System.IO.File.GetLastWriteTime(cesta_exe)
        Catch ex As Exception

        End Try
        DatumCas = datum
    End Function

    ''' <summary>
    ''' Shows the printed size with the length stretched by the percentage in NumericUpDown5; for
    ''' example, 10 by 15 cm with 20 percent shows "(10 x 18 cm)".
    ''' </summary>
    Private Sub RealPhotoLength()
        If CheckBox4.Checked = False Then Exit Sub
        ' The label stays hidden when the custom ratio is selected, even while CheckBox4 is
        ' checked.
        Label22.Visible = (CheckBox4.Checked = True) And (RadioButton14.Checked = False)
        Label22.Text = String.Format("({0} x {1} cm)", _
                                     FotkaSirka, _
                                     FotkaDelka * CSng(1 + NumericUpDown5.Value / 100))

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        NumericUpDown5.Enabled = CheckBox4.Checked
        Label22.Visible = (CheckBox4.Checked = True) And (RadioButton14.Checked = False)
        RealPhotoLength()
    End Sub

    Private Sub NumericUpDown5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown5.ValueChanged
        RealPhotoLength()
    End Sub

    Private Sub update_preview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                Handles update_preview.CheckedChanged
        ' Unchecking use_my_photo raises that box's handler, which also calls DoPreviewUpdate, so
        ' the preview can be refreshed twice here.
        If update_preview.Checked = False Then use_my_photo.Checked = False
        ToolStripButton4.Enabled = update_preview.Checked
        UpdatePreviewCheckbox()
        DoPreviewUpdate()
    End Sub
    ''' <summary>
    ''' With preview updates off it only shows the profile's template picture; otherwise it prepares
    ''' the preview file, builds the caption row and renders it into picDest.
    ''' </summary>
    Private Sub DoPreviewUpdate()
        Dim fotodataTable As dbfoto.fotodataDataTable
        Dim fotodataRow As dbfoto.fotodataRow = Nothing
        Dim obr_nahled As Bitmap = Nothing

        Try
            If update_preview.Checked = False Then
                'není zaškrtnuto, použiji znovu šablonu 1 a provedu návrat
                PreviewNastavSablonu()
                Exit Sub
            End If

            'zde pouze při zaškrtnutí Update preview
GetFoto:
            '   kontrola existence souboru
            GetPreviewPhotoSource()
            ' GetPreviewPhotoSource deletes the preview file when it fails, so this check is what
            ' stops the preview then.
            If File.Exists(PreviewPhotoFile) = False Then Exit Sub

            ' TextLoad reads the original file name, so the caption and metadata come from the
            ' user's photo and not from the copy; for the built-in image both names are the same
            ' file.
            fotodataTable = TextLoad(PreviewPhotoFileOriginalFilename)
            If fotodataTable.Rows.Count > 0 Then
                fotodataRow = fotodataTable.Rows(0)

                obr_nahled = GetRenderedBitmap(fotodataRow)
                ' A failed render returns Nothing, and picDest then keeps its previous image.
                If obr_nahled Is Nothing Then Exit Sub
                picDest.Image = obr_nahled
            End If
        Catch ex As Exception
            ' Any error during the preview is shown in the status bar instead of being raised.
            status1.Text = ex.Message
        End Try
    End Sub
    Private Sub PreviewNastavSablonu()
        ' The combo box index is cast directly to Profily, so the order of its entries must match
        ' the enum; the shared profil field is set as a side effect.
        profil = CType(ComboBox1.SelectedIndex, Profily)
        Select Case profil
            Case Profily.PhotoMerge1
                picDest.Image = My.Resources.profily_img.profil1
            Case Profily.TextPresFotografii
                picDest.Image = My.Resources.profily_img.profil2
            Case Profily.BileOkrajeSymetricke
                picDest.Image = My.Resources.profily_img.profil3
            Case Profily.BileOkrajeVpravo
                picDest.Image = My.Resources.profily_img.profil4
            Case Profily.BileOkrajeVlevo
                picDest.Image = My.Resources.profily_img.profil5
            Case Profily.RamecekAText
                picDest.Image = My.Resources.profily_img.profil6
            Case Profily.PlovouciRamecek
                picDest.Image = My.Resources.profily_img.profil7
            Case Profily.Vlastni
                picDest.Image = My.Resources.profily_img.profil8
        End Select
    End Sub
    ''' <summary>
    ''' Puts the preview source at PreviewPhotoFile, either by copying the chosen photo over it or
    ''' by saving the built-in default image with the cod encoder and ep parameters, and records
    ''' which file TextLoad should read.
    ''' </summary>
    Private Sub GetPreviewPhotoSource()
        Dim photoName As String = ""
        Try
            If use_my_photo.Checked Then
                photoName = GetPreviewPhotoFilename()
                PreviewPhotoFileOriginalFilename = photoName
                File.Copy(photoName, PreviewPhotoFile, True)
            Else
                PreviewPhotoFileOriginalFilename = PreviewPhotoFile
                My.Resources.profily_img.default_profil.Save(PreviewPhotoFile, cod, ep)
            End If
        Catch ex As Exception
            ' A failed copy or save removes the preview file, so no earlier picture is used by
            ' mistake.
            File.Delete(PreviewPhotoFile)
            status1.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Picks the file at PreviewPhotoSelectedIndex among the files ending in ".jpg" in any letter
    ''' case; ".jpeg" files are not counted here, unlike in TextLoad. Any error, such as index -1,
    ''' an index past the end or a missing folder, returns "".
    ''' </summary>
    Private Function GetPreviewPhotoFilename() As String
        Dim ret As String = ""
        Try
            ret = Array.FindAll(Directory.GetFiles(TextBox1.Text), Function(f) f.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase))(PreviewPhotoSelectedIndex)
            ret = System.IO.Path.GetFullPath(ret)
        Catch ex As Exception
        End Try
        Return ret
    End Function
    Private Sub use_my_photo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles use_my_photo.CheckedChanged
        If use_my_photo.Checked = True Then
            ' Turning on the user's own photos starts from the first file; -1 means no file is
            ' selected.
            PreviewPhotoSelectedIndex = 0
            status1.Text = String.Format(Msg.Item(81), GetPreviewPhotoFilename)
        Else
            status1.Text = ""
            PreviewPhotoSelectedIndex = -1
        End If
        ToolStripButton3.Enabled = (use_my_photo.Checked = True)
        DoPreviewUpdate()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        UpdatePreviewCheckbox()
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        DoPreviewUpdate()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Steps to the next photo and wraps to the first one after the last; PocetSouboru must
        ' match the number of .jpg files or the lookup returns "".
        If PreviewPhotoSelectedIndex = PocetSouboru - 1 Then
            PreviewPhotoSelectedIndex = 0
        Else
            PreviewPhotoSelectedIndex += 1
        End If
        status1.Text = String.Format(Msg.Item(81), GetPreviewPhotoFilename)
        status2.Text = System.IO.Path.GetFileName(GetPreviewPhotoFilename())
        DoPreviewUpdate()

    End Sub

    Private Sub picDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDest.Click
        Dim large As New LargePreview
        With large
            ' A new Bitmap is made from the preview, so the large-preview dialog works on its own
            ' image object and not on the one shown in picDest.
            .PictureBitmap = If(picDest.Image Is Nothing, Nothing, New Bitmap(picDest.Image))
            .ShowDialog(Me)
        End With

    End Sub
End Class
