Imports System.IO
Imports System.Drawing.Imaging
Imports System.Globalization

Public Class ExifReader

    Public Enum PropertyTagId As Integer
        Orientation = &H112
        ExifVer = &H9000
        UserComment = &H9286
    End Enum

    Public Structure EXIFzaznam
        Public Tag As Integer
        Public Nazev As String
        Public Value As String
        Public Typ As Integer
    End Structure

    Private obr As Image

    Public Sub New()
    End Sub

    Public Sub New(ByVal img As Image)
        obr = img
    End Sub

    Public Function IsPropertyDefined(ByVal id As Integer) As Boolean
        Return Array.IndexOf(obr.PropertyIdList, id) > -1
    End Function

    Public Function GetAllEXIFdata() As ArrayList
        Dim vys As New ArrayList
        Dim nazvy As Hashtable = GetEXIFnames("")
        ' The byte order is decided once for the whole image and then applied to every item in the
        ' loop.
        Dim be As Boolean = BigEndian(obr)
        ' The structure is reused, but ArrayList.Add boxes a copy of it, so each stored entry
        ' keeps its own values.
        Dim zaznam As EXIFzaznam
        For Each pi As PropertyItem In obr.PropertyItems
            zaznam.Tag = pi.Id
            ' Tags missing from the names table get an empty name, and no id is appended.
            zaznam.Nazev = IdToName(pi.Id, nazvy, False)
            zaznam.Value = Hodnota(pi, be)
            zaznam.Typ = pi.Type
            vys.Add(zaznam)
        Next
        Return vys
    End Function

    ''' <summary>
    ''' Replaces the embedded thumbnail (0x501B) with the picture scaled to 160 px on its longer side.
    ''' </summary>
    Public Sub UpdateThumbnailImage(ByVal img As Image)
        ' The scale makes the longer side 160. For example, 640x480 gives k = 0.25 and a 160x120
        ' thumbnail, while 1600x4 gives a height of 0.4, which rounds to 0 and is raised to 1.
        Dim k As Double = 160 / Math.Max(img.Width, img.Height)
        Using nahled As New Bitmap(img, Math.Max(1, CInt(img.Width * k)), Math.Max(1, CInt(img.Height * k))), ms As New MemoryStream
            nahled.Save(ms, ImageFormat.Jpeg)
            ' The thumbnail goes into the image passed in, not into obr, and is stored as BYTE
            ' data because it is a Byte().
            EXIFwrite(img, &H501B, ms.ToArray)
        End Using
    End Sub

    ''' <summary>
    ''' Value of the tag as text, "" when the picture lacks it. With FormatDatumu given, the dates
    ''' 306, 36867 and 36868 come in that .NET format instead of "yyyy:MM:dd HH:mm:ss".
    ''' </summary>
    Public Shared Function EXIFread(ByVal img As Image, ByVal id As Integer, ByVal FormatDatumu As String) As String
        ' A tag that is absent returns "" at once, so no date conversion is tried on it.
        If Array.IndexOf(img.PropertyIdList, id) < 0 Then Return ""
        Dim s As String = Hodnota(img.GetPropertyItem(id), BigEndian(img))
        ' If a stored date does not match the exact pattern, ParseExact throws a FormatException.
        If FormatDatumu <> "" AndAlso (id = 306 Or id = 36867 Or id = 36868) Then
            s = Date.ParseExact(s, "yyyy:MM:dd HH:mm:ss", CultureInfo.InvariantCulture).ToString(FormatDatumu, CultureInfo.InvariantCulture)
        End If
        Return s
    End Function

    ''' <summary>
    ''' The results keep the order of ids. Each id goes through Convert.ToInt32, so numeric strings
    ''' work too, and tags that are missing give "".
    ''' </summary>
    Public Shared Function EXIFread(ByVal img As Image, ByVal ids As ArrayList, ByVal FormatDatumu As String) As ArrayList
        Dim vys As New ArrayList
        For Each id As Object In ids
            vys.Add(EXIFread(img, Convert.ToInt32(id), FormatDatumu))
        Next
        Return vys
    End Function

    ''' <summary>
    ''' Integer values go as LONG, Byte() as BYTE, other values as ASCII text; ExifVer and UserComment
    ''' (with the UNICODE header) as UNDEFINED. Failures are swallowed: libgdiplus refuses new
    ''' properties on in-memory bitmaps.
    ''' </summary>
    Public Shared Sub EXIFwrite(ByVal img As Image, ByVal id As Integer, ByVal value As Object)
        Try
            ' PropertyItem has no public constructor, so an instance is created without one and
            ' every field is filled in below.
            Dim pi As PropertyItem = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(PropertyItem)), PropertyItem)
            pi.Id = id
            ' The value's type is tested before the tag id, so passing an Integer for UserComment
            ' still writes a LONG.
            If TypeOf value Is Byte() Then
                pi.Type = 1 : pi.Value = value
            ElseIf TypeOf value Is Integer Then
                pi.Type = 4 : pi.Value = BitConverter.GetBytes(CInt(value))
            ElseIf id = PropertyTagId.UserComment Then
                ' The eight-byte header "UNICODE" plus a zero comes first, followed by UTF-16
                ' text. Hodnota checks bytes 0 to 6 and reads the text from byte 8.
                pi.Type = 7 : pi.Value = Text.Encoding.ASCII.GetBytes("UNICODE" & ChrW(0)).Concat(Text.Encoding.Unicode.GetBytes(CStr(value))).ToArray
            ElseIf id = PropertyTagId.ExifVer Then
                ' No terminator is added here, so "0230" is stored as four bytes.
                pi.Type = 7 : pi.Value = Text.Encoding.ASCII.GetBytes(CStr(value))
            Else
                ' The text is encoded as UTF-8 with a trailing zero, which Hodnota trims off again
                ' when reading.
                pi.Type = 2 : pi.Value = Text.Encoding.UTF8.GetBytes(CStr(value) & ChrW(0))
            End If
            ' Len has to equal the byte count of Value.
            pi.Len = pi.Value.Length
            img.SetPropertyItem(pi)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Tag names from EXIFnames_&lt;lang&gt;.csv beside the exe (lines Tag;name;translation), the
    ''' translation where there is one. "" means the current UI language; a missing file falls back to en.
    ''' </summary>
    Public Shared Function GetEXIFnames(ByVal lang As String) As Hashtable
        Dim nazvy As New Hashtable
        ' For example, a German UI uses EXIFnames_de.csv.
        If lang = "" Then lang = CultureInfo.CurrentUICulture.TwoLetterISOLanguageName
        Dim slozka As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        Dim soubor As String = Path.Combine(slozka, "EXIFnames_" & lang & ".csv")
        If Not File.Exists(soubor) Then soubor = Path.Combine(slozka, "EXIFnames_en.csv")
        If Not File.Exists(soubor) Then Return nazvy
        ' Encoding.Default is the system's ANSI code page.
        For Each red As String In File.ReadAllLines(soubor, Text.Encoding.Default)
            Dim col() As String = red.Split(";"c)
            ' Lines with fewer than three fields are skipped. A first field that is not numeric
            ' makes CInt throw. If a tag repeats, its last line wins. For example,
            ' "274;Orientation;" maps 274 to "Orientation".
            If col.Length > 2 Then nazvy(CInt(col(0))) = If(col(2) <> "", col(2), col(1))
        Next
        Return nazvy
    End Function

    Public Shared Function IdToName(ByVal id As Integer, ByVal names As Hashtable, ByVal withId As Boolean) As String
        If Not names.ContainsKey(id) Then Return ""
        Return CStr(names(id)) & If(withId, " (" & id & ")", "")
    End Function

    ''' <summary>
    ''' libgdiplus hands the values of big-endian (MM) files over unconverted. ResolutionUnit,
    ''' YCbCrPositioning and Orientation are small SHORTs, so bytes 00 nn give the file away.
    ''' </summary>
    Private Shared Function BigEndian(ByVal img As Image) As Boolean
        ' Only the first of these tags that is present decides the result. For example,
        ' Orientation 1 stored as 01 00 gives False, and stored as 00 01 gives True.
        For Each id As Integer In New Integer() {&H128, &H213, PropertyTagId.Orientation}
            If Array.IndexOf(img.PropertyIdList, id) > -1 Then
                Dim b() As Byte = img.GetPropertyItem(id).Value
                Return b.Length > 1 AndAlso b(0) = 0 AndAlso b(1) <> 0
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The value is turned into text according to the EXIF type code in pi.Type.
    ''' </summary>
    Private Shared Function Hodnota(ByVal pi As PropertyItem, ByVal be As Boolean) As String
        Dim b() As Byte = pi.Value
        Select Case pi.Type
            Case 2
                Return Text.Encoding.UTF8.GetString(b).TrimEnd(ChrW(0))
            Case 7
                If pi.Id = PropertyTagId.UserComment Then
                    If b.Length < 8 Then Return ""
                    Dim kod As Text.Encoding = Text.Encoding.UTF8
                    ' If the first seven bytes are anything other than "UNICODE", the rest is read
                    ' as UTF-8. Byte 7 is skipped in both cases.
                    If Text.Encoding.ASCII.GetString(b, 0, 7) = "UNICODE" Then kod = If(be, Text.Encoding.BigEndianUnicode, Text.Encoding.Unicode)
                    Return kod.GetString(b, 8, b.Length - 8).TrimEnd(ChrW(0))
                End If
                If pi.Id = PropertyTagId.ExifVer Or pi.Id = &HA000 Then Return Text.Encoding.ASCII.GetString(b)
                ' Other UNDEFINED data come out as hyphenated hex, for example "01-02-FF".
                Return BitConverter.ToString(b)
            Case 1, 3, 4, 5, 9, 10
                ' Element size is 1 byte for BYTE, 2 for SHORT and 4 for the rest. Each rational
                ' is read as two 4-byte numbers.
                Dim vel As Integer = If(pi.Type = 1, 1, If(pi.Type = 3, 2, 4))
                Dim cisla As New List(Of String)
                ' Trailing bytes that do not fill a whole element are ignored.
                For i As Integer = 0 To b.Length - vel Step vel
                    Dim d(vel - 1) As Byte
                    Array.Copy(b, i, d, 0, vel)
                    ' BitConverter reads in the machine's byte order, so big-endian elements are
                    ' flipped first.
                    If be Then Array.Reverse(d)
                    Select Case vel
                        Case 1 : cisla.Add(d(0).ToString)
                        Case 2 : cisla.Add(BitConverter.ToUInt16(d, 0).ToString)
                        Case Else : cisla.Add(If(pi.Type = 9 Or pi.Type = 10, BitConverter.ToInt32(d, 0).ToString, BitConverter.ToUInt32(d, 0).ToString))
                    End Select
                Next
                If pi.Type = 5 Or pi.Type = 10 Then
                    Dim zlomky As New List(Of String)
                    ' Numbers are joined in pairs, so 72 and 1 become "72/1". A leftover odd
                    ' number is dropped.
                    For i As Integer = 0 To cisla.Count - 2 Step 2
                        zlomky.Add(cisla(i) & "/" & cisla(i + 1))
                    Next
                    cisla = zlomky
                End If
                ' Multiple values are joined with spaces, for example "8 8 8".
                Return String.Join(" ", cisla)
        End Select
        ' Any type code not handled above comes out as hex.
        Return BitConverter.ToString(b)
    End Function
End Class
