''' <summary>
''' A dialog that reads the EXIF tags of a chosen image into a table shown in a grid, lets the user
''' tick tags and give them custom names, and picks a date format from preset radio buttons or a
''' free-text custom format. Picking a file through the open dialog fills the table, and
''' VybraneZaznamy hands the ticked rows to the caller. Confirming writes the custom names into
''' settings as "ID;Name|" entries and sets DialogResult to OK. FormatDatumu is kept in step by the
''' radio buttons, the text box and the Activated handler, which restores the selection each time
''' the form is shown.
''' </summary>
Public Class EXIFmoznosti
    Private _format As String = ""
    Private _adresar As String = ""

    ''' <summary>
    ''' The one table shared by loading, the grid, selection, naming and the check-all boxes; each
    ''' loaded file replaces its rows.
    ''' </summary>
    Private dt As New dbfoto.exifdataDataTable

    Public Property FormatDatumu() As String
        Get
            Return _format
        End Get
        Set(ByVal value As String)
            _format = value
        End Set
    End Property

    Public ReadOnly Property VybraneZaznamy() As dbfoto.exifdataRow()
        Get
            ' Commits a tick still being edited in the grid so the filter below sees it.
            dgv.EndEdit()
            ' Empty array when no file has been loaded or nothing is ticked.
            Return dt.Select("ExifChecked = true")
        End Get
    End Property
    Public Property Adresar() As String
        Get
            Return _adresar
        End Get
        Set(ByVal value As String)
            _adresar = value
        End Set
    End Property

    'nacteni info o EXIFu obrazka
    Private Sub LoadEXIFdata(ByVal Soubor As String)
        Dim md As EXIFeditor.Metadata_lite = Nothing
        Dim metadata As System.Collections.Hashtable

        Dim Nd As dbfoto.exifdataRow = Nothing

        ' Any exception ends the load with no message.
        Try
            md = New EXIFeditor.Metadata_lite(Soubor)
            md.ReadAllMetadata()
            metadata = md.Metadata

            ' Cleared only after the metadata was read, so a file that cannot be read leaves the
            ' earlier rows in place.
            dt.Clear()
            For Each fromHashData As EXIFeditor.Metadata_lite.MD_row In metadata.Values
                Nd = dt.NewRow
                With Nd
                    .ExifChecked = False
                    .ExifID = fromHashData.ID
                    .ExifName = fromHashData.Name
                    .ExifTag = fromHashData.Tag
                    .ExifValue = EXIFeditor.Metadata_lite.GetStringValue(fromHashData)
                    ' Uses the saved custom name for this tag ID, or "" when there is none.
                    .ExifCustomName = funkce.GetCustomizedTagName(fromHashData.ID, "")
                End With
                dt.Rows.Add(Nd)
                Nd = Nothing
                Cursor.Current = Cursors.WaitCursor
            Next
            'načtení exif tagů do datagridview
            dgv.DataSource = dt.Select("", "ExifName")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all five radio buttons and raised on unchecking as well as checking; each Tag
    ''' holds a format string, while the custom button takes the text box instead.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged, RadioButton5.CheckedChanged
        FormatDatumu = CType(sender, RadioButton).Tag
        If RadioButton5.Checked Then FormatDatumu = TextBox2.Text
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If RadioButton5.Checked Then
            ' Keeps the custom button's Tag equal to the text, so the Activated match finds it.
            RadioButton5.Tag = TextBox2.Text
            FormatDatumu = TextBox2.Text
        End If
    End Sub
    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        RadioButton5.Checked = True
    End Sub
    Private Sub EXIFmoznosti_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim OK As Boolean = False
        For Each rb As Control In Me.GroupBox2.Controls
            ' Re-ticks the preset whose Tag equals the current format.
            If TypeOf rb Is RadioButton AndAlso rb.Tag = FormatDatumu Then
                CType(rb, RadioButton).Checked = True
                OK = True
            End If
        Next
        ' A format that matches no preset, e.g. one typed earlier, is shown in the text box as
        ' custom.
        If FormatDatumu IsNot Nothing And OK = False Then
            'Je to vlastni format
            TextBox2.Text = FormatDatumu
            RadioButton5.Checked = True
        End If
    End Sub
    Private Sub FsButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click
        dgv.EndEdit()

        Dim ulozene() As String = My.Settings.CustomEXIFNames.Split("|"c)
        My.Settings.CustomEXIFNames = ""
        ' Saved names of tags that are not in dt are kept; then one "ID;Name|" per named tag of dt
        ' is added, e.g. "306;Shot|".
        For Each zaznam As String In ulozene
            ' The trailing "|" yields an empty item, which is skipped. Entries for IDs in the
            ' loaded table are dropped here and rewritten below, so a name cleared in the grid
            ' disappears.
            If zaznam <> "" AndAlso dt.Select("ExifID = " & zaznam.Split(";"c)(0)).Length = 0 Then My.Settings.CustomEXIFNames &= zaznam & "|"
        Next
        For Each Zvoleny_Exif_Zaznam As dbfoto.exifdataRow In dt.Select("ExifCustomName <> ''")
            My.Settings.CustomEXIFNames &= String.Format("{0};{1}|", Zvoleny_Exif_Zaznam.ExifID, Zvoleny_Exif_Zaznam.ExifCustomName)
        Next
        My.Settings.Save()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub GlassButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlassButton3.Click
        With OpenFileDialog1
            .Title = Msg(17)
            .Filter = Msg(18)
            ' Opens in the folder given through Adresar.
            .InitialDirectory = _adresar
            If .ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End With
        Dim f As String = OpenFileDialog1.FileName
        TextBox1.Text = f
        ToolTip1.SetToolTip(TextBox1, f)
        Cursor.Current = Cursors.WaitCursor
        LoadEXIFdata(f)
        Cursor.Current = Cursors.WaitCursor
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticks or unticks every row, then rebinds so the grid shows the change, sorted by name.
        For Each Zvoleny As dbfoto.exifdataRow In dt.Rows
            Zvoleny.ExifChecked = CheckBox1.Checked
        Next
        dgv.DataSource = dt.Select("", "ExifName")
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim exifs As New ArrayList
        For Each exifLine As String In My.Settings.EXIFtags_default
            ' The text before "|" in each default entry must be a numeric tag ID, or CInt throws.
            exifs.Add(CInt(exifLine.Split("|"c)(0)))
        Next

        For Each Zvoleny As dbfoto.exifdataRow In dt.Rows
            ' Checking ticks only the default tags and unticks the rest; unchecking unticks every
            ' row.
            Zvoleny.ExifChecked = CheckBox2.Checked And exifs.Contains(Zvoleny.ExifID)
        Next
    End Sub

End Class
