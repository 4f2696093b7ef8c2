Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Images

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Telephone_System_Manager.Images", GetType(Images).Assembly)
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

        Friend Shared ReadOnly Property _screensaver() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_screensaver", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Ausrufungszeichen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ausrufungszeichen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property bar1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bar1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property bar2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bar2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property bar2_dark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bar2_dark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property bar3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bar3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property bar4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bar4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_cancel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_cancel_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_cancel_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_cancel_down_middle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_cancel_down_middle", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_cancel_middle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_cancel_middle", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_ok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_ok_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_ok_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_ch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_ch", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_ch_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_ch_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_de() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_de", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_de_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_de_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_en() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_en", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_en_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_en_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_es() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_es", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_es_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_es_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_fi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_fi", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_fi_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_fi_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_fr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_fr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_fr_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_fr_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_gr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_gr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_gr_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_gr_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_it() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_it", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_it_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_it_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_nl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_nl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_nl_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_nl_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_no() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_no", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_no_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_no_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_pl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_pl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_pl_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_pl_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_pt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_pt", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_pt_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_pt_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_ru() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_ru", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_ru_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_ru_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_se() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_se", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_se_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_se_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_tr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_tr", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property button_sprache_tr_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_sprache_tr_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property checkbox_aktiv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkbox_aktiv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property checkbox_inaktiv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkbox_inaktiv", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property claim() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("claim", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property demo_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("demo_back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property down_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property edge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property end_demo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("end_demo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property end_demo_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("end_demo_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property get_data() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("get_data", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property get_data_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("get_data_disabled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property get_data_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("get_data_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property haken() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("haken", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property led_gelb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_gelb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property led_grau() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_grau", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property led_gruen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_gruen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property led_rot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("led_rot", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property minus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property minus_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property mitte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mitte", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property new_station() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_station", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property new_station_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_station_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property new_station_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_station_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property ok_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property open_station() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("open_station", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property open_station_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("open_station_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property open_station_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("open_station_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property plus_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plus_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property preview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("preview", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property preview_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("preview_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property print_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property print_hl_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print_hl_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property telteren_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("telteren_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Telteren_Sound_Logo() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Telteren_Sound_Logo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property save_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property save_hl_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_hl_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property schloss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("schloss", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property screensaver() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("screensaver", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Screenshot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Screenshot", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property se_handset_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("se_handset_small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property splashscreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splashscreen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_count() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_count", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_minus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_minus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_minus_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_minus_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_plus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_plus_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_plus_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property suites_plus1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suites_plus1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Telephone_System_Manager() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telephone-System-Manager", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Telephone_System_Manager1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telephone-System-Manager1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Thumbs() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Thumbs", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        Friend Shared ReadOnly Property transfer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("transfer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property transfer_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("transfer_disabled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property transfer_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("transfer_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property undo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("undo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property undo_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("undo_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property undo_hl_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("undo_hl_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property up_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_close", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_close_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_close_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_full() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_full", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_full_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_full_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_task() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_task", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_task_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_task_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property window_x_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_x_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
