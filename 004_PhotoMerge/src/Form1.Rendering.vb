' Renders each photo listed in a data table into a JPEG page and writes it to the output folder. A
' page has margins, an optional white border and caption strip, an optional map and a caption
' area. ToolStripButton1_Click loads the rows and calls akce once per row, pumping messages
' between rows. akce renders a row with GetRenderedBitmap, saves it through PreviewPhotoFile and
' copies it to the destination. GetRenderedBitmap sizes the page with Ramecek, VyskaProuzku,
' BilyOkraj, TotalSize and PoziceObr, then paints it with VymalovaniRamecku and PruhlednyRam. The
' fields running, [break] and chyby carry run state between the click handler and akce.
Imports system.IO
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports PhotoMerge.Vzhled_programu

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The same button starts and stops a run. The loop calls Application.DoEvents, so a second
    ''' click re-enters this handler while the first call is still looping. That nested call takes
    ''' the running branch, clears running, sets [break] and returns, and the outer loop then ends
    ''' at its next condition check.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim i As Integer = 0

        Dim tr As dbfoto.fotodataDataTable = New dbfoto.fotodataDataTable
        Dim dbfr As dbfoto.fotodataRow = Nothing

        ' Both folder checks run before the start/stop toggle, so a stop click passes through them
        ' too.
        If Not Directory.Exists(TextBox1.Text) Then
            err.SetError(TextBox1, Msg(72))
            Exit Sub
        End If
        If Not Directory.Exists(TextBox2.Text) Then
            ' The output folder is created only when auto_folder is checked. A creation error only
            ' goes to status1, and the second Exists check then flags TextBox2.
            Try
                If auto_folder.Checked = True Then Directory.CreateDirectory(TextBox2.Text)
            Catch ex As Exception
                status1.Text = ex.Message
            End Try
            If Not Directory.Exists(TextBox2.Text) Then
                err.SetError(TextBox2, Msg(72))
                Exit Sub
            End If

        End If

        If running = True Then : ToolStripButton1.Text = Msg(70)
            ToolStripButton1.Image = My.Resources.run_img
            PrvkyOnOff(True)
            running = False
            [break] = True
            Exit Sub
        Else : ToolStripButton1.Text = Msg(71)
            ToolStripButton1.Image = My.Resources.stop_img
            PrvkyOnOff(False)
        End If
        running = True
        [break] = False
        chyby = False
        ListBox1.Items.Clear()


        status1.Text = Msg(65)
        ' The rows come from TextLoad, and the empty table created at the declaration is
        ' discarded.
        tr = TextLoad("")

        ' Increment(1) makes the first row report 1 of N. With 3 rows the value goes 1, 2, 3, and
        ' the Value < Maximum guard stops it at 3. With no rows the maximum is 0, so Increment
        ' clamps at 0.
        With progress
            .Visible = running
            .Minimum = 0
            .Maximum = tr.Rows.Count
            .Value = 0
            .Increment(1)
        End With


        i = 0
        ' running can be cleared by the stop click or by akce when the user answers No in its
        ' error dialog.
        While i < tr.Rows.Count And running = True
            Cursor.Current = Cursors.AppStarting
            dbfr = CType(tr.Rows(i), dbfoto.fotodataRow)
            akce(dbfr)
            If progress.Value < progress.Maximum Then progress.Value = progress.Value + 1
            i = i + 1
            Application.DoEvents()
        End While
        ' Msg(67) is appended only when akce set chyby for at least one failed row.
        status1.Text = Msg(66)
        If chyby = True Then status1.Text = status1.Text & Msg(67)
        status1.Text = status1.Text & " !"
        ToolStripButton1.Enabled = True
        ToolStripButton1.Text = Msg(70)
        ToolStripButton1.Image = My.Resources.run_img
        PrvkyOnOff(True)
        running = False
        DoPreviewUpdate()
        progress.Visible = running
        Cursor.Current = Cursors.Default

        ' This runs after every finished run, including one that was stopped or aborted. An index
        ' other than 0 to 2 leaves restartOption at the enum's default value.
        If CheckBox17.Checked = True Then
            Dim restartOption As WindowsController.Org.Mentalis.Utilities.RestartOptions
            Select Case ComboBox3.SelectedIndex
                Case Is = 0 : restartOption = WindowsController.Org.Mentalis.Utilities.RestartOptions.PowerOff
                Case Is = 1 : restartOption = WindowsController.Org.Mentalis.Utilities.RestartOptions.LogOff
                Case Is = 2 : restartOption = WindowsController.Org.Mentalis.Utilities.RestartOptions.Reboot
            End Select
            WindowsController.Org.Mentalis.Utilities.WinController.ExitWindows(restartOption, False)
        End If
    End Sub

    ''' <summary>
    ''' Renders one row and writes it first to PreviewPhotoFile, then copies it over any existing
    ''' file of the same name in the output folder.
    ''' </summary>
    Private Sub akce(ByRef dbfr As dbfoto.fotodataRow)

        Dim filename As String = ""
        Dim bmp_resized As Bitmap = Nothing
        Dim bmp As Bitmap = Nothing


        Dim jgpEncoder As ImageCodecInfo = GetEncoderInfo("image/jpeg")
        Dim myEncoderParameters As EncoderParameters = New EncoderParameters(2)

        ' The destination path joins the output folder and the row's filename, then passes through
        ' ValidujNazev.
        filename = ValidujNazev(TextBox2.Text & "\" & dbfr.filename)
        status2.Text = Msg(68) & progress.Value & "/" & progress.Maximum

        Try
            If Application.MessageLoop Then Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        myEncoderParameters = KvalitaJPG()

        Try : bmp = GetRenderedBitmap(dbfr) : If Not bmp Is Nothing = True Then
                ' The page is saved with the JPEG quality from KvalitaJPG, so PreviewPhotoFile
                ' always holds the last rendered page.
                bmp.Save(PreviewPhotoFile, jgpEncoder, myEncoderParameters)
                ' The previous thumbnail is disposed before the new one replaces it, so picDest
                ' keeps only one thumbnail bitmap.
                bmp_resized = bmp.GetThumbnailImage(picDest.Width, picDest.Height, Nothing, Nothing)
                If Not picDest.Image Is Nothing Then picDest.Image.Dispose()
                picDest.Image = bmp_resized
                bmp.Dispose()
                GC.Collect()

                File.Copy(PreviewPhotoFile, filename, True)
                ListBox1.Items.Add(Msg(7) & " " & dbfr.fullpath & " uložena jako: " & filename)

            End If

        Catch ex As Exception
            ' Answering No clears running and ends the batch, and Exit Sub skips the [break]
            ' handling below. Answering Yes sets chyby, logs the row and lets the loop go on.
            If MsgBox(Msg(3) & filename & "." & Msg(4) & vbNewLine & vbNewLine & Msg(5) & ex.Message & vbNewLine & vbNewLine & Msg(6) & ex.Source.ToString & vbNewLine & "Debug: " & ex.StackTrace, _
                MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, Msg(2)) = MsgBoxResult.No Then
                running = False
                Exit Sub
            Else
                chyby = True
                ListBox1.Items.Add(Msg(8) & ": " & dbfr.fullpath)
            End If
        End Try


        ' [break] is set only by a stop click handled during one of the DoEvents calls. The stop
        ' message then shows progress.Value + 1.
        If [break] = True Then : running = False
            If Application.MessageLoop Then Application.DoEvents()
            MsgBox(Msg(9) & " " & progress.Value + 1, MsgBoxStyle.Information)
        Else
            ' During a normal run running is True, so the progress bar stays visible.
            progress.Visible = running
            status2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole page in a fixed order. It first takes the sizes from the source, then
    ''' creates the page and fills it with the background colour. It then draws the photo, the map,
    ''' the outline, the caption area, the text, and finally the EXIF data. Any exception disposes
    ''' what was created and returns Nothing, which akce tests for.
    ''' </summary>
    Private Function GetRenderedBitmap(ByVal dbfr As dbfoto.fotodataRow) As Bitmap

        Dim jsouBarevne As Boolean = True
        Dim textdrawbrush As SolidBrush = New SolidBrush(vzorek.ForeColor)
        Dim textdrawformat As StringFormat = New StringFormat

        Dim bily_okraj As m_bo
        Dim velikost_Bileho As Size
        Dim Rozliseni As m_rozl
        Dim bmp_fin As Bitmap = Nothing
        Dim bmp_OrginalFoto As Image = Nothing
        Dim bmp_mapa As Image = Nothing
        Dim sizeobr As Size
        Dim pozice As Point
        Dim gr As Graphics = Nothing
        Dim m_vyska_prouzku As Single
        Dim CanFill As m_PlochaTextu
        Dim jgpEncoder As ImageCodecInfo = GetEncoderInfo("image/jpeg")
        Dim bgdrawbrush As SolidBrush
        Dim textdrawfont As Font
        Dim txtdrawlayout As RectangleF
        Dim pen As Pen = Nothing
        Dim pen_clip As Pen = New Pen(Color.Black, 5.0F)
        Dim width As Integer = 0
        Dim height As Integer = 0

        textdrawformat.FormatFlags = StringFormatFlags.FitBlackBox
        textdrawformat.Alignment = StringAlignment.Near

        bmp_mapa = Nothing
        bmp_fin = Nothing
        bmp_OrginalFoto = Nothing
        gr = Nothing

        Cursor.Current = Cursors.WaitCursor

        status1.Text = Msg(65)


        If running = True Then status2.Text = Msg(68) & progress.Value & "/" & progress.Maximum
        Try
            If Application.MessageLoop Then Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' The source's pixel size is written back into the row.
            bmp_OrginalFoto = New Bitmap(dbfr.fullpath)
            dbfr.image_height = bmp_OrginalFoto.Height
            dbfr.image_width = bmp_OrginalFoto.Width

            If Not bmp_OrginalFoto Is Nothing Then
                width = bmp_OrginalFoto.Width
                height = bmp_OrginalFoto.Height


                Dim formaturaImage As System.Drawing.Imaging.ImageFormat = bmp_OrginalFoto.RawFormat
                If formaturaImage.Equals(System.Drawing.Imaging.ImageFormat.Jpeg) Then : jsouBarevne = True : Else : jsouBarevne = False : End If

                ' The strip height scales with the source height in percent mode, e.g. 10 % of
                ' 2000 px gives 200.
                m_vyska_prouzku = VyskaProuzku(bmp_OrginalFoto.PhysicalDimension.Height)

                velikost_Bileho = Ramecek(bmp_OrginalFoto.PhysicalDimension.Width, bmp_OrginalFoto.PhysicalDimension.Height)

                bily_okraj = BilyOkraj(bmp_OrginalFoto, velikost_Bileho, m_vyska_prouzku)

                ' A map is fetched only when display_map_chb is checked and InternetIsAvailable is
                ' true.
                If display_map_chb.Checked And InternetIsAvailable Then

                    bmp_mapa = GetGoogleMap(dbfr)
                    ' Portrait photos scale the map so its width matches the photo width, e.g.
                    ' 1200 / 600 gives 200 %. Landscape photos scale it so its width matches the
                    ' photo height: a 1600x1200 photo with a 600 px map gives 200 %, a 1200 px
                    ' width, and a 1200 px height after the later rotation.
                    If Not bmp_mapa Is Nothing And RadioButton18.Checked = True And CheckBox27.Checked = True Then
                        Dim mapa As Image = bmp_mapa
                        If bmp_OrginalFoto.Width < bmp_OrginalFoto.Height Then
                            bmp_mapa = ImageScaleByPercent(bmp_mapa, Math.Truncate(100 * bmp_OrginalFoto.Width / bmp_mapa.Width))
                        Else
                            bmp_mapa = ImageScaleByPercent(bmp_mapa, Math.Truncate(100 * bmp_OrginalFoto.Height / bmp_mapa.Width))
                        End If
                        ' The image held before scaling is disposed once the scaled one is
                        ' assigned.
                        mapa.Dispose()

                    End If
                End If

                ' TotalSize needs the already-scaled map, because it adds the map's height to the
                ' page.
                sizeobr = TotalSize(bmp_OrginalFoto, velikost_Bileho, m_vyska_prouzku, bily_okraj, bmp_mapa)

                'z natavení velikosti fotky na stránce
                pozice = PoziceObr(bmp_OrginalFoto, velikost_Bileho, bily_okraj)

                ' TextBox4 sets a minimum page width through implicit string conversion.
                ' Non-numeric text throws here and makes this function return Nothing.
                If sizeobr.Width < TextBox4.Text Then
                    sizeobr.Width = TextBox4.Text
                End If

                bmp_fin = New Bitmap(sizeobr.Width, sizeobr.Height)

                'rozlišení na stránce
                Rozliseni = NastavRozliseni(bmp_OrginalFoto.HorizontalResolution, bmp_OrginalFoto.VerticalResolution, dbfr.fullpath)
                ' The resolution is applied only when both axes come back positive.
                If Rozliseni.x > 0 And Rozliseni.y > 0 Then bmp_fin.SetResolution(Rozliseni.x, Rozliseni.y)
                'objekt pro vykreslování
                gr = Graphics.FromImage(bmp_fin)
                'barvička
                bgdrawbrush = New SolidBrush(Me.vzorek.BackColor)
                'pole,které udržuje plochu výstupní stránky...pro který se budou kreslit rámečky
                Dim bgrect As RectangleF = New RectangleF(0, 0, bmp_fin.PhysicalDimension.Width, bmp_fin.PhysicalDimension.Height)

                'vyplník bitmapy - posledni činnost před mazáním
                gr.FillRectangle(bgdrawbrush, bgrect)

                gr.DrawImage(bmp_OrginalFoto, pozice.X, pozice.Y, bmp_OrginalFoto.Width, bmp_OrginalFoto.Height)
                If Not bmp_mapa Is Nothing Then
                    If RadioButton17.Checked = True Then
                        ' The map is overlaid at the photo's bottom-right corner, inset on both
                        ' axes by 0.4 % of the photo width, e.g. 8 px for a 2000 px photo.
                        gr.DrawImage(bmp_mapa, pozice.X + bmp_OrginalFoto.Width - bmp_mapa.Width - CInt(0.004 * bmp_OrginalFoto.Width), pozice.Y + bmp_OrginalFoto.Height - bmp_mapa.Height - CInt(0.004 * bmp_OrginalFoto.Width))
                    Else
                        ' Otherwise the map sits in the extra page area reserved by TotalSize,
                        ' separated from the photo by a dashed line.
                        pen = New Pen(Color.Black, 2)
                        pen.DashStyle = Drawing2D.DashStyle.Dash
                        With gr
                            If bmp_OrginalFoto.Width < bmp_OrginalFoto.Height Then
                                .DrawImage(bmp_mapa, 0, sizeobr.Height - bmp_mapa.Height)
                                .DrawLine(pen, 0, sizeobr.Height - bmp_mapa.Height, sizeobr.Width, sizeobr.Height - bmp_mapa.Height)
                            Else
                                ' RotateFlip changes bmp_mapa in place. After the turn its width
                                ' equals the former height, which TotalSize already added to the
                                ' page width for landscape photos.
                                bmp_mapa.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                .DrawImage(bmp_mapa, sizeobr.Width - bmp_mapa.Width, 0)
                                .DrawLine(pen, sizeobr.Width - bmp_mapa.Width, 0, sizeobr.Width - bmp_mapa.Width, sizeobr.Height)
                            End If

                        End With
                    End If
                End If


                If Not bmp_mapa Is Nothing Then bmp_mapa.Dispose()
                bmp_mapa = Nothing

                ' The rectangle sits NumericUpDown4 pixels outside the photo, drawn with a pen
                ' NumericUpDown3 wide. With m = 10 around a 1600x1200 photo placed at (50,50), it
                ' is drawn at (40,40) with a size of 1620x1220.
                If CheckBox9.Checked Then 'oble marginy
                    Dim m As Single = CSng(NumericUpDown4.Value)


                    Dim plovramcek = New Pen(ColorPicker3.Value, CSng(NumericUpDown3.Value))
                    Dim size_ramcek As Rectangle = New Rectangle(velikost_Bileho.Width - m, velikost_Bileho.Height - m, width + 2 * m, height + 2 * m)

                    gr.DrawRectangle(plovramcek, pozice.X - m, pozice.Y - m, ((2 * m) + bmp_OrginalFoto.PhysicalDimension.Width), ((2 * m) + bmp_OrginalFoto.PhysicalDimension.Height))

                End If

                ' The caption area is painted at full size, and only afterwards is it shrunk by
                ' RamecekSOkraji for the text layout, so the fill covers more than the text.
                CanFill = PlochaProText(bmp_OrginalFoto, velikost_Bileho, bily_okraj, m_vyska_prouzku)

                VymalovaniRamecku(gr, CanFill.Ramecek, bmp_fin)


                txtdrawlayout = RamecekSOkraji(CanFill.Ramecek)
                CanFill.Ramecek = txtdrawlayout

                If CheckBox1.Checked = True Then gr.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                textdrawfont = Nothing 'nastavení popisků
                ' The graphic, the text and SaveEXIF all run only when the shrunk text area has a
                ' positive width and height.
                If (txtdrawlayout.Width > 0 And txtdrawlayout.Height > 0) Then

                    If CheckBox23.Checked = True And System.IO.File.Exists(graphics_file_tb.Text) = True Then
                        VykresliGrafiku(gr, bmp_OrginalFoto.Size, CanFill.Otoceni)
                    End If

                    ' The font size is in pixels and depends on the text length and the layout
                    ' size.
                    textdrawfont = New Font(vzorek.Font.Name, (velikostFontu(Len(dbfr.text), txtdrawlayout.Width, txtdrawlayout.Height)), vzorek.Font.Style, GraphicsUnit.Pixel)
                    If CheckBox11.Checked = True And My.Settings.PlovRam_pruhlednostON = True Then
                        ' The opacity percent becomes an alpha value, e.g. 40 % gives 255 * 40 /
                        ' 100 = 102.
                        Dim d As Integer = (255 * My.Settings.PlovRam_pruhlednost) / 100
                        textdrawbrush = New SolidBrush(Color.FromArgb(d, vzorek.ForeColor))
                    Else
                        textdrawbrush = New SolidBrush(vzorek.ForeColor)
                    End If

                    If textdrawfont.Size > 0 Then
                        VypisText(gr, CanFill, dbfr.text, textdrawfont, textdrawbrush, textdrawformat)
                    End If

                    SaveEXIF(dbfr.fullpath, bmp_fin)


                End If
                gr.Dispose() : bgdrawbrush.Dispose() : textdrawbrush.Dispose()
                If Not textdrawfont Is Nothing Then textdrawfont.Dispose()
            End If


            bmp_OrginalFoto.Dispose()
            status1.Text = Msg(66)


        Catch ex As Exception
            MsgBox("GetRenderedBitmap: " & ex.Message, MsgBoxStyle.Exclamation)
            If Not gr Is Nothing Then gr.Dispose()
            If Not bmp_OrginalFoto Is Nothing Then bmp_OrginalFoto.Dispose()
            If Not bmp_fin Is Nothing Then bmp_fin.Dispose() : bmp_fin = Nothing
        End Try

        Cursor.Current = Cursors.Default
        Return bmp_fin
    End Function


    ''' <summary>
    ''' Paints the caption area. With CheckBox11 it uses the floating-frame settings; otherwise it
    ''' uses a plain fill.
    ''' </summary>
    Private Sub VymalovaniRamecku(ByRef gr As Graphics, ByVal Ram As RectangleF, ByVal bmp As Bitmap)

        Dim bez_vyplne As Boolean
        Dim bram As Boolean
        Dim plov_ram As Plov_ram_settings.PlovouciRamStyl
        Dim BarvaRam As Color
        Dim Barva1 As Color
        Dim Barva2 As Color
        Dim smer_prechodu As LinearGradientMode
        Dim Median As Boolean
        Dim tloustka_ramu As Integer
        Dim spec_prech As Boolean
        Dim procentual As Integer
        Dim procentual_bez_vyplne As Integer

        Dim bm_tmp_ramecek As Bitmap
        Dim solid As SolidBrush = Nothing
        Dim ltbrush As LinearGradientBrush = Nothing
        Dim bm_barevny_pod_prohlednym_ramem As Bitmap = Nothing

        'nastavení rámečku
        If CheckBox11.Checked Then
            plov_ram = My.Settings.PlovRam_styl
            bram = My.Settings.PlovRam_ramecekON
            BarvaRam = Color.FromArgb(My.Settings.PlovRam_bramecek)
            tloustka_ramu = My.Settings.PlovRam_ramecek
            spec_prech = My.Settings.PlovRam_pruhlednostON
            procentual = My.Settings.PlovRam_pruhlednost
            Barva1 = Color.FromArgb(My.Settings.PlovRam_barva1)
            Barva2 = Color.FromArgb(My.Settings.PlovRam_barva2)
            smer_prechodu = CType(My.Settings.PlovRam_smer_prechodu, LinearGradientMode)
            Median = My.Settings.PlovRam_median
            bez_vyplne = My.Settings.PlovRam_pruhledne_pozadiON
            procentual_bez_vyplne = My.Settings.PlovRam_pruhledne_pozadi


            ' Bitmap.Clone fails for a rectangle outside the bitmap, so the area is clamped first.
            ' Left and top move to 0 without shrinking, and then right and bottom are trimmed. For
            ' example, X = -10 and width 500 on a 400 px page become X = 0 and width 400.
            If Ram.Left < 0 Then
                Ram.Location = New PointF(0, Ram.Y)
            End If
            If Ram.Top < 0 Then
                Ram.Location = New PointF(Ram.X, 0)
            End If
            If Ram.Right > bmp.Width Then
                Ram.Size = New SizeF(bmp.Width - Ram.Left, Ram.Height)
            End If
            If Ram.Bottom > bmp.Height Then
                Ram.Size = New SizeF(Ram.Width, bmp.Height - Ram.Top)

            End If
            ' This clone is a snapshot of the area before any fill, and PruhlednyRam later uses it
            ' as the lower layer.
            bm_tmp_ramecek = bmp.Clone(Ram, Drawing.Imaging.PixelFormat.Format32bppArgb)


            'barevný rámeček nakreslím abchom tím přeplovel černobílý plovoucí rámeček
            If Median = True Then

                ' With Median the snapshot is re-cloned, filtered and drawn back, so the fill and
                ' the later upper clone are applied on top of the filtered pixels.
                bm_tmp_ramecek.Dispose()
                bm_tmp_ramecek = bmp.Clone(Ram, Drawing.Imaging.PixelFormat.Format32bppArgb)
                Traitimage.Bitmaps.Traitements.FormatImage24.Median(bm_tmp_ramecek, 4)
                gr.DrawImage(bm_tmp_ramecek, Ram)

            End If


            'vyplňování rámečku
            Select Case plov_ram
                ' A transparent brush under the default source-over compositing leaves the pixels
                ' unchanged.
                Case Is = Plov_ram_settings.PlovouciRamStyl.BezVyplne : solid = New SolidBrush(Color.Transparent) : gr.FillRectangle(solid, Ram)
                Case Is = Plov_ram_settings.PlovouciRamStyl.JednaBarva : solid = New SolidBrush(Barva1) : gr.FillRectangle(solid, Ram)
                Case Is = Plov_ram_settings.PlovouciRamStyl.Prechod : ltbrush = New LinearGradientBrush(Ram, Barva1, Barva2, smer_prechodu) : gr.FillRectangle(ltbrush, Ram)
            End Select

            If bram = True Then gr.DrawRectangle(New Pen(BarvaRam, tloustka_ramu), Ram.X, Ram.Y, Ram.Width, Ram.Height)
            ' The upper layer is cloned after the fill and border, while the lower layer is the
            ' snapshot from before them. Blending the two lets the original show through the fill.
            If bez_vyplne = True Then
                bm_barevny_pod_prohlednym_ramem = bmp.Clone(Ram, Drawing.Imaging.PixelFormat.Format32bppArgb)
                PruhlednyRam(gr, bm_tmp_ramecek, bm_barevny_pod_prohlednym_ramem, Ram, procentual_bez_vyplne)
                bm_barevny_pod_prohlednym_ramem.Dispose()
            End If
            bm_tmp_ramecek.Dispose()
        Else
            Dim brush = New SolidBrush(Me.vzorek.BackColor)
            ' Transparent is chosen when CheckBox7 and CheckBox14 are both checked, and the area
            ' then keeps whatever was already drawn.
            If CheckBox7.Checked = True And CheckBox14.Checked = True Then brush.Color = Color.Transparent
            gr.FillRectangle(brush, Ram)

        End If


    End Sub

    ''' <summary>
    ''' Both bitmaps come from the same clamped rectangle, so they have equal sizes, and the loops
    ''' index both by the lower one's dimensions. Both are modified in place.
    ''' </summary>
    Private Sub PruhlednyRam(ByRef gr As Graphics, ByRef bmp_spodni As Bitmap, ByRef bmp_horni As Bitmap, ByVal ram As RectangleF, ByVal alfa As Integer)

        ' The alpha is recomputed from the same setting the caller passes, as a percent of 255. At
        ' 30 % the lower layer gets alpha 76 and the upper layer 179, and the upper one is drawn
        ' second.
        alfa = (255 * My.Settings.PlovRam_pruhledne_pozadi) / 100
        Dim val As Color

        For x As Integer = 0 To bmp_spodni.Width - 1
            For y As Integer = 0 To bmp_spodni.Height - 1

                val = bmp_spodni.GetPixel(x, y)
                val = Color.FromArgb(alfa, val.R, val.G, val.B)
                bmp_spodni.SetPixel(x, y, val)

                val = bmp_horni.GetPixel(x, y)
                val = Color.FromArgb(255 - alfa, val.R, val.G, val.B)
                bmp_horni.SetPixel(x, y, val)
            Next


        Next

        gr.DrawImage(bmp_spodni, ram)
        gr.DrawImage(bmp_horni, ram)

    End Sub

    ''' <summary>
    ''' The JPEG quality is TrackBar2.Value passed as a Long, as the GDI+ quality parameter
    ''' requires.
    ''' </summary>
    Private Function KvalitaJPG() As EncoderParameters
        Dim myEncoderParameters As EncoderParameters = New EncoderParameters(1)
        myEncoderParameters.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(TrackBar2.Value))
        Return myEncoderParameters
    End Function

    ''' <summary>
    ''' The page is the photo plus the caption strip, plus the white border and the side-placed map
    ''' on one axis, plus two margins on each axis. For example, a 1600x1200 photo with a 100 px
    ''' strip, a 200 px border, a 400 px map and a 50 px margin gives 2300x1400.
    ''' </summary>
    Private Function TotalSize(ByRef bm As Bitmap, ByVal ram As Size, ByVal vyska_prouzku As Single, ByVal bily_okraj As m_bo, ByRef bm_map As Image) As Size
        Dim width As Integer = bm.Width
        Dim height As Integer = bm.Height
        ' The orientation test below leaves the caption strip out, as BilyOkraj and the map drawing do.
        height = height + vyska_prouzku

        ' Only a strictly wider photo grows the width, so square photos grow the height, like
        ' portrait ones.
        If (width > bm.Height) Then
            width = width + bily_okraj.Velikost.Width

            If Not bm_map Is Nothing And RadioButton18.Checked = True Then
                width = width + bm_map.Height
            End If

        Else
            height = height + bily_okraj.Velikost.Height

            If Not bm_map Is Nothing And RadioButton18.Checked = True Then
                height = height + bm_map.Height
            End If
        End If

        width = width + (2 * ram.Width)
        height = height + (2 * ram.Height)

        Return New Size(width, height)
    End Function

    ''' <summary>
    ''' The photo offset is the margin plus a share of the white border. Orientace 0 puts the whole
    ''' border before the photo, 1 puts none, and 2 puts half. Any other value gives the margin
    ''' alone. A 200 px border, orientation 2 and a 50 px margin place a landscape photo at x = 150.
    ''' </summary>
    Private Function PoziceObr(ByRef bm As Bitmap, ByVal ir As Size, ByVal Bily_okraj As m_bo) As Point
        Dim x As Integer
        Dim y As Integer
        Dim h As Integer
        Dim w As Integer
        Dim xy As Point

        x = 0
        y = 0
        w = bm.PhysicalDimension.Width
        h = bm.PhysicalDimension.Height

        x = x + ir.Width
        y = y + ir.Height

        Select Case Bily_okraj.Orientace
            Case Is = 0 'left
                If w > h Then
                    x = x + Bily_okraj.Velikost.Width
                Else
                    y = y + Bily_okraj.Velikost.Height
                End If
            Case Is = 1
            Case Is = 2
                If w > h Then
                    x = x + (Bily_okraj.Velikost.Width / 2)
                Else
                    y = y + (Bily_okraj.Velikost.Height / 2)
                End If


        End Select

        xy.X = x
        xy.Y = y
        Return xy

    End Function

    ''' <summary>
    ''' The strip height is 0 when CheckBox7 is unchecked or CheckBox10 is checked.
    ''' </summary>
    Private Function VyskaProuzku(ByVal vyska As Single) As Single
        Dim tmp_sqs As Single = 0.0F
        If CheckBox7.Checked = False Or CheckBox10.Checked Then Return tmp_sqs
        If RadioButton4.Checked Then
            tmp_sqs = vyska * NumericUpDown6.Value / 100
        Else
            tmp_sqs = NumericUpDown7.Value
        End If
        ' With the outline on, the difference between the pen width and the offset is subtracted.
        ' For example, 200 - (5 - 10) = 205.
        If CheckBox9.Checked Then tmp_sqs -= NumericUpDown3.Value - NumericUpDown4.Value
        Return tmp_sqs

    End Function


    ''' <summary>
    ''' The margins are zero unless CheckBox8 is checked. In percent mode each axis scales
    ''' separately, e.g. 5 % of 1600x1200 gives 80x60, and the fixed mode uses one value for both
    ''' axes.
    ''' </summary>
    Private Function Ramecek(ByVal w As Single, ByVal h As Single) As Size
        Dim sizeramecek As Size = New Size(0, 0)

        If CheckBox8.Checked = True Then
            If RadioButton1.Checked Then
                sizeramecek.Width = (NumericUpDown1.Value * w) / 100
                sizeramecek.Height = (NumericUpDown1.Value * h) / 100
            Else
                sizeramecek.Width = NumericUpDown2.Value
                sizeramecek.Height = NumericUpDown2.Value
            End If
        End If

        Return sizeramecek

    End Function
End Class
