''' <summary>
''' DataSet named dbfoto holding two typed tables. fotodata has one row per photo with its name,
''' path, text, GPS coordinates and pixel size. exifdata holds EXIF entries with a checked flag, ID,
''' name, tag, value and custom name. Each table overrides NewRowFromBuilder and GetRowType, so the
''' rows it creates are the typed row classes, whose properties read and write columns by name. No
''' relation or key links the two tables; the two properties only expose the instances added in the
''' constructor.
''' </summary>
Public Class dbfoto
    Inherits DataSet

    ''' <summary>
    ''' Created once and added in the constructor; the properties always return these same
    ''' instances.
    ''' </summary>
    Private ReadOnly tabFoto As New fotodataDataTable
    Private ReadOnly tabExif As New exifdataDataTable

    Public Sub New()
        DataSetName = "dbfoto"
        Tables.Add(tabFoto)
        Tables.Add(tabExif)
    End Sub

    Public ReadOnly Property fotodata() As fotodataDataTable
        Get
            Return tabFoto
        End Get
    End Property

    Public ReadOnly Property exifdata() As exifdataDataTable
        Get
            Return tabExif
        End Get
    End Property

    Public Class fotodataDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("fotodata")
            Columns.Add("filename", GetType(String))
            Columns.Add("fullpath", GetType(String))
            Columns.Add("text", GetType(String))
            ' These columns have no default values, so a new row holds DBNull in them, and the
            ' typed getters throw InvalidCastException until a value is set.
            Columns.Add("GPS_lat", GetType(Decimal))
            Columns.Add("GPS_long", GetType(Decimal))
            Columns.Add("image_height", GetType(Integer))
            Columns.Add("image_width", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow and loaded data go through this method, producing fotodataRow instances.
            Return New fotodataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            ' Reports the row type so the row arrays the table builds are typed as fotodataRow.
            Return GetType(fotodataRow)
        End Function
    End Class

    Public Class fotodataRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property filename() As String
            Get
                ' Reads the column by name. A renamed column must change here and in the table
                ' constructor together.
                Return CType(Me("filename"), String)
            End Get
            Set(ByVal value As String)
                Me("filename") = value
            End Set
        End Property

        Public Property fullpath() As String
            Get
                Return CType(Me("fullpath"), String)
            End Get
            Set(ByVal value As String)
                Me("fullpath") = value
            End Set
        End Property

        Public Property text() As String
            Get
                Return CType(Me("text"), String)
            End Get
            Set(ByVal value As String)
                Me("text") = value
            End Set
        End Property

        Public Property GPS_lat() As Decimal
            Get
                ' A row whose coordinates were never set throws here rather than returning zero.
                Return CType(Me("GPS_lat"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("GPS_lat") = value
            End Set
        End Property

        Public Property GPS_long() As Decimal
            Get
                Return CType(Me("GPS_long"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("GPS_long") = value
            End Set
        End Property

        Public Property image_height() As Integer
            Get
                Return CType(Me("image_height"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("image_height") = value
            End Set
        End Property

        Public Property image_width() As Integer
            Get
                Return CType(Me("image_width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("image_width") = value
            End Set
        End Property
    End Class

    Public Class exifdataDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("exifdata")
            Columns.Add("ExifChecked", GetType(Boolean))
            Columns.Add("ExifID", GetType(Integer))
            ' An empty-string default lets the four string getters return "" on a new row.
            ' ExifChecked and ExifID have no default and throw until they are set.
            Columns.Add("ExifName", GetType(String)).DefaultValue = ""
            Columns.Add("ExifTag", GetType(String)).DefaultValue = ""
            Columns.Add("ExifValue", GetType(String)).DefaultValue = ""
            Columns.Add("ExifCustomName", GetType(String)).DefaultValue = ""
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes every row the table creates an exifdataRow.
            Return New exifdataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(exifdataRow)
        End Function
    End Class

    Public Class exifdataRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ExifChecked() As Boolean
            Get
                ' Casting DBNull to Boolean throws, so this flag must be assigned before it is
                ' read.
                Return CType(Me("ExifChecked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ExifChecked") = value
            End Set
        End Property

        Public Property ExifID() As Integer
            Get
                Return CType(Me("ExifID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ExifID") = value
            End Set
        End Property

        Public Property ExifName() As String
            Get
                Return CType(Me("ExifName"), String)
            End Get
            Set(ByVal value As String)
                Me("ExifName") = value
            End Set
        End Property

        Public Property ExifTag() As String
            Get
                Return CType(Me("ExifTag"), String)
            End Get
            Set(ByVal value As String)
                Me("ExifTag") = value
            End Set
        End Property

        Public Property ExifValue() As String
            Get
                Return CType(Me("ExifValue"), String)
            End Get
            Set(ByVal value As String)
                Me("ExifValue") = value
            End Set
        End Property

        Public Property ExifCustomName() As String
            Get
                Return CType(Me("ExifCustomName"), String)
            End Get
            Set(ByVal value As String)
                Me("ExifCustomName") = value
            End Set
        End Property
    End Class
End Class
