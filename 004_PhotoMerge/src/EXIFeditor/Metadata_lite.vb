' Reads image metadata from JPEG, TIFF and PNG files through the WPF BitmapMetadata query API, and
' converts raw tag values to and from display strings. A constructor binds a file name to a tag
' definition table from MDXMLclass. ReadAllMetadata then opens the file, takes the first frame's
' metadata, and for each table row of a class builds a format-specific query path. Each hit is
' stored as an MD_row in the MData hashtable, keyed by tag name, and the stream is closed
' afterwards. Shared helpers work on that hashtable or on single values: they pack and unpack
' eight-byte rationals, convert GPS degree/minute/second triples, decode comment headers, and
' render values by type name.
Imports System.IO
Imports System.Globalization
Imports System.Text

Namespace EXIFeditor
Public Class Metadata_lite
    ''' <summary>
    ''' Results of ReadAllMetadata, keyed by the table's TagName (for example "Photo.FNumber"), each
    ''' value a boxed MD_row. Because Hashtable.Add rejects duplicate keys, the first reader to
    ''' store a name keeps it.
    ''' </summary>
    Private MData As New Hashtable
    Private Const MetadataPaddingSize As UInt32 = 2048
    ''' <summary>
    ''' Layout used by GetStringValue to print Date-typed values, with colons in the date part as
    ''' well as the time part.
    ''' </summary>
    Public Const MaskDate = "yyyy:MM:dd HH:mm:ss"
    Public Const MaskRational As String = "{0}/{1}"
    ''' <summary>
    ''' Degrees, minutes and seconds for GetGPSRationalString, e.g. 50, 5 and 30.12 print as 50° 5"
    ''' 30.12'. GetGPSObject(Double) builds the same layout and splits it back on these three marks.
    ''' </summary>
    Public Const MaskRationalGPS As String = "{0}° {1}"" {2}'"


    Public Const GPSAlt As String = "GPSInfo.GPSAltitude"
    Public Const GPSAltRef As String = "GPSInfo.GPSAltitudeRef"
    Public Const GPSLat As String = "GPSInfo.GPSLatitude"
    Public Const GPSLatRef As String = "GPSInfo.GPSLatitudeRef"
    Public Const GPSLong As String = "GPSInfo.GPSLongitude"
    Public Const GPSLongRef As String = "GPSInfo.GPSLongitudeRef"

    Private MDxml As MDXMLclass = Nothing
    Private MDxml_dt As MDXMLclass.metadataDataTable = Nothing
    Private MDxml_dr As MDXMLclass.metadataRow = Nothing

    Enum Metadata_Class
        IPTC = 1
        EXIF = 2
        IFD0 = 3
        GPSinfo = 4
        XMP = 5
        tEXt = 6
    End Enum

    Enum log_ikona
        Obrazek = 0
        OK = 1
        Varovani = 2
        Chyba = 3
        TagsCold = 4
        TagsHot = 5
        Disketa = 6
    End Enum

    Structure Log
        Dim ikona As log_ikona
        Dim operace As String
        Dim vysledek As String
        Dim isSaveAction As Boolean
    End Structure


    ''' <summary>
    ''' Query path prefixes for each container format. A "#" is later replaced with either the
    ''' numeric tag or the tag name, depending on the reader.
    ''' </summary>
    Public Const Q_IPTC_JPG As String = "/app13/irb/8bimiptc/iptc/"
    Public Const Q_IPTC_TIFF As String = "/ifd/iptc/"

    ''' <summary>
    ''' Inside {ushort=#} the "#" becomes the table's Tag, so a Tag of "271" yields
    ''' "/app1/ifd/{ushort=271}". GPS paths use {ulong=#} instead.
    ''' </summary>
    Public Const Q_EXIF_IFD0_JPG As String = "/app1/ifd/{ushort=#}"
    Public Const Q_EXIF_Photo_JPG As String = "/app1/ifd/exif/subifd:{ushort=#}"
    Public Const Q_EXIF_GPS_JPG As String = "/app1/ifd/gps/subifd:{ulong=#}"

    Public Const Q_EXIF_Image_TIFF As String = "/ifd/{ushort=#}"
    Public Const Q_EXIF_Photo_TIFF As String = "/ifd/exif/subifd:{ushort=#}"
    Public Const Q_EXIF_GPS_TIFF As String = "/ifd/gps/subifd:{ulong=#}"

    ''' <summary>
    ''' Paths queried by GetThumnailImage for the embedded preview blob; there is no entry for PNG.
    ''' </summary>
    Public Const Q_IFD1_JPG As String = "/app1/{ushort=1}/"
    Public Const Q_IFD1_TIFF As String = "/ifd/{ushort=330}/"

    Public Const Q_XMP_JPG As String = "/xmp/#"
    Public Const Q_XMP_TIFF As String = "/ifd/xmp/#"
    Public Const Q_tEXt_PNG As String = "/tEXt/#"

    ''' <summary>
    ''' Type names compared case-insensitively against MD_row.Type in GetStringValue; the Type text
    ''' comes from the definition table's TagType column.
    ''' </summary>
    Public Shared T_Byte As String = "Byte"
    Public Shared T_Comment As String = "Comment"
    Public Shared T_Date As String = "Date"
    Public Shared T_GPSRational As String = "GPSRational"
    Public Shared T_Long As String = "Long"
    Public Shared T_Rational As String = "Rational"
    Public Shared T_Short As String = "Short"
    Public Shared T_SRational As String = "SRational"
    Public Shared T_String As String = "String"
    Public Shared T_Time As String = "Time"
    Public Shared T_Undefined As String = "Undefined"


    Public Const EXIF_MakeName = "Image.Make"
    Public Const EXIF_ModelName = "Image.Model"
    Public Const EXIF_DateTime = "Image.DateTime"
    Public Const EXIF_FnumberName = "Photo.FNumber"
    Public Const EXIF_ExposureTimeName = "Photo.ExposureTime"

    Public Const EXIF_GPSLatitudeRef = "GPSInfo.GPSLatitudeRef"
    Public Const EXIF_GPSLatitude = "GPSInfo.GPSLatitude"

    Public Const EXIF_GPSLongitudeRef = "GPSInfo.GPSLongitudeRef"
    Public Const EXIF_GPSLongitude = "GPSInfo.GPSLongitude"

    Public Const EXIF_GPSAltitudeRef = "GPSInfo.GPSAltitudeRef"
    Public Const EXIF_GPSAltitude = "GPSInfo.GPSAltitude"

    Private Const ThumbnailWidth As Integer = 160
    Private Const ThumbnailHeight As Integer = 120

    ''' <summary>
    ''' Eight-byte headers that prefix a Comment-typed value: GetCommentArray writes one of them and
    ''' getCommentString compares the first eight bytes against them.
    ''' </summary>
    Private Shared Ascii_kod() As Byte = {&H41, &H53, &H43, &H49, &H49, 0, 0, 0}
    Private Shared Unicode_kod() As Byte = {&H55, &H4E, &H49, &H43, &H4F, &H44, &H45, 0}

    ''' <summary>
    ''' Kept open from OpenStream until every ReadAll* method has finished, then closed by
    ''' ReadAllMetadata.
    ''' </summary>
    Private myStream As FileStream = Nothing
    Private bmMetadata As System.Windows.Media.Imaging.BitmapMetadata = Nothing
    ''' <summary>
    ''' Scratch record shared by the ReadAll* methods; it is reset with Nothing before each tag.
    ''' Boxing it into MData copies the structure, so reuse does not alter stored entries.
    ''' </summary>
    Private md_rec As MD_row = Nothing
    Private myFilename As String = ""


    Public ReadOnly Property Metadata() As Hashtable
        Get
            Return Me.MData
        End Get
    End Property

    Public ReadOnly Property ImageWidth() As Decimal
        Get
            Return CType(CType(MData.Item("Image.ImageWidth"), MD_row).Value, Decimal)
        End Get
    End Property

    Public ReadOnly Property ImageHeight() As Decimal
        Get
            Return CType(CType(MData.Item("Image.ImageHeight"), MD_row).Value, Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Default property: returns the boxed MD_row for the tag name, or Nothing when that tag was
    ''' not read.
    ''' </summary>
    Default Public ReadOnly Property GetValue(ByVal TagName As String) As Object
        Get
            Return Me.MData.Item(TagName)
        End Get
    End Property

    Public ReadOnly Property EXIFMake() As String
        Get
            Return CType(MData.Item(EXIF_MakeName), MD_row).Value.ToString
        End Get

    End Property

    Public ReadOnly Property EXIFModel() As String
        Get
            Return CType(MData.Item(EXIF_ModelName), MD_row).Value.ToString
        End Get

    End Property

    Public ReadOnly Property EXIFDateTime() As Date
        Get
            Return CType(CType(MData.Item(EXIF_DateTime), MD_row).Value, Date)
        End Get
    End Property

    ''' <summary>
    ''' Returns the unsigned decimal-degree magnitude from GPSinfo; the hemisphere is only in
    ''' EXIF_GPS_LatitudeRef. Returns 0 when the latitude or longitude tag is absent.
    ''' </summary>
    Public ReadOnly Property EXIF_GPS_Latitude() As Double
        Get
            If ContainsGPS(MData) Then
                Return GPSinfo(MData).GPSLatitude
            End If

            Return 0
        End Get
    End Property

    Public ReadOnly Property EXIF_GPS_Longitude() As Double
        Get
            If ContainsGPS(MData) Then
                Return GPSinfo(MData).GPSLongitude
            End If

            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing rather than an empty string when ContainsGPS finds no coordinates.
    ''' </summary>
    Public ReadOnly Property EXIF_GPS_LatitudeRef() As String
        Get
            If ContainsGPS(MData) Then
                Return GPSinfo(MData).GPSLatitudeRef
            End If

            Return Nothing
        End Get
    End Property

    Public ReadOnly Property EXIF_GPS_LongitudeRef() As String
        Get
            If ContainsGPS(MData) Then
                Return GPSinfo(MData).GPSLongitudeRef
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Filled by GPSinfo: latitude and longitude are decimal degrees from GetGPSDouble, altitude
    ''' comes from GetRationalDouble, and the Ref fields hold the raw tag values as strings.
    ''' </summary>
    Structure GPS
        Dim GPSLatitudeRef As String
        Dim GPSLongitudeRef As String
        Dim GPSLatitude As Double
        Dim GPSLongitude As Double
        Dim GPSAltitude As Double
        Dim GPSAltitudeRef As String
    End Structure

    ''' <summary>
    ''' Unpacked form of an EXIF rational. GetRational reads Numerator from the low four bytes and
    ''' Denominator from the next four.
    ''' </summary>
    Structure Rational
        Dim Numerator As Integer
        Dim Denominator As Integer

        Public Function ToString(Optional ByVal Delimiter As String = "/") As String
            Return String.Format(MaskRational, Numerator, Denominator)
        End Function

    End Structure

    ''' <summary>
    ''' Class and name halves of a dotted key such as "EXIF.Photo.FNumber", produced by
    ''' GetClassAndTagName and used as the filter in GetDataByName.
    ''' </summary>
    Structure FullTag
        Dim TagClass As String
        Dim TagName As String
    End Structure

    ''' <summary>
    ''' One metadata entry. Value holds what was read from the file, and ValueNew holds an edited
    ''' replacement; GetStringValue shows ValueNew whenever it is not Nothing. Xpath records the
    ''' exact query that produced Value.
    ''' </summary>
    Structure MD_row
        Dim ID As Integer
        Dim TagClass As String
        Dim Tag As String
        Dim Name As String
        Dim IFD As String
        Dim Type As String
        Dim TypeFormat As String
        Dim Description As String
        Dim Value As Object
        Dim ValueNew As Object
        Dim AdvancedFeatures As String
        Dim Xpath As String

        ''' <summary>
        ''' Copies only the name, tag, type, feature and old/new value fields from a PopisZmen. ID
        ''' stays 0, and TagClass, IFD, TypeFormat, Description and Xpath stay Nothing. An exception
        ''' while copying returns whatever was filled so far.
        ''' </summary>
        Shared Function GetFromPopisZmen(ByVal PZ As PopisZmen) As MD_row
            Dim md_row As New MD_row

            Try

                With md_row
                    .AdvancedFeatures = PZ.AdvancedFeature
                    .Name = PZ.Nazev
                    .Tag = PZ.Tag
                    .Type = PZ.Type
                    .Value = PZ.StaraHodnota
                    .ValueNew = PZ.NovaHodnota
                End With
            Catch ex As Exception
            End Try

            Return md_row
        End Function

    End Structure


    ''' <summary>
    ''' Loads the tag definition table itself through MDxml.LoadData; every later Select and
    ''' GetDataBy* call runs against MDxml_dt.
    ''' </summary>
    Sub New(ByVal JmenoSouboru As String)
        myFilename = JmenoSouboru

        MDxml = New MDXMLclass
        MDxml.LoadData()
        MDxml_dt = MDxml.GetMetadataDatatable
    End Sub


    ''' <summary>
    ''' Reuses a table the caller has already loaded, so no LoadData runs here. MDxml is still
    ''' created, but lookups use the passed table.
    ''' </summary>
    Sub New(ByVal JmenoSouboru As String, ByRef MDXML_metadata_datatable As MDXMLclass.metadataDataTable)
        myFilename = JmenoSouboru
        MDxml = New MDXMLclass
        MDxml_dt = MDXML_metadata_datatable
    End Sub

    ''' <summary>
    ''' Call this before reading MData or any property built on it. If the file cannot be opened or
    ''' decoded, the method returns before MData.Clear, so entries from an earlier read remain.
    ''' </summary>
    Sub ReadAllMetadata()
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        OpenStream(myFilename)
        If bmMetadata Is Nothing Then
            If myStream IsNot Nothing Then myStream.Close()
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Order matters: EXIF is read before IFD0 and GPS, then IPTC, XMP and tEXt. A later reader
        ' whose TagName duplicates an earlier one is skipped by the caught Add exception.
        MData.Clear()
        ReadAllEXIFbased(Metadata_Class.EXIF)
        ReadAllEXIFbased(Metadata_Class.IFD0)
        ReadAllEXIFbased(Metadata_Class.GPSinfo)
        ReadAllIPTC()
        ReadAllXMP()
        ReadAlltEXt()

        myStream.Close()


        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens read-only while still letting other readers share the file. Any failure, including an
    ''' unsupported extension in GetMetadata, leaves bmMetadata as Nothing; ReadAllMetadata treats
    ''' that as "no metadata".
    ''' </summary>
    Private Sub OpenStream(ByVal Filename As String)

        Try
            myStream = New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.Read)
            bmMetadata = GetMetadata(myStream)

        Catch ex As Exception
            bmMetadata = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Queries every IPTC row of the definition table and stores each tag the file actually
    ''' contains. A failed or missing query simply moves on to the next row.
    ''' </summary>
    Private Sub ReadAllIPTC()
        Dim Q_IPTC As String = ""
        Dim RetVal As Object = Nothing

        Dim Vyraz As String = "TagClass='IPTC'"
        Dim hledane_zaznamy() As DataRow = MDxml_dt.Select(Vyraz)

        For n As Integer = 0 To hledane_zaznamy.Length - 1

            MDxml_dr = CType(hledane_zaznamy(n), MDXMLclass.metadataRow)
            ' Lets the Windows Forms message loop run between tags, so the UI stays responsive
            ' while many queries are made.
            My.Application.DoEvents()


            ' The prefix is reassigned on every pass before the name is appended; without this the
            ' tag names would accumulate from row to row. PNG files are queried under the tEXt
            ' path.
            Select Case bmMetadata.Format.ToLower.Trim
                Case "jpg", "jpeg"
                    Q_IPTC = Q_IPTC_JPG

                Case "tif", "tiff"
                    Q_IPTC = Q_IPTC_TIFF

                Case "png"
                    Q_IPTC = Q_tEXt_PNG

            End Select

            Q_IPTC &= MDxml_dr.TagName

            Try

                RetVal = bmMetadata.GetQuery(Q_IPTC)
                ' Tags absent from the file return Nothing and produce no MData entry.
                If RetVal Is Nothing Then Continue For
                md_rec = Nothing

                md_rec.TagClass = MDxml_dr.TagClass
                md_rec.Tag = MDxml_dr.Tag
                md_rec.Name = MDxml_dr.TagName
                md_rec.IFD = MDxml_dr.TagIFD
                md_rec.Type = MDxml_dr.TagType
                md_rec.TypeFormat = MDxml_dr.TagTypeFormat
                md_rec.Xpath = Q_IPTC

                ' Date-typed tags are parsed with the row's TagTypeFormat. Every other type is
                ' stored exactly as GetQuery returned it.
                If md_rec.Type.Equals(T_Date) Then
                    md_rec.Value = getDateValue(RetVal, md_rec.TypeFormat)
                Else
                    md_rec.Value = RetVal
                End If

                md_rec.ValueNew = Nothing
                md_rec.Description = MDxml_dr.TagDescription
                MData.Add(MDxml_dr.TagName, md_rec)


            Catch ex As Exception

            End Try
        Next


    End Sub

    ''' <summary>
    ''' Reads EXIF rows whose TagIFD matches the requested sub-block ("Exif", "IFD0" or "GPSInfo").
    ''' JPEG files use the /app1 paths, and every other format uses the TIFF /ifd paths.
    ''' </summary>
    Private Sub ReadAllEXIFbased(ByVal SubType As Metadata_Class)
        Dim Q_EXIF As String = ""
        Dim RetVal As Object = Nothing
        Dim BlobTemp As System.Windows.Media.Imaging.BitmapMetadataBlob = Nothing



        Dim Vyraz As String = "TagClass='EXIF' AND TagIFD='{0}'"
        Select Case SubType
            Case Metadata_Class.EXIF
                Vyraz = String.Format(Vyraz, "Exif")
            Case Metadata_Class.GPSinfo
                Vyraz = String.Format(Vyraz, "GPSInfo")
            Case Metadata_Class.IFD0
                Vyraz = String.Format(Vyraz, "IFD0")
        End Select


        Dim hledane_zaznamy() As DataRow = MDxml_dt.Select(Vyraz)

        For n As Integer = 0 To hledane_zaznamy.Length - 1

            MDxml_dr = CType(hledane_zaznamy(n), MDXMLclass.metadataRow)
            My.Application.DoEvents()

            Try

                Select Case SubType
                    Case Metadata_Class.EXIF
                        If bmMetadata.Format.ToLower.Trim = "jpg" Or bmMetadata.Format.ToLower.Trim = "jpeg" Then
                            ' Unlike IPTC and XMP, the "#" here is replaced by the numeric Tag,
                            ' not by the tag name.
                            Q_EXIF = Q_EXIF_Photo_JPG.Replace("#", MDxml_dr.Tag)
                        Else
                            Q_EXIF = Q_EXIF_Photo_TIFF.Replace("#", MDxml_dr.Tag)
                        End If

                    Case Metadata_Class.GPSinfo
                        If bmMetadata.Format.ToLower.Trim = "jpg" Or bmMetadata.Format.ToLower.Trim = "jpeg" Then
                            Q_EXIF = Q_EXIF_GPS_JPG.Replace("#", MDxml_dr.Tag)
                        Else
                            Q_EXIF = Q_EXIF_GPS_TIFF.Replace("#", MDxml_dr.Tag)
                        End If

                    Case Metadata_Class.IFD0
                        If bmMetadata.Format.ToLower.Trim = "jpg" Or bmMetadata.Format.ToLower.Trim = "jpeg" Then
                            Q_EXIF = Q_EXIF_IFD0_JPG.Replace("#", MDxml_dr.Tag)
                        Else
                            Q_EXIF = Q_EXIF_Image_TIFF.Replace("#", MDxml_dr.Tag)
                        End If

                End Select

                RetVal = bmMetadata.GetQuery(Q_EXIF)
                If RetVal Is Nothing Then Continue For

                md_rec = Nothing
                ' Only this reader copies the table ID into the record; the other readers leave ID
                ' at 0.
                md_rec.ID = MDxml_dr.ID
                md_rec.TagClass = MDxml_dr.TagClass
                md_rec.Tag = MDxml_dr.Tag
                md_rec.Name = MDxml_dr.TagName
                md_rec.IFD = MDxml_dr.TagIFD
                md_rec.Type = MDxml_dr.TagType
                md_rec.TypeFormat = MDxml_dr.TagTypeFormat
                md_rec.Xpath = Q_EXIF

                If md_rec.Type.Equals(T_Date) Then
                    md_rec.Value = getDateValue(RetVal, md_rec.TypeFormat)

                ElseIf TypeOf (RetVal) Is System.Windows.Media.Imaging.BitmapMetadataBlob Then
                    BlobTemp = CType(RetVal, System.Windows.Media.Imaging.BitmapMetadataBlob)

                    ' makernote
                    If md_rec.Name <> "Photo.MakerNote" Then
                        ' With this setting on, the blob is typed Byte so that GetStringValue
                        ' renders it through getByteString.
                        If My.Settings.EditUnspecifiedAsByte = True Then md_rec.Type = T_Byte
                        md_rec.Value = BlobTemp.GetBlobValue
                    End If

                Else
                    md_rec.Value = RetVal
                End If

                md_rec.ValueNew = Nothing
                md_rec.Description = MDxml_dr.TagDescription
                MData.Add(MDxml_dr.TagName, md_rec)


            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Reads XMP rows by tag name. Only JPEG and TIFF set a prefix here.
    ''' </summary>
    Private Sub ReadAllXMP()
        Dim Q_XMP As String = ""
        Dim Temp_Q_XMP1 As String = ""
        Dim Temp_Q_XMP2 As String = ""
        Dim RetVal As Object = Nothing

        Dim Vyraz As String = "TagClass='XMP'"
        Dim hledane_zaznamy() As DataRow = MDxml_dt.Select(Vyraz)

        For n As Integer = 0 To hledane_zaznamy.Length - 1

            MDxml_dr = CType(hledane_zaznamy(n), MDXMLclass.metadataRow)
            My.Application.DoEvents()

            Select Case bmMetadata.Format.ToLower.Trim
                Case "jpg", "jpeg"
                    Q_XMP = Q_XMP_JPG

                Case "tif", "tiff"
                    Q_XMP = Q_XMP_TIFF

            End Select
            Q_XMP = Q_XMP.Replace("#", MDxml_dr.TagName)

            Try

                RetVal = bmMetadata.GetQuery(Q_XMP)

                ' A nested BitmapMetadata means the property is a container rather than a scalar.
                ' The first element "/{ulong=0}" is tried first, and if that query throws, the
                ' "x-default" language entry is tried. Xpath then records whichever refined path
                ' was used.
                If TypeOf (RetVal) Is System.Windows.Media.Imaging.BitmapMetadata Then
                    Try
                        Temp_Q_XMP1 = Q_XMP & "/{ulong=0}"

                        RetVal = bmMetadata.GetQuery(Temp_Q_XMP1)

                        Q_XMP = Temp_Q_XMP1
                    Catch ex As Exception

                        Temp_Q_XMP2 = Q_XMP & "/x-default"

                        RetVal = bmMetadata.GetQuery(Temp_Q_XMP2)

                        Q_XMP = Temp_Q_XMP2
                    End Try
                End If

                If RetVal Is Nothing Then Continue For

                md_rec = Nothing
                md_rec.TagClass = MDxml_dr.TagClass
                md_rec.Tag = MDxml_dr.Tag
                md_rec.Name = MDxml_dr.TagName
                md_rec.IFD = MDxml_dr.TagIFD
                md_rec.Type = MDxml_dr.TagType
                md_rec.TypeFormat = MDxml_dr.TagTypeFormat
                md_rec.Xpath = Q_XMP

                If md_rec.Type.Equals(T_Date) Then
                    md_rec.Value = getDateValue(RetVal, md_rec.TypeFormat)
                Else
                    md_rec.Value = RetVal
                End If

                md_rec.ValueNew = Nothing
                md_rec.Description = MDxml_dr.TagDescription
                MData.Add(MDxml_dr.TagName, md_rec)


            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Reads tEXt rows, but only for PNG files.
    ''' </summary>
    Private Sub ReadAlltEXt()
        Dim Q_tEXt As String = ""
        Dim Temp_Q_tEXt1 As String = ""
        Dim Temp_Q_tEXt2 As String = ""
        Dim RetVal As Object = Nothing

        Dim Vyraz As String = "TagClass='tEXt'"
        Dim hledane_zaznamy() As DataRow = MDxml_dt.Select(Vyraz)

        For n As Integer = 0 To hledane_zaznamy.Length - 1

            MDxml_dr = CType(hledane_zaznamy(n), MDXMLclass.metadataRow)
            My.Application.DoEvents()

            ' For any other format this leaves the whole method on the first row, so no tEXt
            ' entries are produced.
            If Not bmMetadata.Format.ToLower.Trim = "png" Then Exit Sub

            Q_tEXt = Q_tEXt_PNG
            Q_tEXt = Q_tEXt.Replace("#", MDxml_dr.TagName)

            Try

                RetVal = bmMetadata.GetQuery(Q_tEXt)

                ' Container results are refined the same way as in ReadAllXMP: first element, then
                ' the x-default entry.
                If TypeOf (RetVal) Is System.Windows.Media.Imaging.BitmapMetadata Then
                    Try
                        Temp_Q_tEXt1 = Q_tEXt & "/{ulong=0}"

                        RetVal = bmMetadata.GetQuery(Temp_Q_tEXt1)

                        Q_tEXt = Temp_Q_tEXt1
                    Catch ex As Exception

                        Temp_Q_tEXt2 = Q_tEXt & "/x-default"

                        RetVal = bmMetadata.GetQuery(Temp_Q_tEXt2)

                        Q_tEXt = Temp_Q_tEXt2
                    End Try
                End If

                If RetVal Is Nothing Then Continue For

                md_rec = Nothing
                md_rec.TagClass = MDxml_dr.TagClass
                md_rec.Tag = MDxml_dr.Tag
                md_rec.Name = MDxml_dr.TagName
                md_rec.IFD = MDxml_dr.TagIFD
                md_rec.Type = MDxml_dr.TagType
                md_rec.TypeFormat = MDxml_dr.TagTypeFormat
                md_rec.Xpath = Q_tEXt

                If md_rec.Type.Equals(T_Date) Then
                    md_rec.Value = getDateValue(RetVal, md_rec.TypeFormat)
                Else
                    md_rec.Value = RetVal
                End If

                md_rec.ValueNew = Nothing
                md_rec.Description = MDxml_dr.TagDescription
                MData.Add(MDxml_dr.TagName, md_rec)


            Catch ex As Exception

            End Try
        Next

    End Sub


    ''' <summary>
    ''' Picks a decoder by file extension and returns the metadata of frame 0. For any other
    ''' extension BM stays Nothing, so the Frames call throws and the caller's Catch handles it.
    ''' </summary>
    Private Shared Function GetMetadata(ByVal FS As FileStream) As System.Windows.Media.Imaging.BitmapMetadata
        Dim BM As Object = Nothing

        Select Case IO.Path.GetExtension(FS.Name).ToLower.Trim
            Case ".jpg", ".jpeg"
                BM = New System.Windows.Media.Imaging.JpegBitmapDecoder(FS, System.Windows.Media.Imaging.BitmapCreateOptions.PreservePixelFormat, System.Windows.Media.Imaging.BitmapCacheOption.Default)

            Case ".tiff", ".tif"
                BM = New System.Windows.Media.Imaging.TiffBitmapDecoder(FS, System.Windows.Media.Imaging.BitmapCreateOptions.PreservePixelFormat, System.Windows.Media.Imaging.BitmapCacheOption.Default)

            Case ".png"
                BM = New System.Windows.Media.Imaging.PngBitmapDecoder(FS, System.Windows.Media.Imaging.BitmapCreateOptions.PreservePixelFormat, System.Windows.Media.Imaging.BitmapCacheOption.Default)

        End Select

        Return BM.Frames(0).Metadata

    End Function

#Region "get values"

    ''' <summary>
    ''' Builds a byte array of length delka from a backslash-separated header. Numeric pieces become
    ''' one byte each, and other pieces contribute one byte per character. If the pieces overflow
    ''' delka, the IndexOutOfRange exception is swallowed and the partly filled array is returned.
    ''' </summary>
    Private Function GetByteArray(ByVal header As String, ByVal delka As Integer) As Byte()
        Dim vys() As Byte = Nothing
        Dim poradi As Integer = 0

        Try
            ReDim vys(delka - 1)

            For Each s As String In header.Split("\")

                If IsNumeric(s) Then
                    vys(poradi) = CByte(s)
                    poradi += 1
                Else
                    Dim char_pole() As Char = s
                    For Each znak As Char In char_pole
                        vys(poradi) = Asc(znak)
                        poradi += 1
                    Next
                End If
            Next

        Catch ex As Exception

        End Try

        Return vys
    End Function

    ''' <summary>
    ''' Returns True when bdata begins with every byte of bvyrobce. A bdata shorter than bvyrobce
    ''' throws inside the loop and yields False.
    ''' </summary>
    Private Function PorovnejHlavicku(ByVal bvyrobce() As Byte, ByRef bdata() As Byte) As Boolean
        Dim Vysledek As Boolean = True

        Try

            For i As Integer = 0 To bvyrobce.Length - 1
                If Not bvyrobce(i) = bdata(i) Then Return False
            Next

        Catch ex As Exception

            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Renders an entry for display, showing ValueNew if it is set and the original Value
    ''' otherwise. The Type is matched without regard to case or surrounding spaces. An unknown
    ''' type, or a conversion exception, returns Nothing.
    ''' </summary>
    Public Shared Function GetStringValue(ByVal mdr As MD_row) As String
        Dim vys As String = Nothing
        Dim TempHodnota As Object = Nothing

        Try

            If mdr.ValueNew Is Nothing Then
                TempHodnota = mdr.Value
            Else
                TempHodnota = mdr.ValueNew
            End If

            Select Case mdr.Type.Trim.ToLower
                Case T_Byte.ToLower
                    vys = getByteString(TempHodnota)
                Case T_Comment.ToLower
                    vys = getCommentString(TempHodnota)
                Case T_Date.ToLower
                    vys = CType(TempHodnota, Date).ToString(MaskDate)
                ' A GPSRational value is expected to be an array of three packed UInt64 rationals,
                ' as produced by GetGPSObject.
                Case T_GPSRational.ToLower
                    vys = GetGPSRationalString(TempHodnota)
                Case T_Rational.ToLower, T_SRational.ToLower
                    vys = GetRationalString(TempHodnota)

                Case T_String.ToLower
                    vys = TempHodnota.ToString

                Case T_Short.ToLower, T_Long.ToLower
                    vys = TempHodnota.ToString

                Case T_Time.ToLower
                    vys = CType(TempHodnota, Date).ToString
                Case T_Undefined.ToLower
                    vys = getByteString(TempHodnota)

            End Select

        Catch ex As Exception

        End Try

        Return vys
    End Function
    ' pouze pro komponentu tageditoru
    Public Shared Function GetStringValue(ByVal Value As Object, ByVal TagType As String) As String
        Dim vys As String = Nothing
        Dim mdr As New MD_row

        Try
            mdr.Value = Value
            mdr.Type = TagType

            vys = Metadata_lite.GetStringValue(mdr)
        Catch ex As Exception

        End Try

        Return vys
    End Function

    Private Shared Function GetValueFromBlob(ByVal blob As System.Windows.Media.Imaging.BitmapMetadataBlob) As String
        Return getByteString(blob.GetBlobValue)
    End Function

    ''' <summary>
    ''' Prefixes each byte with "0x" and separates them with spaces, trimming the final space. A
    ''' value that is not a Byte array gives an empty string.
    ''' </summary>
    Public Shared Function getByteString(ByVal Val As Object) As String
        Dim vys As String = ""
        Try
            For Each bb As Byte In CType(Val, Byte())
                vys &= "0x" & bb.ToString & " "

            Next

            vys = vys.Trim
        Catch ex As Exception

        End Try


        Return vys
    End Function

    ''' <summary>
    ''' Parses with the exact format from the definition table, for example MaskDate-style text. If
    ''' parsing fails, a default DateTime is returned instead of an error, so such tags are still
    ''' stored.
    ''' </summary>
    Private Shared Function getDateValue(ByVal Val As Object, ByVal DateFormat As String) As DateTime
        Dim vys As New DateTime
        Dim cultureInfo As CultureInfo = CultureInfo.CurrentCulture

        Try
            vys = DateTime.ParseExact(Val, DateFormat, cultureInfo)
        Catch ex As Exception

        End Try

        Return vys
    End Function

    ''' <summary>
    ''' String input is returned unchanged. Byte input is read as an eight-byte header followed by
    ''' text: the header is matched against Ascii_kod and Unicode_kod to choose the encoding, and
    ''' anything unrecognised falls back to ASCII. Any exception, such as input shorter than the
    ''' header, yields "".
    ''' </summary>
    Private Shared Function getCommentString(ByVal Val As Object) As String
        Dim vys As String = ""
        Dim [Cbyte]() As Byte = Nothing
        Dim ENC As System.Text.Encoding = System.Text.Encoding.ASCII
        Dim barray(7) As Byte

        Try

            If TypeOf (Val) Is String Then
                Return Val.ToString
            End If

            [Cbyte] = CType(Val, Byte())

            Array.Copy([Cbyte], barray, 8)

            Dim charray(7) As Char
            ENC.GetChars([Cbyte], 0, 8, charray, 0)
            Dim hlavicka As String = New String(charray)
            Dim kod_unicode As String = New String(ENC.GetChars(Unicode_kod))

            Dim c_bytes([Cbyte].Length - 2 - 8) As Byte
            Array.Copy([Cbyte], 8, c_bytes, 0, c_bytes.Length)

            Select Case hlavicka
                Case New String(ENC.GetChars(Ascii_kod))
                    ENC = System.Text.Encoding.ASCII
                Case New String(ENC.GetChars(Unicode_kod))
                    ENC = System.Text.Encoding.Unicode
                Case Else
                    ENC = System.Text.Encoding.ASCII
            End Select

            Dim chrquest(ENC.GetCharCount(c_bytes)) As Char
            ENC.GetChars([Cbyte], 8, [Cbyte].Length - 8, chrquest, 0)
            vys = New String(chrquest)

        Catch ex As Exception
            vys = ""
        End Try

        Return vys
    End Function
#End Region


    ''' <summary>
    ''' Builds a Comment tag value from one of the two headers plus the encoded text, choosing the
    ''' encoding from the UserCommentEncoding setting, compared in upper case. For any other
    ''' setting, header stays Nothing, AddRange throws, and Nothing is returned.
    ''' </summary>
    Public Shared Function GetCommentArray(ByVal Value As String) As Byte()
        Dim temparray As New ArrayList
        Dim header() As Byte = Nothing
        Dim charray() As Byte = Nothing
        Dim vys() As Byte = Nothing
        Dim ENC As System.Text.Encoding = System.Text.Encoding.ASCII

        Try
            Select Case My.Settings.UserCommentEncoding.ToUpper.Trim
                Case "ASCII"
                    header = Ascii_kod
                    ENC = System.Text.Encoding.ASCII
                Case "UNICODE"
                    header = Unicode_kod
                    ENC = System.Text.Encoding.Unicode
            End Select
            temparray.AddRange(header)

            charray = ENC.GetBytes(Value)
            temparray.AddRange(charray)

            ' Copies the ArrayList back into a typed array because the header and the text bytes
            ' were collected as objects.
            ReDim vys(temparray.Count - 1)

            For n As Integer = 0 To temparray.Count - 1
                vys(n) = CByte(temparray(n))
            Next

        Catch ex As Exception

        End Try

        Return vys
    End Function

#Region "get rational"
    ''' <summary>
    ''' Formats a three-part GPS value, with degrees and minutes rounded to whole numbers and
    ''' seconds to two decimals. For example, 50/1, 5/1 and 3012/100 give 50° 5" 30.12'. Zero
    ''' elements print as 0, and any array whose length is not 3 gives "".
    ''' </summary>
    Private Shared Function GetGPSRationalString(ByVal Val As Object) As String
        Dim RetVal As String = ""
        Dim Rarray() As UInt64 = New UInt64() {Nothing, Nothing, Nothing}
        Dim GPS_values(2) As Double

        Try
            Rarray = CType(Val, UInt64())

            If Not Rarray.Length = 3 Then Return RetVal


            For n As Integer = 0 To 2
                If Rarray(n) = 0 Then
                    GPS_values(n) = 0
                Else
                    GPS_values(n) = GetRationalDouble(Rarray(n))
                End If

            Next

            RetVal = String.Format(MaskRationalGPS, Math.Round(GPS_values(0), 0), Math.Round(GPS_values(1), 0), Math.Round(GPS_values(2), 2))

        Catch ex As Exception

        End Try

        Return RetVal

    End Function

    ''' <summary>
    ''' Unpacks an eight-byte rational and prints it through MaskRational; for example numerator 1
    ''' and denominator 250 give "1/250". Failures return "".
    ''' </summary>
    Private Shared Function GetRationalString(ByVal Val As Object) As String
        Dim b() As Byte = Nothing
        Dim RetVal As String = ""

        Try

            ' rational string
            b = BitConverter.GetBytes(Val)
            RetVal = GetRational(b).ToString("/")

        Catch ex As Exception
            Return ""
        End Try

        Return RetVal

    End Function

    ''' <summary>
    ''' Splits eight bytes into two Int32 halves, bytes 0-3 as the numerator and bytes 4-7 as the
    ''' denominator, in BitConverter's machine byte order.
    ''' </summary>
    Private Shared Function GetRational(ByVal B() As Byte) As Rational
        Dim RetVal As New Rational

        Dim b_num(3) As Byte
        Dim b_den(3) As Byte

        Array.Copy(B, 0, b_num, 0, 4)
        Array.Copy(B, 4, b_den, 0, 4)

        RetVal.Denominator = GetInt32(b_den)
        RetVal.Numerator = GetInt32(b_num)

        Return RetVal
    End Function

    ''' <summary>
    ''' Converts a packed rational to numerator divided by denominator; for example 28/10 gives 2.8.
    ''' Exceptions leave the result at 0.
    ''' </summary>
    Private Shared Function GetRationalDouble(ByVal Val As Object) As Double
        Dim DoubleValue As Double = 0
        Dim bDvojka() As Byte = Nothing
        Dim Rational As Rational = Nothing


        Try
            ' rational string
            bDvojka = BitConverter.GetBytes(Val)
            Rational = GetRational(bDvojka)
            DoubleValue = Rational.Numerator / Rational.Denominator

        Catch ex As Exception

        End Try

        Return DoubleValue
    End Function

    ''' <summary>
    ''' Converts a degree/minute/second triple to decimal degrees as D + M/60 + S/3600. For example
    ''' 50/1, 5/1 and 3012/100 give 50 + 0.08333 + 0.00837 = 50.0917. Arrays with more than three
    ''' elements use only the first three, and shorter ones return 0.
    ''' </summary>
    Private Shared Function GetGPSDouble(ByVal Val As Object) As Double
        Dim DoubleValue As Double = 0
        Dim GPS_values(2) As Double
        Dim Rarray() As UInt64 = New UInt64() {Nothing, Nothing, Nothing}

        Try


            Rarray = CType(Val, UInt64())

            If Rarray.Length < 3 Then Return DoubleValue

            ' vypocet double
            For n As Integer = 0 To 2
                If Rarray(n) = 0 Then
                    GPS_values(n) = 0
                Else
                    GPS_values(n) = GetRationalDouble(Rarray(n))
                End If

            Next

            DoubleValue = GPS_values(0) + (GPS_values(1) / 60) + (GPS_values(2) / 3600)

        Catch ex As Exception

        End Try


        Return DoubleValue

    End Function


    ''' <summary>
    ''' Approximates a double with a fixed denominator of 1000, truncating toward negative infinity;
    ''' for example 2.5 becomes "2500/1000" and then a packed UInt64.
    ''' </summary>
    Public Shared Function GetRationalFromDouble(ByVal Value As Double) As Object
        Dim RetVal As Object = Nothing
        Dim s_Value As String = ""

        Try
            s_Value = Math.Floor(Value * 1000) & "/" & 1000
            RetVal = GetRationalFromString(s_Value)

        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Parses "numerator/denominator" and packs the numerator into the low four bytes and the
    ''' denominator into the high four. On a little-endian machine, 50/1 becomes 1×2^32 + 50 =
    ''' 4294967346. Malformed text returns Nothing.
    ''' </summary>
    Public Shared Function GetRationalFromString(ByVal Value As String) As Object
        Dim RetVal As Object = Nothing
        Dim rt As Rational
        Dim b_Num(3) As Byte
        Dim b_Den(3) As Byte
        Dim RT_Value(7) As Byte

        Try
            rt.Numerator = CInt(Value.Split("/")(0))
            rt.Denominator = CInt(Value.Split("/")(1))


            b_Num = BitConverter.GetBytes(rt.Numerator)
            b_Den = BitConverter.GetBytes(rt.Denominator)

            Array.Copy(b_Num, 0, RT_Value, 0, 4)
            Array.Copy(b_Den, 0, RT_Value, 4, 4)
            RetVal = BitConverter.ToUInt64(RT_Value, 0)

        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Converts decimal degrees to the three-part GPS form through the string overload. For example
    ''' 50.0917 gives 50 degrees, floor(0.0917×60) = 5 minutes, and round((0.0917 − 5/60)×3600, 2) =
    ''' 30.12 seconds, producing the text 50° 5" 30.12'.
    ''' </summary>
    Public Shared Function GetGPSObject(ByVal Value As Double) As Object
        Dim RetVal As Object = Nothing
        Dim s_Value As String = ""
        Dim Integer_part As Double = 0
        Dim Min_part As Double = 0
        Dim Sec_part As Double = 0

        Try

            Integer_part = Math.Floor(Value)
            s_Value = Integer_part & "° "

            Min_part = Math.Floor((Value - Integer_part) * 60)
            s_Value &= Min_part & """ "

            Sec_part = Math.Round((Value - Integer_part - (Min_part / 60)) * 3600, 2)
            s_Value &= Sec_part & "'"

            RetVal = GetGPSObject(s_Value)
        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Takes the first three numeric pieces between the degree, double-quote and single-quote
    ''' marks. Degrees and minutes are packed with denominator 1, and seconds are packed as
    ''' hundredths over 100, so 30.12 becomes 3012/100. Degrees and minutes are rounded to integers
    ''' by CInt.
    ''' </summary>
    Public Shared Function GetGPSObject(ByVal Value As String) As Object
        Dim RetVal As Object = Nothing
        Dim retGPS() As UInt64 = Nothing
        Dim DoublePart() As String = Nothing
        Dim vys_pocet As Integer = 0
        Dim DoubleValue(2) As Double
        Dim bInt(3) As Byte
        Dim bDen(3) As Byte
        Dim bRatio(7) As Byte

        Try
            DoublePart = Value.Split(New Char() {"°"c, """"c, "'"c})

            ' prevod na double
            For Each s As String In DoublePart
                If IsNumeric(s) Then
                    DoubleValue(vys_pocet) = CType(s, Double)
                    vys_pocet += 1
                End If

            Next

            ' prevod na uint64
            ' stupne
            bInt = BitConverter.GetBytes(CInt(DoubleValue(0)))
            bDen = BitConverter.GetBytes(1)

            Array.Copy(bInt, 0, bRatio, 0, 4)
            Array.Copy(bDen, 0, bRatio, 4, 4)

            ReDim retGPS(2)
            retGPS(0) = (BitConverter.ToUInt64(bRatio, 0))

            ' minuty
            bInt = BitConverter.GetBytes(CInt(DoubleValue(1)))
            bDen = BitConverter.GetBytes(1)

            Array.Copy(bInt, 0, bRatio, 0, 4)
            Array.Copy(bDen, 0, bRatio, 4, 4)

            retGPS(1) = (BitConverter.ToUInt64(bRatio, 0))

            ' sekundy
            bInt = BitConverter.GetBytes(CInt(100 * DoubleValue(2)))
            bDen = BitConverter.GetBytes(100)

            Array.Copy(bInt, 0, bRatio, 0, 4)
            Array.Copy(bDen, 0, bRatio, 4, 4)

            retGPS(2) = (BitConverter.ToUInt64(bRatio, 0))

            RetVal = retGPS

        Catch ex As Exception

        End Try

        Return RetVal

    End Function

    ''' <summary>
    ''' Maps the sign of a coordinate to its EXIF reference letter. Zero counts as positive, so it
    ''' gives "N" or "E".
    ''' </summary>
    Public Shared Function GetGPSRef(ByVal Value As Decimal, ByVal isLatitude As Boolean) As String
        Dim vys As String = ""

        Try
            If isLatitude Then
                If Value < 0 Then
                    vys = "S"
                Else
                    vys = "N"
                End If
            Else
                If Value < 0 Then
                    vys = "W"
                Else
                    vys = "E"
                End If
            End If

        Catch ex As Exception

        End Try


        Return vys
    End Function

#End Region


#Region "convert"
    ''' <summary>
    ''' Guards BitConverter.ToInt32 against short input; GetRational always passes exactly four
    ''' bytes.
    ''' </summary>
    Private Shared Function GetInt32(ByVal B() As Byte) As Int32
        If B.Length < 4 Then
            Throw New ArgumentException("Data too short (4 bytes expected)", "B")
        End If

        Return BitConverter.ToInt32(B, 0)
    End Function
#End Region

#Region "EXIF"
    ''' <summary>
    ''' True only when entries for both latitude and longitude are present. It scans the values by
    ''' their Name field, so every value in the hashtable must be an MD_row.
    ''' </summary>
    Public Shared Function ContainsGPS(ByRef MD As Hashtable) As Boolean
        Dim vys_latitude As Boolean = False
        Dim vys_longitude As Boolean = False
        Dim md_row As New Metadata_lite.MD_row

        For Each md_row In MD.Values
            If md_row.Name = EXIF_GPSLatitude Then vys_latitude = True
            If md_row.Name = EXIF_GPSLongitude Then vys_longitude = True

        Next

        Return vys_latitude And vys_longitude

    End Function

    ''' <summary>
    ''' Builds a GPS structure from the six GPS entries in MData. Without both coordinates, or on
    ''' any exception, it returns a default GPS (zeros and Nothing strings) rather than a partial
    ''' one.
    ''' </summary>
    Public Shared Function GPSinfo(ByRef MD As Hashtable) As GPS
        Dim GPSi As New GPS
        Dim value_md As New Metadata_lite.MD_row

        Try
            If Not ContainsGPS(MD) Then Return Nothing


            value_md = MD.Item(EXIF_GPSLatitudeRef)
            GPSi.GPSLatitudeRef = CStr(value_md.Value)

            value_md = MD.Item(EXIF_GPSLatitude)
            GPSi.GPSLatitude = GetGPSDouble(value_md.Value)

            value_md = MD.Item(EXIF_GPSLongitudeRef)
            GPSi.GPSLongitudeRef = CStr(value_md.Value)

            value_md = MD.Item(EXIF_GPSLongitude)
            GPSi.GPSLongitude = GetGPSDouble(value_md.Value)

            value_md = MD.Item(EXIF_GPSAltitude)
            GPSi.GPSAltitude = GetRationalDouble(value_md.Value)

            value_md = MD.Item(EXIF_GPSAltitudeRef)
            GPSi.GPSAltitudeRef = CStr(value_md.Value)

        Catch ex As Exception
            Return Nothing
        End Try

        Return GPSi
    End Function

    ' prislusnost foceni
    Public Shared Function GetEXIFMake(ByRef MD As Hashtable) As String
        Dim value_md As New Metadata_lite.MD_row
        Dim RetVal As String = ""

        Try
            If MD.ContainsKey(EXIF_MakeName) Then
                value_md = MD.Item(EXIF_MakeName)
                RetVal = value_md.Value.ToString
            End If
        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ' model
    Public Shared Function GetEXIFModel(ByRef MD As Hashtable) As String
        Dim RetVal As String = ""
        Dim value_md As New Metadata_lite.MD_row

        Try
            If MD.ContainsKey(EXIF_ModelName) Then
                value_md = MD.Item(EXIF_ModelName)
                RetVal = value_md.Value.ToString
            End If
        Catch ex As Exception

        End Try


        Return RetVal
    End Function

    ' Clona
    Public Shared Function GetEXIFFNumber(ByRef MD As Hashtable) As String
        Dim RetVal As String = ""
        Dim value_md As New Metadata_lite.MD_row
        Dim fnumber As Double = 0

        Try
            If MD.ContainsKey(EXIF_FnumberName) Then
                value_md = MD.Item(EXIF_FnumberName)

                fnumber = GetRationalDouble(value_md.Value)
                RetVal = Math.Round(fnumber, 1).ToString
            End If
        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ' Čas
    Public Shared Function GetEXIFExposureTime(ByRef MD As Hashtable) As String
        Dim RetVal As String = ""
        Dim value_md As New Metadata_lite.MD_row

        Try
            If MD.ContainsKey(EXIF_ExposureTimeName) Then
                value_md = MD.Item(EXIF_ExposureTimeName)

                RetVal = GetStringValue(value_md)
            End If
        Catch ex As Exception

        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Returns every definition row whose TagType is Date. If the Select throws, an empty list is
    ''' returned.
    ''' </summary>
    Public Shared Function GetDatumoveTagy(ByVal MDXML_metadata_datatable As MDXMLclass.metadataDataTable) As ArrayList
        Dim vys As New ArrayList
        Dim mdData As MDXMLclass.metadataRow

        Try


            Dim hledane_zaznamy2() As DataRow = MDXML_metadata_datatable.Select("TagType='Date'")

            For n As Integer = 0 To hledane_zaznamy2.Length - 1
                mdData = CType(hledane_zaznamy2(n), MDXMLclass.metadataRow)


                vys.Add(mdData)
            Next

        Catch ex As Exception

        End Try

        Return vys
    End Function

    ''' <summary>
    ''' Returns the first definition row with this Tag, or Nothing when Select finds none and
    ''' indexing [0] throws.
    ''' </summary>
    Public Function GetDataByTag(ByVal Tag As String) As MDXMLclass.metadataRow
        Dim Vyraz As String = String.Format("Tag='{0}'", Tag)
        Dim retRow As MDXMLclass.metadataRow = Nothing

        Try
            retRow = CType(MDxml_dt.Select(Vyraz)(0), MDXMLclass.metadataRow)
        Catch ex As Exception

        End Try

        Return retRow
    End Function

    Public Function GetDataByName(ByVal FullTag As FullTag) As MDXMLclass.metadataRow
        Dim Vyraz As String = String.Format("TagClass='{0}' AND TagName='{1}'", FullTag.TagClass, FullTag.TagName)
        Dim retRow As MDXMLclass.metadataRow = Nothing

        Try
            retRow = CType(MDxml_dt.Select(Vyraz)(0), MDXMLclass.metadataRow)
        Catch ex As Exception

        End Try

        Return retRow
    End Function

    Public Function GetDataByID(ByVal ID As Integer) As MDXMLclass.metadataRow
        Dim Vyraz As String = String.Format("ID={0}", ID)
        Dim retRow As MDXMLclass.metadataRow = Nothing

        Try
            retRow = CType(MDxml_dt.Select(Vyraz)(0), MDXMLclass.metadataRow)
        Catch ex As Exception

        End Try

        Return retRow
    End Function

    ''' <summary>
    ''' Splits the key at its first dot, for example "EXIF.Photo.FNumber" into class "EXIF" and name
    ''' "Photo.FNumber". It then takes the row's query template for the file's extension and
    ''' replaces "#" with the tag name and "%" with the numeric tag. For an unknown extension,
    ''' RetVal stays Nothing, Replace throws, and Nothing is returned. The result of the lookup is
    ''' also left in MDxml_dr.
    ''' </summary>
    Public Function GetQueryByTagName(ByVal TagNameWithClass As String, ByVal FileName As String) As String
        Dim RetVal As String = Nothing
        Dim ext As String = ""

        Try

            ext = IO.Path.GetExtension(FileName).Trim.ToLower


            MDxml_dr = GetDataByName(GetClassAndTagName(TagNameWithClass))

            If MDxml_dr IsNot Nothing Then

                Select Case ext
                    Case ".jpg", ".jpeg"
                        RetVal = MDxml_dr.TagQueryJPG

                    Case ".tif", ".tiff"
                        RetVal = MDxml_dr.TagQueryTIFF

                    Case ".png"
                        RetVal = MDxml_dr.TagQueryPNG

                End Select

                RetVal = RetVal.Replace("#", MDxml_dr.TagName)
                RetVal = RetVal.Replace("%", MDxml_dr.Tag)
            End If

        Catch ex As Exception

        End Try

        Return RetVal
    End Function


    ''' <summary>
    ''' Drops everything up to and including the first dot. A string without a dot comes back whole,
    ''' because IndexOf returns -1 and Substring(0) keeps all of it.
    ''' </summary>
    Public Shared Function BezClass(ByVal S As String) As String
        Dim Vysledek As String = S
        Dim Kde As Integer = 0

        Try
            Kde = S.IndexOf("."c)
            Vysledek = S.Substring(Kde + 1)
        Catch ex As Exception
        End Try

        Return Vysledek
    End Function

    ''' <summary>
    ''' A string without a dot makes Substring(0, -1) throw, so both fields stay Nothing and
    ''' GetDataByName then finds no row.
    ''' </summary>
    Public Shared Function GetClassAndTagName(ByVal S As String) As FullTag
        Dim RetVal As New FullTag
        Dim Kde As Integer = 0

        Try
            Kde = S.IndexOf("."c)
            RetVal.TagClass = S.Substring(0, Kde)
            RetVal.TagName = S.Substring(Kde + 1)
        Catch ex As Exception
        End Try

        Return RetVal
    End Function

#End Region

#Region "Thumbnail"
    ''' <summary>
    ''' Unless HQ is set, tries the preview blob stored in the JPEG or TIFF IFD1. When no blob is
    ''' found, or when HQ is set, it scales the full image instead. Any exception returns whatever
    ''' bitmap exists at that point, possibly Nothing, and the Finally block always closes the
    ''' metadata stream.
    ''' </summary>
    Public Shared Function GetThumnailImage(ByVal FileName As String, ByVal HQ As Boolean, Optional ByVal RequestedWidth As Integer = 300, Optional ByVal RequestedHeight As Integer = 200) As Drawing.Image
        Dim GraphBitmap As Bitmap = Nothing
        Dim newGraphics As Graphics = Nothing
        Dim thumbImage As Drawing.Image = Nothing
        Dim fs As FileStream = Nothing
        Dim bmm As System.Windows.Media.Imaging.BitmapMetadata = Nothing
        Dim bmm_imageGraph As System.Windows.Media.Imaging.BitmapMetadata = Nothing
        Dim q_temp As Object = Nothing
        Dim q As String = ""
        Dim blobArray As Byte() = Nothing
        Dim blobStream As MemoryStream = Nothing
        Dim RequestedWidth2 As Integer = 0
        Dim RequestedHeight2 As Integer = 0
        Dim bmNew As Bitmap = Nothing


        Try


            If Not HQ Then

                fs = New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read)

                ' Metadata
                bmm = GetMetadata(fs)

                Select Case IO.Path.GetExtension(FileName).ToLower
                    Case ".jpg", ".jpeg"
                        q_temp = bmm.GetQuery(Metadata_lite.Q_IFD1_JPG)

                    Case ".tiff", ".tif"
                        q_temp = bmm.GetQuery(Metadata_lite.Q_IFD1_TIFF)


                End Select

            End If

            ' Scaling follows the longer side. A 4000×3000 landscape with the default 300×200
            ' becomes 300×225, and a 3000×4000 portrait becomes 150×200.
            If q_temp Is Nothing Or HQ Then
                ' + grafika z fotky
                GraphBitmap = CType(Image.FromFile(FileName), Bitmap)
                If GraphBitmap.Width > GraphBitmap.Height Then
                    RequestedWidth2 = RequestedWidth
                    RequestedHeight2 = CInt((GraphBitmap.Height * RequestedWidth) / GraphBitmap.Width)
                Else
                    RequestedWidth2 = CInt((GraphBitmap.Width * RequestedHeight) / GraphBitmap.Height)
                    RequestedHeight2 = RequestedHeight
                End If

                ' Produce the thumbnail
                bmNew = New Bitmap(RequestedWidth2, RequestedHeight2)
                newGraphics = Graphics.FromImage(bmNew)
                newGraphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
                newGraphics.DrawImage(GraphBitmap, 0, 0, RequestedWidth2 - 1, RequestedHeight2 - 1)
                newGraphics.Dispose()
                ' The full-size source bitmap is disposed once it has been drawn; only the new
                ' scaled bitmap is returned.
                GraphBitmap.Dispose()

                GraphBitmap = bmNew
                Return GraphBitmap

            End If


            ' already projected thumbnail
            blobArray = CType(q_temp, System.Windows.Media.Imaging.BitmapMetadataBlob).GetBlobValue
            blobStream = New MemoryStream(blobArray)

            GraphBitmap = CType(Image.FromStream(blobStream), Bitmap)

        Catch ex As Exception

        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try

        Return GraphBitmap

    End Function

#End Region

End Class
End Namespace
