' Windows Forms main window of a photo-merging program that lays photos out for print. The
' constructor picks the UI culture before the controls are built, and SetLanguage and
' CheckActiveLang later apply and show a saved language choice. NetworkServicesCheck sets two
' availability flags, and GetGoogleMap uses the map settings to download a static map for a
' photo's GPS position. BilyOkraj reads the print ratio Pomer and several option controls to size
' the white margin that pads a photo to that ratio.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Threading
Imports System.Globalization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The culture is set before InitializeComponent because localized form resources are loaded
    ''' with the current UI culture; Czech systems keep their culture and every other language falls
    ''' back to English.
    ''' </summary>
    Sub New()

        '> Nastaveni lokalizace
        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName <> "cs" Then
            ' The neutral "en" is enough for resource lookup, but CurrentCulture drives number and
            ' date formatting, so it gets a specific culture from CreateSpecificCulture.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
            Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture("en")
        End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'nastaveni formatu
    Dim Pomer As Single = 1.5
    ''' <summary>
    ''' The starting values 10 and 15 give the same ratio as Pomer: 15 / 10 = 1.5.
    ''' </summary>
    Dim FotkaSirka As Single = 10
    Dim FotkaDelka As Single = 15
    Dim FormatDatumu As String = ""
    Dim chyby As Boolean = False
    Dim running As Boolean = False
    Dim break As Boolean = False
    ''' <summary>
    ''' True while CfgRead selects the saved profile, so a Custom profile keeps the saved options.
    ''' </summary>
    Dim nacitani As Boolean = False

    Dim profil As funkce.Profily = funkce.Profily.PhotoMerge1

    Dim PocetSouboru As Integer = 0 'pocet souboru ve slozce
    ''' <summary>
    ''' -1 follows the WinForms convention for no selected item, and it pairs with the empty file
    ''' names below.
    ''' </summary>
    Dim PreviewPhotoSelectedIndex As Integer = -1
    Dim PreviewPhotoFile As String = ""
    Dim PreviewPhotoFileOriginalFilename As String = ""


    Dim iThemeIndex As Integer = 0 'currently selecte theme Microsoft Windows colors: 0 None, 1 homesteed, 2 metallic

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no designer component needed a container, and disposing
        ' is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fldBrw As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents vzorek As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BarvyFont As System.Windows.Forms.TabPage
    Friend WithEvents SaveFileDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Fotolab_exif As System.Windows.Forms.TabPage
    Friend WithEvents Fotolab_ram As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents FlatComboBox3 As FlatCombobox.FlatComboBox
    Friend WithEvents Expando1 As XPExplorerBar.Expando
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents graphics_file_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GlassButton15 As Glass.GlassButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents GlassButton16 As Glass.GlassButton

    ''' <summary>
    ''' Applies My.Settings.Language ("" keeps the culture chosen in New). True when the UI culture
    ''' changed, so that the caller rebuilds the form.
    ''' </summary>
    Private Function SetLanguage() As Boolean
        Dim jazyk As String = My.Settings.Language
        ' An empty setting or the language already in use returns False, so the form is not
        ' rebuilt for nothing; for example, "cs" on a Czech UI gives False.
        If jazyk = "" OrElse jazyk = Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName Then Return False
        ' Uses the same pairing as New: a UI culture for resources and a specific culture for
        ' formatting.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(jazyk)
        Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(jazyk)
        Return True
    End Function

    Private Sub CheckActiveLang()
        For Each polozka As ToolStripMenuItem In New ToolStripMenuItem() {ENEnglishToolStripMenuItem, CZČeskyToolStripMenuItem, ESToolStripMenuItem}
            ' Each item's Tag holds a two-letter code, so only the item matching the UI language
            ' is checked, and none is checked if no Tag matches.
            polozka.Checked = (CStr(polozka.Tag) = Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
        Next
    End Sub

    ''' <summary>
    ''' Any HTTP answer from the map host (an error status too) counts as available.
    ''' </summary>
    Private Sub NetworkServicesCheck()
        Try
            ' Only the scheme and host of Maps_url are requested, because path and query are
            ' dropped, and the 2000 ms timeout keeps a dead network from stalling the check.
            Dim dotaz As Net.HttpWebRequest = CType(Net.WebRequest.Create(New Uri(My.Settings.Maps_url).GetLeftPart(UriPartial.Authority)), Net.HttpWebRequest)
            dotaz.Timeout = 2000
            ' Closing the response frees the connection, since unclosed responses hold the
            ' per-host connection limit.
            dotaz.GetResponse().Close()
            InternetIsAvailable = True
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            ex.Response.Close()
            InternetIsAvailable = True
        Catch ex As Exception
            InternetIsAvailable = False
        End Try
        Try
            ' Runs a sample lookup at fixed coordinates, and the service counts as available only
            ' when it returns a result.
            GeonamesIsAvailable = BenjaminSchroeter.GeoNames.GeoNamesOrgWebservice.FindNearby(50.08D, 14.42D, BenjaminSchroeter.GeoNames.GeoNamesDataStyle.Full) IsNot Nothing
        Catch ex As Exception
            GeonamesIsAvailable = False
        End Try
    End Sub

    ''' <summary>
    ''' Static map around the photo's GPS position; the size grows with VelikostCtrl1 (3 gives
    ''' 640x480). Nothing for photos without GPS or when the map cannot be had.
    ''' </summary>
    Private Function GetGoogleMap(ByVal dbfr As dbfoto.fotodataRow) As Image
        ' A position of 0,0 is taken to mean no GPS data, so a photo really taken at 0,0 also gets
        ' no map.
        If dbfr.GPS_lat = 0 And dbfr.GPS_long = 0 Then Return Nothing
        ' The order must match the items of ComboBox4, which index this array; a SelectedIndex of
        ' -1 throws inside the Try and ends as Nothing.
        Dim typy() As String = {"roadmap", "satellite", "terrain", "hybrid"}
        ' With the invariant culture the coordinates use a dot, whereas a Czech culture would
        ' write 50.5 as "50,5" and break the query.
        Dim ic As CultureInfo = CultureInfo.InvariantCulture
        Try
            ' The size grows in steps of 160x120: VelikostCtrl1 = 0 gives 160x120 and 3 gives
            ' 640x480; VelikostCtrl2 supplies the zoom.
            Dim url As String = String.Format(ic, "{0}?center={1},{2}&zoom={3}&size={4}x{5}&maptype={6}", _
                                              My.Settings.Maps_url, dbfr.GPS_lat, dbfr.GPS_long, VelikostCtrl2.Value, _
                                              160 * (VelikostCtrl1.Value + 1), 120 * (VelikostCtrl1.Value + 1), typy(ComboBox4.SelectedIndex))
            Using klient As New Net.WebClient
                ' The MemoryStream is left open on purpose, because GDI+ needs the source stream
                ' for as long as the Image lives; only the WebClient is disposed.
                Return Image.FromStream(New IO.MemoryStream(klient.DownloadData(url)))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' White margin that pads the page to the print ratio Pomer (long side / short side),
    ''' lengthened by NumericUpDown5 % when CheckBox4 is on. The margin lies along the photo's long
    ''' side: Width for landscape, Height for portrait (as TotalSize adds it). The other dimension
    ''' is the text area beside the photo for PlochaProText: the photo's side, or for Orientace 1
    ''' (placed outside the frame) the whole page side.
    ''' </summary>
    Private Function BilyOkraj(ByVal img As Image, ByVal ram As Size, ByVal vyskaProuzku As Single) As m_bo
        Dim bo As m_bo
        ' With CheckBox12 off, the default m_bo is returned unchanged.
        If CheckBox12.Checked = False Then Return bo
        Dim cil As Single = Pomer
        ' For example, Pomer 1.5 with NumericUpDown5 = 10 gives a target of 1.5 * 1.1 = 1.65.
        If CheckBox4.Checked Then cil = cil * CSng(1 + NumericUpDown5.Value / 100)
        ' When neither radio button is checked, Orientace keeps its default value.
        If RadioButton6.Checked Then
            bo.Orientace = 2
        ElseIf RadioButton7.Checked Then
            bo.Orientace = 1
        End If
        ' Landscape example with cil 1.5 and no frame: a 1200x1000 image with a 100 strip gives
        ' Width 1.5 * 1100 - 1200 = 450 and Height 1000, or 1100 for Orientace 1.
        If img.Width > img.Height Then
            ' Math.Max clamps the margin at 0 when the photo is already wider than the target; for
            ' example, 2000x1000 would give -500.
            bo.Velikost.Width = Math.Max(0, CInt(cil * (img.Height + vyskaProuzku + 2 * ram.Height) - img.Width - 2 * ram.Width))
            bo.Velikost.Height = img.Height
            If bo.Orientace = 1 Then bo.Velikost.Height += CInt(vyskaProuzku + 2 * ram.Height)
        Else
            ' Portrait example with cil 1.5 and no frame: a 1000x1200 image with a 100 strip gives
            ' Height 1.5 * 1000 - 1200 - 100 = 200.
            bo.Velikost.Height = Math.Max(0, CInt(cil * (img.Width + 2 * ram.Width) - img.Height - vyskaProuzku - 2 * ram.Height))
            bo.Velikost.Width = img.Width
            ' For portrait, only the frame is added to the width, because the strip height already
            ' counts along the long side.
            If bo.Orientace = 1 Then bo.Velikost.Width += 2 * ram.Width
        End If
        Return bo
    End Function

End Class
