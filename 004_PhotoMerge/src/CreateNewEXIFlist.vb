' Lets the user create a new language file by copying an existing one. SouborMaska holds a file
' name in which each "??" is replaced by a two-letter language code. The first combo picks the
' language of the new file and the second picks the language of the file to copy. Both paths point
' to the folder of the running assembly, and the result or error appears in the status bar sb.
Option Strict Off 

Imports System.IO

Public Class CreateNewEXIFlist
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


#End Region


#Region "Proměnné a vlastnosti"
    ''' <summary>
    ''' Must be set through SouborMaska before Create is clicked.
    ''' </summary>
    Private s_soubor As String = ""
    Public Property SouborMaska() As String
        Get
            Return s_soubor
        End Get
        Set(ByVal Value As String)
            s_soubor = Value
        End Set
    End Property

#End Region


#Region "Tlačítka"
    Private Sub FsButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton2.Click
        ' A Cancel result lets the caller tell that no file was created.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click
        Cursor.Current = Cursors.WaitCursor
        Dim sNovy, sVzor, sAdresa As String
        Dim sKratkyJazyk As String

        sKratkyJazyk = DirectCast(FlatComboBox1.SelectedItem, PhotoMerge.EditEXIFNames.LangInfo).TwoLetter
        ' For example, the mask "names_??.txt" with code "de" gives "names_de.txt".
        sNovy = s_soubor.Replace("??", sKratkyJazyk)

        sKratkyJazyk = DirectCast(FlatComboBox2.SelectedItem, PhotoMerge.EditEXIFNames.LangInfo).TwoLetter
        sVzor = s_soubor.Replace("??", sKratkyJazyk)

        ' Paths are built from the executable's folder, not the current directory.
        sAdresa = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        sNovy = sAdresa & "\" & sNovy
        sVzor = sAdresa & "\" & sVzor
        Try
            ' Without the overwrite flag the copy throws if the target already exists, so an
            ' existing file is kept and the message is shown.
            File.Copy(sVzor, sNovy)
            sb.Text = funkce.Msg(37) & " " & String.Format(funkce.Msg(76), sNovy)
        Catch ex As Exception
            sb.Text = funkce.Msg(73) & " (" & ex.Message & ")"
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' This one handler serves both combos, so a change in either one rechecks the button.
    ''' </summary>
    Private Sub FlatComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox1.SelectedIndexChanged, FlatComboBox2.SelectedIndexChanged
        TlacitkoCreate()
    End Sub

#End Region

    Private Sub TlacitkoCreate()
        ' Create stays disabled until both combos have a selection, so the DirectCast calls in the
        ' click handler always receive an item.
        FsButton1.Enabled = (FlatComboBox1.SelectedIndex > -1) And (FlatComboBox2.SelectedIndex > -1)
    End Sub

End Class
