Imports System.IO

''' <summary>
''' DataSet named MDXML with a single table, metadata, filled from MDXML.xml in the executable's
''' folder. Rows are looked up by their integer ID.
''' </summary>
Public Class MDXMLclass
    Inherits DataSet

    ''' <summary>
    ''' The same instance is returned by GetMetadataDatatable and queried by Get_Metadata_DataByID.
    ''' </summary>
    Private ReadOnly tabulka As New metadataDataTable

    Public Sub New()
        DataSetName = "MDXML"
        Tables.Add(tabulka)
    End Sub

    Public Sub LoadData()
        ' IgnoreSchema reads into the columns built here and drops XML that matches no table or
        ' column. A missing file throws. The table has no key, so calling this twice adds every
        ' row again.
        ReadXml(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location), "MDXML.xml"), XmlReadMode.IgnoreSchema)
    End Sub

    Public Function GetMetadataDatatable() As metadataDataTable
        Return tabulka
    End Function

    Public Function Get_Metadata_DataByID(ByVal id As Integer) As metadataRow()
        ' A filter such as "ID=5" returns every row whose ID is 5, or an empty array if none
        ' match.
        Return CType(tabulka.Select("ID=" & id), metadataRow())
    End Function

    Public Class metadataDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("metadata")
            Columns.Add("ID", GetType(Integer))
            ' Ten string columns follow the integer ID, giving eleven columns in all.
            For Each nazev As String In New String() {"TagClass", "Tag", "TagName", "TagIFD", "TagType", "TagTypeFormat", "TagDescription", "TagQueryJPG", "TagQueryTIFF", "TagQueryPNG"}
                Columns.Add(nazev, GetType(String))
            Next
            For Each sloupec As DataColumn In Columns
                ' Attribute mapping means each row is one metadata element carrying its values as
                ' attributes, for example <metadata ID="5" TagName="..."/>; child elements would
                ' not be read into these columns.
                sloupec.ColumnMapping = MappingType.Attribute
            Next
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow and ReadXml build rows through this method, so every row is a metadataRow
            ' with the typed properties.
            Return New metadataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            ' Reports metadataRow as the row type, so the row arrays the table creates, such as
            ' Select results, are typed and the cast in Get_Metadata_DataByID holds.
            Return GetType(metadataRow)
        End Function
    End Class

    Public Class metadataRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                ' A value missing from the XML is DBNull, and CInt or CStr then throws
                ' InvalidCastException.
                Return CInt(Me("ID"))
            End Get
        End Property

        Public ReadOnly Property TagClass() As String
            Get
                Return CStr(Me("TagClass"))
            End Get
        End Property

        Public ReadOnly Property Tag() As String
            Get
                Return CStr(Me("Tag"))
            End Get
        End Property

        Public ReadOnly Property TagName() As String
            Get
                Return CStr(Me("TagName"))
            End Get
        End Property

        Public ReadOnly Property TagIFD() As String
            Get
                Return CStr(Me("TagIFD"))
            End Get
        End Property

        Public ReadOnly Property TagType() As String
            Get
                Return CStr(Me("TagType"))
            End Get
        End Property

        Public ReadOnly Property TagTypeFormat() As String
            Get
                Return CStr(Me("TagTypeFormat"))
            End Get
        End Property

        Public ReadOnly Property TagDescription() As String
            Get
                Return CStr(Me("TagDescription"))
            End Get
        End Property

        Public ReadOnly Property TagQueryJPG() As String
            Get
                Return CStr(Me("TagQueryJPG"))
            End Get
        End Property

        Public ReadOnly Property TagQueryTIFF() As String
            Get
                Return CStr(Me("TagQueryTIFF"))
            End Get
        End Property

        Public ReadOnly Property TagQueryPNG() As String
            Get
                Return CStr(Me("TagQueryPNG"))
            End Get
        End Property
    End Class
End Class
