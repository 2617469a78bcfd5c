' Lets the user edit the translated EXIF tag names kept in per-language CSV files beside the
' executable. LoadCSVList fills the language combo from the files found there. Choosing an entry
' runs ZmenaJazyka, which reads that file into the single DataTable bound to the grid. Save,
' delete and new-language actions all build the path by putting the two-letter code into the same
' mask. The Load handler must create the table and its columns before any selection, because every
' other method indexes ds.Tables(0).
Imports System.IO
Imports System.Data
Imports System.Globalization


Public Class EditEXIFNames
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Used both as the Directory.GetFiles search pattern and as a template whose "??" is replaced
    ''' by a language code.
    ''' </summary>
    Private Const soubor As String = "EXIFnames_??.csv"

    ''' <summary>
    ''' Holds one table, created once in Load; each language switch clears and refills its rows.
    ''' </summary>
    Private ds As New DataSet("names")

#Region " Class LangInfo "
    ' trida pro reprezent jazyk v ComboBoxu
    Public Class LangInfo
        Inherits ListViewItem
        Private TwoLetterSign As String = ""

        Public Property TwoLetter() As String
            Get
                Return TwoLetterSign
            End Get
            Set(ByVal Value As String)
                TwoLetterSign = Value
            End Set
        End Property

        Public Sub New(ByVal TwoLetter As String)
            MyBase.New()
            TwoLetterSign = TwoLetter
            ' If constructing the culture throws, the entry just shows the code it was given.
            Try
                Dim c As New CultureInfo(TwoLetter)
                Text = c.DisplayName & " (" & c.EnglishName & ")"
            Catch
                Text = TwoLetterSign
            End Try
        End Sub
    End Class
#End Region

#Region " Locals "


    ''' <summary>
    ''' Overwrites the selected language's file with every row as three fields joined by ";", in the
    ''' system default encoding. With nothing selected, TwoLetter fails and the status bar shows
    ''' message 73 with the error text.
    ''' </summary>
    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click
        Try
            Dim ct As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            Dim sub_soubor As String = ct & "\" & soubor.Replace("??", CType(FlatComboBox1.SelectedItem, LangInfo).TwoLetter)

            Dim sw As New StreamWriter(sub_soubor, False, System.Text.Encoding.Default)

            For Each dr As DataRow In ds.Tables(0).Rows
                sw.WriteLine(dr(0) & ";" & dr(1) & ";" & dr(2))
            Next

            ' The success text is set before Close, so an error during Close replaces it with the
            ' failure message.
            sb.Text = funkce.Msg.Item(37)
            sw.Close()
        Catch ex As Exception
            sb.Text = funkce.Msg.Item(73) & " (" & ex.Message & ")"
        End Try
    End Sub

    Private Sub FsButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton2.Click
        ' When the form is shown as a dialog, this closes it with Cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub EditEXIFNames_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCSVList(FlatComboBox1)
        ' The name "Nazvy" must match the MappingName of the grid table style built in
        ' ZmenaJazyka, or the column widths are not applied.
        ds.Tables.Add("Nazvy")
        ' Tag is Integer, so a first CSV field that is not a number makes loading fail. ReadOnly
        ' only restricts rows already in the table, so ZmenaJazyka can still fill new rows.
        Dim c As New DataColumn("Tag", GetType(Integer))
        c.ReadOnly = True
        ds.Tables(0).Columns.Add(c)
        ' Columns two and three are named from messages 74 and 75, and the grid column styles map
        ' to the same names.
        c = New DataColumn(funkce.Msg.Item(74))
        c.ReadOnly = True
        ds.Tables(0).Columns.Add(c)
        c = New DataColumn(funkce.Msg.Item(75))
        c.ReadOnly = False
        ds.Tables(0).Columns.Add(c)
        dg.DataSource = ds.Tables(0).DefaultView
        ' Hides the grid's append row, so the saved file keeps exactly the rows that were loaded.
        CType(dg.DataSource, DataView).AllowNew = False
    End Sub

    ''' <summary>
    ''' Nacteni pridanych CSV jazyku
    ''' </summary>
    Public Shared Sub LoadCSVList(ByRef combo As FlatCombobox.FlatComboBox)
        Dim currentDirectory As String = ""
        Dim fname As String = ""

        currentDirectory = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        combo.Items.Clear()
        Dim language As LangInfo
        Try
            Dim files() As String = System.IO.Directory.GetFiles(currentDirectory, soubor)
            For Each f As String In files
                fname = System.IO.Path.GetFileNameWithoutExtension(f)
                fname = fname.Replace("EXIFnames_", "")
                language = New LangInfo(fname)
                combo.Items.Add(language)
                language = Nothing
            Next
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Unbinds the grid, reloads the rows from the selected language's file and rebuilds the column
    ''' styles. Each line needs at least three ";" fields and later ones are ignored. A short line
    ''' or a non-numeric tag stops the load at that line, keeps the rows read so far, and shows a
    ''' message.
    ''' </summary>
    Private Sub ZmenaJazyka()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        dg.DataSource = Nothing
        ds.Tables(0).Rows.Clear()
        Dim col() As String
        Dim dr As DataRow
        Dim jazyk As String = CType(FlatComboBox1.SelectedItem, LangInfo).TwoLetter
        Dim w1 As Integer = 1
        Dim w2 As Integer = 1
        Dim w3 As Integer = 1
        Dim red As String = ""
        Dim nazev_souboru As String

        nazev_souboru = soubor.Replace("??", jazyk)
        Dim ct As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        nazev_souboru = ct & "\" & nazev_souboru
        Dim sr As StreamReader = Nothing

        Try
            sr = New StreamReader(nazev_souboru, System.Text.Encoding.Default)
            Do
                red = sr.ReadLine
                If Not red Is Nothing Then
                    col = red.Split(";"c)
                    dr = ds.Tables(0).NewRow
                    dr(0) = col(0)
                    dr(1) = col(1)
                    dr(2) = col(2)

                    ds.Tables(0).Rows.Add(dr)
                    dr = Nothing

                    ' Tracks the longest text in each column so the grid widths can follow the
                    ' data.
                    If col(0).Length > w1 Then w1 = col(0).Length
                    If col(1).Length > w2 Then w2 = col(1).Length
                    If col(2).Length > w3 Then w3 = col(2).Length
                End If
            Loop Until red Is Nothing

            sr.Close()

            'sirky GRIDU
            Dim ts1 As New DataGridTableStyle
            Dim c1 As DataGridTextBoxColumn, c2 As DataGridTextBoxColumn, c3 As DataGridTextBoxColumn
            dg.TableStyles.Clear()
            ts1.MappingName = "Nazvy"

            c1 = New DataGridTextBoxColumn()
            c2 = New DataGridTextBoxColumn()
            c3 = New DataGridTextBoxColumn()

            With c1
                .Width = 50
                .MappingName = "Tag"
                .HeaderText = "Tag"
                .TextBox.Enabled = False
                .TextBox.ReadOnly = True
                .Alignment = HorizontalAlignment.Right
            End With
            With c2
                ' Five pixels per character, e.g. a longest name of 24 characters gives a width of
                ' 120.
                .Width = 5 * w2
                .MappingName = funkce.Msg.Item(74)
                .HeaderText = funkce.Msg.Item(74)
                ' Disabling the edit box keeps the first two columns uneditable, matching their
                ' ReadOnly data columns.
                .TextBox.Enabled = False
                .TextBox.ReadOnly = True
            End With
            With c3
                ' w3 stays 1 when every translation is at most one character long, including empty
                ' files, and then a fixed width of 150 is used.
                If w3 <> 1 Then .Width = 5 * w3 Else .Width = 150
                .MappingName = funkce.Msg.Item(75)
                .HeaderText = funkce.Msg.Item(75)
                .TextBox.Enabled = True
            End With

            With ts1.GridColumnStyles
                .Add(c1)
                .Add(c2)
                .Add(c3)
            End With

            dg.TableStyles.Add(ts1)
        Catch ex As Exception
            ' Releases the file when a line fails to parse partway through.
            If sr IsNot Nothing Then sr.Close()
            MsgBox(funkce.Msg.Item(73) & ", " & funkce.Msg.Item(8) & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, funkce.Msg.Item(73))
        End Try
        ' The grid is bound again even after a failure, so it shows whatever rows were loaded.
        dg.DataSource = ds.Tables(0).DefaultView

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub FlatComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox1.SelectedIndexChanged
        ZmenaJazyka()
        ' Delete is only possible while a language is selected.
        FsButton3.Enabled = (FlatComboBox1.SelectedItem Is Nothing) = False
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim ab As New About_exif
        ab.Show()
    End Sub

    ' pridani noveho jazyka do CSV
    Private Sub FsButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton5.Click
        Dim f As New CreateNewEXIFlist

        For Each li As LangInfo In FlatComboBox1.Items
            f.FlatComboBox2.Items.Add(li)
        Next
        ' "text" resolves to the Text property of the ListViewItem entries.
        f.FlatComboBox1.DisplayMember = "text"
        f.FlatComboBox2.DisplayMember = "text"

        'doplnime si Combobox
        For Each ci As CultureInfo In CultureInfo.GetCultures(CultureTypes.NeutralCultures)
            Dim li As LangInfo = New LangInfo(ci.TwoLetterISOLanguageName)
            f.FlatComboBox1.Items.Add(li)
        Next

        f.SouborMaska = soubor 'Nazev masky hledaneho souboru
        f.Show()
    End Sub

    ''' <summary>
    ''' Rescans the folder on each click so files created by the new-list form show up; clearing the
    ''' items also drops the current selection.
    ''' </summary>
    Private Sub FlatComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlatComboBox1.Click
        LoadCSVList(FlatComboBox1)
    End Sub

    Private Sub FsButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton3.Click
        ' Any answer other than Yes leaves the file untouched.
        If MsgBox(funkce.Msg.Item(77), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, funkce.Msg.Item(4)) <> MsgBoxResult.Yes Then Exit Sub
        Try
            Dim two As String = CType(FlatComboBox1.SelectedItem, LangInfo).TwoLetter
            Dim nazev_souboru As String = soubor.Replace("??", two)
            Dim currentDirectory As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            nazev_souboru = currentDirectory & "\" & nazev_souboru
            System.IO.File.Delete(nazev_souboru)
            ' Rescans after deletion so the removed language leaves the combo.
            LoadCSVList(FlatComboBox1)
            FlatComboBox1.Update()
            sb.Text = String.Format(funkce.Msg.Item(78), nazev_souboru)
        Catch ex As Exception
            ' Any failure, including having no selection, ends up in this generic message.
            MsgBox(funkce.Msg.Item(47), MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region
End Class
