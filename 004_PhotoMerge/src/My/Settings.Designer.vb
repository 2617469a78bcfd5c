Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono writes a value still at its default as empty text and never saves a default
        ' collection changed in place (Texty_Childrens); assigning every value gets it saved.
        Public Overrides Sub Save()
            For Each hodnota As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                hodnota.PropertyValue = hodnota.PropertyValue
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("PhotoMerge")> _
        Public Property AutoOutFolder() As String
            Get
                Return CType(Me("AutoOutFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("AutoOutFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AutoOutFolder_Enable() As Boolean
            Get
                Return CType(Me("AutoOutFolder_Enable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoOutFolder_Enable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Barvy_AA() As Boolean
            Get
                Return CType(Me("Barvy_AA"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Barvy_AA") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-16777216")> _
        Public Property Barvy_bohraniceni() As Integer
            Get
                Return CType(Me("Barvy_bohraniceni"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_bohraniceni") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property Barvy_bpozadi() As Integer
            Get
                Return CType(Me("Barvy_bpozadi"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_bpozadi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-16777216")> _
        Public Property Barvy_btext() As Integer
            Get
                Return CType(Me("Barvy_btext"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_btext") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Barvy_fixed_size() As Boolean
            Get
                Return CType(Me("Barvy_fixed_size"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Barvy_fixed_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Tahoma")> _
        Public Property Barvy_font_family() As String
            Get
                Return CType(Me("Barvy_font_family"), String)
            End Get
            Set(ByVal value As String)
                Me("Barvy_font_family") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("26")> _
        Public Property Barvy_font_size() As Single
            Get
                Return CType(Me("Barvy_font_size"), Single)
            End Get
            Set(ByVal value As Single)
                Me("Barvy_font_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Barvy_font_style() As Integer
            Get
                Return CType(Me("Barvy_font_style"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_font_style") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Barvy_Graphics_enabled() As Boolean
            Get
                Return CType(Me("Barvy_Graphics_enabled"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Barvy_Graphics_enabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Barvy_Graphics_filepath() As String
            Get
                Return CType(Me("Barvy_Graphics_filepath"), String)
            End Get
            Set(ByVal value As String)
                Me("Barvy_Graphics_filepath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("15")> _
        Public Property Barvy_Graphics_height() As Integer
            Get
                Return CType(Me("Barvy_Graphics_height"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_Graphics_height") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property Barvy_Graphics_left() As Integer
            Get
                Return CType(Me("Barvy_Graphics_left"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_Graphics_left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property Barvy_Graphics_top() As Integer
            Get
                Return CType(Me("Barvy_Graphics_top"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_Graphics_top") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("15")> _
        Public Property Barvy_Graphics_width() As Integer
            Get
                Return CType(Me("Barvy_Graphics_width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_Graphics_width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Barvy_ohr_mezera() As Integer
            Get
                Return CType(Me("Barvy_ohr_mezera"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_ohr_mezera") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Barvy_ohr_sirka() As Integer
            Get
                Return CType(Me("Barvy_ohr_sirka"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_ohr_sirka") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Barvy_ohraniceni() As Boolean
            Get
                Return CType(Me("Barvy_ohraniceni"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Barvy_ohraniceni") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property Barvy_okraj() As Integer
            Get
                Return CType(Me("Barvy_okraj"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_okraj") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("32")> _
        Public Property Barvy_zarovnani() As Integer
            Get
                Return CType(Me("Barvy_zarovnani"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Barvy_zarovnani") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CustomEXIFNames() As String
            Get
                Return CType(Me("CustomEXIFNames"), String)
            End Get
            Set(ByVal value As String)
                Me("CustomEXIFNames") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property EditUnspecifiedAsByte() As Boolean
            Get
                Return CType(Me("EditUnspecifiedAsByte"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("EditUnspecifiedAsByte") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Efekty_enabled() As Boolean
            Get
                Return CType(Me("Efekty_enabled"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Efekty_enabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Efekty_okraj_checked() As Boolean
            Get
                Return CType(Me("Efekty_okraj_checked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Efekty_okraj_checked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property Efekty_okraj_color() As Integer
            Get
                Return CType(Me("Efekty_okraj_color"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Efekty_okraj_color") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Efekty_okraj_sirka() As Integer
            Get
                Return CType(Me("Efekty_okraj_sirka"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Efekty_okraj_sirka") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Efekty_stin_checked() As Boolean
            Get
                Return CType(Me("Efekty_stin_checked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Efekty_stin_checked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-8355712")> _
        Public Property Efekty_stin_color() As Integer
            Get
                Return CType(Me("Efekty_stin_color"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Efekty_stin_color") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property Efekty_stin_posun() As Integer
            Get
                Return CType(Me("Efekty_stin_posun"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Efekty_stin_posun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property Efekty_stin_pruhlednost() As Integer
            Get
                Return CType(Me("Efekty_stin_pruhlednost"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Efekty_stin_pruhlednost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml), Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?><ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><string>306|DateTime|True</string><string>33434|ExposureTime|True</string><string>33437|FNumber|True</string><string>37386|FocalLength|True</string><string>37385|Flash|False</string><string>271|Make|False</string><string>272|Model|True</string></ArrayOfString>")> _
        Public Property EXIFtags_default() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("EXIFtags_default"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("EXIFtags_default") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_about_collapsed() As Boolean
            Get
                Return CType(Me("Expando_about_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_about_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_bile_okraje_collapsed() As Boolean
            Get
                Return CType(Me("Expando_bile_okraje_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_bile_okraje_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_EXIF_collapsed() As Boolean
            Get
                Return CType(Me("Expando_EXIF_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_EXIF_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_files_collapsed() As Boolean
            Get
                Return CType(Me("Expando_files_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_files_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_geonames_collapsed() As Boolean
            Get
                Return CType(Me("Expando_geonames_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_geonames_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_jpeg_collapsed() As Boolean
            Get
                Return CType(Me("Expando_jpeg_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_jpeg_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_maps_collapsed() As Boolean
            Get
                Return CType(Me("Expando_maps_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_maps_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_obecne_collapsed() As Boolean
            Get
                Return CType(Me("Expando_obecne_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_obecne_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_plovouci_ram_collapsed() As Boolean
            Get
                Return CType(Me("Expando_plovouci_ram_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_plovouci_ram_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_pomer_stran_collapsed() As Boolean
            Get
                Return CType(Me("Expando_pomer_stran_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_pomer_stran_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_ramecek_collapsed() As Boolean
            Get
                Return CType(Me("Expando_ramecek_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_ramecek_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_stat_text_collapsed() As Boolean
            Get
                Return CType(Me("Expando_stat_text_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_stat_text_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_text_pod_collapsed() As Boolean
            Get
                Return CType(Me("Expando_text_pod_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_text_pod_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Expando_zaznam_collapsed() As Boolean
            Get
                Return CType(Me("Expando_zaznam_collapsed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Expando_zaznam_collapsed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Geo_Altitude() As Boolean
            Get
                Return CType(Me("Geo_Altitude"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Geo_Altitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Geo_Country() As Boolean
            Get
                Return CType(Me("Geo_Country"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Geo_Country") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Geo_HierarchyStyle() As Boolean
            Get
                Return CType(Me("Geo_HierarchyStyle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Geo_HierarchyStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Geo_Name() As Boolean
            Get
                Return CType(Me("Geo_Name"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Geo_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Geo_NoData() As Boolean
            Get
                Return CType(Me("Geo_NoData"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Geo_NoData") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Geo_NoDataText() As String
            Get
                Return CType(Me("Geo_NoDataText"), String)
            End Get
            Set(ByVal value As String)
                Me("Geo_NoDataText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://www.fotoweb.example")> _
        Public Property Homepage_url() As String
            Get
                Return CType(Me("Homepage_url"), String)
            End Get
            Set(ByVal value As String)
                Me("Homepage_url") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("96")> _
        Public Property JPG_DPI() As Integer
            Get
                Return CType(Me("JPG_DPI"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("JPG_DPI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("95")> _
        Public Property JPG_kvalita() As Integer
            Get
                Return CType(Me("JPG_kvalita"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("JPG_kvalita") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("800")> _
        Public Property JPG_min_width() As Integer
            Get
                Return CType(Me("JPG_min_width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("JPG_min_width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Maps_auto_adjust_size() As Boolean
            Get
                Return CType(Me("Maps_auto_adjust_size"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Maps_auto_adjust_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Maps_show() As Boolean
            Get
                Return CType(Me("Maps_show"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Maps_show") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Maps_size() As Integer
            Get
                Return CType(Me("Maps_size"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Maps_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Maps_style() As Integer
            Get
                Return CType(Me("Maps_style"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Maps_style") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Maps_type() As Integer
            Get
                Return CType(Me("Maps_type"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Maps_type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("12")> _
        Public Property Maps_zoom() As Integer
            Get
                Return CType(Me("Maps_zoom"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Maps_zoom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Options_autosave() As Boolean
            Get
                Return CType(Me("Options_autosave"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Options_autosave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Options_overwrite() As Boolean
            Get
                Return CType(Me("Options_overwrite"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Options_overwrite") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Options_pomer_stran() As Integer
            Get
                Return CType(Me("Options_pomer_stran"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Options_pomer_stran") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.5")> _
        Public Property Options_pomer_stran_cust() As Decimal
            Get
                Return CType(Me("Options_pomer_stran_cust"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Options_pomer_stran_cust") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Paths_cil() As String
            Get
                Return CType(Me("Paths_cil"), String)
            End Get
            Set(ByVal value As String)
                Me("Paths_cil") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Paths_profil() As Integer
            Get
                Return CType(Me("Paths_profil"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Paths_profil") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Paths_zdroj() As String
            Get
                Return CType(Me("Paths_zdroj"), String)
            End Get
            Set(ByVal value As String)
                Me("Paths_zdroj") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-16777216")> _
        Public Property PlovRam_barva1() As Integer
            Get
                Return CType(Me("PlovRam_barva1"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_barva1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-16777216")> _
        Public Property PlovRam_barva2() As Integer
            Get
                Return CType(Me("PlovRam_barva2"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_barva2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property PlovRam_bramecek() As Integer
            Get
                Return CType(Me("PlovRam_bramecek"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_bramecek") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlovRam_median() As Boolean
            Get
                Return CType(Me("PlovRam_median"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlovRam_median") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property PlovRam_pruhledne_pozadi() As Integer
            Get
                Return CType(Me("PlovRam_pruhledne_pozadi"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_pruhledne_pozadi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlovRam_pruhledne_pozadiON() As Boolean
            Get
                Return CType(Me("PlovRam_pruhledne_pozadiON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlovRam_pruhledne_pozadiON") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property PlovRam_pruhlednost() As Integer
            Get
                Return CType(Me("PlovRam_pruhlednost"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_pruhlednost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlovRam_pruhlednostON() As Boolean
            Get
                Return CType(Me("PlovRam_pruhlednostON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlovRam_pruhlednostON") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property PlovRam_ramecek() As Integer
            Get
                Return CType(Me("PlovRam_ramecek"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_ramecek") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PlovRam_ramecekON() As Boolean
            Get
                Return CType(Me("PlovRam_ramecekON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlovRam_ramecekON") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PlovRam_smer_prechodu() As Integer
            Get
                Return CType(Me("PlovRam_smer_prechodu"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_smer_prechodu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PlovRam_styl() As Integer
            Get
                Return CType(Me("PlovRam_styl"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PlovRam_styl") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Ram_bile_okraje() As Boolean
            Get
                Return CType(Me("Ram_bile_okraje"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ram_bile_okraje") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Ram_forced_space() As Integer
            Get
                Return CType(Me("Ram_forced_space"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ram_forced_space") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Ram_forced_space_on_off() As Boolean
            Get
                Return CType(Me("Ram_forced_space_on_off"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ram_forced_space_on_off") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Ram_plov_ram() As Boolean
            Get
                Return CType(Me("Ram_plov_ram"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ram_plov_ram") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property Ram_plov_ram_height() As Integer
            Get
                Return CType(Me("Ram_plov_ram_height"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ram_plov_ram_height") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property Ram_plov_ram_left() As Integer
            Get
                Return CType(Me("Ram_plov_ram_left"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ram_plov_ram_left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("85")> _
        Public Property Ram_plov_ram_top() As Integer
            Get
                Return CType(Me("Ram_plov_ram_top"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ram_plov_ram_top") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("90")> _
        Public Property Ram_plov_ram_width() As Integer
            Get
                Return CType(Me("Ram_plov_ram_width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ram_plov_ram_width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Ram_prouzek() As Boolean
            Get
                Return CType(Me("Ram_prouzek"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ram_prouzek") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Ram_ramecek() As Boolean
            Get
                Return CType(Me("Ram_ramecek"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Ram_ramecek") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml), Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?><ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""></ArrayOfString>")> _
        Public Property Texty_Childrens() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Texty_Childrens"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("Texty_Childrens") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_Childrens_enabled() As Boolean
            Get
                Return CType(Me("Texty_Childrens_enabled"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_Childrens_enabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Texty_Childrens_format() As Integer
            Get
                Return CType(Me("Texty_Childrens_format"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Texty_Childrens_format") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_Childrens_name_enabled() As Boolean
            Get
                Return CType(Me("Texty_Childrens_name_enabled"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_Childrens_name_enabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property Texty_Childrens_selected() As Integer
            Get
                Return CType(Me("Texty_Childrens_selected"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Texty_Childrens_selected") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Texty_EXIF_enable() As Boolean
            Get
                Return CType(Me("Texty_EXIF_enable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_EXIF_enable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_EXIF_incl_names() As Boolean
            Get
                Return CType(Me("Texty_EXIF_incl_names"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_EXIF_incl_names") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Texty_EXIF_rem_spaces() As Boolean
            Get
                Return CType(Me("Texty_EXIF_rem_spaces"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_EXIF_rem_spaces") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Texty_EXIF_separator() As Integer
            Get
                Return CType(Me("Texty_EXIF_separator"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Texty_EXIF_separator") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_file_creation_date() As Boolean
            Get
                Return CType(Me("Texty_file_creation_date"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_file_creation_date") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_file_modif_date() As Boolean
            Get
                Return CType(Me("Texty_file_modif_date"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_file_modif_date") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_filenames() As Boolean
            Get
                Return CType(Me("Texty_filenames"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_filenames") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_filenames_with_ext() As Boolean
            Get
                Return CType(Me("Texty_filenames_with_ext"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_filenames_with_ext") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Texty_filesize() As Boolean
            Get
                Return CType(Me("Texty_filesize"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Texty_filesize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("d.M.yyyy")> _
        Public Property Texty_FormatDatumu() As String
            Get
                Return CType(Me("Texty_FormatDatumu"), String)
            End Get
            Set(ByVal value As String)
                Me("Texty_FormatDatumu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Texty_StatText() As String
            Get
                Return CType(Me("Texty_StatText"), String)
            End Get
            Set(ByVal value As String)
                Me("Texty_StatText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ThemeIndex() As Integer
            Get
                Return CType(Me("ThemeIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ThemeIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("UNICODE")> _
        Public Property UserCommentEncoding() As String
            Get
                Return CType(Me("UserCommentEncoding"), String)
            End Get
            Set(ByVal value As String)
                Me("UserCommentEncoding") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/staticmap")> _
        Public Property Maps_url() As String
            Get
                Return CType(Me("Maps_url"), String)
            End Get
            Set(ByVal value As String)
                Me("Maps_url") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.PhotoMerge.My.MySettings
            Get
                Return Global.PhotoMerge.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
