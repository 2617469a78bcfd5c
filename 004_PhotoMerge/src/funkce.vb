Imports System.IO
Imports System.Drawing.Imaging

Public Module funkce

    ''' <summary>
    ''' Values count up from 0 in declaration order, so PhotoMerge1 is 0 and Vlastni is 7.
    ''' </summary>
    Public Enum Profily
        PhotoMerge1 = 0
        TextPresFotografii
        BileOkrajeSymetricke
        BileOkrajeVpravo
        BileOkrajeVlevo
        RamecekAText
        PlovouciRamecek
        Vlastni
    End Enum

    ''' <summary>
    ''' GetPhotoMergeTempFilename and DeleteAllTemp both use this prefix. The deletion finds files
    ''' only by the prefix and the .jpg extension, so both methods must keep using it.
    ''' </summary>
    Private Const TempPrefix As String = "PhotoMerge_"

    ''' <summary>
    ''' ReadOnly keeps one catalog object for the whole run. MsgRead reloads its contents in place,
    ''' so every reference to Msg sees the new language.
    ''' </summary>
    Public ReadOnly Msg As New MsgCatalog
    Public mdxml As MDXMLclass
    Public ep As EncoderParameters
    ''' <summary>
    ''' Filled when the module is first used. It stays Nothing if no installed encoder reports the
    ''' JPEG MIME type.
    ''' </summary>
    Public cod As ImageCodecInfo = GetEncoderInfo("image/jpeg")
    Public WorkingOnBackground As Boolean = False
    Public Childrens As New List(Of ChildrenData)
    Public InternetIsAvailable As Boolean = False
    Public GeonamesIsAvailable As Boolean = False

    Public Sub MsgRead(ByVal lang As String)
        Msg.Load(lang)
    End Sub

    ''' <summary>
    ''' Barvy_zarovnani holds a ContentAlignment; its Left bits are 0x111, its Right bits 0x444.
    ''' </summary>
    Public Function GetAlignmentHorizontal() As StringAlignment
        ' Example: MiddleRight is 0x40. 0x40 And 0x111 is 0, but 0x40 And 0x444 is 0x40, so the
        ' result is Far. Left is tested first, so a value with both bit groups set gives Near.
        Dim a As Integer = My.Settings.Barvy_zarovnani
        If (a And &H111) <> 0 Then Return StringAlignment.Near
        If (a And &H444) <> 0 Then Return StringAlignment.Far
        Return StringAlignment.Center
    End Function

    ''' <summary>
    ''' The Top bits of a ContentAlignment are 0x7, its Bottom bits 0x700.
    ''' </summary>
    Public Function GetAlignmentVertical() As StringAlignment
        Dim a As Integer = My.Settings.Barvy_zarovnani
        ' MiddleRight (0x40) matches neither mask here and falls through to Center.
        If (a And &H7) <> 0 Then Return StringAlignment.Near
        If (a And &H700) <> 0 Then Return StringAlignment.Far
        Return StringAlignment.Center
    End Function

    ''' <summary>
    ''' CustomEXIFNames is "ID;Name|ID;Name|", as EXIFmoznosti writes it.
    ''' </summary>
    Public Function GetCustomizedTagName(ByVal ID As Integer, ByVal DefaultName As String) As String
        ' Each record is "ID;Name". The trailing "|" yields an empty last record, which splits
        ' into a single part and is skipped.
        For Each zaznam As String In My.Settings.CustomEXIFNames.Split("|"c)
            ' Splitting into at most two parts keeps any further ";" inside the name.
            Dim casti() As String = zaznam.Split(New Char() {";"c}, 2)
            ' IDs are compared as text and the first matching record wins. With "306;Shot|", ID
            ' 306 gives "Shot" and ID 271 falls through to DefaultName.
            If casti.Length = 2 AndAlso casti(0) = CStr(ID) Then Return casti(1)
        Next
        Return DefaultName
    End Function

    Public Function GetPhotoMergeTempFilename() As String
        ' The "N" format writes the GUID as 32 hex digits without hyphens, so each call gives a
        ' fresh name that DeleteAllTemp's pattern matches.
        Return Path.Combine(Path.GetTempPath(), TempPrefix & Guid.NewGuid().ToString("N") & ".jpg")
    End Function

    Public Sub DeleteAllTemp()
        For Each soubor As String In Directory.GetFiles(Path.GetTempPath(), TempPrefix & "*.jpg")
            ' A file that cannot be deleted, for example one still open, is skipped, so the loop
            ' goes on with the rest.
            Try
                File.Delete(soubor)
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        For Each codec As ImageCodecInfo In ImageCodecInfo.GetImageEncoders()
            If codec.MimeType = mimeType Then Return codec
        Next
        Return Nothing
    End Function

    Public Function ImageScaleByPercent(ByVal img As Image, ByVal percent As Double) As Image
        ' Both sides scale alike: 4000 x 3000 at 25 percent gives 1000 x 750. CInt rounds half to
        ' even, and a side that becomes 0 makes the Bitmap constructor throw.
        Return New Bitmap(img, CInt(img.Width * percent / 100), CInt(img.Height * percent / 100))
    End Function

    ''' <summary>
    ''' Shortens a path to maxLength characters with "...": keepEnd keeps the end of the path
    ''' (the folder name), otherwise its beginning is kept.
    ''' </summary>
    Public Function GetShortPath(ByVal cesta As String, ByVal maxLength As Integer, ByVal keepEnd As Boolean) As String
        ' maxLength must be at least 3, the length of "...". Below that, the Substring calls get
        ' an invalid index.
        If cesta.Length <= maxLength Then Return cesta
        ' Example: "C:\Photos\Summer\Trip" (21 characters) with maxLength 10 keeps the last 7
        ' characters, giving "...er\Trip". Without keepEnd the same call gives "C:\Phot...".
        If keepEnd Then Return "..." & cesta.Substring(cesta.Length - maxLength + 3)
        Return cesta.Substring(0, maxLength - 3) & "..."
    End Function

End Module
