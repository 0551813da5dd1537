Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Transliteration.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1387238601_arrow_left_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1387238601_arrow_left_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _1387240374_smile_big_cool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1387240374_smile_big_cool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AghazKetab line 1 ....
        '''</summary>
        Friend ReadOnly Property AghazKetab() As String
            Get
                Return ResourceManager.GetString("AghazKetab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AndarSetayesheSoltanMahmud line 1 ....
        '''</summary>
        Friend ReadOnly Property AndarSetayesheSoltanMahmud() As String
            Get
                Return ResourceManager.GetString("AndarSetayesheSoltanMahmud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AndarSetayesheSoltanMahmud_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property AndarSetayesheSoltanMahmud_Edameh() As String
            Get
                Return ResourceManager.GetString("AndarSetayesheSoltanMahmud_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrowleft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrowleft", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BeKhabDidaneFerdosieDaghighiRa line 1 ....
        '''</summary>
        Friend ReadOnly Property BeKhabDidaneFerdosieDaghighiRa() As String
            Get
                Return ResourceManager.GetString("BeKhabDidaneFerdosieDaghighiRa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Boniadnahadaneketab line 1 ....
        '''</summary>
        Friend ReadOnly Property Boniadnahadaneketab() As String
            Get
                Return ResourceManager.GetString("Boniadnahadaneketab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property copy_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("copy_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cup_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cup_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to darafarineshemah line 1 ....
        '''</summary>
        Friend ReadOnly Property darafarineshemah() As String
            Get
                Return ResourceManager.GetString("darafarineshemah", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Dardastaneabumansur line 1 ....
        '''</summary>
        Friend ReadOnly Property Dardastaneabumansur() As String
            Get
                Return ResourceManager.GetString("Dardastaneabumansur", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneBizhanVaManizheh line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneBizhanVaManizheh() As String
            Get
                Return ResourceManager.GetString("DastaneBizhanVaManizheh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneBozorjMehr line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneBozorjMehr() As String
            Get
                Return ResourceManager.GetString("DastaneBozorjMehr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneDaghighieShaer line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneDaghighieShaer() As String
            Get
                Return ResourceManager.GetString("DastaneDaghighieShaer", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneDarNahadaneShatranj line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneDarNahadaneShatranj() As String
            Get
                Return ResourceManager.GetString("DastaneDarNahadaneShatranj", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneDavazdahRokh line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneDavazdahRokh() As String
            Get
                Return ResourceManager.GetString("DastaneDavazdahRokh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneEkvaneDiv line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneEkvaneDiv() As String
            Get
                Return ResourceManager.GetString("DastaneEkvaneDiv", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneHaftKhaneEsfandyar line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneHaftKhaneEsfandyar() As String
            Get
                Return ResourceManager.GetString("DastaneHaftKhaneEsfandyar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneHaftKhaneEsfandyar_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneHaftKhaneEsfandyar_Edameh() As String
            Get
                Return ResourceManager.GetString("DastaneHaftKhaneEsfandyar_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan() As String
            Get
                Return ResourceManager.GetString("DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan_Edameh() As String
            Get
                Return ResourceManager.GetString("DastaneHaftKhaneEsfandyar_Edameh_AghazeDastan_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneKamuseKeshani line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneKamuseKeshani() As String
            Get
                Return ResourceManager.GetString("DastaneKamuseKeshani", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneKasraBaBozorjMehr line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneKasraBaBozorjMehr() As String
            Get
                Return ResourceManager.GetString("DastaneKasraBaBozorjMehr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneKelileVaDemneh line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneKelileVaDemneh() As String
            Get
                Return ResourceManager.GetString("DastaneKelileVaDemneh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneKhaghaneChin line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneKhaghaneChin() As String
            Get
                Return ResourceManager.GetString("DastaneKhaghaneChin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneMahbodBaZarvan line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneMahbodBaZarvan() As String
            Get
                Return ResourceManager.GetString("DastaneMahbodBaZarvan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneMazdakBaGhobad line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneMazdakBaGhobad() As String
            Get
                Return ResourceManager.GetString("DastaneMazdakBaGhobad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneMazdakBaGhobad_AghazeDastan line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneMazdakBaGhobad_AghazeDastan() As String
            Get
                Return ResourceManager.GetString("DastaneMazdakBaGhobad_AghazeDastan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneNushzadBaKasra line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneNushzadBaKasra() As String
            Get
                Return ResourceManager.GetString("DastaneNushzadBaKasra", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DastaneTalkhandoGu line 1 ....
        '''</summary>
        Friend ReadOnly Property DastaneTalkhandoGu() As String
            Get
                Return ResourceManager.GetString("DastaneTalkhandoGu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EdameyeDastan_SoltanMahmud line 1 ....
        '''</summary>
        Friend ReadOnly Property EdameyeDastan_SoltanMahmud() As String
            Get
                Return ResourceManager.GetString("EdameyeDastan_SoltanMahmud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Goftarandarafarinesheaftab line 1 ....
        '''</summary>
        Friend ReadOnly Property Goftarandarafarinesheaftab() As String
            Get
                Return ResourceManager.GetString("Goftarandarafarinesheaftab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GoftarandarafarinesheAlam line 1 ....
        '''</summary>
        Friend ReadOnly Property GoftarandarafarinesheAlam() As String
            Get
                Return ResourceManager.GetString("GoftarandarafarinesheAlam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Goftarandarafarineshmardom line 1 ....
        '''</summary>
        Friend ReadOnly Property Goftarandarafarineshmardom() As String
            Get
                Return ResourceManager.GetString("Goftarandarafarineshmardom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GoftarAndardastaneforudesiavosh line 1 ....
        '''</summary>
        Friend ReadOnly Property GoftarAndardastaneforudesiavosh() As String
            Get
                Return ResourceManager.GetString("GoftarAndardastaneforudesiavosh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GoftarAndarDastaneKhosroVaShirin line 1 ....
        '''</summary>
        Friend ReadOnly Property GoftarAndarDastaneKhosroVaShirin() As String
            Get
                Return ResourceManager.GetString("GoftarAndarDastaneKhosroVaShirin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GoftarAndarDastaneKhosroVaShirin_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property GoftarAndarDastaneKhosroVaShirin_Edameh() As String
            Get
                Return ResourceManager.GetString("GoftarAndarDastaneKhosroVaShirin_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Goftarandarfarahamavardaneketab line 1 ....
        '''</summary>
        Friend ReadOnly Property Goftarandarfarahamavardaneketab() As String
            Get
                Return ResourceManager.GetString("Goftarandarfarahamavardaneketab", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to goftarandarsetayeshepeyghambar line 1 ....
        '''</summary>
        Friend ReadOnly Property goftarandarsetayeshepeyghambar() As String
            Get
                Return ResourceManager.GetString("goftarandarsetayeshepeyghambar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenSmiley() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenSmiley", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_copy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_paste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_paste", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_wrench_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_wrench_24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property language16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("language16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to NameyeKasraBeHormoz line 1 ....
        '''</summary>
        Friend ReadOnly Property NameyeKasraBeHormoz() As String
            Get
                Return ResourceManager.GetString("NameyeKasraBeHormoz", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property on_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("on_off", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_ArdeshireNekuKar line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_ArdeshireNekuKar() As String
            Get
                Return ResourceManager.GetString("Padeshahie_ArdeshireNekuKar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_AzarmDokht line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_AzarmDokht() As String
            Get
                Return ResourceManager.GetString("Padeshahie_AzarmDokht", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_BahrameBahramian line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_BahrameBahramian() As String
            Get
                Return ResourceManager.GetString("Padeshahie_BahrameBahramian", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_BahrameNanzdahSaleh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_BahrameNanzdahSaleh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_BahrameNanzdahSaleh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_BahramShahpur line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_BahramShahpur() As String
            Get
                Return ResourceManager.GetString("Padeshahie_BahramShahpur", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_BahramShahpur_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_BahramShahpur_Edameh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_BahramShahpur_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_BalashePiruzChaharSalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_BalashePiruzChaharSalBud() As String
            Get
                Return ResourceManager.GetString("Padeshahie_BalashePiruzChaharSalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_FarokhZad line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_FarokhZad() As String
            Get
                Return ResourceManager.GetString("Padeshahie_FarokhZad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_FarokhZad_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_FarokhZad_Edameh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_FarokhZad_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_GhobadCheheloSehSalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_GhobadCheheloSehSalBud() As String
            Get
                Return ResourceManager.GetString("Padeshahie_GhobadCheheloSehSalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_HormozdDavazdahSalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_HormozdDavazdahSalBud() As String
            Get
                Return ResourceManager.GetString("Padeshahie_HormozdDavazdahSalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_HormozdDavazdahSalBud_AghazeDastan line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_HormozdDavazdahSalBud_AghazeDastan() As String
            Get
                Return ResourceManager.GetString("Padeshahie_HormozdDavazdahSalBud_AghazeDastan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_HormozdDavazdahSalBud_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_HormozdDavazdahSalBud_Edameh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_HormozdDavazdahSalBud_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_HormozYekSalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_HormozYekSalBud() As String
            Get
                Return ResourceManager.GetString("Padeshahie_HormozYekSalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_OrmozdNorsi line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_OrmozdNorsi() As String
            Get
                Return ResourceManager.GetString("Padeshahie_OrmozdNorsi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_OrmozdNorsi_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_OrmozdNorsi_Edameh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_OrmozdNorsi_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_PiruzBistoHaftSalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_PiruzBistoHaftSalBud() As String
            Get
                Return ResourceManager.GetString("Padeshahie_PiruzBistoHaftSalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_ShahPureSevom line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_ShahPureSevom() As String
            Get
                Return ResourceManager.GetString("Padeshahie_ShahPureSevom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Padeshahie_YazdgeredeHejdahSaleh line 1 ....
        '''</summary>
        Friend ReadOnly Property Padeshahie_YazdgeredeHejdahSaleh() As String
            Get
                Return ResourceManager.GetString("Padeshahie_YazdgeredeHejdahSaleh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PadeshahieKeiKhosro60SalBud line 1 ....
        '''</summary>
        Friend ReadOnly Property PadeshahieKeiKhosro60SalBud() As String
            Get
                Return ResourceManager.GetString("PadeshahieKeiKhosro60SalBud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PadeshahieNorsiBahram line 1 ....
        '''</summary>
        Friend ReadOnly Property PadeshahieNorsiBahram() As String
            Get
                Return ResourceManager.GetString("PadeshahieNorsiBahram", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PadeshahiePuranDokht line 1 ....
        '''</summary>
        Friend ReadOnly Property PadeshahiePuranDokht() As String
            Get
                Return ResourceManager.GetString("PadeshahiePuranDokht", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PadeshahiZotahmaseb line 1 ....
        '''</summary>
        Friend ReadOnly Property PadeshahiZotahmaseb() As String
            Get
                Return ResourceManager.GetString("PadeshahiZotahmaseb", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PadeshahizoTahmaseb_Edame line 1 ....
        '''</summary>
        Friend ReadOnly Property PadeshahizoTahmaseb_Edame() As String
            Get
                Return ResourceManager.GetString("PadeshahizoTahmaseb_Edame", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PrinterIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrinterIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RazmeKhaghaneChinBaHitalian line 1 ....
        '''</summary>
        Friend ReadOnly Property RazmeKhaghaneChinBaHitalian() As String
            Get
                Return ResourceManager.GetString("RazmeKhaghaneChinBaHitalian", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_icon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelectedPrinterIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelectedPrinterIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SelectedVirtualPrinterIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SelectedVirtualPrinterIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SetayesheKherad line 1 ....
        '''</summary>
        Friend ReadOnly Property SetayesheKherad() As String
            Get
                Return ResourceManager.GetString("SetayesheKherad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SetayesheSoltanMahmud line 1 ....
        '''</summary>
        Friend ReadOnly Property SetayesheSoltanMahmud() As String
            Get
                Return ResourceManager.GetString("SetayesheSoltanMahmud", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sm_plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sm_plus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property smile_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SokhaneDaghighi line 1 ....
        '''</summary>
        Friend ReadOnly Property SokhaneDaghighi() As String
            Get
                Return ResourceManager.GetString("SokhaneDaghighi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SokhaneDaghighi_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property SokhaneDaghighi_Edameh() As String
            Get
                Return ResourceManager.GetString("SokhaneDaghighi_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SokhaneFerdosi line 1 ....
        '''</summary>
        Friend ReadOnly Property SokhaneFerdosi() As String
            Get
                Return ResourceManager.GetString("SokhaneFerdosi", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SokhaneFerdosi_Edameh line 1 ....
        '''</summary>
        Friend ReadOnly Property SokhaneFerdosi_Edameh() As String
            Get
                Return ResourceManager.GetString("SokhaneFerdosi_Edameh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SokhanePorsidaneMobadAzKasra line 1 ....
        '''</summary>
        Friend ReadOnly Property SokhanePorsidaneMobadAzKasra() As String
            Get
                Return ResourceManager.GetString("SokhanePorsidaneMobadAzKasra", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Tahmores line 1 ....
        '''</summary>
        Friend ReadOnly Property Tahmores() As String
            Get
                Return ResourceManager.GetString("Tahmores", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Tahmores_Edame line 1 ....
        '''</summary>
        Friend ReadOnly Property Tahmores_Edame() As String
            Get
                Return ResourceManager.GetString("Tahmores_Edame", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property toomost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("toomost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property undo24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("undo24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to VafatYaftaneGheisareRumVaRazmeKasra line 1 ....
        '''</summary>
        Friend ReadOnly Property VafatYaftaneGheisareRumVaRazmeKasra() As String
            Get
                Return ResourceManager.GetString("VafatYaftaneGheisareRumVaRazmeKasra", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vcard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vcard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
