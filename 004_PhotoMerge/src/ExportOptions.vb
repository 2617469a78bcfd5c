Imports System.IO
Imports ExifReader
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Data.OleDb

Public Class ExportOptions

    Private Const AdresarNahledu As String = "_nahledy"
    
    ''' <summary>
    ''' A value type: copies taken in For Each loops do not write back into the ArrayList.
    ''' </summary>
    Public Structure ExifTag
        Dim ID As Integer
        Dim nazev As String
        Dim hodnota As String
    End Structure
    
    Private HTMo As HTMexport

    Private Sub ExportOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Me.Tag holds the photo folder set by the caller, and the default target is export.xls
        ' inside it.
        TextBox1.Text = Me.Tag & "\export.xls"
        'default HTM options
        HTMo.Styl = StylyHTM.Vypis
        HTMo.Sloupcu = 5
        HTMo.Nahled_sirka = 150
        HTMo.Nahled_vyska = 100
        HTMo.Bpisma = Color.Black
        HTMo.Bpozadi = Color.White
        HTMo.Pismo = New Drawing.Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel)
        HTMo.Titulek = Me.Tag
        HTMo.Bublina = 4
        HTMo.TextPodObrazkem = 3
    End Sub
    
    Public Enum StylyHTM As Integer
        Vypis = 1
        Galerie = 2
    End Enum
    
    Public Structure HTMexport
        Dim Styl As StylyHTM
        Dim Sloupcu As Integer
        Dim Nahled_sirka As Integer
        Dim Nahled_vyska As Integer
        Dim Bpozadi As Color
        Dim Bpisma As Color
        Dim Pismo As Font
        Dim Titulek As String
        Dim TextPodObrazkem As Integer
        Dim Bublina As Integer
    End Structure

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        GroupBox1.Enabled = RadioButton2.Checked
        ' The list is filled the first time custom selection is turned on. Cancelling the file
        ' dialog leaves it empty, so the next toggle asks again.
        If ListView1.Items.Count = 0 Then NacteniSeznamuEXIF()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        NacteniSeznamuEXIF()
    End Sub

    Private Sub NacteniSeznamuEXIF()
        Dim fname As String
        Dim cust As String
        Dim img As Bitmap
        Dim li As ListViewItem
        Dim val As Integer

        With ofd
            .Filter = Msg(19)
            .InitialDirectory = Me.Tag
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                fname = .FileName
            Else 'is nothing
                Exit Sub
            End If
        End With
        img = New Bitmap(fname)

        ListView1.Items.Clear()
        ' Only tags present in the chosen picture are listed. The ID goes to subitem 1, which
        ' SeznamTagu and the preset handlers parse back.
        For Each val In img.PropertyIdList
            cust = ExifReader.ExifReader.IdToName(val, ExifReader.ExifReader.GetEXIFnames(""), False)
            li = ListView1.Items.Add(cust)
            li.Checked = False
            li.SubItems.Add(CStr(val))
        Next

        img.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With sfd
            .Filter = Msg(20)
            .AddExtension = True
            .InitialDirectory = Me.Tag
            .OverwritePrompt = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = .FileName
            End If
        End With
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        LinkLabel2.Visible = False
        ' The three format buttons share GroupBox2, so only one is checked and one export runs.
        If RadioButton6.Checked = True Then Export("XLS")
        If RadioButton7.Checked = True Then Export("CSV")
        If RadioButton8.Checked = True Then Export("HTM")
    End Sub

    Private Sub Export(ByVal typ As String)
        typ = Trim(UCase(typ))
        Dim cnDB As OleDbConnection = Nothing
        Dim cmdDB As OleDbCommand = Nothing
        Dim savetext As String
        Dim err As Boolean
        Dim arraydata As ArrayList
        Dim soubor As String
        Dim im As Bitmap
        Dim bszebra As Boolean
        Dim sOpenExcelConn As String
        Dim radek As Integer
        Dim sqlhead As String
        Dim SR As IO.StreamWriter = Nothing
        Dim sqlstring As String

        sqlstring = ""
        soubor = TextBox1.Text
        err = False

        'wait cursor
        Cursor.Current = Cursors.WaitCursor

        'init progress bar 
        With pb
            .Value = 0
            .Minimum = 0
            ' The pattern matches both .jpg and .jpeg. The loop uses the same pattern, so each
            ' file moves the bar by one.
            .Maximum = Directory.GetFiles(Me.Tag, "*.jp*g").Length
            .Visible = True
        End With

        ' Jet 4.0 writes Excel 97-2003 workbooks and runs in 32-bit processes only.
        sOpenExcelConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & soubor & ";Extended Properties=Excel 8.0;"
        If typ = "XLS" Then cnDB = New OleDbConnection(sOpenExcelConn) : cmdDB = New OleDbCommand
        'delete excel file if exist
        Try
            ' Every failing stage only sets err and the export carries on, so a partial file may
            ' remain. err decides only the final message.
            If IO.File.Exists(soubor) Then IO.File.Delete(soubor)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            err = True
        End Try

        'data source
        arraydata = SeznamTagu()

        'write header
        Try
            Select Case typ
                Case "XLS"
                    cnDB.Open()
                    cmdDB.Connection = cnDB
                    sqlstring = "CREATE TABLE [PhotoMerge_foto] ("
                    sqlstring = sqlstring + MakeSqlHeader(arraydata)
                    sqlstring = sqlstring + ")"
                    cmdDB.CommandText = sqlstring
                    cmdDB.ExecuteNonQuery()
                Case "HTM"
                    ' Encoding.Default is the system ANSI code page while HTMhead declares
                    ' windows-1250. The two agree only where that is the system code page.
                    SR = New StreamWriter(TextBox1.Text, False, System.Text.Encoding.Default)
                    SR.WriteLine(HTMhead)
                    SR.WriteLine("<tr>")
                    IO.Directory.CreateDirectory(Path.GetDirectoryName(TextBox1.Text) & "\" & AdresarNahledu)
                Case "CSV"
                    SR = New StreamWriter(TextBox1.Text, False, System.Text.Encoding.Default)
                    SR.WriteLine(Msg(21))
                    SR.WriteLine(Msg(22) & Now.ToShortDateString & " " & Now.ToShortTimeString)
                    SR.WriteLine(Msg(23) & TextBox1.Text & ", počet fotografií: " & Directory.GetFiles(Me.Tag, "*.jp*g").Length)
                    SR.WriteLine()

            End Select
        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Exclamation)
            err = True
        End Try

        'write data
        savetext = "" 'slouzi pro skladani stringu pro vystup
        radek = 1
        bszebra = True
        ' Built from the same list and order as MakeSqlHeader, so the column list lines up with
        ' the parameters added in the loop.
        sqlhead = "[FileName], [" & Join(ExifTagNazvy(arraydata).ToArray, "], [") & "]"

        Try
            If typ <> "XLS" AndAlso SR Is Nothing Then Exit Try
            For Each soubor In Directory.GetFiles(Me.Tag, "*.jp*g")
                pb.Value += 1

                ' FromFile keeps the picture file open until the Dispose at the end of the
                ' iteration.
                im = Drawing.Image.FromFile(soubor)
                'parse EXIF data
                ExifDataParse(ExifReader.ExifReader.EXIFread(im, ExifTagID(arraydata), ""), arraydata)

                Select Case typ
                    Case "XLS" 'XLS export
                        cmdDB.Parameters.Clear()
                        cmdDB.Parameters.AddWithValue("@FileName", soubor)
                        For Each hodnota As Object In ExifTagHodnoty(arraydata)
                            ' CStr of Nothing gives Nothing, which If turns into an empty string
                            ' so every column gets a value.
                            cmdDB.Parameters.AddWithValue("@p" & cmdDB.Parameters.Count, If(CStr(hodnota), ""))
                        Next
                        ' OLE DB binds parameters by position, not by name, so there is one "?"
                        ' per parameter in the order they were added: the file name, then the tag
                        ' values. Three tags give "?,?,?,?".
                        savetext = Join(Enumerable.Repeat("?", cmdDB.Parameters.Count).ToArray(), ",") 'oddelovace
                        ' The Jet Excel driver addresses the sheet made by CREATE TABLE by its
                        ' name with a trailing "$".
                        sqlstring = "INSERT INTO [PhotoMerge_foto$] (" & sqlhead & ") VALUES (" & savetext & ")"
                        cmdDB.CommandText = sqlstring
                        cmdDB.ExecuteNonQuery() 'provede insert
                    Case "HTM"
                        NahledExtractSave(im, soubor)
                        If HTMo.Styl = StylyHTM.Vypis Then
                            ' Toggled before writing, so the first photo gets False and the darker
                            ' colour, and rows alternate after that.
                            bszebra = Not bszebra
                            SR.WriteLine(JedenRadekHTM(soubor, arraydata, bszebra))
                        Else
                            ' In the gallery every cell uses the lighter colour, and radek counts
                            ' the cells in the current row.
                            SR.WriteLine(JedenRadekHTM(soubor, arraydata, True)) ' neni zebra,vsude bude stejna barva pozadi
                            radek += 1
                            ' With Sloupcu = 5, radek reaches 6 after the fifth cell, so the row
                            ' closes and the sixth photo starts a new one.
                            If radek > HTMo.Sloupcu Then
                                radek = 1
                                SR.WriteLine("</tr><tr>")
                            End If
                        End If

                    Case "CSV"
                        ' Values are written unquoted, so a value containing ";" adds a column in
                        ' that row.
                        SR.WriteLine(soubor & ";" & Join(ExifTagHodnoty(arraydata).ToArray, ";"))

                End Select

                im.Dispose()
                savetext = ""
            Next
        Catch ex2 As Exception
            If im IsNot Nothing Then im.Dispose()
            MsgBox(ex2.Message & vbCrLf & sqlstring, MsgBoxStyle.Exclamation)
            err = True
        End Try

        'table footer
        Select Case typ
            Case "XLS"
                cnDB.Close()
            Case "CSV"
                If SR IsNot Nothing Then SR.Close()
            Case "HTM"
                If SR Is Nothing Then Exit Select
                SR.WriteLine("</tr>")
                SR.WriteLine(HTMend)
                SR.Close()
        End Select

        'progress bar OFF, cursor default
        pb.Visible = False
        Cursor.Current = Cursors.Default

        'linklabel show
        Dim zprava As String = String.Format(Msg(24), TextBox1.Text)
        If err Then
            MsgBox(Msg(25), MsgBoxStyle.Critical)
        Else
            With LinkLabel2
                .Text = zprava
                ' The last eight characters of the formatted message become the clickable part, so
                ' Msg(24) must end with the word meant as the link.
                .LinkArea = New System.Windows.Forms.LinkArea(zprava.Length - 8, 8)
                .Visible = True
            End With
        End If
    End Sub

    Private Function SeznamTagu() As ArrayList
        Dim svh As New ArrayList
        Dim TagEX As ExifTag
        Dim i As Integer
        i = 0
        'calculate with all tags in file
        If RadioButton1.Checked = True Then
            Dim soubor As String
            Dim im As Drawing.Image
            Dim det As Integer

            ' Only the first JPEG is read, so tags found only in other pictures are not exported.
            ' A folder without JPEGs gives no tags.
            If Directory.GetFiles(Me.Tag, "*.jp*g").Length = 0 Then Return svh
            soubor = Directory.GetFiles(Me.Tag, "*.jp*g")(0) 'pro maximalni rychlost - postaci jeden soubor
            im = Image.FromFile(soubor)
            For Each det In im.PropertyIdList
                With TagEX
                    .nazev = ExifReader.ExifReader.IdToName(det, ExifReader.ExifReader.GetEXIFnames(""), False)
                    .ID = det
                    .hodnota = ""
                    'unknown tag name
                    If .nazev = "" Then
                        ' Unnamed tags get numbered names so each still yields a distinct column
                        ' and heading.
                        .nazev = String.Format(Msg(26), i)
                        i += 1
                    End If
                    svh.Add(TagEX)
                End With
            Next
            im.Dispose()
        Else 'calculate with only checked tags
            Dim LiItem As ListViewItem
            For Each LiItem In ListView1.CheckedItems
                With TagEX
                    .nazev = Trim(LiItem.Text)
                    ' Subitem 1 holds the numeric ID that NacteniSeznamuEXIF wrote.
                    .ID = CInt(LiItem.SubItems(1).Text)
                    .hodnota = ""
                    'unknow tag name
                    If .nazev = "" Then
                        .nazev = String.Format(Msg(26), i)
                        i += 1
                    End If
                    svh.Add(TagEX)
                End With
            Next
        End If
        Return svh
    End Function

    Private Function MakeSqlHeader(ByVal al As ArrayList) As String
        Dim saveheaders As New ArrayList
        Dim TagEX As ExifTag
        saveheaders.Add("[FileName] VARCHAR(255)")
        For Each TagEX In al
            saveheaders.Add("[" & TagEX.nazev & "] VARCHAR(255)")
        Next
        Return Join(saveheaders.ToArray(), ",")
    End Function

    Private Function ExifTagID(ByVal al As ArrayList) As ArrayList
        Dim svh As New ArrayList
        Dim TagEX As ExifTag
        For Each TagEX In al
            svh.Add(TagEX.ID)
        Next
        Return svh
    End Function

    Private Function ExifTagNazvy(ByVal al As ArrayList) As ArrayList
        Dim svh As New ArrayList
        Dim TagEX As ExifTag
        For Each TagEX In al
            svh.Add(TagEX.nazev)
        Next
        Return svh
    End Function

    Private Function ExifTagHodnoty(ByVal al As ArrayList) As ArrayList
        Dim svh As New ArrayList
        Dim TagEX As ExifTag
        For Each TagEX In al
            svh.Add(TagEX.hodnota)
        Next
        Return svh
    End Function

    Private Function ExifTagHodnoty(ByVal al As ArrayList, ByVal TagID As Integer) As String
        Dim svh As String = ""
        For Each TagEX As ExifTag In al
            ' There is no early exit, so with duplicate IDs the last one wins, and an absent ID
            ' gives "".
            If TagEX.ID = TagID Then svh = TagEX.hodnota
        Next
        Return svh
    End Function

    Private Sub ExifDataParse(ByVal ExifHodnoty As ArrayList, ByRef ExifData As ArrayList)
        Dim i As Integer = 0
        Dim newarray As New ArrayList
        ' ExifTag is a Structure, so TagEX is a copy and setting its hodnota leaves ExifData
        ' unchanged. The filled copies are gathered in a new list and handed back through ByRef.
        For Each TagEX As ExifTag In ExifData
            ' Values are paired with tags by position only, so ExifHodnoty must hold one entry per
            ' tag, in the same order as the IDs passed to EXIFread.
            TagEX.hodnota = CStr(ExifHodnoty.Item(i)).Trim
            newarray.Add(TagEX)
            i += 1
        Next
        ExifData = newarray
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' An empty path disables the export button.
        Button3.Enabled = Not (TextBox1.TextLength.Equals(0))
    End Sub

    ''' <summary>
    ''' Checked is not tested, so this runs both when the button is selected and when it is cleared,
    ''' for example by ListView1_MouseDown.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        'empty selection list
        Dim LiOld, LiNew As ListViewItem
        For Each LiOld In ListView1.CheckedItems
            LiOld.Checked = False
        Next
        For Each LiNew In ListView1.Items
            'common tag in file
            If CInt(LiNew.SubItems.Item(1).Text) = ExifReader.ExifReader.PropertyTagId.UserComment Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 306 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 33437 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 37379 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 37385 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 282 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 283 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 33434 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 37386 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 271 Then LiNew.Checked = True
            If CInt(LiNew.SubItems.Item(1).Text) = 272 Then LiNew.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Checked is not tested, so clearing this button also checks every item again.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Dim LiNew As ListViewItem
        For Each LiNew In ListView1.Items
            LiNew.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Checked is not tested, so clearing this button also unchecks every item.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Dim LiItem As ListViewItem
        For Each LiItem In ListView1.Items
            LiItem.Checked = False
        Next
    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        ' Clearing these buttons fires their CheckedChanged handlers, which rewrite the item
        ' checks.
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        LinkLabel1.Enabled = False
        TextBox1.Text = Path.ChangeExtension(TextBox1.Text, "xls")
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        LinkLabel1.Enabled = False
        TextBox1.Text = Path.ChangeExtension(TextBox1.Text, "csv")
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        LinkLabel1.Enabled = True
        TextBox1.Text = Path.ChangeExtension(TextBox1.Text, "htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim dlg As New HTMmoznosti
        With dlg
            .Tag = Me.Tag
            .RadioButton1.Checked = HTMo.Styl.Equals(StylyHTM.Vypis)
            .RadioButton2.Checked = HTMo.Styl.Equals(StylyHTM.Galerie)
            ' NumericUpDown.Value throws if the stored value is outside the control's
            ' Minimum..Maximum.
            .NumericUpDown1.Value = HTMo.Sloupcu
            .NumericUpDown2.Value = HTMo.Nahled_sirka
            .NumericUpDown3.Value = HTMo.Nahled_vyska
            .Label2.BackColor = HTMo.Bpozadi
            .Label2.ForeColor = HTMo.Bpisma
            .Label2.Font = HTMo.Pismo
            .TextBox1.Text = HTMo.Titulek
            .ComboBox2.SelectedIndex = HTMo.TextPodObrazkem
            .ComboBox1.SelectedIndex = HTMo.Bublina
            .ShowDialog(Me)
            ' The dialog's values are copied back whichever way it was closed.
            If .RadioButton1.Checked = True Then
                HTMo.Styl = StylyHTM.Vypis
            Else
                HTMo.Styl = StylyHTM.Galerie
            End If
            HTMo.Sloupcu = .NumericUpDown1.Value
            HTMo.Nahled_sirka = .NumericUpDown2.Value
            HTMo.Nahled_vyska = .NumericUpDown3.Value
            HTMo.Bpozadi = .Label2.BackColor
            HTMo.Bpisma = .Label2.ForeColor
            HTMo.Pismo = .Label2.Font
            HTMo.Titulek = .TextBox1.Text
            HTMo.TextPodObrazkem = .ComboBox2.SelectedIndex
            HTMo.Bublina = .ComboBox1.SelectedIndex
        End With
        dlg.Dispose()
    End Sub

    Private Function HTMhead() As String
        Dim HTMoutput As String = ""
        HTMoutput = "<!DOCTYPE HTML PUBLIC '-//W3C//DTD HTML 4.01 Transitional//EN'>" & vbCrLf
        HTMoutput += "<html>" & vbCrLf
        HTMoutput += "<head>" & vbCrLf
        HTMoutput += "<meta http-equiv='Content-Type' content='text/html; charset=windows-1250'>" & vbCrLf
        HTMoutput += "<meta name='GENERATOR' content='PhotoMerge'>" & vbCrLf
        HTMoutput += "<title>PhotoMerge export: " & HTMo.Titulek & "</title>" & vbCrLf
        HTMoutput += "<style>" & vbCrLf
        HTMoutput += "    body {font-family:" & HTMo.Pismo.FontFamily.Name & ";color:'" & ColorTranslator.ToHtml(HTMo.Bpisma) & "'};" & vbCrLf
        HTMoutput += "    table,td {font: x-small; padding: 2px; empty-cells:show; border-collapse: separate};" & vbCrLf
        HTMoutput += "</style>" & vbCrLf
        HTMoutput += "</head>" & vbCrLf
        HTMoutput += "<body bgcolor='" & ColorTranslator.ToHtml(HTMo.Bpozadi) & "'>" & vbCrLf
        HTMoutput += "<center>" & vbCrLf
        HTMoutput += "<h1>" & HTMo.Titulek & "</h1>" & vbCrLf
        HTMoutput += "<div align='center'>" & vbCrLf
        HTMoutput += "<table cellspacing='0' border='1' bordercolor='#000000' cellpadding='0' bordercolorlight='#808080' bordercolordark='#808080' width='90%'>" & vbCrLf
        Return HTMoutput
    End Function

    Private Function HTMend() As String
        Dim HTMoutput As String = ""
        HTMoutput += "</table>" & vbCrLf
        HTMoutput += "</div>" & vbCrLf
        HTMoutput += Msg(27) & Now.ToShortDateString & " " & Now.ToLongTimeString & vbCrLf
        HTMoutput += "</p></center>" & vbCrLf
        HTMoutput += "</body>" & vbCrLf
        HTMoutput += "</html>" & vbCrLf
        Return HTMoutput
    End Function

    Private Sub NahledExtractSave(ByRef im As Image, ByVal f As String)
        Dim nf As String
        Try
            nf = NahledFileName(f)
            If IO.File.Exists(nf) Then IO.File.Delete(nf)
            ' The thumbnail is stretched to exactly Nahled_sirka by Nahled_vyska, ignoring the
            ' photo's aspect ratio. Errors are shown and the export carries on.
            Using tn As New Bitmap(HTMo.Nahled_sirka, HTMo.Nahled_vyska), g As Graphics = Graphics.FromImage(tn)
                g.DrawImage(im, 0, 0, HTMo.Nahled_sirka, HTMo.Nahled_vyska)
                tn.Save(nf, ImageFormat.Jpeg)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Function JedenRadekHTM(ByVal f As String, ByVal EXData As ArrayList, ByVal lichy As Boolean) As String
        Dim bublinka As String
        ' lichy True picks light gray, and False picks dark gray.
        Dim barvy As Color() = {Color.LightGray, Color.DarkGray}
        bublinka = System.Net.WebUtility.HtmlEncode(VybranyText(f, EXData, HTMo.Bublina))
        Dim textPod As String = System.Net.WebUtility.HtmlEncode(VybranyText(f, EXData, HTMo.TextPodObrazkem))
        Dim odkaz As String = System.Net.WebUtility.HtmlEncode(Path.GetFileName(f))
        Dim nahled As String = System.Net.WebUtility.HtmlEncode(Path.GetFileName(NahledFileName(f)))
        Dim HTMRadek As String = ""

        Dim BarvaPozadi As String
        If lichy Then
            BarvaPozadi = ColorTranslator.ToHtml(barvy(0))
        Else
            BarvaPozadi = ColorTranslator.ToHtml(barvy(1))
        End If
        If HTMo.Styl = StylyHTM.Vypis Then
            ' The thumbnail cell spans one row per exported tag so the name/value rows from
            ' Data2Text sit beside it. Its width is 1.2 times the thumbnail width, so 150 px gives
            ' 180.
            HTMRadek += "<TD bgcolor='" & BarvaPozadi & "' align=center rowspan='" & EXData.Count & "' width='" & CInt(HTMo.Nahled_sirka * 1.2) & "'>"
            HTMRadek += "<A HREF='./" & odkaz & "' style='text-decoration:none'>"
            ' The links are relative to the HTML file, so they resolve only when the page sits in
            ' the photo folder, where NahledExtractSave writes the thumbnails.
            HTMRadek += "<IMG SRC='./" & AdresarNahledu & "/" & nahled & "' width='" & HTMo.Nahled_sirka & "' height='" & HTMo.Nahled_vyska & "' BORDER='0' ALT='" & bublinka & "'></A><br />"
            HTMRadek += textPod & "</td>" & vbCrLf
            HTMRadek += Data2Text(f, EXData, BarvaPozadi) & vbCrLf
        Else
            HTMRadek += "<TD bgcolor='" & BarvaPozadi & "' align=center width='" & CInt(HTMo.Nahled_sirka * 1.2) & "'>"
            HTMRadek += "<A HREF='./" & odkaz & "' style='text-decoration:none'>"
            HTMRadek += "<IMG SRC='./" & AdresarNahledu & "/" & nahled & "' width='" & HTMo.Nahled_sirka & "' height='" & HTMo.Nahled_vyska & "' BORDER='0' ALT='" & bublinka & "'></A><br />"
            HTMRadek += textPod & "</td>" & vbCrLf
        End If
        Return HTMRadek
    End Function
    
    'reconstruct text data list
    Private Function Data2Text(ByVal f As String, ByVal al As ArrayList, ByVal pozadi As String) As String
        Dim TagEX As ExifTag
        Dim tg As String = ""
        Dim prvni As Boolean = True
        For Each TagEX In al
            ' The first tag's cells share the row that already holds the thumbnail cell, and every
            ' later tag opens its own row.
            If prvni = False Then tg += "<tr>" & vbCrLf
            prvni = False
            tg += "    <td bgcolor='" & pozadi & "' width='20%'>" & System.Net.WebUtility.HtmlEncode(TagEX.nazev) & ": </td>" & vbCrLf
            tg += "    <td bgcolor='" & pozadi & "' >" & System.Net.WebUtility.HtmlEncode(TagEX.hodnota) & "</td>" & vbCrLf
            tg += "</tr>" & vbCrLf
        Next
        Return tg
    End Function
    
    Private Function VybranyText(ByVal f As String, ByVal al As ArrayList, ByVal vyber As Integer) As String
        Dim tg As String = ""
        ' The cases match the SelectedIndex values stored from HTMmoznosti, and 0 or any unlisted
        ' value gives an empty string.
        Select Case vyber
            Case 1
                ' Cases 1 and 2 find text only when that tag ID is among the exported tags.
                tg = ExifTagHodnoty(al, 306)
            Case 2
                tg = ExifTagHodnoty(al, ExifReader.ExifReader.PropertyTagId.UserComment)
            Case 3 'filename
                tg = Path.GetFileName(f)
            Case 4 'filesize
                Dim fi As New FileInfo(f)
                ' CInt rounds half to even, so 1536 bytes give 2 KB, 2560 bytes also give 2 KB,
                ' and 512 bytes or less give 0 KB.
                tg = CInt(fi.Length / 1024) & " KB"
            Case 5 'size in pixels
                Dim im As Image = Drawing.Image.FromFile(f)
                tg = im.Width.ToString() & " x " & im.Height.ToString() & " " & Msg(28)
                im.Dispose()
        End Select
        Return tg
    End Function

    Private Function NahledFileName(ByVal f As String) As String
        ' Only the first dot gets the suffix. In the photo's own folder, "photo.jpg" becomes
        ' "_nahledy\photo_tn.jpg" and "a.b.jpg" becomes "_nahledy\a_tn.b.jpg".
        Return Path.Combine(Path.GetDirectoryName(f), AdresarNahledu, Replace(Path.GetFileName(f), ".", "_tn.", 1, 1))
    End Function

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Diagnostics.Process.Start(TextBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
