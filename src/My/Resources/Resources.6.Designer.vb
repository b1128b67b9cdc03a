Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources


        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("search", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property server() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("server", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SesiAc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SesiAc", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SesiKapat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SesiKapat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property setting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("setting", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property show() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("show", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shuffle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shuffle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shuffleChecked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shuffleChecked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SifreGizli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SifreGizli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SifreGoster() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SifreGoster", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Silme_Basarili() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Silme_Basarili", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property skip_previous() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("skip-previous", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property snowflake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("snowflake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sound_wave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sound-wave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sound_wave__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sound-wave (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property speratorefeckt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speratorefeckt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sufle2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sufle2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekKategori() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekKategori", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler__FırındaTurlu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler- FırındaTurlu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_Banya() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-Banya", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_Bezelye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-Bezelye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_EksiliKofte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-EksiliKofte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_EtliKiymaliBiberDolmasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-EtliKiymaliBiberDolmasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_EtliTazeFasulye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-EtliTazeFasulye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_Guvec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-Guvec", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_HunkarBegendi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-HunkarBegendi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_ispanak() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-ispanak", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_KarniYarik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-KarniYarik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_KerevizYemegi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-KerevizYemegi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_KuruFasulye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-KuruFasulye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_LahanaSarması() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-LahanaSarması", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_MantarSote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-MantarSote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_Nohut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-Nohut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_Pirasa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-Pirasa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_TasKebabi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-TasKebabi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_TavukSote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-TavukSote", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SuluYemekler_ZeytinYagliYaprakSarmasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SuluYemekler-ZeytinYagliYaprakSarmasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sync() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sync", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tabanfiyat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tabanfiyat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property table() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("table", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Table3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Table3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tamam() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tamam", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_AntepBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-AntepBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Asure() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Asure", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_AyvaTatlisi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-AyvaTatlisi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Baklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Baklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_BulBulYuvasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-BulBulYuvasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_cake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-cake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_cake_slice() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-cake-slice", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_CevizliBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-CevizliBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_CevizliSarma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-CevizliSarma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_chocolate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-chocolate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_croissant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-croissant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_DiyarBakirKadayif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-DiyarBakirKadayif", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_DondurmaliBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-DondurmaliBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_donut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-donut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_donut__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-donut (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_EkmekKadayifi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-EkmekKadayifi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_FirindaKabak() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-FirindaKabak", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_FistikDolama() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-FistikDolama", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_FistikliSarma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-FistikliSarma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_FitikliBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-FitikliBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Gullac() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Gullac", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_incir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-incir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_irmikHelvasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-irmikHelvasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Kadayif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Kadayif", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_KalburaBasti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-KalburaBasti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_KareBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-KareBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_KaymakliBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-KaymakliBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_KazanDibi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-KazanDibi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_KemalPasa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-KemalPasa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Kunefe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Kunefe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_MidyeBaklava() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-MidyeBaklava", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Muhallebi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Muhallebi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_pancake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-pancake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Revani() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Revani", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_roll_cake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-roll-cake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_SekerPare() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-SekerPare", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Sobiyet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Sobiyet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Sobiyet__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Sobiyet (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_strawberry_cake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-strawberry-cake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Sutlac() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Sutlac", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_Sutlac2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-Sutlac2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_sweet_bread() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-sweet-bread", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_TavukGogsu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-TavukGogsu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tatlilar_VezirParmagi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tatlilar-VezirParmagi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TavukMenu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TavukMenu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Tcara() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tcara", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property telara2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("telara2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property telefon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("telefon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property temizle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("temizle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Temizle2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Temizle2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Temizlik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Temizlik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Temizlik_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Temizlik-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TemizlikGif() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TemizlikGif", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TemizlikOda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TemizlikOda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property template() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("template", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property time_management() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("time-management", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TLsimge2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TLsimge2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ToplamSatis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ToplamSatis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ToplamSatis2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ToplamSatis2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tree() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tree", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tree__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tree (1)", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property trimSag() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trimSag", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property trimSol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trimSol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up-arrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property update() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("update", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property update1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("update1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property UrunAyarlari() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UrunAyarlari", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property User() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("User", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
