' Builds the caption and overlay parts of the merged output image and loads or saves the form's
' configuration. PlochaProText works out the caption rectangle and a rotation flag from the layout
' checkboxes. VypisText consumes that result and calls VykresliEfekty before drawing the text, so
' the shadow and outline sit beneath the glyphs. The effect settings live in TxtEfekty, which
' CfgRead fills from My.Settings. Form1_Load must create and load mdxml and read messages before
' CfgRead runs, because CfgRead looks up EXIF tags in mdxml and reports errors through Msg.
Imports System.IO
Imports Microsoft.Win32
Imports PhotoMerge.funkce

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region "Deklarace"

    ''' <summary>
    ''' Shadow and outline settings shared between CfgRead, which fills them from My.Settings, and
    ''' VykresliEfekty, which reads them on every caption draw.
    ''' </summary>
    Private TxtEfekty As simple_efects.Efekty_structure

#End Region

#Region "Funkce - Form"

    ''' <summary>
    ''' Vypočítá rozměry plochy pro text v závislosti na existences
    ''' prostoru pro bílé okraje.
    ''' </summary>
    Private Function PlochaProText(ByRef bm As Bitmap, ByVal ir As Size, ByVal bily_okraj As m_bo, ByVal vyska As Single) As m_PlochaTextu
        Dim plocha As m_PlochaTextu
        Dim w, h As Integer

        ' The bitmap's physical size is stored into Integer variables, so any fractional part is
        ' rounded; w and h later decide landscape (w > h) versus portrait.
        w = bm.PhysicalDimension.Width
        h = bm.PhysicalDimension.Height

        'Nastavení velikosti plochy
        If CheckBox8.Checked = True Then 'rámeček
            plocha.Ramecek.Width = w
            plocha.Ramecek.Height = ir.Height
            If CheckBox9.Checked = True Then 'ohraničení
                ' The frame band loses the border width plus its gap; for example, with ir.Height
                ' 100, border 5 and gap 3, the text area is 92 high.
                plocha.Ramecek.Height = plocha.Ramecek.Height - (NumericUpDown3.Value + NumericUpDown4.Value)
            End If
        End If

        If CheckBox12.Checked = True Then 'Bílý okraj
            plocha.Ramecek.Width = bily_okraj.Velikost.Width
            plocha.Ramecek.Height = bily_okraj.Velikost.Height
            ' In the summing mode the border is shared by two images, so only half of it is used
            ' along the long side; for a landscape 400-wide border the area becomes 200 wide.
            If RadioButton6.Checked = True Then 'pokud sčítaní, vydělíme výšku/šířku 2
                If w > h Then
                    plocha.Ramecek.Width = plocha.Ramecek.Width / 2
                Else
                    plocha.Ramecek.Height = plocha.Ramecek.Height / 2
                End If
            End If
        End If

        If CheckBox7.Checked = True Then 'DPI prouzek
            plocha.Ramecek.Width = bm.PhysicalDimension.Width
            If RadioButton4.Checked = True Then 'procento je procento!
                ' Percent mode takes a share of the image height; for example, a 1000-pixel-high
                ' image at 5 % gives a 50-pixel strip, while the other mode uses NumericUpDown7 as
                ' pixels.
                plocha.Ramecek.Height = bm.PhysicalDimension.Height * NumericUpDown6.Value / 100
            Else
                plocha.Ramecek.Height = NumericUpDown7.Value
            End If
        End If

        If CheckBox11.Checked Then
            ' The floating strip settings are percentages of the image; 30 % of a 2000-pixel width
            ' gives 600.
            plocha.Ramecek.Width = CInt(My.Settings.Ram_plov_ram_width * bm.PhysicalDimension.Width / 100)
            plocha.Ramecek.Height = CInt(My.Settings.Ram_plov_ram_height * bm.PhysicalDimension.Height / 100)
        End If


        'nastaveni pozice plochy
        If CheckBox8.Checked = True Then 'rámeček
            plocha.Ramecek.X = ir.Width
            plocha.Ramecek.Y = h + ir.Height
            If CheckBox9.Checked = True Then 'ohraničení
                plocha.Ramecek.Y = plocha.Ramecek.Y + (NumericUpDown3.Value + NumericUpDown4.Value)
            End If
        End If

        If CheckBox12.Checked = True Then 'Bílý okraj
            plocha.Ramecek.X = ir.Width
            plocha.Ramecek.Y = ir.Height
            If RadioButton6.Checked = True Then 'pokud sčítaní, vydělíme výšku/šířku 2
                If w > h Then
                    ' Division binds before addition here; with ir.Width 50, w 800 and a border
                    ' 300 wide, X = 50 + 800 + 150 = 1000.
                    plocha.Ramecek.X = plocha.Ramecek.X + (w + bily_okraj.Velikost.Width / 2)
                Else
                    plocha.Ramecek.Y = plocha.Ramecek.Y + (h + bily_okraj.Velikost.Height / 2)
                End If
            Else
                If RadioButton7.Checked = True Then 'vertikálně (je to soubor navíc)
                    If w > h Then
                        plocha.Ramecek.X = plocha.Ramecek.X + (w + ir.Width)
                        plocha.Ramecek.Y = 0
                    Else
                        plocha.Ramecek.X = 0
                        plocha.Ramecek.Y = h + 2 * ir.Height
                    End If
                End If
            End If
        End If

        If CheckBox7.Checked = True Then 'pruh s textem
            plocha.Ramecek.X = ir.Width

            'Pokud bílé okraje, mezi nimi pokud budou napůl
            If CheckBox12.Checked = True And RadioButton5.Checked = True And w > h Then
                plocha.Ramecek.X = plocha.Ramecek.X + bily_okraj.Velikost.Width
            End If

            plocha.Ramecek.Y = h + ir.Height

            If CheckBox10.Checked = True Then 'pokud dole je další prouzek
                ' With a second strip at the bottom, the text strip moves up by twice its own
                ' height; for Y = 1100 and height 50 it becomes 1000.
                plocha.Ramecek.Y = plocha.Ramecek.Y - 2 * plocha.Ramecek.Height
            End If

        End If

        If CheckBox11.Checked Then 'pozice pro plovouci prouzek
            plocha.Ramecek.X = CInt(My.Settings.Ram_plov_ram_left * bm.PhysicalDimension.Width / 100)
            plocha.Ramecek.Y = CInt(My.Settings.Ram_plov_ram_top * bm.PhysicalDimension.Height / 100)
        End If

        ' Rotation is requested only for white borders without a text strip on a landscape image,
        ' where the border is a tall side column; VypisText then draws the text turned 270
        ' degrees.
        If CheckBox12.Checked = True And CheckBox7.Checked = False Then ' pokud jsou bile okraje otočíme ramecek
            If w > h Then
                plocha.Otoceni = True
            Else
                plocha.Otoceni = False
            End If
        Else
            plocha.Otoceni = False
        End If
        Return plocha
    End Function

    ''' <summary>
    ''' Shrinks the rectangle by NumericUpDown8 percent of its shorter side on every edge; for
    ''' 400x100 at 10 % the margin is 10, giving 380x80 moved by (10,10). At 0 % the rectangle is
    ''' returned unchanged, and at 50 % or more it collapses to zero or negative size.
    ''' </summary>
    Private Function RamecekSOkraji(ByVal ram As RectangleF) As RectangleF
        Dim okraj As Single

        If ram.Width > ram.Height Then
            okraj = ram.Height * NumericUpDown8.Value / 100
        Else
            okraj = ram.Width * NumericUpDown8.Value / 100
        End If
        'okraj
        ram.Width = ram.Width - 2 * okraj
        ram.Height = ram.Height - 2 * okraj
        ram.X = ram.X + okraj
        ram.Y = ram.Y + okraj
        Return ram

    End Function

    ''' <summary>
    ''' Vypíše do výstupní grafiky požadovaný text a řeší nastavení otočení.
    ''' </summary>
    Private Sub VypisText(ByRef gr_dest As Graphics, ByVal plocha_textu As m_PlochaTextu, ByVal popis As String, ByVal font As Font, ByVal brush As Brush, ByVal format As StringFormat)
        Dim br, ram As RectangleF
        br = New RectangleF

        ram = plocha_textu.Ramecek  'pro prehlednost
        ' The passed StringFormat object is modified, so the caller's instance keeps these flags
        ' and the alignment taken from funkce after the call.
        format.FormatFlags = StringFormatFlags.FitBlackBox
        format.Trimming = StringTrimming.Word
        format.Alignment = funkce.GetAlignmentHorizontal()
        format.LineAlignment = funkce.GetAlignmentVertical()
        gr_dest.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        ' For rotated text a rectangle at the origin with swapped sides is used; after moving the
        ' origin to the bottom-left corner of ram and rotating 270 degrees, its width runs upward
        ' along ram's height and its height runs right along ram's width, so it covers ram
        ' exactly.
        If plocha_textu.Otoceni = True Then
            br.X = 0
            br.Y = 0
            br.Width = ram.Height
            br.Height = ram.Width

            Dim custState As Drawing2D.GraphicsState
            With gr_dest

                ' The saved state is restored afterwards, so the translation and rotation do not
                ' affect later drawing on gr_dest.
                custState = .Save 'uloží stav
                .TranslateTransform(ram.Left, ram.Bottom)
                .RotateTransform(270)
                ' Effects are drawn first so the plain text is painted over the shadow and
                ' outline.
                If CheckBox20.Checked = True Then 'efekty jen při nastavení
                    VykresliEfekty(gr_dest, popis, font, format, br)
                End If

                .DrawString(popis, font, brush, br, format) 'vlastní kreslení textu
                .ResetTransform()
                .Restore(custState)
            End With
        Else
            If CheckBox20.Checked = True Then 'efekty jen při nastavení
                VykresliEfekty(gr_dest, popis, font, format, ram)
            End If
            gr_dest.DrawString(popis, font, brush, ram, format)
        End If
    End Sub

    Private Sub VykresliEfekty(ByRef g As Graphics, ByVal popis As String, ByVal fnt As Font, ByVal frm As StringFormat, ByVal rn As RectangleF)
        Dim ramec As RectangleF
        Dim pnt As PointF
        Dim pen As Pen
        Dim grp As Drawing2D.GraphicsPath

        If TxtEfekty.Stin_Checked = True Then 'stin
            ramec = rn
            ' The shadow is pushed by its offset plus the outline width in both axes so it shows
            ' beyond the outline; an offset of 3 and outline 2 give (5,5).
            pnt = New PointF(TxtEfekty.Stin_Posun + TxtEfekty.Okraj_Sirka, TxtEfekty.Stin_Posun + TxtEfekty.Okraj_Sirka)
            ramec.Offset(pnt)
            ' Stin_Pruhlednost is used as the alpha channel of the shadow colour, so it must stay
            ' within 0 to 255 for Color.FromArgb.
            Using stin As New SolidBrush(Color.FromArgb(TxtEfekty.Stin_Pruhlednost, TxtEfekty.Stin_Color))
                g.DrawString(popis, fnt, stin, ramec, frm)
            End Using
        End If

        If TxtEfekty.Okraj_Checked = True Then 'okraj 

            grp = New Drawing2D.GraphicsPath
            ' The outline is stroked along a path built from the glyph outlines, laid out in the
            ' same rectangle and format as the text so the two line up.
            grp.AddString(popis, fnt.FontFamily, fnt.Style, fnt.Size, rn, frm) 'dráha pro kreslení
            ' Anti-aliasing is switched on here and left on for the rest of the drawing on g.
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            pen = New Pen(TxtEfekty.Okraj_Color, TxtEfekty.Okraj_Sirka)

            g.DrawPath(pen, grp)
            grp.Dispose()
            pen.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Uloží dle možností otevřeného originálního obrázku EXIF vlastnosti do výstupní grafiky.
    ''' </summary>
    Private Sub SaveEXIF(ByVal zdroj_obr As String, ByRef bm As Bitmap)
        Dim source_bm As Image

        ' The original file is opened again only to read its property items; only the copying loop
        ' is guarded, so a file that cannot be opened raises from here.
        source_bm = Bitmap.FromFile(zdroj_obr)

        'Nakopírujeme EXIF
        Dim v As Imaging.PropertyItem
        Try
            ' Items are copied one by one; the first failing item ends the loop silently and the
            ' remaining items are not copied.
            For Each v In source_bm.PropertyItems
                bm.SetPropertyItem(v)
            Next
        Catch ex As Exception
        End Try


        ' Disposing the image releases the file handle Image.FromFile keeps open.
        source_bm.Dispose()

        source_bm = Nothing

        'Zapíšeme si do ní šířku a výšku
        ExifReader.ExifReader.EXIFwrite(bm, 40962, bm.Width) 'PixelXDimension
        ExifReader.ExifReader.EXIFwrite(bm, 40963, bm.Height) 'PixelYDimension
        v = Nothing
    End Sub

    ''' <summary>
    ''' Kreslí grafiku do výstupní grafiky. Nastavení grafiky (pozice, 
    ''' otočení, velikost) získává z konfigurace programu.
    ''' </summary>
    Private Sub VykresliGrafiku(ByRef g As Graphics, ByVal PictureSize As Size, ByVal Otocit As Boolean)
        Dim graphics_img As Image = Nothing
        Dim graphics_rect As RectangleF = New RectangleF

        Try
            ' Position and size come from settings stored as percentages of the output picture; 10
            ' % left on a 2000-pixel width puts the graphic at x = 200.
            graphics_rect = New RectangleF(My.Settings.Barvy_Graphics_left * PictureSize.Width / 100, My.Settings.Barvy_Graphics_top * PictureSize.Height / 100, My.Settings.Barvy_Graphics_width * PictureSize.Width / 100, My.Settings.Barvy_Graphics_height * PictureSize.Height / 100)
            ' Any failure, such as a missing or unreadable graphics file, is swallowed and nothing
            ' is drawn.
            graphics_img = Bitmap.FromFile(Me.graphics_file_tb.Text)
            g.DrawImage(graphics_img, graphics_rect)
            graphics_img.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Očistí zadaný název od nepovolených znaků.
    ''' </summary>
    Private Function ValidujNazev(ByVal fullpath As String) As String
        ' Only the file name part is cleaned; the directory part is kept as given.
        Dim nepovolene() As Char = {"/", "\", "*", ":", "?", Chr(34), "<", ">", "|"}
        Dim filepath, filename, filenameext, newfilename As String
        Dim c As Char
        Dim cntr As Integer

        filepath = Path.GetDirectoryName(fullpath)
        filename = Path.GetFileName(fullpath)

        'odstraníme nepovolene znaky
        For Each c In nepovolene
            filename = filename.Replace(c, "")
        Next

        ' A directory such as a drive root already ends with a backslash, so none is added in that
        ' case.
        If filepath.LastIndexOf("\") = filepath.Length - 1 Then
            fullpath = filepath & filename
        Else
            fullpath = filepath & "\" & filename
        End If

        ' When overwriting is off (CheckBox2 follows Options_overwrite), a numeric suffix is tried
        ' until a free name is found; if photo.jpg exists the result is photo_0.jpg, and if that
        ' exists too, photo_1.jpg.
        If CheckBox2.Checked = False Then
            cntr = 0
            filenameext = Path.GetFileNameWithoutExtension(fullpath)
            newfilename = Path.GetExtension(fullpath)
            While File.Exists(fullpath)
                fullpath = filepath & "\" & Path.GetFileNameWithoutExtension(filename) & "_" & cntr & newfilename
                cntr = cntr + 1
            End While
        End If


        Return fullpath

    End Function

    ''' <summary>
    ''' Conversion method
    ''' </summary>
    Private Function NastavRozliseni(ByVal xDPI As Single, ByVal yDPI As Single, ByVal zdroj As String) As m_rozl
        Dim rozlisz As m_rozl

        ' A custom DPI from TextBox12 is applied to both axes; CSng raises if the text is not a
        ' number.
        If CheckBox18.Checked = True Then 'rozměry vlastní
            rozlisz.x = CSng(TextBox12.Text)
            rozlisz.y = CSng(TextBox12.Text)
        Else
            rozlisz.x = xDPI 'zdroj
            rozlisz.y = yDPI 'zdroj
        End If

        Return rozlisz

    End Function

    ''' <summary>
    ''' Otevře bitmapu v zadané cestě. Ošetřuje chybu při nepodporovaném formátu.
    ''' </summary>
    Public Function OtevriObr(ByVal cesta As String) As Bitmap
        ' Any failure while loading, including an unsupported format, gives Nothing, so callers
        ' must check the result.
        Dim bm As Bitmap
        Try
            bm = New Bitmap(cesta)
        Catch
            bm = Nothing
        End Try
        Return bm
    End Function

    ''' <summary>
    ''' Nastaví velikost fontu dle velikosti plochy a popisu.
    ''' </summary>
    Private Function velikostFontu(ByVal pocetznaku As Integer, ByVal x As Single, ByVal y As Single) As Single
        ' Empty text and the fixed-size option both fall back to the size of the sample label's
        ' font.
        If pocetznaku = 0 Then Return vzorek.Font.Size 'pokud je prázdný nastavíme defaultní
        If CheckBox3.Checked = True Then Return vzorek.Font.Size 'pokud je fixní

        Dim v As Single
        Dim s As Double
        ' The sides are swapped so that x is always the longer side and y the shorter one.
        If x < y Then
            v = x
            x = y
            y = v
        End If

        ' The first estimate treats each character as a square cell filling 80 % of the area, then
        ' snaps it so a whole number of lines fits into y; for x 400, y 100 and 50 characters,
        ' sqrt(40000 / 40) ≈ 31.6, 100 / 31.6 rounds up to 4 lines, s = 25, and the result after
        ' scaling is 20.
        s = Math.Sqrt((x * y) / (0.8 * pocetznaku))
        s = y / Math.Ceiling(y / s) 'optimalizace kde počet textu na řádek určuje výška celé plochy
        s = s * 0.8

        Return s
    End Function

#End Region

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The current control values are written into My.Settings first; they are saved to disk
        ' only when autosave is enabled, and temporary files are removed on every close.
        CfgWrite()
        If My.Settings.Options_autosave Then
            My.Settings.Save()
        End If
        DeleteAllTemp()
    End Sub

    ''' <summary>
    ''' Nastavuje konfiguraci
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When SetLanguage reports a change, the designer controls are disposed and rebuilt so
        ' they are created with the new language.
        If SetLanguage() Then
            'Rebuild UI if any critical change was made
            If components IsNot Nothing Then
                components.Dispose()
            End If
            Me.Controls.Clear()
            InitializeComponent()
        End If
        CheckActiveLang()
        DeleteAllTemp()
        PocetSouboru = GetPocetSouboru()
        PreviewPhotoFile = GetPhotoMergeTempFilename()
        UpdatePreviewCheckbox()
        ' The metadata store must be loaded before CfgRead, which looks up the default EXIF tags
        ' in it.
        mdxml = New MDXMLclass
        mdxml.LoadData()
        'MultiLanguage
        MsgRead("")
        CfgRead()
        'zakladni nastaveny a popisky
        defaulty()
        about()
        ' The map and geonames panels are enabled only after the availability check; otherwise
        ' their labels show message 99.
        NetworkServicesCheck()
        Me.Expando_maps.Enabled = InternetIsAvailable
        If Not InternetIsAvailable Then Label37.Text = Msg(99)
        Me.Expando_geonames.Enabled = GeonamesIsAvailable
        If Not GeonamesIsAvailable Then Label34.Text = Msg(99)
    End Sub


    Private Sub CfgRead()
        Dim my_meta As MDXMLclass.metadataRow = Nothing
        ' The JPEG encoder parameters are set outside the try blocks, so they are prepared even if
        ' reading settings fails.
        ep = KvalitaJPG()

        ' Settings are read in three separately guarded groups; a failure stops only the rest of
        ' its own group, leaving those controls at their designer values, and only this first
        ' group shows a message.
        Try
            TextBox1.Text = My.Settings.Paths_zdroj
            TextBox2.Text = My.Settings.Paths_cil
            Me.auto_folder.Checked = My.Settings.AutoOutFolder_Enable

            CheckBox8.Checked = My.Settings.Ram_ramecek
            CheckBox12.Checked = My.Settings.Ram_bile_okraje
            CheckBox7.Checked = My.Settings.Ram_prouzek
            CheckBox11.Checked = My.Settings.Ram_plov_ram
            CheckBox4.Checked = My.Settings.Ram_forced_space_on_off
            NumericUpDown5.Value = My.Settings.Ram_forced_space
            CheckBox6.Checked = My.Settings.Options_autosave
            CheckBox2.Checked = My.Settings.Options_overwrite
            PomerStran2Controls()

            TextBox10.Text = My.Settings.Texty_StatText
            CheckBox5.Checked = My.Settings.Texty_EXIF_enable
            CheckBox13.Checked = My.Settings.Texty_EXIF_incl_names
            CheckBox19.Checked = My.Settings.Texty_EXIF_rem_spaces
            CheckBox15.Checked = My.Settings.Texty_filenames
            CheckBox26.Checked = My.Settings.Texty_filenames_with_ext
            CheckBox16.Checked = My.Settings.Texty_filesize

            Me.ColorPicker1.Value = Color.FromArgb(My.Settings.Barvy_btext)
            Me.ColorPicker2.Value = Color.FromArgb(My.Settings.Barvy_bpozadi)
            Me.ColorPicker3.Value = Color.FromArgb(My.Settings.Barvy_bohraniceni)
            CheckBox1.Checked = My.Settings.Barvy_AA
            CheckBox3.Checked = My.Settings.Barvy_fixed_size
            NumericUpDown8.Value = My.Settings.Barvy_okraj
            CheckBox9.Checked = My.Settings.Barvy_ohraniceni
            NumericUpDown3.Value = My.Settings.Barvy_ohr_sirka
            NumericUpDown4.Value = My.Settings.Barvy_ohr_mezera
            Me.ContentAlignmentPicker1.Value = CType(My.Settings.Barvy_zarovnani, ContentAlignment)
            TextBox4.Text = My.Settings.JPG_min_width
            TextBox5.Text = My.Settings.JPG_kvalita
            TextBox12.Text = My.Settings.JPG_DPI

            Me.display_map_chb.Checked = My.Settings.Maps_show
            RadioButton17.Checked = My.Settings.Maps_type.Equals(0)
            RadioButton18.Checked = My.Settings.Maps_type.Equals(1)
            VelikostCtrl1.Value = My.Settings.Maps_size
            VelikostCtrl2.Value = My.Settings.Maps_zoom
            ' Stored indexes are applied only when they fall within the combo box item count,
            ' which avoids out-of-range selection.
            If My.Settings.Maps_style < ComboBox4.Items.Count Then ComboBox4.SelectedIndex = My.Settings.Maps_style
            CheckBox27.Checked = My.Settings.Maps_auto_adjust_size

        Catch ex As Exception
            MsgBox(Msg(1) & ex.Message, MsgBoxStyle.Information, Msg(2))
        End Try
        'Efekty
        Try
            CheckBox20.Checked = My.Settings.Efekty_enabled
            TxtEfekty.Stin_Checked = My.Settings.Efekty_stin_checked
            TxtEfekty.Stin_Color = Color.FromArgb(My.Settings.Efekty_stin_color)
            TxtEfekty.Stin_Posun = My.Settings.Efekty_stin_posun
            TxtEfekty.Stin_Pruhlednost = My.Settings.Efekty_stin_pruhlednost
            TxtEfekty.Okraj_Checked = My.Settings.Efekty_okraj_checked
            TxtEfekty.Okraj_Color = Color.FromArgb(My.Settings.Efekty_okraj_color)
            TxtEfekty.Okraj_Sirka = My.Settings.Efekty_okraj_sirka
        Catch ex As Exception

        End Try



        'Zbyle - vzorek, seznam, nastaveni te
        Dim vFont As FontFamily
        Try
            iThemeIndex = My.Settings.ThemeIndex
            UpdateTheme()

            vFont = New FontFamily(My.Settings.Barvy_font_family)
            Dim vFontSize As Single = My.Settings.Barvy_font_size
            Dim vFontStyle As Integer = My.Settings.Barvy_font_style

            vzorek.Font = New Font(vFont, vFontSize, CType(vFontStyle, FontStyle), GraphicsUnit.Point)
            vzorek.ForeColor = Color.FromArgb(My.Settings.Barvy_btext)
            vzorek.BackColor = Color.FromArgb(My.Settings.Barvy_bpozadi)
            Me.ColorPicker3.Value = Color.FromArgb(My.Settings.Barvy_bohraniceni)

            Me.CheckedListBox1.Items.Clear()
            Me.CheckedListBox1.DisplayMember = "text"

            Dim tags As Array, s As String
            ' Each stored tag entry is pipe-separated: field 0 is the tag ID and field 2 the
            ' checked state; entries whose ID is not in the metadata store are skipped.
            For Each s In My.Settings.EXIFtags_default
                tags = Split(s, "|")
                If mdxml.Get_Metadata_DataByID(tags(0)).Length = 0 Then Continue For
                my_meta = mdxml.Get_Metadata_DataByID(tags(0))(0)
                Me.CheckedListBox1.Items.Add(New ListBoxItem_ext(GetCustomizedTagName(my_meta.ID, my_meta.TagName), CStr(tags(0))), CBool(tags(2)))
            Next

            FormatDatumu = My.Settings.Texty_FormatDatumu

            ' nacitani is true only while the profile index is being set during loading.
            nacitani = True
            If My.Settings.Paths_profil < Me.ComboBox1.Items.Count Then Me.ComboBox1.SelectedIndex = My.Settings.Paths_profil
            nacitani = False
            If My.Settings.Texty_EXIF_separator < Me.ComboBox2.Items.Count Then Me.ComboBox2.SelectedIndex = My.Settings.Texty_EXIF_separator

            Dim ch As New ChildrenData

            If My.Settings.Texty_Childrens IsNot Nothing Then
                Childrens.Clear()
                ' Each child entry is tab-separated into a name and a FILETIME number, which
                ' DateTime.FromFileTime turns into the birth date.
                For Each s In My.Settings.Texty_Childrens
                    ch.Name = s.Split(vbTab)(0).Trim
                    ch.DateOfBirth = DateTime.FromFileTime(s.Split(vbTab)(1).Trim)
                    Childrens.Add(ch)
                Next
                ZobrazDeti()
            End If

            If My.Settings.Texty_Childrens_selected < Me.FlatComboBox1.Items.Count Then
                Me.FlatComboBox1.SelectedIndex = My.Settings.Texty_Childrens_selected
            End If

            ' Unlike the other combo boxes, this index is set without a range check; an
            ' out-of-range value raises and ends this group silently.
            Me.FlatComboBox2.SelectedIndex = My.Settings.Texty_Childrens_format


        Catch ex As Exception

        End Try

    End Sub

End Class
