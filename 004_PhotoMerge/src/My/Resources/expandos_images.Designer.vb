Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class expandos_images

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PhotoMerge.expandos_images", GetType(expandos_images).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property exp_about() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_about", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_baby() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_baby", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_baby_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_baby_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_barvy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_barvy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_barvy_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_barvy_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_barvy_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_barvy_c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_bile_okraje() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_bile_okraje", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_exif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_exif", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_files() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_files", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_files_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_files_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_graphics() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_graphics", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_jpeg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_jpeg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_log() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_log", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_options_obecne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_options_obecne", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_oramovani() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_oramovani", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_pismo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_pismo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_plovouci() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_plovouci", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_pomer_stran() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_pomer_stran", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_ramecek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_ramecek", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_ramecek_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_ramecek_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_stattext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_stattext", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_stattext_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_stattext_b", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_stattext_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_stattext_c", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property exp_text_pod() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exp_text_pod", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Geonames_globe_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Geonames-globe-32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Geonames_globe32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Geonames-globe32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property globe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
