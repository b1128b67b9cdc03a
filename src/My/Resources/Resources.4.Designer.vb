Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property left_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("left-arrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("link", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lira() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lira", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lira1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lira1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LiraGenelToplam() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LiraGenelToplam", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property liraKonaklayan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("liraKonaklayan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property liraKonaklayan2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("liraKonaklayan2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property liraSatis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("liraSatis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loading_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loading-arrow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LogoLoader() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoLoader", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logout() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logout", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MantarliKMakarna() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MantarliKMakarna", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mantı() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mantı", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property market() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("market", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaAktar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaAktar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaAktarTransfer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaAktarTransfer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaBagla() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaBagla", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaBirlestir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaBirlestir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaBos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaBos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaDolu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaDolu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaKilitli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaKilitli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaRezerve() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaRezerve", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MasaTasi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MasaTasi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property megaphone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("megaphone", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MenuAdisyon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuAdisyon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mesajemoji() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mesajemoji", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Ananas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Ananas", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Armut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Armut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Avakodo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Avakodo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_blueberry() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-blueberry", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Çilek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Çilek", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Ejder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Ejder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Elma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Elma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Hindistan_cevizi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Hindistan cevizi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_karpuz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-karpuz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Karpuz02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Karpuz02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_kavun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-kavun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Kiraz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Kiraz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Kivi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Kivi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Mango() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Mango", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Meyve_Sepeti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Meyve Sepeti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Meyve_Tabağı() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Meyve Tabağı", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Meyve_tabağı2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Meyve tabağı2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Muz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Muz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Portakal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Portakal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Şeftali() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Şeftali", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Siyah_Üzüm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Siyah Üzüm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Yemiş() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Yemiş", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Meyveler_Yeşil_Üzüm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meyveler-Yeşil Üzüm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Amerikan_salatası() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Amerikan salatası", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Atom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Atom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Beyaz_Peynir() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Beyaz Peynir", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Cacık() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Cacık", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_çiğ_köfte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-çiğ köfte", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Ciğer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Ciğer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Enginar_Salatası() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Enginar Salatası", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Girit_Ezme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Girit Ezme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Haydari() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Haydari", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_humus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-humus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Kaşarlı_Mantar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Kaşarlı Mantar", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Kavun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Kavun", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Kereviz_mezesi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Kereviz mezesi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_labneli_köz_patlıcan_salatası() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-labneli köz patlıcan salatası", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_lakerda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-lakerda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_roka_salatası() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-roka salatası", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Şakşuka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Şakşuka", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Soğan_Mezesi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Soğan Mezesi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_Yesil_zeytin_salatası() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-Yesil zeytin salatası", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Mezeler_yufkalı_tavuklu_semiz_otu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mezeler-yufkalı tavuklu semiz otu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property minus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ModernTema() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ModernTema", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriAra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriAra", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriEkle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriEkle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriEkle2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriEkle2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriGuncelle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriGuncelle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Musterikayit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Musterikayit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriRaporu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriRaporu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriSec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriSec", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriSİl2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriSİl2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriYonetimi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriYonetimi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MusteriYonetimi2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MusteriYonetimi2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NakitOdeme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NakitOdeme", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NakitOdeme2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NakitOdeme2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property next_button() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("next-button", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NoFoto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NoFoto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaAdi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaAdi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaAra() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaAra", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaBakimda() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaBakimda", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaDolu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaDolu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property odaekle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("odaekle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Odafiyati() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Odafiyati", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaKapasitesi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaKapasitesi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaTemiz_Hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaTemiz-Hover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaTipi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaTipi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaTipi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaTipi1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaTipi2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaTipi2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaUcreti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaUcreti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OdaUcreti2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdaUcreti2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelCikis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelCikis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelCikis2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelCikis2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelCikis3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelCikis3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property otelGiris() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("otelGiris", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelGiris2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelGiris2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelGiris3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelGiris3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OtelGirisCikis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OtelGirisCikis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property particles() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("particles", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property passport() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("passport", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pastahanem_Acma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pastahanem-Acma", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pastahanem_Browni() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pastahanem-Browni", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pastahanem_CevizliKurabiye() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pastahanem-CevizliKurabiye", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pastahanem_Cheesecake() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pastahanem-Cheesecake", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
