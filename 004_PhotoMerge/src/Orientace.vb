' Loads every JPEG in the folder held in the form's Tag into a checkable thumbnail list, and lets
' the user rotate checked photos, write a user comment into their EXIF data, preview or delete a
' photo, and view or export one photo's EXIF fields. NacteniNahledu fills ListView1 and ImageList1
' in step, so item n uses image n, and it stores a Struct_ObrInfo in each item's Tag; later
' handlers read the path from that Tag or from SubItems(1). The toolbar clears the running flag to
' stop a load, and start makes Activated load only once. The sirka and vyska fields set the
' thumbnail square that VlozeniNahledu draws into. StavovyRadek refreshes the status bar and the
' comment editor after anything that may change the checked set.
Imports System.IO
Imports PhotoMerge.EXIFeditor
Imports System.Drawing.Drawing2D

Public Class Orientace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stored as each list item's Tag and cast back by the tooltip, auto-rotate selection,
    ''' DisplayEXIF and EXIFExport; Size is the file length in bytes from FileInfo.Length.
    ''' </summary>
    Private Structure Struct_ObrInfo
        Dim ImagePath As String
        Dim comment As String
        Dim Size As Long
    End Structure
    '-------------------------------
    Private Structure Struct_ImgData
        ''' <summary>
        ''' NacteniNahledu fills only Popis and Nahled here; the dimensions it shows come from its
        ''' local w and h, while GetImgData fills w and h as well.
        ''' </summary>
        Dim Popis As String
        Dim w As Integer
        Dim h As Integer
        Dim Nahled As Image
    End Structure
    '-------------------------------

    Private running As Boolean = True
    ''' <summary>
    ''' start stays True until the first NacteniNahledu call, so Orientace_Activated loads
    ''' thumbnails only on the first activation; running is cleared by the stop and close toolbar
    ''' buttons to end the load loop.
    ''' </summary>
    Private start As Boolean = True
    Private pocet_zaskrtnutych As Integer = 0
    ''' <summary>
    ''' Side of the square thumbnail in pixels; MenuItem13_Click sets vyska equal to sirka (150, 96
    ''' or 48), so thumbnails stay square.
    ''' </summary>
    Private sirka As Integer = 96
    Private vyska As Integer = 96
    ''' <summary>
    ''' Holds the EXIF records of the last photo shown by DisplayEXIF; EXIFExport writes from this
    ''' list rather than rereading the file.
    ''' </summary>
    Private EXIFdata As New ArrayList


    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        StavovyRadek()
    End Sub

    ''' <summary>
    ''' Remembers the item last under the pointer so the tooltip is reset only when the pointer
    ''' moves onto a different item or onto empty space.
    ''' </summary>
    Private m_HoveredItem As ListViewItem
    Private Sub ListView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseMove
        Dim HoveredItem As ListViewItem
        HoveredItem = ListView1.GetItemAt(e.X, e.Y)
        Dim inf As New Struct_ObrInfo
        If HoveredItem IsNot m_HoveredItem Then
            m_HoveredItem = HoveredItem
            If HoveredItem Is Nothing Then
                ToolTip1.SetToolTip(ListView1, "")
            Else
                inf = CType(HoveredItem.Tag, Struct_ObrInfo)
                ' Tooltip shows the path, then the dimension line built during loading, then the
                ' byte size followed by Msg.Item(35).
                ToolTip1.SetToolTip(ListView1, inf.ImagePath & vbCrLf & inf.comment & vbCrLf & inf.Size & " " & Msg.Item(35))
            End If
        End If
    End Sub

    Private Sub NacteniNahledu()
        'Nacte nahledy do listveiw
        start = False
        running = True
        ToolBarButton1.Enabled = True
        Cursor.Current = Cursors.WaitCursor
        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        ' The pattern "*.jp*g" matches both .jpg and .jpeg; this first listing only sets the
        ' progress bar maximum, and the loop below lists the folder again.
        Dim pocet As Integer = Directory.GetFiles(CStr(Me.Tag), "*.jp*g").Length
        Dim i, w, h As Integer
        Dim nazev As String
        Dim info As FileInfo = Nothing
        Dim DataObr As Struct_ImgData
        Dim lvi As ListViewItem
        Dim strinf As Struct_ObrInfo : strinf = Nothing
        i = 0
        With ProgressBar1
            .Minimum = 0
            .Maximum = pocet
            .Visible = True
        End With
        Dim obrdata As Metadata_lite = Nothing
        ' For each file: read the comment and an embedded thumbnail through Metadata_lite, open
        ' the full image for its size, and get the file length. Any exception shows a message and
        ' skips the file before anything is added, so i counts only added items.
        For Each nazev In Directory.GetFiles(CStr(Me.Tag), "*.jp*g")
            StatusBar1.Text = i + 1 & "/" & pocet & ", " & nazev
            DataObr = New Struct_ImgData
            Try
                obrdata = New Metadata_lite(nazev)
                obrdata.ReadAllMetadata()
                DataObr.Popis = Metadata_lite.GetStringValue(CType(obrdata.Metadata.Item("Photo.UserComment"), EXIFeditor.Metadata_lite.MD_row))
                DataObr.Nahled = Metadata_lite.GetThumnailImage(nazev, False, 300, 200)
                ' Using disposes the full image as soon as its width and height are read, so the
                ' file is not held open.
                Using obr As Image = Image.FromFile(nazev)
                    w = obr.Width : h = obr.Height
                End Using
                info = New FileInfo(nazev)
            Catch ex As Exception
                MsgBox(Msg.Item(8) & " " & nazev & vbCrLf & Msg.Item(5) & " " & ex.Message, MsgBoxStyle.Exclamation, nazev)
                Continue For
            End Try
            ' Without a thumbnail a blank bitmap of the current thumbnail size is used, so the
            ' image list still gets an entry at position i.
            If DataObr.Nahled Is Nothing Then DataObr.Nahled = New Bitmap(sirka, vyska)
            ImageList1.Images.Add(VlozeniNahledu(DataObr.Nahled)) 'Přidání náhledu do kolekce
            ' An empty comment becomes five spaces so the label is not empty; StavovyRadek trims
            ' it when it copies the text into TextBox1.
            If DataObr.Popis = "" Then DataObr.Popis = "     "
            lvi = ListView1.Items.Add(DataObr.Popis)
            With lvi
                .SubItems.Add(nazev)
                .Checked = False
                strinf.ImagePath = nazev
                strinf.comment = String.Format("{0} {1}x{2} {3}", Msg.Item(34), w, h, Msg.Item(28))
                strinf.Size = info.Length
                .Tag = strinf
                ' ImageIndex = i holds because the image for this item was added just above and
                ' failed files never increment i.
                .ImageIndex = i
                .BackColor = Color.BlanchedAlmond
            End With
            i += 1
            ProgressBar1.Value = i
            ' running is checked once per file, after the current file is fully added.
            If running = False Then Exit For
            info = Nothing
        Next
        StatusBar1.Text = String.Format(Msg.Item(36), ListView1.Items.Count)
        ProgressBar1.Visible = False
        ' ToolBarButton1 is enabled only while a load runs; Rotuj disables it as well.
        ToolBarButton1.Enabled = False
        Cursor.Current = Cursors.Default
    End Sub

    'Získání popisu obrázku - OBSOLETE
    Private Function GetImgData(ByVal f As String) As Struct_ImgData
        ' Reads the dimensions, and when property 20507 is present, reads the UserComment through
        ' ExifReader and decodes that property's raw bytes as an image for Nahled; otherwise
        ' Nahled stays Nothing.
        Dim Stream As Stream = New FileStream(f, FileMode.Open, FileAccess.Read)
        Dim PictureFile As Image = Image.FromStream(Stream)
        Dim data As New Struct_ImgData

        data.w = PictureFile.Width
        data.h = PictureFile.Height
        data.Nahled = Nothing

        If Array.IndexOf(PictureFile.PropertyIdList, 20507) > -1 Then
            Dim pi As System.Drawing.Imaging.PropertyItem
            pi = PictureFile.GetPropertyItem(20507)
            data.Popis = Trim(ExifReader.ExifReader.EXIFread(PictureFile, ExifReader.ExifReader.PropertyTagId.UserComment, "").ToString)
            Stream.Close()
            PictureFile.Dispose()
            Dim output As Byte() = pi.Value()
            Stream = New MemoryStream(output.Length)
            Stream.Write(output, 0, output.Length)
            data.Nahled = Image.FromStream(Stream)
            Return data
        End If
        Return data
    End Function

    'Vrací náhled
    Private Function VlozeniNahledu(ByRef bmp As Bitmap) As Bitmap
        ' Fits bmp inside a white sirka x vyska square, keeping the aspect ratio and centring it
        ' on the shorter axis. Example with 96: a 300x200 source gives w=96, h=200*96/300=64,
        ' ys=(96-64)/2=16; a 200x300 source gives w=64, h=96, xs=16.
        Dim g As Graphics
        Dim w, h As Integer
        Dim p As Pen
        Dim r As Rectangle
        Dim bmp2 As Bitmap
        Dim br As SolidBrush
        Dim xs, ys As Single
        ' A square source takes the Else branch and fills the whole square, since Height is not
        ' greater than Width.
        If bmp.Height > bmp.Width Then
            w = CInt(bmp.Width * vyska / bmp.Height)
            h = vyska
            ys = 0
            xs = (sirka - w) / 2
        Else
            w = sirka
            h = (bmp.Height * sirka) / bmp.Width
            xs = 0
            ys = (vyska - h) / 2
        End If
        bmp2 = New Bitmap(sirka, vyska)

        g = Graphics.FromImage(bmp2)
        br = New SolidBrush(Color.White)
        ' The rectangle is one pixel smaller than the bitmap so the 1-pixel gray border drawn with
        ' DrawRectangle stays inside the image.
        r = New Rectangle(0, 0, sirka - 1, vyska - 1)
        p = New Pen(Color.Gray, 1)

        g.FillRectangle(br, r)

        g.DrawImage(bmp, xs, ys, w, h)
        g.DrawRectangle(p, r)
        g.Dispose() : br.Dispose() : p.Dispose()
        ' The caller owns the returned bitmap; the source bitmap is neither changed nor disposed
        ' here.
        Return bmp2
    End Function

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Dispatches on the clicked button's Tag, compared in lower case.
        Select Case LCase(CStr(e.Button.Tag))
            ' running is cleared before closing so a load loop still in progress leaves at its
            ' next check.
            Case "close" : running = False : Me.Close()
            Case "stop" : running = False
            Case "left", "right" : Rotuj(e.Button.Tag.ToString)
            Case "refresh" : NacteniNahledu()
            Case "export" : Export()
            Case "exif" : EXIFExport()
        End Select
    End Sub

    Private Sub Rotuj(ByVal smer As String)
        ' For each checked item: load the file from memory, overwrite its Orientation tag, turn
        ' the pixels, refresh the embedded thumbnail, save over the original as JPEG, replace its
        ' list thumbnail and uncheck it.
        ToolBarButton1.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        Dim myPropItem() As Byte = {1, 0}
        Dim info As Imaging.ImageCodecInfo = Nothing
        Dim encoderParams As Imaging.EncoderParameters = Nothing
        Dim i, j, k As Integer
        Dim pi As Imaging.PropertyItem
        Dim img As Image
        Dim pom As Double

        'Progress bar
        With ProgressBar1
            .Minimum = 1
            .Maximum = Me.ListView1.CheckedItems.Count
            .Visible = True
        End With

        encoderParams = New Imaging.EncoderParameters(1)
        ' JPEG quality is taken from TextBox5 of a newly created Form1, so it is whatever that
        ' form holds right after construction; CInt throws if the text is not numeric.
        Dim Sett As New Form1 : Dim Qual As Integer = CInt(Sett.TextBox5.Text)
        encoderParams.Param(0) = New Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, Qual)
        info = GetEncoderInfo("image/jpeg")
        Imaging.ImageCodecInfo.GetImageEncoders()
        Dim picts As Integer : picts = 1
        Dim newdata As New ExifReader.ExifReader

        For Each lvi_ As ListViewItem In Me.ListView1.CheckedItems
            i = Me.ListView1.Items.IndexOf(lvi_)
            ' Reading all bytes into a MemoryStream first leaves the file unlocked, so Save can
            ' write back to the same path.
            img = Image.FromStream(New MemoryStream(File.ReadAllBytes(lvi_.SubItems(1).Text)))
            ' GetPropertyItem throws when the photo has no Orientation tag; the empty Catch lets
            ' the rotation go ahead without the tag.
            Try
                pi = img.GetPropertyItem(ExifReader.ExifReader.PropertyTagId.Orientation)
                pi.Value = myPropItem
                img.SetPropertyItem(pi)
            Catch
            End Try
            ' "right" turns 90 degrees clockwise; any other value turns 270 degrees, that is 90
            ' degrees counterclockwise.
            If smer = "right" Then
                img.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Else
                img.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End If

            newdata.UpdateThumbnailImage(img)
            Try
                img.Save(lvi_.SubItems(1).Text, info, encoderParams)
                ' Uses the item's list index as the image index, relying on the alignment set up
                ' by NacteniNahledu.
                ImageList1.Images(i) = VlozeniNahledu(img)
            Catch ex As Exception
                MsgBox(Msg.Item(3) & lvi_.SubItems(1).Text & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Msg.Item(2))
            End Try
            j = img.Width
            k = img.Height
            If j > k Then
                pom = j / sirka
            Else
                pom = k / vyska
            End If
            img.Dispose()
            lvi_.Checked = False
            ' The bar's Minimum is 1, so picts starts at 1 and reaches CheckedItems.Count on the
            ' last photo.
            ProgressBar1.Value = picts : picts += 1
        Next
        ListView1.Refresh()
        ProgressBar1.Visible = False
        StatusBar1.Text = Msg.Item(37)
        Cursor.Current = Cursors.Default
        ToolBarButton1.Enabled = False
    End Sub

    ''' <summary>
    ''' Scans every installed encoder and returns the last one whose MimeType matches exactly, or
    ''' Nothing if none matches.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal mimeType As String) As Imaging.ImageCodecInfo
        Dim j As Integer
        Dim encoders() As Imaging.ImageCodecInfo
        Dim info As Imaging.ImageCodecInfo = Nothing
        encoders = Imaging.ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then info = encoders(j)
        Next j
        Return info
    End Function

    Private Sub Orientace_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If start = True Then
            NacteniNahledu()
        End If
    End Sub

    'Inicializace velikosti okna
    Private Sub Orientace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window takes 90% of the primary working area and is offset by 5% on each side, which
        ' centres it.
        Me.Width = CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.9)
        Me.Height = CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.9)
        Me.Location = New Point(CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.05), CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.05))
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem2.Click, MenuItem3.Click, MenuItem4.Click, MenuItem5.Click
        ' One handler serves five menu items and branches on the sender's Index within its menu,
        ' so the menu order decides the action.
        Dim res As Integer
        Dim al As New ArrayList : Dim msg_orient As String = ""
        Dim img As Bitmap
        Dim EXIFobrInfo As Struct_ObrInfo : EXIFobrInfo = Nothing
        al.Add(ExifReader.ExifReader.PropertyTagId.Orientation)
        Cursor.Current = Cursors.WaitCursor
        For Each lvi_ As ListViewItem In Me.ListView1.Items
            Select Case CType(sender, MenuItem).Index
                Case 0 'Vybrat vše
                    lvi_.Checked = True
                Case 1 'Zrušit výběr
                    lvi_.Checked = False
                Case 2 'Obrátit
                    lvi_.Checked = Not lvi_.Checked
                Case 3 'Vybrat pouze zvýarzněné
                    If lvi_.Selected = True Then lvi_.Checked = True
                Case 4 'Vybrat fotky k automatickému otočení
                    ' Each photo is opened from its stored path to read the Orientation tag; 6 and
                    ' 8 check the item, any other value unchecks it.
                    EXIFobrInfo = CType(lvi_.Tag, Struct_ObrInfo) 'načteme zaznam
                    img = New Bitmap(EXIFobrInfo.ImagePath) 'Načtení obr.
                    Try
                        ' The list al holds only the Orientation tag, so element 0 of the result
                        ' is its value.
                        res = ExifReader.ExifReader.EXIFread(img, al, "")(0)
                        Select Case res
                            Case 6 'rotate 90 CW
                                lvi_.Checked = True : msg_orient = Msg.Item(38) & "."
                            Case 8
                                lvi_.Checked = True : msg_orient = Msg.Item(39) & "."
                            Case Else
                                lvi_.Checked = False
                        End Select
                    Catch
                    End Try
                    img.Dispose() : res = Nothing 'zrušení promněnných
            End Select
        Next
        ' msg_orient holds only the text for the last matching photo, and the box is shown only if
        ' at least one photo matched.
        If msg_orient <> "" Then MsgBox(Msg.Item(40) & " " & msg_orient, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxHelp)
        StavovyRadek()
        Cursor.Current = Cursors.Default
    End Sub

    'Událost při editaci položky ListViewItem
    Private Sub ListView1_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListView1.AfterLabelEdit
        ' Label is Nothing when the edit was cancelled, so nothing is written to the file.
        If e.Label Is Nothing Then Exit Sub
        UlozitPopis(CType(sender, System.Windows.Forms.ListView).Items(e.Item), e.Label)
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        StavovyRadek()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        StavovyRadek()
    End Sub

    Private Sub StavovyRadek()
        ' Three states by checked count: none disables the editor, one shows that item's comment,
        ' more shows the prompt Msg.Item(43) and saves to all of them.
        pocet_zaskrtnutych = ListView1.CheckedItems.Count
        StatusBar1.Text = String.Format(Msg.Item(42), ListView1.Items.Count, pocet_zaskrtnutych)
        Select Case pocet_zaskrtnutych
            Case 0
                TextBox1.Text = Msg.Item(41)
                TextBox1.Enabled = False
                Button1.Enabled = False
                Button1.Text = "Uložit"
            Case 1
                TextBox1.Text = Trim(ListView1.CheckedItems(0).Text)
                TextBox1.Enabled = True
                Button1.Enabled = True
                Button1.Text = Msg.Item(44)
            Case Else
                TextBox1.Text = Msg.Item(43)
                TextBox1.Enabled = True
                Button1.Enabled = True
                Button1.Text = Msg.Item(45)
        End Select
    End Sub

    Private Sub UlozitPopis(ByVal lvi As ListViewItem, ByVal NovyPopis As String)
        ' Writes the comment into a copy saved to a temporary file, then replaces the original; an
        ' ExifVer value "0220" is added first when the photo has none.
        Dim filename As String = lvi.SubItems(1).Text
        Dim filetemp As String = Path.GetTempFileName
        Dim bmp As Bitmap = New Bitmap(filename)
        Dim exif As New ExifReader.ExifReader(bmp)
        Try
            'Pokud nemá FOtka informaci o verzi EXIF
            If Not exif.IsPropertyDefined(ExifReader.ExifReader.PropertyTagId.ExifVer) Then
                ExifReader.ExifReader.EXIFwrite(bmp, ExifReader.ExifReader.PropertyTagId.ExifVer, "0220")
            End If
            ExifReader.ExifReader.EXIFwrite(bmp, ExifReader.ExifReader.PropertyTagId.UserComment, NovyPopis)
            bmp.Save(filetemp)
            ' The bitmap is disposed before File.Delete because a Bitmap built from a path keeps
            ' that file open.
            bmp.Dispose() : exif = Nothing
            File.Delete(filename) : File.Move(filetemp, filename)
        Catch ex As Exception
            MsgBox(Msg.Item(3) & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Msg.Item(2))
            ' On failure the original file and the list item stay unchanged.
            bmp.Dispose() : Exit Sub
        End Try
        With lvi
            ' Gray text on white marks items whose comment was saved in this session, unlike the
            ' BlanchedAlmond of freshly loaded items.
            .Text = NovyPopis
            .ForeColor = Color.Gray
            .BackColor = Color.White
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor.Current = Cursors.WaitCursor
        ' The same TextBox1 text is saved into every checked photo; with CheckBox1 set, all items
        ' are then unchecked.
        For Each lvi As ListViewItem In ListView1.CheckedItems
            UlozitPopis(lvi, TextBox1.Text)
        Next
        If CheckBox1.Checked = True Then
            For Each lvi As ListViewItem In ListView1.Items
                lvi.Checked = False
            Next
        End If
        StavovyRadek()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Export()
        Dim dlg As New ExportOptions
        dlg.Tag = Me.Tag
        dlg.ShowDialog(Me)
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If RadioButton1.Checked = True Then
            ListView1.View = View.LargeIcon
        Else
            ListView1.View = View.Details
        End If
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Enter
        ' With several items checked the box holds a prompt, which is cleared on entry so the
        ' typed text replaces it.
        If ListView1.CheckedItems.Count > 1 Then TextBox1.Text = ""
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        ZobrazSnimek(CType(sender, ListView).FocusedItem.SubItems(1).Text)
    End Sub

    Private Sub ctxm_lvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click, MenuItem7.Click, MenuItem8.Click, MenuItem10.Click, MenuItem12.Click, MenuItem9.Click
        Dim lvi As ListViewItem = Me.ListView1.FocusedItem : If lvi Is Nothing Then Exit Sub
        Dim path As String : path = lvi.SubItems(1).Text
        Select Case CType(sender, MenuItem).Index
            Case 0 : ZobrazSnimek(path) 'Zobrazit foto
            Case 1 : lvi.BeginEdit() 'Upravit popisek
            ' Rotuj processes every checked item, so items already checked are rotated along with
            ' the focused one; only the focused item is unchecked here.
            Case 2 : lvi.Checked = True : Rotuj("left") : lvi.Checked = False
            Case 3 : lvi.Checked = True : Rotuj("right") : lvi.Checked = False
            Case 5 : EXIFExport()
            Case 6 'Smazat položku
                If MsgBox(Msg.Item(46), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Msg.Item(2)) = MsgBoxResult.Yes Then
                    Try
                        File.SetAttributes(path, FileAttributes.Normal)
                        File.Delete(path)
                    Catch ex As Exception
                        MsgBox(Msg.Item(47) & " " & path & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                    End Try
                    ' The whole list is reloaded after a deletion so list and image indices stay
                    ' aligned.
                    NacteniNahledu()
                End If
        End Select
    End Sub

    Private Sub ZobrazSnimek(ByVal f As String)
        Dim sp As New LargePreview 'preview_form
        With sp
            .PictureBitmap = New Bitmap(f)
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub Splitter2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter2.MouseLeave
        Splitter2.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub Splitter2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter2.MouseEnter
        Splitter2.BackColor = Color.SteelBlue
    End Sub

    Private Sub DisplayEXIF() Handles ListView1.SelectedIndexChanged
        ' Runs only when exactly one item is selected; it refills EXIFdata and lv_exif with one
        ' row per record (tag, name, value).
        If ListView1.SelectedItems.Count <> 1 Then Exit Sub
        Dim lvi As ListViewItem = ListView1.SelectedItems(0)
        Dim inf As Struct_ObrInfo = CType(lvi.Tag, Struct_ObrInfo)
        Label2.Text = Path.GetFileName(inf.ImagePath)
        EXIFdata.Clear()
        lv_exif.Items.Clear()

        Dim imgSource As Bitmap = System.Drawing.Image.FromFile(inf.ImagePath)

        Dim exiff As New ExifReader.ExifReader(imgSource)
        Dim data As ExifReader.ExifReader.EXIFzaznam
        EXIFdata = exiff.GetAllEXIFdata()


        Dim lvit As ListViewItem
        For Each data In EXIFdata
            lvit = lv_exif.Items.Add(data.Tag)
            lvit.SubItems.Add(data.Nazev)
            lvit.SubItems.Add(data.Value)
        Next
        imgSource.Dispose()
        imgSource = Nothing
        exiff = Nothing
    End Sub

    Private Sub EXIFExport()
        ' Export needs exactly one selected item and records already loaded by DisplayEXIF.
        If (ListView1.SelectedItems.Count <> 1) Or (Me.EXIFdata.Count < 1) Then StatusBar1.Text = Msg.Item(48) : Exit Sub
        Dim dlg As New SaveFileDialog()
        Dim result As MsgBoxResult
        Try
            With dlg
                .Filter = Msg.Item(49)
                .OverwritePrompt = True
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
            End With
            ' Answering Yes writes every record; No skips records whose Typ is 7 or 1. Lines are
            ' semicolon-separated and written in the system's default ANSI code page.
            result = MsgBox(Msg.Item(50), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Msg.Item(51))
            With New StreamWriter(dlg.FileName, False, System.Text.Encoding.Default)
                .WriteLine(Msg.Item(52) & " " & CType(ListView1.SelectedItems(0).Tag, Struct_ObrInfo).ImagePath)
                .WriteLine(Msg.Item(53)) 'Hlavička
                For Each data As ExifReader.ExifReader.EXIFzaznam In Me.EXIFdata 'Všechna data EXIF
                    If result = MsgBoxResult.Yes Then
                        .WriteLine(data.Tag & ";" & data.Nazev & ";" & data.Value)
                    Else
                        If (data.Typ <> 7) And (data.Typ <> 1) Then .WriteLine(data.Tag & ";" & data.Nazev & ";" & data.Value)
                    End If
                Next
                .Close()
            End With
        Catch ex As Exception
            StatusBar1.Text = String.Format(Msg.Item(54), ex.Message)
            Exit Sub
        End Try
        StatusBar1.Text = String.Format(Msg.Item(55), dlg.FileName)
    End Sub

    'Valikace velikost Náhledu
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click, MenuItem14.Click, MenuItem15.Click
        Dim s As Windows.Forms.MenuItem = CType(sender, Windows.Forms.MenuItem)
        MenuItem13.Checked = False
        MenuItem14.Checked = False
        MenuItem15.Checked = False
        ' Index 0, 1 and 2 give a thumbnail side of 150, 96 and 48 pixels. The image list is
        ' detached while it is resized and reloaded, then attached again.
        Select Case s.Index
            Case 0 : Me.sirka = 150 : MenuItem13.Checked = True
            Case 1 : Me.sirka = 96 : MenuItem14.Checked = True
            Case 2 : Me.sirka = 48 : MenuItem15.Checked = True
        End Select
        vyska = sirka
        With ListView1
            .BeginUpdate()
            .LargeImageList = Nothing
            ImageList1.ImageSize = New Size(sirka, vyska)
            NacteniNahledu()
            .LargeImageList = ImageList1
            .EndUpdate()
            .Refresh()
        End With
    End Sub
End Class
